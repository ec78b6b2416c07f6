' Generates Visual Basic event-handler source from the lines typed in RTB01_KAYNAK, and colours
' code text in the two rich text boxes. Button11's menu chooses between two generators. One writes
' DataGridView1 and ListBox1 handlers that offer the source lines as a pick list; the other writes
' a ContextMenuStrip handler plus an empty Sub for each line. Both generators put their result
' into RTB02_KOD and onto the clipboard. Clicking any item of ContextMenuStrip1 arms Timer1 and
' sets RTB02_KOD.Tag to "0", and the next tick colours RTB02_KOD once; entering a short RTB02_KOD
' also colours it.
Imports System.Runtime.InteropServices
Imports System.Text

Imports MySql.Data.MySqlClient


Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reacts to both left and right buttons. The items are cleared first so each press rebuilds
    ''' the same three entries instead of adding to earlier ones. Each handler is attached to the
    ''' item just added, reached through Items.Count - 1.
    ''' </summary>
    Private Sub Button11_MouseDown(sender As Object, e As MouseEventArgs) Handles Button11.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("FARE_SAĞ_TUŞ_KOMUTLARI_HAZIRLA_LISTBOX") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf FARE_SAĞ_TUŞ_KOMUTLARI_HAZIRLA_LISTBOX
            ContextMenuStrip1.Items.Add("FARE_SAĞ_TUŞ_KOMUTLARI_HAZIRLA_CONTEXTMENU") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf FARE_SAĞ_TUŞ_KOMUTLARI_HAZIRLA_CONTEXTMENU


            ContextMenuStrip1.Items.Add("LB_FARESAĞ_GÖSTER") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf LB_FARESAĞ_GÖSTER
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)

        End If
    End Sub
    ''' <summary>
    ''' Builds, purely as text, a DataGridView1 MouseDown handler, a popup routine and ListBox1
    ''' handlers. Nothing appended here is checked, so DataGridView1, ListBox1 and the column
    ''' numbers must exist in whatever form the text is pasted into.
    ''' </summary>
    Sub FARE_SAĞ_TUŞ_KOMUTLARI_HAZIRLA_LISTBOX()

        Dim AL_CONTROL1_C_MouseDown As New StringBuilder

        AL_CONTROL1_C_MouseDown.AppendLine("Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")
        AL_CONTROL1_C_MouseDown.AppendLine("Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown")
        AL_CONTROL1_C_MouseDown.AppendLine("MENU_SEÇİMİ_C01234(e)")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")

        AL_CONTROL1_C_MouseDown.AppendLine("Private Sub MENU_SEÇİMİ_C01234(e As MouseEventArgs)")
        AL_CONTROL1_C_MouseDown.AppendLine("Dim DGV As DataGridView = DataGridView1")
        ' The generated popup opens only on a right click while the current cell is in columns 0
        ' to 4.
        AL_CONTROL1_C_MouseDown.AppendLine("If New ArrayList({0, 1, 2, 3, 4}).Contains(DGV.CurrentCell.ColumnIndex) Then")
        AL_CONTROL1_C_MouseDown.AppendLine("If e.Button = Windows.Forms.MouseButtons.Right Then")
        AL_CONTROL1_C_MouseDown.AppendLine("Dim A1 As New ArrayList")

        ' The source lines are copied into an ArrayList so they can be rewritten and removed in
        ' place.
        Dim AL01 As New ArrayList
        AL01.AddRange(RTB01_KAYNAK.Lines)
        For I = 0 To AL01.Count - 1
            ' Every source line is trimmed and its quotes doubled before the blank check, so it
            ' keeps the "-" that the generated ListBox1_DERS_SEÇ splits on.
            AL01(I) = Replace(Trim(AL01(I)), """", """""")
        Next I
        ' Removal runs from the last index down so that RemoveAt does not shift lines that are
        ' still to be checked.
        For I = AL01.Count - 1 To 0 Step -1
            If Trim(AL01(I)) = "" Then AL01.RemoveAt(I)
        Next I
        For I = 0 To AL01.Count - 1
            ' Each kept line becomes one A1.Add call. With its quotes doubled, a line He said "hi"
            ' becomes A1.Add("He said ""hi""") and stays a valid literal.
            AL_CONTROL1_C_MouseDown.AppendLine("A1.Add(" & Chr(34) & AL01(I) & Chr(34) & ")")
        Next I

        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.DataSource = A1.ToArray")
        AL_CONTROL1_C_MouseDown.AppendLine("")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Top = DGV.Top")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Size = New Size(500, DGV.Height)")
        ' The generated placement starts the list at the right edge of the current column.
        ' Example: DGV.Left 10, row headers 40 and columns 100 wide with column 1 current give 10
        ' + 40 + 200 = 250.
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Left = DGV.Left + DGV.RowHeadersWidth")
        AL_CONTROL1_C_MouseDown.AppendLine("For C = 0 To DGV.CurrentCell.ColumnIndex")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Left += DGV.Columns(C).Width")
        AL_CONTROL1_C_MouseDown.AppendLine("Next")
        ' On the right half of the grid the list is moved to the other side, so its right edge
        ' meets the current column's left edge. Example: with 6 columns and column 4 current, 550
        ' - 500 - 100 gives -50, and the right edge is 450 = 10 + 40 + 400.
        AL_CONTROL1_C_MouseDown.AppendLine("If DGV.CurrentCell.ColumnIndex > DGV.Columns.Count / 2 Then")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Left = ListBox1.Left - ListBox1.Width - DGV.Columns(DGV.CurrentCell.ColumnIndex).Width")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Visible = True")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Select()")

        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")


        AL_CONTROL1_C_MouseDown.AppendLine("")
        AL_CONTROL1_C_MouseDown.AppendLine("Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")
        AL_CONTROL1_C_MouseDown.AppendLine("Sub ListBox1_DERS_SEÇ()")
        AL_CONTROL1_C_MouseDown.AppendLine("Dim DGV As DataGridView = DataGridView1")
        ' D1 holds the chosen text split on "-". For example, "A-B" gives D1(0) = "A" and D1(1) =
        ' "B".
        AL_CONTROL1_C_MouseDown.AppendLine("Dim D1 As ArrayList = New ArrayList(Split(ListBox1.Text, " & Chr(34) & "-" & Chr(34) & "))")

        ' A first part of TEMİZLE empties every selected cell and hides the list, skipping the
        ' column writes below.
        AL_CONTROL1_C_MouseDown.AppendLine("If D1(0) = " & Chr(34) & "TEMİZLE" & Chr(34) & " Then")
        AL_CONTROL1_C_MouseDown.AppendLine("For Each cell As DataGridViewCell In DGV.SelectedCells")
        AL_CONTROL1_C_MouseDown.AppendLine("cell.Value = " & Chr(34) & Chr(34) & "")
        AL_CONTROL1_C_MouseDown.AppendLine("Next")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Visible = False")
        AL_CONTROL1_C_MouseDown.AppendLine("Exit Sub")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")

        ' Each column group writes only while the cells it checks in the current row are empty, so
        ' an earlier choice is not overwritten. The D1.Count guards keep a text without "-" from
        ' reading D1(1).
        AL_CONTROL1_C_MouseDown.AppendLine("If New ArrayList({0}).Contains(DataGridView1.CurrentCell.ColumnIndex) Then")
        AL_CONTROL1_C_MouseDown.AppendLine("If DGV(1, DGV.CurrentRow.Index).Value = " & Chr(34) & Chr(34) & " Then")
        AL_CONTROL1_C_MouseDown.AppendLine("If D1.Count >= 1 Then DGV(0, DGV.CurrentRow.Index).Value = D1(0)")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")


        AL_CONTROL1_C_MouseDown.AppendLine("If New ArrayList({1}).Contains(DataGridView1.CurrentCell.ColumnIndex) Then")
        AL_CONTROL1_C_MouseDown.AppendLine("If DGV(1, DGV.CurrentRow.Index).Value = " & Chr(34) & Chr(34) & " Then")
        AL_CONTROL1_C_MouseDown.AppendLine("If D1.Count >= 1 Then DGV(1, DGV.CurrentRow.Index).Value = D1(0)")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")

        AL_CONTROL1_C_MouseDown.AppendLine("If New ArrayList({2, 3}).Contains(DataGridView1.CurrentCell.ColumnIndex) Then")
        ' Columns 2 and 3 are filled together. Picking "A-B" while both are empty puts "A" in
        ' column 2 and "B" in column 3.
        AL_CONTROL1_C_MouseDown.AppendLine("If DGV(2, DGV.CurrentRow.Index).Value = " & Chr(34) & Chr(34) & " And DGV(3, DGV.CurrentRow.Index).Value = " & Chr(34) & Chr(34) & " Then")
        AL_CONTROL1_C_MouseDown.AppendLine("If D1.Count >= 1 Then DGV(2, DGV.CurrentRow.Index).Value = D1(0)")
        AL_CONTROL1_C_MouseDown.AppendLine("If D1.Count >= 2 Then DGV(3, DGV.CurrentRow.Index).Value = D1(1)")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")

        ' A pick made in column 4 or column 5 is written only into column 4.
        AL_CONTROL1_C_MouseDown.AppendLine("If New ArrayList({4, 5}).Contains(DataGridView1.CurrentCell.ColumnIndex) Then")
        AL_CONTROL1_C_MouseDown.AppendLine("If DGV(4, DGV.CurrentRow.Index).Value = " & Chr(34) & Chr(34) & " Then")
        AL_CONTROL1_C_MouseDown.AppendLine("If D1.Count >= 1 Then DGV(4, DGV.CurrentRow.Index).Value = D1(0)")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Visible = False")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")
        ' Double click and Enter both commit through ListBox1_DERS_SEÇ. Escape and losing focus
        ' only hide the list, so it never stays open behind other controls.
        AL_CONTROL1_C_MouseDown.AppendLine("Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1_DERS_SEÇ()")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")
        AL_CONTROL1_C_MouseDown.AppendLine("Private Sub ListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox1.KeyDown")
        AL_CONTROL1_C_MouseDown.AppendLine("If e.KeyCode = Keys.Enter Then ListBox1_DERS_SEÇ()")
        AL_CONTROL1_C_MouseDown.AppendLine("If e.KeyCode = Keys.Escape Then ListBox1.Visible = False")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")
        AL_CONTROL1_C_MouseDown.AppendLine("Private Sub ListBox1_LostFocus(sender As Object, e As EventArgs) Handles ListBox1.LostFocus")
        AL_CONTROL1_C_MouseDown.AppendLine("ListBox1.Visible = False")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")

        ' The same text is shown in RTB02_KOD and copied to the clipboard, ready to paste.
        RTB02_KOD.Text = AL_CONTROL1_C_MouseDown.ToString
        Clipboard.SetText(AL_CONTROL1_C_MouseDown.ToString)


    End Sub

    ''' <summary>
    ''' Turns each source line into a menu caption and a Sub name, then emits a MouseDown handler
    ''' that fills ContextMenuStrip1 with those captions. It also emits one empty Sub per name for
    ''' the handlers to point at.
    ''' </summary>
    Sub FARE_SAĞ_TUŞ_KOMUTLARI_HAZIRLA_CONTEXTMENU()

        Dim AL01 As New ArrayList
        Dim AL02 As New ArrayList
        AL01.AddRange(RTB01_KAYNAK.Lines)
        ' These are the characters deleted from a line when it becomes a Sub name.
        Dim TÜRKÇE_KARAKTER As String = "*\" & "<" & ">" & "|" & "+" & "^" & "=" & "/" & Chr(34) & ":" & "?" & "." & "," & vbTab & vbLf & vbCr

        For Each txt As String In AL01
            Dim KOMUT_ADI As String = txt
            Dim KX As Integer = Len(TÜRKÇE_KARAKTER)
            ' Each pass turns spaces, hyphens and tabs into underscores and deletes the X-th
            ' character of the set. Example: "1. Kaydet dosya" first becomes "._Kaydet_dosya"
            ' after the digit strip; the pass that deletes "." leaves "_Kaydet_dosya", and the
            ' underscore strip then leaves "Kaydet_dosya".
            For X As Integer = 1 To KX
                KOMUT_ADI = Replace(KOMUT_ADI, " ", "_")
                KOMUT_ADI = Replace(KOMUT_ADI, "-", "_")
                KOMUT_ADI = Replace(KOMUT_ADI, vbTab, "_")
                KOMUT_ADI = Replace(KOMUT_ADI, Mid(TÜRKÇE_KARAKTER, X, 1), "")
                ' Strips leading digits and underscores, at most one of each per iteration, so a
                ' name never starts with either. The number stripped per pass is bounded.
                For Y = 1 To 10
                    If IsNumeric(Mid(KOMUT_ADI, 1, 1)) = True Then
                        KOMUT_ADI = Mid(KOMUT_ADI, 2, KOMUT_ADI.Length)
                    End If
                    If Mid(KOMUT_ADI, 1, 1) = "_" Then
                        KOMUT_ADI = Mid(KOMUT_ADI, 2, KOMUT_ADI.Length)
                    End If
                Next Y
            Next X
            ' AL02 gets one entry for every source line, empty names included, so AL01(I) and
            ' AL02(I) always describe the same line.
            AL02.Add(KOMUT_ADI)
        Next

        ' Tabs become spaces in the captions only after the names were derived, so names carry
        ' underscores where captions carry spaces.
        For I = 0 To AL01.Count - 1
            AL01(I) = Replace(AL01(I), vbTab, " ")
        Next

        Dim AL_CONTROL1_C_MouseDown As New StringBuilder
        AL_CONTROL1_C_MouseDown.AppendLine("Private Sub CONTROL_MouseDown(sender As Object, e As MouseEventArgs) Handles CONTROL.MouseDown")
        AL_CONTROL1_C_MouseDown.AppendLine("If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then")
        AL_CONTROL1_C_MouseDown.AppendLine("ContextMenuStrip1.Font = Me.Font")
        AL_CONTROL1_C_MouseDown.AppendLine("ContextMenuStrip1.Items.Clear()")
        For I = 0 To AL01.Count - 1
            ' A line whose name comes out blank, such as one made only of digits and punctuation,
            ' gets no menu item; the GoTo jumps straight to Next.
            If Trim(AL02(I)) = "" Then GoTo SONRAKİ
            AL_CONTROL1_C_MouseDown.AppendLine("ContextMenuStrip1.Items.Add(" & Chr(34) & AL01(I) & Chr(34) & ")")
            ' The AddressOf target is the stub of the same name emitted in the loop below.
            AL_CONTROL1_C_MouseDown.AppendLine("AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf " & AL02(I))
SONRAKİ:
        Next I
        AL_CONTROL1_C_MouseDown.AppendLine("ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)")
        AL_CONTROL1_C_MouseDown.AppendLine("End If")
        AL_CONTROL1_C_MouseDown.AppendLine("End Sub")
        AL_CONTROL1_C_MouseDown.AppendLine("")

        ' Uses the same blank-name test as the menu loop, so every AddressOf written above has
        ' exactly one matching stub.
        For I = 0 To AL02.Count - 1
            If Trim(AL02(I)) = "" Then GoTo SONRAKİ1
            AL_CONTROL1_C_MouseDown.AppendLine("SUB " & AL02(I) & "()")
            AL_CONTROL1_C_MouseDown.AppendLine("END SUB")
            AL_CONTROL1_C_MouseDown.AppendLine("")
SONRAKİ1:
        Next

        RTB02_KOD.Text = AL_CONTROL1_C_MouseDown.ToString
        Clipboard.SetText(AL_CONTROL1_C_MouseDown.ToString)
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button12_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SATIR EKLE-ÖNCE") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_ÖNCE
            ContextMenuStrip1.Items.Add("SATIR EKLE-SONRA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_SONRA
            ContextMenuStrip1.Items.Add("SATIR SİL") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_SİL
            ContextMenuStrip1.Items.Add("SATIRLARI SİL") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_SİL
            ContextMenuStrip1.Items.Add("SATIRLARI SIRALA") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_SIRALA
            ContextMenuStrip1.Items.Add("SEÇİLEN SATIRLARI SİL") : AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLEN_SATIRLARI_SİL
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub


    Sub SATIR_EKLE_ÖNCE()

    End Sub
    Sub SATIR_EKLE_SONRA()

    End Sub
    Sub SATIR_SİL()

    End Sub
    Sub SATIRLARI_SİL()

    End Sub
    Sub SATIRLARI_SIRALA()

    End Sub
    Sub SEÇİLEN_SATIRLARI_SİL()

    End Sub

    ''' <summary>
    ''' Colours RTB02_KOD in four passes on a hidden copy. Brackets and "C:" turn red, listed
    ''' keywords blue, comment markers to line end green, and quoted spans magenta. Later passes
    ''' overwrite earlier colours, so a keyword inside a comment or string ends up green or magenta.
    ''' </summary>
    Private Sub RENKLE()
        On Error Resume Next

        Dim RTB_KAYNAK01 As RichTextBox = RTB02_KOD
        Dim rtb2 As New RichTextBox
        rtb2.Font = RTB_KAYNAK01.Font
        ' Working in a hidden box means the visible box changes only once, through the single Rtf
        ' assignment at the end.
        rtb2.Rtf = RTB_KAYNAK01.Rtf
        Dim rtbFind As Integer
        Dim pos02 As Integer

        Dim zoomLevel As Double = RTB_KAYNAK01.ZoomFactor
        pos02 = RTB_KAYNAK01.SelectionStart
        rtb2.Visible = False
        Dim ST01 As StringBuilder = New StringBuilder
        ' Reassigning the plain text drops every earlier colour, so each run starts uncoloured.
        ' The font set above keeps the typeface.
        ST01.Append(rtb2.Text)
        rtb2.Clear()
        rtb2.Text = ST01.ToString
        Dim AL01 As New ArrayList
        AL01.AddRange(New String() {"(", ")", "C:"})
        For Each IST01 As String In AL01
            ' Find selects each match it returns, and the loop then sets the length and colour of
            ' that selection. Example: "(" at 3 and 9 is found at 3, then 9, then -1.
            rtbFind = rtb2.Find(IST01, 0, rtb2.Text.Length, RichTextBoxFinds.None)
            While rtbFind <> -1 And rtbFind <> rtb2.Text.Length
                rtbFind = rtb2.Find(IST01, rtbFind, rtb2.Text.Length, RichTextBoxFinds.None)
                rtb2.SelectionLength = IST01.Length
                rtb2.SelectionColor = Color.Red
                rtbFind = rtbFind + 1
                ' A failed Find returns -1, and the +1 above makes it 0, which ends the loop.
                If rtbFind = 0 Then Exit While
            End While
        Next

        Dim AL00 As New ArrayList

        AL00.AddRange(New String() {"Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
        AL00.AddRange(New String() {"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
        AL00.AddRange(New String() {"With", "End With", "True", "If", "Then"})
        AL00.AddRange(New String() {"For", "to", "Each", "Next", "End If", "Range"})
        AL00.AddRange(New String() {".Select", ".Count", "Public Class", "Private", " As Object"})
        AL00.AddRange(New String() {"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
        AL00.AddRange(New String() {"While", " Not", "Loop", "End If", "Range"})
        AL00.AddRange(New String() {"End", "Function", "Handles", "Else", "Elseif"})
        AL00.AddRange(New String() {"ArrayList", " String", " Integer", " Double", "Exit Do"})
        For Each KLM01 As String In AL00
            ' WholeWord keeps a keyword such as "If" from colouring part of a longer identifier.
            rtbFind = rtb2.Find(KLM01, 0, rtb2.Text.Length, RichTextBoxFinds.WholeWord)
            While rtbFind <> -1 And rtbFind <> rtb2.Text.Length
                rtbFind = rtb2.Find(KLM01, rtbFind, rtb2.Text.Length, RichTextBoxFinds.WholeWord)
                rtb2.SelectionLength = KLM01.Length
                rtb2.SelectionColor = Color.Blue
                rtbFind = rtbFind + 1
                If rtbFind = 0 Then Exit While
            End While
        Next

        Dim AL02 As New ArrayList
        AL02.AddRange(New String() {"'", "REM "})
        For Each KLM01 As String In AL02
            rtbFind = rtb2.Find(KLM01, 0, rtb2.Text.Length, RichTextBoxFinds.None)
            While rtbFind <> -1 And rtbFind <> rtb2.Text.Length
                rtbFind = rtb2.Find(KLM01, rtbFind, rtb2.Text.Length, RichTextBoxFinds.None)
                rtb2.SelectionLength = KLM01.Length

                ' The green runs from the marker to the next vbLf. Math.Min gives 1 for both
                ' markers. Example: marker at 10 and vbLf at 14 give a length of 5.
                If rtbFind >= 0 Then
                    Dim Sonraki = rtb2.Text.IndexOf(vbLf, rtbFind) - rtbFind
                    ' When no vbLf follows, IndexOf returns -1, Sonraki is negative, and only the
                    ' marker itself turns green.
                    If Sonraki > 0 Then
                        rtb2.SelectionStart = rtbFind
                        rtb2.SelectionLength = Math.Min(KLM01.Length, 1) + Sonraki
                    End If
                End If

                rtb2.SelectionColor = Color.Green
                rtbFind = rtbFind + 1
                If rtbFind = 0 Then Exit While
            End While
        Next

        Dim AL03 As New ArrayList
        Dim AL04 As New ArrayList
        ' Quote positions are collected first and coloured afterwards in pairs.
        AL03.AddRange(New String() {Chr(34)})
        For Each KLM01 As String In AL03
            rtbFind = rtb2.Find(KLM01, 0, rtb2.Text.Length, RichTextBoxFinds.None)
            While rtbFind <> -1 And rtbFind <> rtb2.Text.Length
                rtbFind = rtb2.Find(KLM01, rtbFind, rtb2.Text.Length, RichTextBoxFinds.None)
                If rtbFind <> -1 Then
                    AL04.Add(rtbFind)
                End If
                rtbFind = rtbFind + 1
                If rtbFind = 0 Then Exit While
            End While

            ' Pairs are taken as 0-1, 2-3 and so on, each coloured from the opening to the closing
            ' quote inclusive. Quotes at 5 and 11 give a length of 7. With an odd count, the Count
            ' - 2 bound leaves the last quote unpaired.
            For I = 0 To AL04.Count - 2 Step 2
                rtb2.SelectionStart = AL04(I)
                rtb2.SelectionLength = AL04(I + 1) - AL04(I) + 1
                rtb2.SelectionColor = Color.Magenta
            Next

        Next

        RTB_KAYNAK01.Rtf = rtb2.Rtf
        rtb2.Dispose()
        ' Assigning 1.0 first makes the next line a real change of value, so the saved zoom is
        ' applied again after the Rtf swap.
        RTB_KAYNAK01.ZoomFactor = 1.0F
        RTB_KAYNAK01.ZoomFactor = zoomLevel
        ' Restores the caret to where it was before colouring, with nothing selected.
        RTB_KAYNAK01.SelectionStart = pos02
        RTB_KAYNAK01.SelectionLength = 0
        RTB_KAYNAK01.Select()

    End Sub

    ''' <summary>
    ''' Applies the same four colour passes to RTB01_KAYNAK instead of RTB02_KOD.
    ''' </summary>
    Private Sub RENKLE1()
        On Error Resume Next

        Dim RTB_KAYNAK01 As RichTextBox = RTB01_KAYNAK
        Dim rtb2 As New RichTextBox
        rtb2.Font = RTB_KAYNAK01.Font
        rtb2.Rtf = RTB_KAYNAK01.Rtf
        Dim rtbFind As Integer
        Dim pos02 As Integer

        Dim zoomLevel As Double = RTB_KAYNAK01.ZoomFactor
        pos02 = RTB_KAYNAK01.SelectionStart
        rtb2.Visible = False
        Dim ST01 As StringBuilder = New StringBuilder
        ST01.Append(rtb2.Text)
        rtb2.Clear()
        rtb2.Text = ST01.ToString
        Dim AL01 As New ArrayList
        AL01.AddRange(New String() {"(", ")", "C:"})
        For Each IST01 As String In AL01
            rtbFind = rtb2.Find(IST01, 0, rtb2.Text.Length, RichTextBoxFinds.None)
            While rtbFind <> -1 And rtbFind <> rtb2.Text.Length
                rtbFind = rtb2.Find(IST01, rtbFind, rtb2.Text.Length, RichTextBoxFinds.None)
                rtb2.SelectionLength = IST01.Length
                rtb2.SelectionColor = Color.Red
                rtbFind = rtbFind + 1
                If rtbFind = 0 Then Exit While
            End While
        Next

        Dim AL00 As New ArrayList

        AL00.AddRange(New String() {"Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
        AL00.AddRange(New String() {"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
        AL00.AddRange(New String() {"With", "End With", "True", "If", "Then"})
        AL00.AddRange(New String() {"For", "to", "Each", "Next", "End If", "Range"})
        AL00.AddRange(New String() {".Select", ".Count", "Public Class", "Private", " As Object"})
        AL00.AddRange(New String() {"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
        AL00.AddRange(New String() {"While", " Not", "Loop", "End If", "Range"})
        AL00.AddRange(New String() {"End", "Function", "Handles", "Else", "Elseif"})
        AL00.AddRange(New String() {"ArrayList", " String", " Integer", " Double", "Exit Do"})
        For Each KLM01 As String In AL00
            rtbFind = rtb2.Find(KLM01, 0, rtb2.Text.Length, RichTextBoxFinds.WholeWord)
            While rtbFind <> -1 And rtbFind <> rtb2.Text.Length
                rtbFind = rtb2.Find(KLM01, rtbFind, rtb2.Text.Length, RichTextBoxFinds.WholeWord)
                rtb2.SelectionLength = KLM01.Length
                rtb2.SelectionColor = Color.Blue
                rtbFind = rtbFind + 1
                If rtbFind = 0 Then Exit While
            End While
        Next

        Dim AL02 As New ArrayList
        AL02.AddRange(New String() {"'", "REM "})
        For Each KLM01 As String In AL02
            rtbFind = rtb2.Find(KLM01, 0, rtb2.Text.Length, RichTextBoxFinds.None)
            While rtbFind <> -1 And rtbFind <> rtb2.Text.Length
                rtbFind = rtb2.Find(KLM01, rtbFind, rtb2.Text.Length, RichTextBoxFinds.None)
                rtb2.SelectionLength = KLM01.Length

                ' A marker at index 0 colours only itself. Otherwise the green run ends at the
                ' next vbCr, located with Find rather than IndexOf.
                If rtbFind >= 1 Then
                    Dim Sonraki = rtb2.Find(vbCr, rtbFind, rtb2.Text.Length, RichTextBoxFinds.None) - rtbFind
                    If Sonraki > 0 Then
                        rtb2.SelectionStart = rtbFind
                        rtb2.SelectionLength = Math.Min(KLM01.Length, 1) + Sonraki
                    End If
                End If

                rtb2.SelectionColor = Color.Green
                rtbFind = rtbFind + 1
                If rtbFind = 0 Then Exit While
            End While
        Next

        Dim AL03 As New ArrayList
        Dim AL04 As New ArrayList
        AL03.AddRange(New String() {Chr(34)})
        For Each KLM01 As String In AL03
            rtbFind = rtb2.Find(KLM01, 0, rtb2.Text.Length, RichTextBoxFinds.None)
            While rtbFind <> -1 And rtbFind <> rtb2.Text.Length
                rtbFind = rtb2.Find(KLM01, rtbFind, rtb2.Text.Length, RichTextBoxFinds.None)
                If rtbFind <> -1 Then
                    AL04.Add(rtbFind)
                End If
                rtbFind = rtbFind + 1
                If rtbFind = 0 Then Exit While
            End While

            For I = 0 To AL04.Count - 1 Step 2
                rtb2.SelectionStart = AL04(I)
                rtb2.SelectionLength = AL04(I + 1) - AL04(I) + 1
                rtb2.SelectionColor = Color.Magenta
            Next

        Next

        RTB_KAYNAK01.Rtf = rtb2.Rtf
        RTB_KAYNAK01.ZoomFactor = 1.0F
        RTB_KAYNAK01.ZoomFactor = zoomLevel
        RTB_KAYNAK01.SelectionStart = pos02
        RTB_KAYNAK01.SelectionLength = 0
        RTB_KAYNAK01.Select()

    End Sub


    Private Sub Button1_MouseUp(sender As Object, e As MouseEventArgs) Handles Button1.MouseUp
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    ''' <summary>
    ''' The 100 ms Forms timer fires from the message loop, so colouring waits until the current
    ''' click handling has returned.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        Timer1.Interval = 100
        Timer1.Enabled = True
        ' A Tag of "0" marks RTB02_KOD as waiting to be coloured.
        RTB02_KOD.Tag = "0"
    End Sub

    Private Sub RTB02_KOD_Enter(sender As Object, e As EventArgs) Handles RTB02_KOD.Enter
        ' Colouring on focus is skipped above 1000 characters, which keeps entering the box quick.
        If RTB02_KOD.TextLength > 1000 Then Exit Sub
        Call RENKLE()

    End Sub

    ''' <summary>
    ''' Colours at most once per armed click, because the tag is set to "1" and the timer is
    ''' switched off afterwards.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If RTB02_KOD.Tag = "0" Then
            ' A text over 80000 characters is not coloured. The timer stays enabled with Tag "0",
            ' so each later tick checks the length again.
            If RTB02_KOD.TextLength > 80000 Then Exit Sub
            Call RENKLE()
            Timer1.Enabled = False
            RTB02_KOD.Tag = "1"
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
    End Sub

End Class
