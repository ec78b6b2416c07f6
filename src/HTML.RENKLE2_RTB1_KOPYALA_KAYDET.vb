' Colors code text, copies it, and saves it as TXT, PHP or ASP files for the HTML form. RENKLE2
' recolors RichTextBox2 on a hidden copy in passes (symbols, keywords, comments, quoted strings),
' where each later pass overwrites the colors of earlier ones. A right-click on RichTextBox1
' rebuilds a context menu whose items call these methods, plus ÖN_İZLEME1 and RENKLE. The copy,
' uncolor and TXT methods are thin wrappers for RichTextBox1 or RichTextBox4 around one overload
' taking the box. Save dialogs get their default name from ListBox1's text through
' DOSYAADIDUZELT_TÜRKÇE, and Form1_Load ends by copying RichTextBox1 into RichTextBox2 and
' coloring it.
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    Private Sub RENKLE2()
        ' Any failing step is skipped and the method carries on, so a bad search or selection
        ' never stops the recoloring.
        On Error Resume Next
        Dim RTB As RichTextBox = RichTextBox2
        ' All searching and coloring happens in this hidden box, so the visible box is replaced
        ' only once, at the end.
        Dim tempBR As New RichTextBox
        tempBR.Font = RTB.Font
        tempBR.Rtf = RTB.Rtf
        Dim pos As Integer
        Dim satir As Integer
        Dim karakter As Integer
        Dim X As Double
        X = RTB.ZoomFactor
        Dim secili2 As Integer
        secili2 = RTB.SelectionStart
        tempBR.Visible = False
        ' Rewriting the plain text drops every earlier color, so each run starts from uncolored
        ' text.
        Dim p As New System.Text.StringBuilder
        p.Append(tempBR.Text)
        tempBR.Clear()
        tempBR.Text = p.ToString
        '------------------------------------------------------------------------------
        Dim ARR1 As New ArrayList
        ' Symbols are matched anywhere, not only as whole words, and colored red.
        ARR1.AddRange(New String() {"(", ")", "{", "}", "C:", "<", ">", "/"})
        For Each X1 As String In ARR1
            pos = tempBR.Find(X1, 0, tempBR.Text.Length, RichTextBoxFinds.None)
            ' Each Find starts at the last hit plus one, so every occurrence is selected once and
            ' colored over the found length.
            While (pos <> -1) And (pos <> tempBR.Text.Length)
                pos = tempBR.Find(X1, pos, tempBR.Text.Length, RichTextBoxFinds.None)
                tempBR.SelectionLength = X1.Length
                tempBR.SelectionColor = Color.Red
                pos += 1
                ' Find returns -1 when nothing is left; after the increment that is 0, which ends
                ' the loop.
                If pos = 0 Then Exit While
            End While
        Next
        Dim ARR2 As New ArrayList
        ' These entries use WholeWord, so a name inside a longer identifier is not colored.
        ARR2.AddRange(New String() {"static", "pinMode", ";", "Serial", "delay", "delayMicroseconds", "digitalWrite", "digitalRead"})
        For Each X1 As String In ARR2
            pos = tempBR.Find(X1, 0, tempBR.Text.Length, RichTextBoxFinds.WholeWord)
            While (pos <> -1) And (pos <> tempBR.Text.Length)
                pos = tempBR.Find(X1, pos, tempBR.Text.Length, RichTextBoxFinds.WholeWord)
                tempBR.SelectionLength = X1.Length
                tempBR.SelectionColor = Color.DarkOrchid
                pos += 1
                If pos = 0 Then Exit While
            End While
        Next
        Dim ARR As New ArrayList
        ARR.AddRange(New String() {"Public", "Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
        ARR.AddRange(New String() {"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
        ARR.AddRange(New String() {"With", "End With", "True", "If", "Then"})
        ARR.AddRange(New String() {"For", "to", "Each", "Next", "End If", "Range"})
        ARR.AddRange(New String() {".Select", ".Count", "Public Class", "Private", " As Object"})
        ARR.AddRange(New String() {"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
        ARR.AddRange(New String() {"While", " Not", "Loop", "End If", "Range", "int", "void"})
        ARR.AddRange(New String() {"End", "Function", "Handles", "Else", "Elseif"})
        ARR.AddRange(New String() {"ArrayList", " String", " Integer", " Double", "Exit Do"})
        ARR.AddRange(New String() {"print", "begin"})
        ' Keywords run after the symbol passes, so a keyword overrides red on any overlap.
        For Each RENK As String In ARR
            pos = tempBR.Find(RENK, 0, tempBR.Text.Length, RichTextBoxFinds.WholeWord)
            While (pos <> -1) And (pos <> tempBR.Text.Length)
                pos = tempBR.Find(RENK, pos, tempBR.Text.Length, RichTextBoxFinds.WholeWord)
                tempBR.SelectionLength = RENK.Length
                tempBR.SelectionColor = Color.Blue
                pos += 1
                If pos = 0 Then Exit While
            End While
        Next
        ' Comments run after keywords, so keywords inside a comment end up green.
        Dim ARR3 As New ArrayList
        ARR3.AddRange(New String() {"'", "' ", "REM ", "REM", "// ", "//"})
        For Each RENK As String In ARR3
            pos = tempBR.Find(RENK, 0, tempBR.Text.Length, RichTextBoxFinds.None)
            While (pos <> -1) And (pos <> tempBR.Text.Length)
                pos = tempBR.Find(RENK, pos, tempBR.Text.Length, RichTextBoxFinds.None)
                tempBR.SelectionLength = RENK.Length
                If pos >= 0 Then
                    ' karakter is the distance from the marker to the next line feed; for "' hi"
                    ' at 10 with a line feed at 14 it is 4, and the green span of 1 + 4 = 5 ends
                    ' on the line feed.
                    karakter = tempBR.Find(ControlChars.Lf, pos, tempBR.Text.Length, RichTextBoxFinds.None) - pos
                    ' On the last line no line feed follows, Find gives -1, karakter is negative,
                    ' and only the marker itself turns green.
                    If karakter > 0 Then
                        tempBR.SelectionStart = pos
                        tempBR.SelectionLength = Math.Min(RENK.Length, 1) + karakter
                    End If
                End If
                tempBR.SelectionColor = Color.Green
                pos += 1
                If pos = 0 Then Exit While
            End While
        Next
        Dim ARR4 As ArrayList
        Dim L As ArrayList
        ARR4 = New ArrayList
        L = New ArrayList
        ARR4.AddRange(New String() {Chr(34)})
        For Each RENK As String In ARR4
            pos = tempBR.Find(RENK, 0, tempBR.Text.Length, RichTextBoxFinds.None)
            While (pos <> -1) And (pos <> tempBR.Text.Length)
                pos = tempBR.Find(RENK, pos, tempBR.Text.Length, RichTextBoxFinds.None)
                If pos = -1 Then Exit While
                ' L collects every double quote position in order; quotes are paired only
                ' afterwards.
                L.Add(pos)
                pos += 1
                If pos = 0 Then Exit While
            End While
            ' Quotes pair as first-second, third-fourth and so on; quotes at 5 and 9 color start
            ' 5, length 5, both quotes included. An odd final quote stays uncolored.
            For F = 0 To L.Count - 2 Step 2
                tempBR.SelectionStart = L(F)
                tempBR.SelectionLength = L(F + 1) - L(F) + 1
                tempBR.SelectionColor = Color.Magenta
            Next
        Next
        ' Strings are colored last, so they win over comments and keywords they contain.
        RTB.Rtf = tempBR.Rtf
        tempBR.Dispose()
        ' Setting 1 first turns the second assignment into a change, so the saved zoom is applied
        ' again after the Rtf swap.
        RTB.ZoomFactor = 1
        RTB.ZoomFactor = X
        ' Restores the caret saved before recoloring and clears any selection left by the passes.
        RTB.SelectionStart = secili2
        RTB.SelectionLength = 0
        RTB.Select()
    End Sub

    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu is rebuilt on every right-click; clearing first keeps items and handlers
            ' from piling up.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("ÖN_İZLEME")
            ' Count - 1 is the item just added; VB's relaxed delegate conversion lets a
            ' parameterless Sub serve as its Click handler.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ÖN_İZLEME1
            ContextMenuStrip1.Items.Add("RENKSİZ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKSİZ
            ContextMenuStrip1.Items.Add("RENKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKLE
            ContextMenuStrip1.Items.Add("SEÇİLENİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİLENİ_KOPYALA
            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA
            ContextMenuStrip1.Items.Add("KAYDET_TXT_Default")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_TXT_Default
            ContextMenuStrip1.Items.Add("TÜMÜNÜ_SEÇİLEN_DİZİNE_KAYDET_TXT")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TÜMÜNÜ_SEÇİLEN_DİZİNE_KAYDET_TXT
            ContextMenuStrip1.Items.Add("KAYDET_PHP")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_PHP
            ContextMenuStrip1.Items.Add("KAYDET_ASP")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_ASP
            ContextMenuStrip1.Font = Font
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub

    Sub KAYDET_ASP()
        SaveFileDialog1.Filter = "asp|*.asp|*.*|*.*"
        SaveFileDialog1.FileName = DOSYAADIDUZELT_TÜRKÇE(ListBox1.Text)
        If SaveFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim SPP As New System.Text.StringBuilder
        Dim ARR As New ArrayList
        SPP.Append(RichTextBox1.Text)
        ' Double quotes become single quotes, so no line can end the double-quoted string it is
        ' wrapped in.
        SPP.Replace(Chr(34), Chr(39))
        ARR.AddRange(Split(SPP.ToString, vbLf))
        Dim SR As System.IO.StreamWriter
        For I = 0 To ARR.Count - 1 Step 1
            ' A line He said "hi" becomes Response.Write( "He said 'hi'").
            ARR(I) = "Response.Write( " & Chr(34) & ARR(I) & Chr(34) & ")"
        Next
        SPP = New System.Text.StringBuilder
        SPP.AppendLine("<%")
        For Each SEL As String In ARR
            SPP.AppendLine(SEL)
        Next
        SPP.AppendLine("%>")
        SR = New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SR.Write(SPP.ToString)
        SR.Close()
        ' Opens the saved file with the program the shell associates with its extension.
        System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
    End Sub


    Sub KAYDET_PHP()
        SaveFileDialog1.Filter = "php|*.php|*.*|*.*"
        SaveFileDialog1.FileName = DOSYAADIDUZELT_TÜRKÇE(ListBox1.Text)
        If SaveFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim SPP As New System.Text.StringBuilder
        Dim ARR As New ArrayList
        SPP.Append(RichTextBox1.Text)
        SPP.Replace(Chr(34), Chr(39))
        ARR.AddRange(Split(SPP.ToString, vbLf))
        Dim SR As System.IO.StreamWriter
        For I = 0 To ARR.Count - 1 Step 1
            ' Backslashes are doubled before $ is escaped, so the backslash added for $ is not
            ' doubled again; C:\x $a becomes echo "C:\\x \$a";.
            ARR(I) = "echo " & Chr(34) & Replace(Replace(ARR(I), "\", "\\"), "$", "\$") & Chr(34) & ";"
        Next
        SPP = New System.Text.StringBuilder
        SPP.AppendLine("<?php")
        For Each SEL As String In ARR
            SPP.AppendLine(SEL)
        Next
        SPP.AppendLine("?>")
        ' UTF8Encoding(False) writes no byte order mark. The ASP and TXT saves use the system ANSI code
        ' page instead.
        SR = New System.IO.StreamWriter(SaveFileDialog1.FileName, False, New System.Text.UTF8Encoding(False))
        SR.Write(SPP.ToString)
        SR.Close()
        System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
    End Sub

    Sub TÜMÜNÜ_SEÇİLEN_DİZİNE_KAYDET_TXT()
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        ' With name and existence checks off, the placeholder name is accepted, so this file
        ' dialog serves as a folder picker.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = "DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim str As String
        ' Only the folder of the chosen path is used; the typed name is dropped.
        str = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        Dim SPP As New System.Text.StringBuilder
        Dim SR As System.IO.StreamWriter
        Dim SAVEFILENAME As String
        For I As Integer = 0 To ListBox1.Items.Count - 1 Step 1
            ' Selecting each item in turn, then reading ListBox1.Text and RichTextBox1.Text, gives
            ' each file that item's name and whatever the box holds at that moment.
            ListBox1.SelectedIndex = I
            SPP = New System.Text.StringBuilder
            SAVEFILENAME = str & "\" & DOSYAADIDUZELT_TÜRKÇE(ListBox1.Text) & ".txt"
            SPP.Append(RichTextBox1.Text)
            ' Existing files are overwritten, and two items whose cleaned names match write to the
            ' same file, the later one winning.
            SR = New System.IO.StreamWriter(SAVEFILENAME, False, System.Text.Encoding.Default)
            SR.Write(SPP.ToString)
            SR.Close()
        Next
        ' Opens the chosen folder in the shell when all items are written.
        System.Diagnostics.Process.Start(str)
    End Sub

    Public Function DOSYAADIDUZELT_TÜRKÇE(DOSYAADI As String) As String
        Dim izinverilen() As Char = "0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_ ".ToArray
        Dim DOSYAADISTR() As Char = DOSYAADI.ToArray
        Dim I, t As Integer
        For Each K As Char In DOSYAADISTR
            ' Every character outside digits, Latin and Turkish letters, underscore and space is
            ' removed, wherever it occurs.
            If izinverilen.Contains(K) = False Then
                DOSYAADI = Replace(DOSYAADI, K, "")
            End If
        Next
        ' Each pass turns n spaces into about half as many, so three passes shrink runs of up to 8
        ' spaces to one: 5 → 3 → 2 → 1.
        For t = 1 To 3
            DOSYAADI = Replace(DOSYAADI, "  ", " ")
        Next
        DOSYAADI = Trim(DOSYAADI)
        Dim izinverilen1() As Char = " 0123456789-_"
        ' Leading spaces, digits, hyphens and underscores are stripped one at a time; "12 Rapor"
        ' loses "1", "2" and " " and returns "Rapor".
        For I = 1 To DOSYAADI.Length
            If izinverilen1.Contains(CChar(Mid(DOSYAADI, 1, 1))) Then
                ' A name made only of such characters ends as one character here and returns
                ' empty.
                If DOSYAADI.ToString.Length = 1 Then
                    DOSYAADI = ""
                    Return DOSYAADI
                ElseIf DOSYAADI.ToString.Length > 1 Then
                    DOSYAADI = Mid(DOSYAADI, 2, DOSYAADI.ToString.Length)
                    ' The 64-character cut happens only on iterations that strip a leading
                    ' character.
                    DOSYAADI = Mid(DOSYAADI, 1, 64)
                End If
            Else
                Exit For
            End If
        Next
        Return DOSYAADI
    End Function

    Sub RTB1_SEÇİLENİ_KOPYALA()
        RTB1_SEÇİLENİ_KOPYALA(RichTextBox1)
    End Sub

    Sub RTB1_SEÇİLENİ_KOPYALA4()
        RTB1_SEÇİLENİ_KOPYALA(RichTextBox4)
    End Sub

    Sub RTB1_SEÇİLENİ_KOPYALA(RTB As RichTextBox)
        ' With nothing selected there is nothing to copy, and the clipboard keeps what it holds.
        If RTB.SelectedText = "" Then Exit Sub
        Clipboard.Clear()
        ' Line feeds become CR LF so the pasted text keeps its line breaks in other Windows
        ' programs.
        Dim TEMPSTRING As String = Replace(RTB.SelectedText, vbLf, vbCrLf)
        Clipboard.SetText(TEMPSTRING)
    End Sub

    Sub RTB1_TÜMÜNÜ_KOPYALA()
        RTB1_TÜMÜNÜ_KOPYALA(RichTextBox1)
    End Sub

    Sub RTB1_TÜMÜNÜ_KOPYALA4()
        RTB1_TÜMÜNÜ_KOPYALA(RichTextBox4)
    End Sub

    Sub RTB1_TÜMÜNÜ_KOPYALA(RTB As RichTextBox)
        On Error Resume Next
        ' The box's own Copy keeps its formatting on the clipboard; all text is left selected.
        RTB.SelectAll()
        RTB.Copy()
    End Sub

    Sub RENKSİZ()
        RENKSİZ(RichTextBox1)
    End Sub

    Sub RENKSİZ4()
        RENKSİZ(RichTextBox4)
    End Sub

    Sub RENKSİZ(RTB As RichTextBox)
        Dim TEMPSTRING As New System.Text.StringBuilder
        TEMPSTRING.Append(RTB.Text)
        ' Clearing and rewriting the plain text removes all colors and fonts, the same reset
        ' RENKLE2 starts with.
        RTB.Clear()
        RTB.Text = TEMPSTRING.ToString
    End Sub

    Private Sub KAYDET_TXT_Default()
        KAYDET_TXT_Default(RichTextBox1)
    End Sub

    Private Sub KAYDET_TXT_Default4()
        KAYDET_TXT_Default(RichTextBox4)
    End Sub

    Private Sub KAYDET_TXT_Default(RTB As RichTextBox)
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = DOSYAADIDUZELT_TÜRKÇE(ListBox1.Text)
        If SaveFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim SP As New System.Text.StringBuilder
        ' The file starts with a REM line holding the list item's text, followed by the box's
        ' text.
        SP.AppendLine("REM " & ListBox1.Text)
        SP.Append(RTB.Text)
        Dim SR As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        SR.Write(SP.ToString)
        SR.Close()
        System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
    End Sub

    Private Sub RichTextBox1_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        ' The clicked link text goes straight to the shell, which opens it with its default
        ' handler.
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "DOSYALAR..."
        ' With auto scaling off, the larger font does not rescale the form's layout; the menu
        ' later takes this font too.
        AutoScaleMode = Windows.Forms.AutoScaleMode.None
        Font = New Font("ARIAL", 14)
        WindowState = FormWindowState.Maximized
        ListBox1_ITEMS()
        Call HTML_YENİ()
        ' RichTextBox2 gets a plain copy of RichTextBox1's text, which RENKLE2 then colors.
        RichTextBox2.Text = RichTextBox1.Text
        Call RENKLE2()
    End Sub
End Class
