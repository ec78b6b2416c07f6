' Turns tab-separated text in RichTextBox3 into HTML snippets: linked two-level select pages,
' label-and-input tables, plain tables and single select lists. Each generator splits every line
' of RichTextBox3.Lines on tab characters and escapes double quotes to suit where the text lands
' (JavaScript string, HTML attribute, or doubled). It then builds the markup in a StringBuilder,
' shows it in RichTextBox4 and copies it to the clipboard. TextBox1_YAPIŞTIR fills RichTextBox3
' from the clipboard. A right-click on RichTextBox4 builds a context menu; its preview and save
' handlers share SaveFileDialog1.FileName as the output path, so preview asks for a path through
' SAVE_AS4 only when no file exists there yet.
Option Explicit On
Imports System.Text

Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Groups rows by their first column. Each distinct first value becomes a key of the B0 object,
    ''' and its array holds the second column of every row with that key, in input order. Example:
    ''' lines "A&lt;tab&gt;1", "B&lt;tab&gt;2" and "A&lt;tab&gt;3" give "A": ["1","3"] and "B":
    ''' ["2"].
    ''' </summary>
    Public Sub COMBOBOX1_COMBOBOX2_ÇOK_SATIR_GRUPLU()
        Dim bilgiler As New ArrayList
        Dim bilgi As New ArrayList
        Dim sb As New StringBuilder
        For Each sat In RichTextBox3.Lines
            ' Each backslash and double quote in the pasted text is escaped with a backslash for the script.
            Dim text As String = Replace(Replace(sat, "\", "\\"), Chr(34), "\" & Chr(34))
            bilgi = New ArrayList
            bilgi.AddRange(Split(text, Chr(9)))
            ' A line with no tab splits into one element and is dropped. A line with a trailing
            ' tab still has two elements and is kept, with an empty second value.
            If bilgi.Count >= 2 Then
                bilgiler.Add(bilgi)
            End If
        Next
        Dim kolonlar As New Collection
        For Each item As ArrayList In bilgiler
            ' VB Collection keys compare case-insensitively, so "a" and "A" land in the same
            ' group. The group is written under the spelling of its first row, taken from
            ' item(0)(0).
            If kolonlar.Contains(item(0)) = False Then
                kolonlar.Add(New ArrayList, item(0))
            End If
            kolonlar(item(0)).add(item)
        Next

        'kolonların ilk tanesi başlık ikinci değer yan yana eklenecek
        bilgiler = New ArrayList
        ' Each group becomes a list of [key, second column of each member row]. Columns past the
        ' second are discarded here.
        For Each item As ArrayList In kolonlar
            bilgi = New ArrayList
            bilgi.add(item(0)(0))
            For Each it As ArrayList In item
                bilgi.add(it(1))
            Next
            bilgiler.add(bilgi)
        Next
        '................. BEGIN



        sb.AppendLine("<!DOCTYPE html>")
        sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        sb.AppendLine("")
        sb.AppendLine("<html>")
        sb.AppendLine("<head>")
        sb.AppendLine("")
        sb.AppendLine("<script>")
        sb.AppendLine("var B0 = {")

        ' Each entry is written as "key": ["v1","v2"]. A comma follows every entry except the one
        ' at the last index. In this method the Count >= 2 test always holds, because every group
        ' has at least one row.
        For I As Integer = 0 To bilgiler.Count() - 1

            If bilgiler(I).Count >= 2 Then
                bilgi = bilgiler(I)
                Dim yazılacak_başlık As String = bilgi(0)
                ' RemoveAt changes the stored list itself, so bilgi then holds only the values.
                bilgi.removeAt(0)
                ' Join puts quote-comma-quote between values, and the next lines add the outer
                ' quotes. For example, 1 and 3 become "1","3".
                Dim yazılacak_diğerler As String = Join(bilgi.ToArray, Chr(34) & "," & Chr(34))
                If I <> bilgiler.Count - 1 Then
                    sb.AppendLine(Chr(34) & yazılacak_başlık & Chr(34) & ": [" & Chr(34) & yazılacak_diğerler & Chr(34) & "],")
                Else
                    sb.AppendLine(Chr(34) & yazılacak_başlık & Chr(34) & ": [" & Chr(34) & yazılacak_diğerler & Chr(34) & "]")
                End If
            End If


        Next

        sb.AppendLine("}")
        sb.AppendLine("window.onload = function () {")
        ' On load, the generated script fills B1 with the keys of B0. On change, it cuts B2 back
        ' to its first placeholder option and appends the values of the chosen key.
        sb.AppendLine("var B1 = document.getElementById(""B1"");")
        sb.AppendLine("for (var x in B0) {")
        sb.AppendLine("B1.options[B1.options.length] = new Option(x, x);")
        sb.AppendLine("}")
        sb.AppendLine("")
        sb.AppendLine("B1.onchange = function () {")
        ' B2 is never looked up with getElementById. It is reached through the browser's global
        ' for the element with id B2.
        sb.AppendLine("B2.length = 1;")
        sb.AppendLine("var z = B0[this.value];")
        sb.AppendLine("for (var i = 0; i < z.length; i++) {")
        sb.AppendLine("B2.options[B2.options.length] = new Option(z[i], z[i]);")
        sb.AppendLine("}")
        sb.AppendLine("}")
        sb.AppendLine("")
        sb.AppendLine("}")
        sb.AppendLine("</script>")
        sb.AppendLine("</head>")
        sb.AppendLine("<body>")
        sb.AppendLine("")
        sb.AppendLine("<h1>SEÇİNİZ</h1>")
        sb.AppendLine("")
        sb.AppendLine("<form name=""form1"" id=""form1"" action=""/action_page.php"">")
        sb.AppendLine("")
        sb.AppendLine("SEÇİM1: <select name=""B1"" id=""B1"">")
        sb.AppendLine("<option value="""" selected=""selected"">Seçiniz</option>")
        sb.AppendLine("</select>")
        sb.AppendLine("<br><br>")
        sb.AppendLine("SEÇİM2: <select name=""B2"" id=""B2"">")
        sb.AppendLine("<option value="""" selected=""selected"">Seçiniz</option>")
        sb.AppendLine("</select>")
        sb.AppendLine("<br><br>")
        sb.AppendLine("")
        sb.AppendLine("<br><br>")
        sb.AppendLine("<input type=""submit"" value=""Submit"">")
        sb.AppendLine("</form>")
        sb.AppendLine("")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")

        RichTextBox4.Text = sb.ToString
        Clipboard.SetText(sb.ToString)

    End Sub
    ''' <summary>
    ''' Unlike the grouped version, each input line becomes its own entry. The first column is the
    ''' key and all remaining columns are its values, so "A&lt;tab&gt;1&lt;tab&gt;2" gives "A":
    ''' ["1","2"]. Repeated first columns produce repeated keys in the object literal, and
    ''' JavaScript keeps the later one.
    ''' </summary>
    Public Sub COMBOBOX1_COMBOBOX2_ÇOK_SÜTUN_GRUPLU()

        Dim bilgiler As New ArrayList
        Dim bilgi As New ArrayList
        Dim sb As New StringBuilder
        For Each sat In RichTextBox3.Lines
            ' Backslashes are doubled before quotes are escaped. The other order would double the
            ' backslash added in front of each quote.
            Dim text As String = Replace(Replace(sat, "\", "\\"), Chr(34), "\" & Chr(34))
            bilgi = New ArrayList
            bilgi.AddRange(Split(text, Chr(9)))
            If bilgi.Count >= 2 Then
                bilgiler.Add(bilgi)
            End If
        Next
        sb.AppendLine("<!DOCTYPE html>")
        sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        sb.AppendLine("")
        sb.AppendLine("<html>")
        sb.AppendLine("<head>")
        sb.AppendLine("")
        sb.AppendLine("<script>")
        sb.AppendLine("var B0 = {")

        For I As Integer = 0 To bilgiler.Count() - 1

            If bilgiler(I).Count >= 2 Then
                bilgi = bilgiler(I)
                Dim yazılacak_başlık As String = bilgi(0)
                bilgi.removeAt(0)
                Dim yazılacak_diğerler As String = Join(bilgi.ToArray, Chr(34) & "," & Chr(34))
                ' The comma is left off only after the last line's entry, which keeps the object
                ' literal's final entry free of a trailing comma.
                If I <> bilgiler.Count - 1 Then
                    sb.AppendLine(Chr(34) & yazılacak_başlık & Chr(34) & ": [" & Chr(34) & yazılacak_diğerler & Chr(34) & "],")
                Else
                    sb.AppendLine(Chr(34) & yazılacak_başlık & Chr(34) & ": [" & Chr(34) & yazılacak_diğerler & Chr(34) & "]")
                End If
            End If


        Next

        sb.AppendLine("}")
        sb.AppendLine("window.onload = function () {")
        sb.AppendLine("var B1 = document.getElementById(""B1"");")
        sb.AppendLine("for (var x in B0) {")
        sb.AppendLine("B1.options[B1.options.length] = new Option(x, x);")
        sb.AppendLine("}")
        sb.AppendLine("")
        sb.AppendLine("B1.onchange = function () {")
        sb.AppendLine("B2.length = 1;")
        sb.AppendLine("var z = B0[this.value];")
        sb.AppendLine("for (var i = 0; i < z.length; i++) {")
        sb.AppendLine("B2.options[B2.options.length] = new Option(z[i], z[i]);")
        sb.AppendLine("}")
        sb.AppendLine("}")
        sb.AppendLine("")
        sb.AppendLine("}")
        sb.AppendLine("</script>")
        sb.AppendLine("</head>")
        sb.AppendLine("<body>")
        sb.AppendLine("")
        sb.AppendLine("<h1>SEÇİNİZ</h1>")
        sb.AppendLine("")
        sb.AppendLine("<form name=""form1"" id=""form1"" action=""/action_page.php"">")
        sb.AppendLine("")
        sb.AppendLine("SEÇİM1: <select name=""B1"" id=""B1"">")
        sb.AppendLine("<option value="""" selected=""selected"">Seçiniz</option>")
        sb.AppendLine("</select>")
        sb.AppendLine("<br><br>")
        sb.AppendLine("SEÇİM2: <select name=""B2"" id=""B2"">")
        sb.AppendLine("<option value="""" selected=""selected"">Seçiniz</option>")
        sb.AppendLine("</select>")
        sb.AppendLine("<br><br>")
        sb.AppendLine("")
        sb.AppendLine("<br><br>")
        sb.AppendLine("<input type=""submit"" value=""Submit"">")
        sb.AppendLine("</form>")
        sb.AppendLine("")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")

        RichTextBox4.Text = sb.ToString
        Clipboard.SetText(sb.ToString)

    End Sub

    ''' <summary>
    ''' Writes one table row for each line whose first column is not empty. The first column becomes
    ''' a right-aligned label, followed by a text input named TB plus the 1-based line number padded
    ''' to two digits; the third line gives TB03. Skipped lines still advance the counter, so input
    ''' names can have gaps.
    ''' </summary>
    Public Sub HTML_LABEL_METİNKUTUSU()
        Dim satırlar As New ArrayList
        Dim sb As New StringBuilder
        For Each satır In RichTextBox3.Lines
            ' Quotes are doubled here. The label cell text is inserted as is, without HTML
            ' escaping.
            Dim text As String = Replace(satır, Chr(34), Chr(34) & Chr(34))
            satırlar.Add(New ArrayList(Split(text, Chr(9))))
        Next
        sb.AppendLine("<table width=""100%"" border=""0"" cellpadding=""1"" cellspacing=""0"">")
        sb.AppendLine("<!-- <caption style=text-align:left>Tablo Başlığı...</caption> HTML AÇIKLAMA SATIRLARI -->")
        sb.AppendLine("")
        For I As Integer = 0 To satırlar.Count - 1
            If satırlar(I)(0) <> "" Then
                sb.Append("<tr>")
                sb.Append("<td style=text-align:right>" & satırlar(I)(0) & " </td>")
                sb.Append("<td><input name = 'TB" & Format(I + 1, "00") & "' size='30' maxlength='30' /> </td>")
                sb.AppendLine("</tr>")
            End If
        Next
        sb.AppendLine("")
        sb.AppendLine("</table>")

        RichTextBox4.Text = sb.ToString
        Clipboard.SetText(sb.ToString)
    End Sub

    ''' <summary>
    ''' Writes one row for each input line, blank lines included, and a blank line gives an empty
    ''' row. Empty cells inside a line are skipped, so the cells after them move one column to the
    ''' left.
    ''' </summary>
    Public Sub HTML_TABLO_HAZIRLA()
        Dim satırlar As New ArrayList
        Dim sb As New StringBuilder
        For Each satır In RichTextBox3.Lines
            Dim text As String = Replace(satır, Chr(34), Chr(34) & Chr(34))
            satırlar.Add(New ArrayList(Split(text, Chr(9))))
        Next
        sb.AppendLine("<table width=""100%"" border=""0"" cellpadding=""1"" cellspacing=""0"">")
        sb.AppendLine("<!-- <caption style=text-align:left>Tablo Başlığı...</caption> HTML AÇIKLAMA SATIRLARI -->")
        sb.AppendLine("")
        For Each satır As ArrayList In satırlar
            sb.Append("<tr>")
            For Each sütun As String In satır
                If sütun <> "" Then sb.Append("<td>" & sütun & " </td>")
            Next
            sb.AppendLine("</tr>")
        Next
        sb.AppendLine("")
        sb.AppendLine("</table>")

        RichTextBox4.Text = sb.ToString
        Clipboard.SetText(sb.ToString)

    End Sub

    ''' <summary>
    ''' Each option shows the first column and carries the second column as its value. The script
    ''' opens the chosen value in a new window and then resets the list to the "&gt;&gt;&gt;"
    ''' option, so the same entry can be chosen again.
    ''' </summary>
    Public Sub HTML_combobox_SÜTUN2_SÜTUN1_hazırla()

        Dim satırlar As New ArrayList
        Dim sb As New StringBuilder
        For Each satır In RichTextBox3.Lines
            ' Quotes become &quot; so the text can sit inside the double-quoted value attribute.
            Dim text As String = Replace(satır, Chr(34), "&quot;")
            satırlar.Add(New ArrayList(Split(text, Chr(9))))
        Next
        sb.AppendLine("<select style=background-color:Ivory;color:blue;margin-left:100; ID=""CB01"" size=""1"">")
        sb.AppendLine("<option value="">>>"">>>> </option>")
        For Each satır As ArrayList In satırlar
            ' Lines with fewer than two columns, or with either of the first two columns empty,
            ' get no option.
            If satır.Count >= 2 Then
                If satır(0) <> "" And satır(1) <> "" Then
                    sb.AppendLine("<option value=""" & satır(1) & """>" & satır(0) & " </option>")
                End If
            End If
        Next
        sb.AppendLine("</select>")
        sb.AppendLine()
        sb.AppendLine("<script>")
        sb.AppendLine("var CB01 = document.getElementById(""CB01"");")
        sb.AppendLine("CB01.onchange = function () {")
        ' Choosing the ">>>" option or an empty value opens nothing.
        sb.AppendLine("if (CB01.value != """" && CB01.value != "">>>""){")
        sb.AppendLine("window.open(CB01.value);")
        sb.AppendLine("CB01.value = "">>>"";")
        sb.AppendLine("}")
        sb.AppendLine("}")
        sb.AppendLine("</script>")
        sb.AppendLine("")


        RichTextBox4.Text = sb.ToString
        Clipboard.SetText(sb.ToString)

    End Sub

    ''' <summary>
    ''' Same as the previous method with the columns swapped: the first column is the option value
    ''' and the second its visible text.
    ''' </summary>
    Public Sub HTML_combobox_SÜTUN1_SÜTUN2_hazırla()

        Dim satırlar As New ArrayList
        Dim sb As New StringBuilder
        For Each satır In RichTextBox3.Lines
            Dim text As String = Replace(satır, Chr(34), "&quot;")
            satırlar.Add(New ArrayList(Split(text, Chr(9))))
        Next
        sb.AppendLine("<select style=background-color:Ivory;color:blue;margin-left:100; ID=""CB01"" size=""1"">")
        sb.AppendLine("<option value="">>>"">>>> </option>")
        For Each satır As ArrayList In satırlar
            If satır.Count >= 2 Then
                If satır(0) <> "" And satır(1) <> "" Then
                    sb.AppendLine("<option value=""" & satır(0) & """>" & satır(1) & " </option>")
                End If
            End If
        Next
        sb.AppendLine("</select>")
        sb.AppendLine()
        sb.AppendLine("<script>")
        sb.AppendLine("var CB01 = document.getElementById(""CB01"");")
        sb.AppendLine("CB01.onchange = function () {")
        sb.AppendLine("if (CB01.value != """" && CB01.value != "">>>""){")
        sb.AppendLine("window.open(CB01.value);")
        sb.AppendLine("CB01.value = "">>>"";")
        sb.AppendLine("}")
        sb.AppendLine("}")
        sb.AppendLine("</script>")

        RichTextBox4.Text = sb.ToString
        Clipboard.SetText(sb.ToString)

    End Sub

    ''' <summary>
    ''' Each non-empty first column becomes an option whose value and text are the same. No script
    ''' is added.
    ''' </summary>
    Public Sub HTML_combobox_SÜTUN1_hazırla()

        Dim satırlar As New ArrayList
        Dim sb As New StringBuilder
        For Each satır In RichTextBox3.Lines
            Dim text As String = Replace(satır, Chr(34), "&quot;")
            satırlar.Add(New ArrayList(Split(text, Chr(9))))
        Next
        sb.AppendLine("<select name=""CB01"" size=""1"">")
        For Each satır As ArrayList In satırlar
            ' Split returns at least one element even for a blank line, so index 0 always exists.
            ' A blank line gives an empty string and is skipped.
            If satır(0) <> "" Then
                sb.AppendLine("<option value=""" & satır(0) & """>" & satır(0) & " </option>")
            End If
        Next
        sb.AppendLine("</select>")
        sb.AppendLine("")

        RichTextBox4.Text = sb.ToString
        Clipboard.SetText(sb.ToString)

    End Sub
    ''' <summary>
    ''' Uses the second column for both value and text. Lines without a tab are skipped by the Count
    ''' test.
    ''' </summary>
    Public Sub HTML_combobox_SÜTUN2_hazırla()

        Dim satırlar As New ArrayList
        Dim sb As New StringBuilder
        For Each satır In RichTextBox3.Lines
            Dim text As String = Replace(satır, Chr(34), "&quot;")
            satırlar.Add(New ArrayList(Split(text, Chr(9))))
        Next
        sb.AppendLine("<select name=""CB01"" size=""1"">")
        For Each satır As ArrayList In satırlar
            If satır.Count >= 2 Then
                If satır(1) <> "" Then
                    sb.AppendLine("<option value=""" & satır(1) & """>" & satır(1) & " </option>")
                End If
            End If
        Next
        sb.AppendLine("</select>")
        sb.AppendLine("")

        RichTextBox4.Text = sb.ToString
        Clipboard.SetText(sb.ToString)

    End Sub

    ''' <summary>
    ''' Replaces RichTextBox3 with the clipboard text, trims each line, and joins the lines with
    ''' line breaks, leaving none after the last line. VB Trim removes only spaces, so leading or
    ''' trailing tabs remain and still create empty columns.
    ''' </summary>
    Public Sub TextBox1_YAPIŞTIR()
        RichTextBox3.Text = Clipboard.GetText
        Dim newtext As New StringBuilder
        For I As Integer = 0 To RichTextBox3.Lines.Count - 1
            If I <> RichTextBox3.Lines.Count - 1 Then newtext.AppendLine(Trim(RichTextBox3.Lines(I))) Else newtext.Append(Trim(RichTextBox3.Lines(I)))
        Next
        RichTextBox3.Text = newtext.ToString
    End Sub
    ''' <summary>
    ''' On every right-click, the menu is cleared and rebuilt. Each new item gets its Click handler
    ''' through the last index, which is the item just added.
    ''' </summary>
    Private Sub RichTextBox4_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox4.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("RENKSİZ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKSİZ4
            ContextMenuStrip1.Items.Add("RENKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKLE4
            ContextMenuStrip1.Items.Add("SEÇİLENİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİLENİ_KOPYALA4
            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA4
            ContextMenuStrip1.Items.Add("KAYDET_TXT_Default")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_TXT_Default4
            ContextMenuStrip1.Items.Add("ÖN_İZLEME")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ÖN_İZLEME4
            ContextMenuStrip1.Font = Me.Font
            ' MousePosition is in screen coordinates, so the menu opens at the cursor.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Writes RichTextBox4 to the path in SaveFileDialog1 and opens that file with its associated
    ''' program. If no file exists there, SAVE_AS4 runs first. A cancelled dialog leaves no file,
    ''' and a relative path also ends the preview.
    ''' </summary>
    Public Sub ÖN_İZLEME4()
        If System.IO.File.Exists(SaveFileDialog1.FileName) = False Then
            SAVE_AS4()
            If System.IO.File.Exists(SaveFileDialog1.FileName) = False OrElse Not System.IO.Path.IsPathRooted(SaveFileDialog1.FileName) Then Exit Sub
        End If
        Dim yazılıcak As New System.Text.StringBuilder
        yazılıcak.Append(RichTextBox4.Text)
        ' The second argument False overwrites the file instead of appending. The text is written
        ' with Encoding.Default.
        Dim su As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        su.Write(yazılıcak.ToString)
        su.Close()
        Process.Start(SaveFileDialog1.FileName)
    End Sub
    ''' <summary>
    ''' Offers html and all-files filters. When the dialog returns OK, it writes RichTextBox4 to the
    ''' chosen file and opens Explorer on it.
    ''' </summary>
    Private Sub SAVE_AS4()
        SaveFileDialog1.Filter = "html|*.html|*.*|*.*"
        ' When FileName is "SaveFileDialog1" or empty, index.html is suggested instead.
        If SaveFileDialog1.FileName = "SaveFileDialog1" Or SaveFileDialog1.FileName = "" Then SaveFileDialog1.FileName = "index.html"
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Keeps OpenFileDialog1 pointing at the file just saved.
        OpenFileDialog1.FileName = SaveFileDialog1.FileName
        Dim yazılıcak As New System.Text.StringBuilder
        yazılıcak.Append(RichTextBox4.Text)
        Dim su As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        su.Write(yazılıcak.ToString)
        su.Close()
        ' The path is wrapped in quotes so that spaces in it stay within a single argument.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
    End Sub

End Class
