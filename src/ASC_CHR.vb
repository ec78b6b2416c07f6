' The form shows how the text in TextBox1 looks in character codes and in UTF-8 read as Turkish
' ANSI (code page 1254), and it writes two Replace-based VB functions that convert between the two
' forms. ASC_OKU rebuilds TextBox2 to TextBox7 from TextBox1 alone. It runs on load, on each key
' release, after each paste and from the context menu. Each right-click or Button3 press first
' clears the shared ContextMenuStrip1 and then adds fresh items. The file-open routines fill
' TextBox1 to TextBox3 themselves and clear the derived boxes instead of calling ASC_OKU.
Imports System.Text

Public Class ASC_CHR

    ''' <summary>
    ''' Encodes the text as UTF-8 and reads those bytes back through the Turkish ANSI code page (1254), so
    ''' one letter can turn into several characters. For example, "ğ" (U+011F) becomes the two bytes
    ''' 0xC4 0x9F, which show as two characters.
    ''' </summary>
    Function utf8_decode(indata As String) As String
        Dim databytes As Byte() = System.Text.Encoding.UTF8.GetBytes(indata)
        utf8_decode = System.Text.Encoding.GetEncoding(1254).GetString(databytes)
    End Function


    ''' <summary>
    ''' This is the reverse of utf8_decode: the text's 1254 bytes are decoded as UTF-8, so "ÄŸ"
    ''' (bytes 0xC4 0x9F) becomes "ğ".
    ''' </summary>
    Function utf8_encode(indata As String) As String
        Dim databytes As Byte() = System.Text.Encoding.GetEncoding(1254).GetBytes(indata)
        utf8_encode = System.Text.Encoding.UTF8.GetString(databytes)
    End Function


    Private Sub CHR_CHR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each box is widened so that its right edge stops 100 pixels short of the form's width;
        ' this runs only at load, so resizing the form does not adjust the boxes.
        TextBox1.Width = Me.Width - TextBox1.Left - 100
        TextBox2.Width = Me.Width - TextBox2.Left - 100
        TextBox3.Width = Me.Width - TextBox3.Left - 100
        TextBox4.Width = Me.Width - TextBox4.Left - 100
        TextBox5.Width = Me.Width - TextBox5.Left - 100
        TextBox6.Width = Me.Width - TextBox6.Left - 100
        TextBox7.Width = Me.Width - TextBox7.Left - 100
        TextBox1.Text = "ğüşöçıĞÜŞİÖÇ"
        ASC_OKU()
    End Sub

    Sub ASC_OKU()

        ' Holds one Asc code per character; Asc gives the code in the current ANSI code page.
        Dim del As New ArrayList

        Dim a = TextBox1.Text
        Dim b As Char
        For Each b In a
            del.Add(Asc(b))
        Next

        TextBox2.Text = ""
        Dim i As Integer
        For i = 0 To del.Count - 1
            ' " & " goes between terms but not after the last one, and empty text leaves the box
            ' empty because the loop never runs.
            If i <> del.Count - 1 Then TextBox2.AppendText("CHR(" & del(i) & ") & ")
            If i = del.Count - 1 Then TextBox2.AppendText("CHR(" & del(i) & ")")
        Next

        TextBox3.Text = ""
        Dim ii As Integer
        For ii = 0 To del.Count - 1
            If ii <> del.Count - 1 Then TextBox3.AppendText(del(ii) & " ")
            If ii = del.Count - 1 Then TextBox3.AppendText(del(ii))
        Next

        TextBox4.Text = utf8_decode(TextBox1.Text)

        TextBox5.Text = ""
        Dim del2 As New ArrayList

        ' The codes come from the decoded text, so a letter that takes two UTF-8 bytes adds two
        ' CHR terms.
        Dim aa = TextBox4.Text
        Dim bb As Char
        For Each bb In aa
            del2.Add(Asc(bb))
        Next


        Dim i2 As Integer
        For i2 = 0 To del2.Count - 1
            If i2 <> del2.Count - 1 Then TextBox5.AppendText("CHR(" & del2(i2) & ") & ")
            If i2 = del2.Count - 1 Then TextBox5.AppendText("CHR(" & del2(i2) & ")")
        Next


        TextBox6.Text = ""

        ' Builds the source of a function that first removes the literal three-character sequence
        ' shown, then replaces each letter with its decoded sequence.
        TextBox6.AppendText("Function TURKCE_UTF8(METIN)" & vbNewLine)
        TextBox6.AppendText("METIN = Replace(METIN, ""ï»¿"", """")" & vbNewLine)

        Dim DN As New ArrayList
        For Each s In TextBox1.Text
            ' Pairs each original character with its utf8_decode result, for example {"ğ", "Äź"}
            ' style pairs of one letter and two characters.
            DN.Add(New String() {s, utf8_decode(s)})
        Next

        Dim line As String = ""
        ' Reuses i from the loop above. For each pair, DZ holds the letter followed by the decoded
        ' characters.
        For i = 0 To DN.Count - 1

            Dim DZ As New ArrayList
            DZ.Add(DN(i)(0))
            For Each s As Char In DN(i)(1)
                DZ.Add(s)
            Next

            For ix = 0 To (DZ.Count - 1)

                If ix = 0 Then
                    ' Assigning instead of appending resets line for each letter. With 1254 as the
                    ' ANSI page, "ğ" ends as METIN = Replace(METIN, "ğ" ,  CHR(196) & CHR(159) ).
                    line = "METIN = Replace(METIN, """ & DZ(0) & """ , "
                End If


                If ix = 1 Then
                    line = line & " CHR(" & Asc(DZ(ix)) & ")"
                End If

                If ix > 1 Then
                    line = line & " & CHR(" & Asc(DZ(ix)) & ")"
                End If


            Next ix

            line &= " )"
            TextBox6.AppendText(line & vbNewLine)

        Next i

        TextBox6.AppendText("Return METIN" & vbNewLine)
        TextBox6.AppendText("End Function")


        TextBox7.Text = ""

        ' Mirrors TURKCE_UTF8 with the arguments swapped, so that the CHR sequence is searched for
        ' and the original letter is put back.
        TextBox7.AppendText("Function UTF8_TURKCE(METIN)" & vbNewLine)
        TextBox7.AppendText("METIN = Replace(METIN, ""ï»¿"", """")" & vbNewLine)

        ' DN is rebuilt from the same text, so it holds the same pairs as before.
        DN.Clear()
        For Each s In TextBox1.Text
            DN.Add(New String() {s, utf8_decode(s)})
        Next

        For i = 0 To DN.Count - 1

            Dim DZ As New ArrayList
            DZ.Add(DN(i)(0))
            For Each s As Char In DN(i)(1)
                DZ.Add(s)
            Next

            For ix = 0 To (DZ.Count - 1)

                If ix = 0 Then
                    line = "METIN = Replace(METIN, "
                End If


                If ix = 1 Then
                    line = line & " CHR(" & Asc(DZ(ix)) & ")"
                End If

                If ix > 1 Then
                    line = line & " & CHR(" & Asc(DZ(ix)) & ")"
                End If


            Next ix

            ' The letter is added last as the replacement literal, after the CHR search terms.
            line = line & " , """ & DZ(0) & """" & " )"
            TextBox7.AppendText(line & vbNewLine)

        Next i

        TextBox7.AppendText("Return METIN" & vbNewLine)
        TextBox7.AppendText("End Function")

    End Sub

    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        ASC_OKU()
    End Sub

    Private Sub TextBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Clearing the items discards the items wired on the previous right-click, so each
            ' Click handler is attached to exactly one new item.
            Me.ContextMenuStrip1.Items.Clear()
            Me.ContextMenuStrip1.Items.Add("TB1_SEÇİMİ_KOPYALA")
            AddHandler Me.ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf TB1_SEÇİMİ_KOPYALA
            ContextMenuStrip1.Items.Add("TB1_TÜMÜNÜ_KOPYALA")
            AddHandler Me.ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf TB1_TÜMÜNÜ_KOPYALA
            ContextMenuStrip1.Items.Add("TB1_TEXT_YAPIŞTIR")
            AddHandler Me.ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf TB1_TEXT_YAPIŞTIR
            ContextMenuStrip1.Items.Add("TB1_RTF_YAPIŞTIR")
            AddHandler Me.ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf TB1_RTF_YAPIŞTIR
            ContextMenuStrip1.Items.Add("ASC_OKU")
            ' ASC_OKU has no parameters, and VB's relaxed delegate conversion lets it serve as a
            ' Click handler.
            AddHandler Me.ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf ASC_OKU
            Me.ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
    End Sub

    Sub TB1_SEÇİMİ_KOPYALA()
        ' The clipboard is cleared first, so an empty selection leaves the clipboard empty.
        Clipboard.Clear()
        ' Bare LF characters become CRLF before copying.
        Dim copyText = Replace(Me.TextBox1.SelectedText, vbLf, vbNewLine)
        If copyText <> "" Then Clipboard.SetText(copyText)
    End Sub

    Sub TB1_TÜMÜNÜ_KOPYALA()
        On Error Resume Next
        Clipboard.Clear()
        ' Builds the copy by reading the clipboard back and appending each line, with a newline
        ' between lines but none after the last one; any error skips that step.
        For i As Integer = 0 To Me.TextBox1.Lines.Count - 1

            If i <> Me.TextBox1.Lines.Count - 1 Then
                Clipboard.SetText(Clipboard.GetText & Me.TextBox1.Lines(i) & vbNewLine)
            End If

            If i = Me.TextBox1.Lines.Count - 1 Then
                Clipboard.SetText(Clipboard.GetText & Me.TextBox1.Lines(i))
            End If

        Next
    End Sub

    Sub TB1_TEXT_YAPIŞTIR()
        On Error Resume Next
        ' Replaces the selection, or inserts at the caret, and then recomputes every derived box.
        Me.TextBox1.SelectedText = Clipboard.GetText()
        ASC_OKU()
    End Sub

    Sub TB1_RTF_YAPIŞTIR()
        On Error Resume Next
        ' This needs TextBox1 to expose SelectedRtf, as RichTextBox does. If the clipboard has no
        ' RTF, the error is skipped and ASC_OKU still runs.
        Me.TextBox1.SelectedRtf = Clipboard.GetData(DataFormats.Rtf).ToString
        ASC_OKU()
    End Sub

    Private Sub Button3_MouseDown(sender As Object, e As MouseEventArgs) Handles Button3.MouseDown
        ' The menu is built on MouseDown and shown at the cursor.
        Me.ContextMenuStrip1.Items.Clear()
        Me.ContextMenuStrip1.Items.Add("DOSYA_AÇ_StreamReader")
        AddHandler Me.ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf DOSYA_AÇ_StreamReader
        Me.ContextMenuStrip1.Items.Add("DOSYA_AÇ_BYTES_CHR")
        AddHandler Me.ContextMenuStrip1.Items(Me.ContextMenuStrip1.Items.Count - 1).Click, AddressOf DOSYA_AÇ_BYTES_CHR
        ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub

    ''' <summary>
    ''' Reads the file with StreamReader's default encoding detection and inserts each line plus a
    ''' newline at the caret. TextBox7 is not cleared here.
    ''' </summary>
    Sub DOSYA_AÇ_StreamReader()
        On Error Resume Next
        OpenFileDialog1.Filter = "*.*|*.*|*TXT|*.TXT"
        If OpenFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Me.TextBox1.Clear()
        Dim SR As IO.StreamReader
        SR = New IO.StreamReader(OpenFileDialog1.FileName)
        If SR Is Nothing Then Exit Sub
        Do While SR.EndOfStream = False
            Me.TextBox1.SelectedText = SR.ReadLine & vbNewLine
        Loop
        SR.Close()
        Me.TextBox2.Clear()
        Me.TextBox3.Clear()
        Me.TextBox4.Clear()
        Me.TextBox5.Clear()
        Me.TextBox6.Clear()
    End Sub

    ''' <summary>
    ''' Writes the file's bytes as space-separated decimals into TextBox1 and Chr of each byte into
    ''' TextBox2.
    ''' </summary>
    Sub DOSYA_AÇ_BYTES()
        OpenFileDialog1.Filter = "*.*|*.*|*TXT|*.TXT"
        If OpenFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub

        Dim FS() As Byte
        FS = My.Computer.FileSystem.ReadAllBytes(OpenFileDialog1.FileName)
        Me.TextBox1.Clear()
        Dim CH = ""
        For i As Integer = 0 To FS.Count - 1
            If i = 0 Then Me.TextBox1.AppendText(FS(i))
            If i <> 0 Then Me.TextBox1.AppendText(" " & FS(i))
            CH = CH & Chr(FS(i))
        Next
        Me.TextBox2.Text = CH
        Me.TextBox3.Clear()
        Me.TextBox4.Clear()
        Me.TextBox5.Clear()
        Me.TextBox6.Clear()
    End Sub


    ''' <summary>
    ''' TextBox1 gets Chr of each byte, TextBox2 a CHR expression and TextBox3 the decimals, so the
    ''' bytes 0xC4 0x9F give "CHR(196) &amp; CHR(159)" and "196 159".
    ''' </summary>
    Sub DOSYA_AÇ_BYTES_CHR()
        OpenFileDialog1.Filter = "*.*|*.*|*TXT|*.TXT"
        If OpenFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub

        Dim FS() As Byte
        FS = My.Computer.FileSystem.ReadAllBytes(OpenFileDialog1.FileName)
        Dim CH = ""
        Dim DN = ""

        Me.TextBox1.Clear()
        Me.TextBox2.Clear()
        Me.TextBox3.Clear()
        For i As Integer = 0 To FS.Count - 1
            CH = CH & Chr(FS(i))
            If i = 0 Then DN = DN & "CHR(" & FS(i) & ")"
            If i <> 0 Then DN = DN & " & CHR(" & FS(i) & ")"
            If i = 0 Then Me.TextBox3.AppendText(FS(i))
            If i <> 0 Then Me.TextBox3.AppendText(" " & FS(i))
        Next
        ' Setting Text triggers only the empty TextChanged handler, so the derived boxes stay
        ' cleared until the next key release or menu refresh.
        Me.TextBox1.Text = CH
        Me.TextBox2.Text = DN
        Me.TextBox4.Clear()
        Me.TextBox5.Clear()
        Me.TextBox6.Clear()
    End Sub
End Class
