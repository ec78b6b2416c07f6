' Supplies the right-click menu shared by ListView1 and ListBox1 and the actions behind it:
' copying list view rows to the clipboard as tab-separated text, writing frameset HTML pages with
' a left link page built from ListBox1, and generating VB source that rebuilds ListView1 from its
' rows. The menu is rebuilt on every right click, and each entry's Click handler points to one of
' these Subs. The HTML writers work as a set: the frameset pages load sol.html on the left and
' sag.html on the right, and sol.html links each ListBox1 entry to a numbered page opened in the
' right frame. The code generators show their output in the KODGÖSTER_KOPYALANIR form rather than
' saving it.
Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports System.Text.Encoding

Partial Public Class ARASINAV
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Both ListView1 and ListBox1 raise this, and only a right click opens the menu. Clearing
	''' first matters because each click adds fresh items with their own handlers; without Clear the
	''' entries would pile up on every right click.
	''' </summary>
	Private Sub ListView1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown, ListBox1.MouseDown
		ContextMenuStrip1.Font = Me.Font
		If e.Button = MouseButtons.Right Then
			ContextMenuStrip1.Items.Clear()

			ContextMenuStrip1.Items.Add("KOPYALA")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LV1_KOPYALA

			ContextMenuStrip1.Items.Add("SEÇİLENLERİ_KOPYALA")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LV1_SEÇİLENLERİ_KOPYALA

			ContextMenuStrip1.Items.Add("LISTVIEW1_HAZIRLA_ARRAYLIST")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LISTVIEW1_HAZIRLA_ARRAYLIST

			ContextMenuStrip1.Items.Add("LISTVIEW1_HAZIRLA_ARRAYLIST_TÜMÜ")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LISTVIEW1_HAZIRLA_ARRAYLIST_TÜMÜ

			ContextMenuStrip1.Items.Add("SAVE_HTML")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SAVE_HTML

			ContextMenuStrip1.Items.Add("KOPYALA_HTML_TEK")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA_HTML_TEK

			ContextMenuStrip1.Items.Add("SAVE_HTML_FARKLI_DOSYALAR")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SAVE_HTML_FARKLI_DOSYALAR

			ContextMenuStrip1.Items.Add("SAVE_HTML_TEKDOSYA")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SAVE_HTML_TEKDOSYA

			ContextMenuStrip1.Items.Add("KOPYALA_HTML_TÜMÜ")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA_HTML_TÜMÜ

			ContextMenuStrip1.Items.Add("ARASINAV_ÇALIŞMASI")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ARASINAV_ÇALIŞMASI

			ContextMenuStrip1.Items.Add("ARASINAV_FİNAL_KONULARI")
			AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ARASINAV_FİNAL_KONULARI

			' MousePosition is in screen coordinates, which Show(x, y) takes here, so the menu
			' opens at the cursor.
			ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
		End If
	End Sub
	''' <summary>
	''' Opens a fixed web folder through the shell, normally in the default browser.
	''' </summary>
	Sub ARASINAV_FİNAL_KONULARI()
		Process.Start("https://drive.google.com/drive/folders/FOLDER_ID?usp=drive_link")
	End Sub
	Sub ARASINAV_ÇALIŞMASI()
		Process.Start("http://www.course-depot.example/depo/02-VB_NET/D-ARASINAV%20HAZIRLIK/")
	End Sub
	''' <summary>
	''' Writes the frameset page that splits the window 40%/60% between sol.html and sag.html; both
	''' are referenced by relative name, so they must sit in the same folder as this file.
	''' </summary>
	Sub DOSYA_INDEX_HTML(Optional ByVal DIZIN As String = "", Optional ByVal DOSYA_ADI As String = "index.html")
		Dim sb As New StringBuilder

		sb.AppendLine("<html><head>")
		sb.AppendLine("<html lang=""tr"">")
		sb.AppendLine("<head> <meta charset=""UTF-8""> </head>")
		sb.AppendLine("<title>DENIZ KAYA'nın sayfasına hoş geldiniz...</title>")
		sb.AppendLine("</head>")
		sb.AppendLine("")
		sb.AppendLine("<frameset cols=""40%, 60%"">")
		sb.AppendLine("<frame name=""sol"" target=""sag"" src=""sol.html"" scrolling=""auto"">")
		sb.AppendLine("<frame name=""sag"" src=""sag.html"" target=""_blank"" scrolling=""auto"">")
		sb.AppendLine("</frameset>")
		sb.AppendLine("<noframes>")
		sb.AppendLine("<body>")
		sb.AppendLine("")
		sb.AppendLine("<p>Bu sayfa tarayıcınız tarafından desteklenmeyen çerçeveler kullanıyor.</p>")
		sb.AppendLine("</body></html>")


		' False overwrites any existing file, and UTF8Encoding(False) writes no byte order mark.
		Dim SW As New StreamWriter(DIZIN & "\" & DOSYA_ADI, False, New UTF8Encoding(False))
		SW.Write(sb.ToString)
		SW.Close()
	End Sub
	''' <summary>
	''' Builds the left-hand link page: one numbered link per ListBox1 entry, each opening in the
	''' frame named 'sag'.
	''' </summary>
	Sub DOSYA_SOL_HTML(Optional ByVal DIZIN As String = "", Optional ByVal DOSYA_ADI As String = "sol.html")
		Dim sb As New StringBuilder
		sb.AppendLine("<html><head>")
		sb.AppendLine("<html lang=""tr"">")
		sb.AppendLine("<head> <meta charset=""UTF-8""> </head>")

		sb.AppendLine("<style>")

		sb.AppendLine("a:link {")
		sb.AppendLine("color: blue;")
		sb.AppendLine("background-color: transparent;")
		sb.AppendLine("text-decoration: none;")
		sb.AppendLine("}")

		sb.AppendLine("a:visited {")
		sb.AppendLine("color: blue;")
		sb.AppendLine("background-color: transparent;")
		sb.AppendLine("text-decoration: none;")
		sb.AppendLine("}")

		sb.AppendLine("a:active {")
		sb.AppendLine("color: blue;")
		sb.AppendLine("background-color: transparent;")
		sb.AppendLine("}")

		sb.AppendLine("</style>")

		sb.AppendLine("</head>")
		sb.AppendLine("<body>")

		sb.AppendLine("<h2>")

		sb.AppendLine("<LEFT>")
		sb.AppendLine("<h4><font color=red>")
		sb.AppendLine("ARA SINAV ÇALIŞMASI")
		sb.AppendLine("</h4>")


		' Entry names pass through DOSYA_ADI_DUZELT_TÜRKÇE before M1.DG receives the list, and the
		' links are built from AL after that call, so the text and order written are whatever AL
		' holds afterwards.
		Dim AL As New ArrayList
		For I As Integer = 0 To ListBox1.Items.Count - 1
			AL.Add(DOSYA_ADI_DUZELT_TÜRKÇE(ListBox1.Items(I)))
		Next
		M1.DG(AL)

		For I As Integer = 0 To AL.Count - 1

			sb.AppendLine("<P ALIGN=LEFT  style=""margin-left:1px"" > ")
			sb.AppendLine("<a href=")

			' Number and name form the target file name: the third entry (I = 2) named X links to
			' '03-X.html'. Format with "00" pads to two digits, and from the hundredth entry on it
			' gives three.
			sb.AppendLine("'" & Format(I + 1, "00") & "-" & AL(I) & ".html'")
			sb.AppendLine("target='sag' style=""color: Blue"">")
			sb.AppendLine("<Font color='RED'>" & Format(I + 1, "00") & "-</font>" & AL(I))
			sb.AppendLine("</a></P>")
		Next

		sb.AppendLine("</body>")
		sb.AppendLine("</html>")

		' Encoding.UTF8 writes a byte order mark, unlike the writers using UTF8Encoding(False);
		' the file name here is always sol.html under DIZIN.
		Dim SW As New StreamWriter(DIZIN & "\sol.html", False, System.Text.Encoding.UTF8)
		SW.Write(sb.ToString)
		SW.Close()

	End Sub

	''' <summary>
	''' Writes the same kind of frameset as DOSYA_INDEX_HTML, with a 30%/70% split and UTF-8
	''' declared through http-equiv meta tags.
	''' </summary>
	Sub DOSYA_YAZ(Optional ByVal DIZIN As String = "", Optional ByVal DOSYA_ADI As String = "sol.html")
		Dim sb As New StringBuilder

		sb.AppendLine("<html><head>")
		sb.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
		sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">")
		sb.AppendLine("<title>DENIZ KAYA'nın sayfasına hoş geldiniz...</title>")
		sb.AppendLine("</head>")
		sb.AppendLine("")
		sb.AppendLine("<frameset cols=""30%, 70%"">")
		sb.AppendLine("<frame name=""sol"" target=""sag"" src=""sol.html"" scrolling=""auto"">")
		sb.AppendLine("<frame name=""sag"" src=""sag.html"" target=""_blank"" scrolling=""auto"">")
		sb.AppendLine("</frameset>")
		sb.AppendLine("<noframes>")
		sb.AppendLine("<body>")
		sb.AppendLine("")
		sb.AppendLine("<p>Bu sayfa tarayıcınız tarafından desteklenmeyen çerçeveler kullanıyor.</p>")
		sb.AppendLine("</body></html>")
		sb.AppendLine("")
		' The file goes next to the executable, under Application.StartupPath, named by DOSYA_ADI.
		Dim SW As New StreamWriter(Application.StartupPath & "\" & DOSYA_ADI, False, New UTF8Encoding(False))
		SW.Write(sb.ToString)
		SW.Close()
	End Sub
	''' <summary>
	''' Copies every ListView1 row as one line of tab-separated subitem texts, so pasting into a
	''' spreadsheet keeps rows and columns.
	''' </summary>
	Sub LV1_KOPYALA()
		'TÜM LİSTVİEW KOPYALANACAK
		Dim sb As New System.Text.StringBuilder
		Dim ar As New ArrayList

		For Each it As ListViewItem In ListView1.Items
			' A fresh list per row keeps one row's cells from carrying over into the next line.
			ar = New ArrayList
			For Each a In it.SubItems
				ar.Add(a.TEXT)
			Next
			sb.AppendLine(Join(ar.ToArray, Chr(9)))
		Next
		' With no rows the clipboard keeps its old content and no message appears.
		If sb.Length = 0 Then Exit Sub
		Clipboard.SetText(sb.ToString)
		MsgBox("KOPYALAMA TAMAMLANDI....", MsgBoxStyle.Information)

	End Sub
	''' <summary>
	''' Same format as LV1_KOPYALA, limited to the selected rows in the order SelectedItems gives
	''' them.
	''' </summary>
	Sub LV1_SEÇİLENLERİ_KOPYALA()
		'SEÇİLENLER kopyalanacak
		Dim sb As New System.Text.StringBuilder
		Dim ar As New ArrayList

		For Each it As ListViewItem In ListView1.SelectedItems
			ar = New ArrayList
			For Each a In it.SubItems
				ar.Add(a.TEXT)
			Next
			sb.AppendLine(Join(ar.ToArray, Chr(9)))
		Next
		' Clipboard.SetText rejects an empty string, so nothing is copied when nothing is selected.
		If sb.Length = 0 Then Exit Sub
		Clipboard.SetText(sb.ToString)
		MsgBox("KOPYALAMA TAMAMLANDI....", MsgBoxStyle.Information)
	End Sub
	''' <summary>
	''' Turns the selected rows into VB source for a Sub that refills ListView1 with those rows,
	''' plus Enter-key and left-click handlers that start the address held in the second column.
	''' </summary>
	Sub LISTVIEW1_HAZIRLA_ARRAYLIST()
		Dim AL As New ArrayList
		Dim ar As New ArrayList

		For Each it As ListViewItem In ListView1.SelectedItems
			ar = New ArrayList
			For Each a In it.SubItems
				ar.Add(a.TEXT)
			Next
			AL.Add(ar)
		Next
		If AL.Count = 0 Then Exit Sub
		' The first cell of the first selected row becomes the generated Sub name. Example: 'Ders
		' 1.Giriş (A)' becomes 'Ders_1_Giriş_A' once spaces and dots turn into underscores and
		' quotes and parentheses are dropped. AL(0)(0) is late bound, which needs Option Strict
		' off.
		Dim INCELE = AL(0)(0)
		INCELE = Replace(INCELE, " ", "_")
		INCELE = Replace(INCELE, ".", "_")
		INCELE = Replace(INCELE, Chr(34), "")
		INCELE = Replace(INCELE, "(", "")
		INCELE = Replace(INCELE, ")", "")

		Dim sb As New StringBuilder
		sb.AppendLine("Sub " & "" & INCELE & "()")
		sb.AppendLine("ListView1.Width = Me.Width - ListView1.Left - 50")
		sb.AppendLine("ListView1.Height = Me.Height - ListView1.Top - 50")
		sb.AppendLine("ListView1.Font = New Font(""ARIAL"", 14)")
		sb.AppendLine("ListView1.ForeColor = Color.Blue")
		sb.AppendLine("")

		sb.AppendLine("ListView1.Columns.Clear()")
		sb.AppendLine("With ListView1")
		sb.AppendLine(".View = View.Details")
		sb.AppendLine(".FullRowSelect = True")
		sb.AppendLine(".Columns.Add(""KONU ADI"", 200)")
		sb.AppendLine(".Columns.Add(""ADRES"", 200)")
		sb.AppendLine("End With")
		sb.AppendLine("")

		sb.AppendLine("")
		sb.AppendLine("ListView1.Columns(0).Width = ListView1.Width - 100")
		' The generated list view keeps the address in a zero-width second column, so only the
		' topic text is visible.
		sb.AppendLine("ListView1.Columns(1).Width = 0")
		sb.AppendLine("")
		sb.AppendLine("Dim A1, A2 As New ArrayList")
		For I As Integer = 0 To AL.Count - 1
			' Each row becomes a two-item array literal; doubling quotes keeps the text a valid VB
			' string, so say "hi" is emitted as say ""hi"". Every selected row needs at least two
			' subitems, or AL(I)(1) throws.
			sb.AppendLine("A1.Add(New ArrayList({""" & Replace(AL(I)(0), """", """""") & """,""" & Replace(AL(I)(1), """", """""") & """}))")
		Next
		sb.AppendLine("ListView1.Items.Clear()")
		sb.AppendLine("Dim L As New ListViewItem")
		sb.AppendLine("For R = 0 To A1.Count - 1")
		sb.AppendLine("A2 = A1(R)")
		' In the generated loop, rows with an empty address are coloured red and all others blue.
		sb.AppendLine("If A2(1) = """" Then")
		sb.AppendLine("L = New ListViewItem(A2.ToArray(Type.GetType(""System.String"")))")
		sb.AppendLine("L.UseItemStyleForSubItems = False")
		sb.AppendLine("L.ForeColor = Color.Red")
		sb.AppendLine("ListView1.Items.Add(L)")
		sb.AppendLine("Else")
		sb.AppendLine("L = New ListViewItem(A2.ToArray(Type.GetType(""System.String"")))")
		sb.AppendLine("L.UseItemStyleForSubItems = False")
		sb.AppendLine("L.ForeColor = Color.Blue")
		sb.AppendLine("ListView1.Items.Add(L)")
		sb.AppendLine("End If")
		sb.AppendLine("Next")
		sb.AppendLine("End Sub")

		' The generated Enter handler ignores errors, so pressing Enter with nothing selected or a
		' bad address does nothing visible.
		sb.AppendLine("Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown")
		sb.AppendLine("If e.KeyCode = Keys.Enter Then")
		sb.AppendLine("On Error Resume Next")
		sb.AppendLine("Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
		sb.AppendLine("End If")
		sb.AppendLine("End Sub")

		sb.AppendLine("Private Sub ListView1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick")
		sb.AppendLine("If e.Button = MouseButtons.Left Then")
		sb.AppendLine("If ListView1.SelectedItems(0).SubItems(1).Text <> """" Then Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
		sb.AppendLine("End If")
		sb.AppendLine("End Sub")



		' The source is only shown for copying, not compiled; the save dialog defaults to the form
		' name with a .DOC extension, and FORM_CALL records which form produced it.
		KODGÖSTER_KOPYALANIR.RichTextBox1.Text = sb.ToString
		KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
		KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
		KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
		KODGÖSTER_KOPYALANIR.Show()

	End Sub
	''' <summary>
	''' Works like LISTVIEW1_HAZIRLA_ARRAYLIST, but gathers rows across every ListBox1 entry instead
	''' of the current selection.
	''' </summary>
	Sub LISTVIEW1_HAZIRLA_ARRAYLIST_TÜMÜ()
		Dim AL As New ArrayList
		Dim ar As New ArrayList
		For I As Integer = 0 To ListBox1.Items.Count - 1
			' ListView1 is read right after each SelectedIndex change, so whatever it holds at
			' that moment is appended, in ListBox1 order; ListBox1 is left on its last entry
			' afterwards.
			ListBox1.SelectedIndex = I
			For Each it As ListViewItem In ListView1.Items
				ar = New ArrayList
				For Each a In it.SubItems
					ar.Add(a.TEXT)
				Next
				AL.Add(ar)
			Next
		Next
		' An empty ListBox1, or list views with no rows, ends here without showing the form.
		If AL.Count = 0 Then Exit Sub
		' The Sub name comes from the first row gathered, so from the list view contents seen
		' after selecting the first ListBox1 entry.
		Dim INCELE = AL(0)(0)
		INCELE = Replace(INCELE, " ", "_")
		INCELE = Replace(INCELE, ".", "_")
		INCELE = Replace(INCELE, Chr(34), "")
		INCELE = Replace(INCELE, "(", "")
		INCELE = Replace(INCELE, ")", "")

		Dim sb As New StringBuilder
		sb.AppendLine("Sub " & "" & INCELE & "()")
		sb.AppendLine("ListView1.Width = Me.Width - ListView1.Left - 50")
		sb.AppendLine("ListView1.Height = Me.Height - ListView1.Top - 50")
		sb.AppendLine("ListView1.Font = New Font(""ARIAL"", 14)")
		sb.AppendLine("ListView1.ForeColor = Color.Blue")
		sb.AppendLine("")

		sb.AppendLine("ListView1.Columns.Clear()")
		sb.AppendLine("With ListView1")
		sb.AppendLine(".View = View.Details")
		sb.AppendLine(".FullRowSelect = True")
		sb.AppendLine(".Columns.Add(""KONU ADI"", 200)")
		sb.AppendLine(".Columns.Add(""ADRES"", 200)")
		sb.AppendLine("End With")
		sb.AppendLine("")

		sb.AppendLine("")
		sb.AppendLine("ListView1.Columns(0).Width = ListView1.Width - 100")
		sb.AppendLine("ListView1.Columns(1).Width = 0")
		sb.AppendLine("")
		sb.AppendLine("Dim A1, A2 As New ArrayList")
		For I As Integer = 0 To AL.Count - 1
			' The same quote doubling and two-subitem requirement apply to every gathered row.
			sb.AppendLine("A1.Add(New ArrayList({""" & Replace(AL(I)(0), """", """""") & """,""" & Replace(AL(I)(1), """", """""") & """}))")
		Next
		sb.AppendLine("ListView1.Items.Clear()")
		sb.AppendLine("Dim L As New ListViewItem")
		sb.AppendLine("For R = 0 To A1.Count - 1")
		sb.AppendLine("A2 = A1(R)")
		sb.AppendLine("If A2(1) = """" Then")
		sb.AppendLine("L = New ListViewItem(A2.ToArray(Type.GetType(""System.String"")))")
		sb.AppendLine("L.UseItemStyleForSubItems = False")
		sb.AppendLine("L.ForeColor = Color.Red")
		sb.AppendLine("ListView1.Items.Add(L)")
		sb.AppendLine("Else")
		sb.AppendLine("L = New ListViewItem(A2.ToArray(Type.GetType(""System.String"")))")
		sb.AppendLine("L.UseItemStyleForSubItems = False")
		sb.AppendLine("L.ForeColor = Color.Blue")
		sb.AppendLine("ListView1.Items.Add(L)")
		sb.AppendLine("End If")
		sb.AppendLine("Next")
		sb.AppendLine("End Sub")
		sb.AppendLine("Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown")
		sb.AppendLine("If e.KeyCode = Keys.Enter Then")
		sb.AppendLine("On Error Resume Next")
		sb.AppendLine("Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
		sb.AppendLine("End If")
		sb.AppendLine("End Sub")

		sb.AppendLine("Private Sub ListView1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick")
		sb.AppendLine("If e.Button = MouseButtons.Left Then")
		sb.AppendLine("If ListView1.SelectedItems(0).SubItems(1).Text <> """" Then Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)")
		sb.AppendLine("End If")
		sb.AppendLine("End Sub")

		' Shows the combined source in the same form, replacing whatever text it held before.
		KODGÖSTER_KOPYALANIR.RichTextBox1.Text = sb.ToString
		KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
		KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
		KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
		KODGÖSTER_KOPYALANIR.Show()
	End Sub
End Class
