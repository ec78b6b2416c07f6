' Turns text typed into RTB01_KAYNAK, or the contents of a chosen file or folder, into Visual
' Basic source that rebuilds that data, and puts that source in RTB02_KOD and on the clipboard.
' Each generator builds the output line by line in an ArrayList or StringBuilder, doubling quotes
' so that every source line fits inside a string literal. Button32 opens a context menu of
' ArrayList generators. Button6 opens a popup form listing the command names from K1_LB01_FILE,
' and a pick there reaches its method through KOMUTÇALIŞTIR_LB01_FILE by exact name match. The
' popup is kept in the F1_LB01_FILE field, and its own handlers dispose it. The F and D commands
' share SATIRLARI_DOSYAYA_YAZ and DOSYADAN_KOD_YAZ and differ only in the text pieces they pass
' in.
Imports System.IO

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

#Region "KODYAZ"




#Region "DİM"
    'DİM ARRAYLIST
    'DİM C

    Private Sub C1_01()
        ' Emits a Function that fills a Collection with one single-element String array per source
        ' line, headed by an array holding KOD001. For example, the line ` a   "b" ` is trimmed,
        ' its spaces are collapsed and its quotes doubled, giving C1.ADD ({"a ""b"""}).
        Dim A1 As New ArrayList
        A1.Add("Function KOD001() As Collection")
        A1.Add("Dim C1 As New COLLECTION")
        A1.Add("C1.ADD ({""KOD001""})")
        Dim S1
        For X1 = 0 To RTB01_KAYNAK.Lines.Length - 1
            S1 = Trim(RTB01_KAYNAK.Lines(X1))
            ' Each pass turns every pair of spaces into one, so a run of n spaces shrinks to about
            ' half. Ten passes bring any run of up to 1024 spaces down to one, e.g. 5 → 3 → 2 → 1.
            For Y1 = 1 To 10
                S1 = Replace(S1, "  ", " ")
            Next
            ' Quotes are doubled so the text stays inside the emitted string literal; He said "hi"
            ' becomes He said ""hi"".
            S1 = Replace(S1, """", """""")
            A1.Add("C1.ADD ({""" & S1 & """})")
        Next
        A1.Add("Return C1")
        A1.Add("End Function")
        ' The text box gets a trailing line break, but the clipboard copy does not.
        RTB02_KOD.Text = Join(A1.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(A1.ToArray, vbNewLine))

    End Sub

    ''' <summary>
    ''' Emits a Function whose Collection gets one ArrayList per source line, with tabs splitting
    ''' the line into items, so a&lt;TAB&gt;b becomes C1.Add (New ArrayList({"a","b"})). Spaces are
    ''' not collapsed here.
    ''' </summary>
    Private Sub C1_NEW_ARRAYLIST()
        Dim A1 As New ArrayList
        A1.Add("Function C1_ArrayList() As Collection")
        A1.Add("Dim C1 As New COLLECTION")
        Dim S1
        For X1 = 0 To RTB01_KAYNAK.Lines.Length - 1
            S1 = Trim(RTB01_KAYNAK.Lines(X1))
            ' Quotes are doubled before tabs become "," so that the quotes inserted for the tabs
            ' are not doubled themselves.
            S1 = Replace(S1, """", """""")
            S1 = Replace(S1, Chr(9), """,""")
            A1.Add("C1.Add (New ArrayList({""" & S1 & """}))")
        Next
        A1.Add("Return C1")
        A1.Add("End Function")
        RTB02_KOD.Text = Join(A1.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(A1.ToArray, vbNewLine))
    End Sub

    ''' <summary>
    ''' Splits lines the same way as C1_NEW_ARRAYLIST, but each line is added as a plain String
    ''' array rather than wrapped in an ArrayList.
    ''' </summary>
    Private Sub C1_02()
        Dim A1 As New ArrayList
        A1.Add("Function C1_ADD() As Collection")
        A1.Add("Dim C1 As New COLLECTION")
        Dim S1
        For X1 = 0 To RTB01_KAYNAK.Lines.Length - 1
            S1 = Trim(RTB01_KAYNAK.Lines(X1))
            S1 = Replace(S1, """", """""")
            S1 = Replace(S1, Chr(9), """,""")
            A1.Add("C1.Add ({""" & S1 & """})")
        Next
        A1.Add("Return C1")
        A1.Add("End Function")
        RTB02_KOD.Text = Join(A1.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(A1.ToArray, vbNewLine))
    End Sub

    ''' <summary>
    ''' Adds each trimmed, space-collapsed line as a single String, with no array braces around it.
    ''' </summary>
    Private Sub C1_03()
        Dim A1 As New ArrayList
        A1.Add("Function C1_ADD() As Collection")
        A1.Add("Dim C1 As New COLLECTION")
        Dim S1
        For X1 = 0 To RTB01_KAYNAK.Lines.Length - 1
            S1 = Trim(RTB01_KAYNAK.Lines(X1))
            For Y1 = 1 To 10
                S1 = Replace(S1, "  ", " ")
            Next
            S1 = Replace(S1, """", """""")
            A1.Add("C1.ADD (""" & S1 & """)")
        Next
        A1.Add("Return C1")
        A1.Add("End Function")
        RTB02_KOD.Text = Join(A1.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(A1.ToArray, vbNewLine))
    End Sub

#End Region

#Region "DİM A"
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click

    End Sub

    ''' <summary>
    ''' A left or right press rebuilds the menu. Clear drops the old items, and each new item is
    ''' then taken as the last in the list so that its Click goes to the matching generator. The
    ''' menu opens at the pointer.
    ''' </summary>
    Private Sub Button32_MouseDown(sender As Object, e As MouseEventArgs) Handles Button32.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Or e.Button = MouseButtons.Left Then

            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("A1.Add (""..."")")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf A1_Add
            ContextMenuStrip1.Items.Add("A1.AddRange ({""..."",""...""})")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf A1_AddRange_ArrayList
            ContextMenuStrip1.Items.Add("A1.Add(New ArrayList({""..."", ""...""}))")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf A1_Add_ArrayList
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Emits a Function returning an ArrayList of ArrayLists, one inner list per source line, split
    ''' on tabs.
    ''' </summary>
    Sub A1_Add_ArrayList()
        Dim A1 As New ArrayList
        A1.Add("Function A1_Add()As ArrayList")
        A1.Add("Dim A1 As New ArrayList")
        Dim S1
        For X1 = 0 To RTB01_KAYNAK.Lines.Length - 1
            S1 = Trim(RTB01_KAYNAK.Lines(X1))
            S1 = Replace(S1, """", """""")
            S1 = Replace(S1, Chr(9), """,""")
            A1.Add("A1.Add (New ArrayList ({""" & S1 & """}))")
        Next
        A1.Add("Return A1")
        A1.Add("End Function")
        RTB02_KOD.Text = Join(A1.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(A1.ToArray, vbNewLine))

    End Sub

    ''' <summary>
    ''' Each source line, split on tabs, is emitted as an AddRange call, so the items of all lines
    ''' end up flat in one ArrayList.
    ''' </summary>
    Private Sub A1_AddRange_ArrayList()
        Dim A1 As New ArrayList
        A1.Add("Function A1_Add()As ArrayList")
        A1.Add("Dim A1 As New ArrayList")
        Dim S1
        For X1 = 0 To RTB01_KAYNAK.Lines.Length - 1
            S1 = Trim(RTB01_KAYNAK.Lines(X1))
            S1 = Replace(S1, """", """""")
            S1 = Replace(S1, Chr(9), """,""")
            A1.Add("A1.AddRange ({""" & S1 & """})")
        Next
        A1.Add("Return A1")
        A1.Add("End Function")
        RTB02_KOD.Text = Join(A1.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(A1.ToArray, vbNewLine))
    End Sub

    ''' <summary>
    ''' Emits one A1.Add per trimmed, space-collapsed line, with body lines indented one space.
    ''' Unlike the other generators, the clipboard copy here also ends in a line break.
    ''' </summary>
    Private Sub A1_Add()
        Dim A1 As New ArrayList
        A1.Add("Function A1_Add()As ArrayList")
        A1.Add(" Dim A1 As New ArrayList")
        Dim S1 As String
        For X1 = 0 To RTB01_KAYNAK.Lines.Length - 1
            S1 = Trim(RTB01_KAYNAK.Lines(X1))
            For Y1 = 1 To 10
                S1 = Replace(S1, "  ", " ")
            Next
            S1 = Replace(S1, """", """""")
            A1.Add(" A1.Add (""" & S1 & """)")
        Next
        A1.Add("Return A1")
        A1.Add("End Function")
        RTB02_KOD.Text = Join(A1.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(A1.ToArray, vbNewLine) & vbNewLine)
    End Sub

#End Region

#Region "DİM C"
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

    End Sub

    ''' <summary>
    ''' Only the left button opens the command popup listing the names from K1_LB01_FILE.
    ''' </summary>
    Private Sub Button6_MouseDown(sender As Object, e As MouseEventArgs) Handles Button6.MouseDown
        If e.Button = MouseButtons.Left Then
            FARESAĞ_FORM_LİSTBOX_LB01_FILE_GÖSTER(K1_LB01_FILE())
        End If

    End Sub
    ''' <summary>
    ''' These names must match, character for character, the strings tested in
    ''' KOMUTÇALIŞTIR_LB01_FILE, because that test is the only link from a listed name to its
    ''' method. An entry with a changed name would still show in the list but would run nothing.
    ''' </summary>
    Function K1_LB01_FILE() As ArrayList


        Dim A2 As New ArrayList
        A2.Add("F01_SATIRLAR_OpenMode_Output")
        A2.Add("F02_ARRAYLIST_OpenMode_Output")
        A2.Add("F03_COLLECTION_OpenMode_Output")
        A2.Add("F04_SB_OpenMode_Output")
        A2.Add("F05_SB_DOSYAYA_YAZ_StreamWriter_Encoding_Default")
        A2.Add("F06_SB_DOSYAYA_YAZ_StreamWriter_Encoding_ASCII")
        A2.Add("F07_SB_DOSYAYA_YAZ_StreamWriter_Encoding_UTF8")
        A2.Add("F08_SB_DOSYAYA_YAZ_StreamWriter_Encoding_BOM_UTF8")
        A2.Add("D01_DOSYA_AÇ_DOSYAYA_YAZ_BYTES")
        A2.Add("D02_DOSYA_AÇ_DOSYAYA_YAZ_CHR")
        A2.Add("D03_DOSYA_AÇ_DOSYAYA_BYTES_YAZ")
        A2.Add("D04_DOSYADAN_COLLECTION_AL_DOSYAYA_YAZ")
        A2.Add("D05_DOSYADAN_BYTES_AL_DOSYAYA_YAZ")
        A2.Add("D06_DOSYADAN_DIZI_AL_DOSYAYA_RANDOM_YAZ")
        A2.Add("D07_DOSYADAN_BYTES_OKU_PICTUREBOXDA_BYTE_RESİM_GÖSTER")
        A2.Add("D07_DOSYADAN_BYTES_OKU_FORMDA_ICON_OLARAK_GÖSTER")
        A2.Add("D08_DOSYADAN_BYTES_OKU_DOSYAYA_YAZ")

        A2.Add("DOSYA_OKU_DOSYA_YAZ_SB")
        A2.Add("DİZİN_OKU_TEK_DOSYAYA_YAZ_SB")
        A2.Add("DİZİN_OKU_AYRI_DOSYALARA_YAZ_SB")
        A2.Add("DİZİNDEKİ_DOSYA_GRUPLARININ_İÇERİĞİNİ_OKUMA")

        Return A2

    End Function
    ''' <summary>
    ''' Runs the method whose name equals the selected text. The tests are independent Ifs, so text
    ''' that matches none of them does nothing, and an empty selection returns at once.
    ''' </summary>
    Sub KOMUTÇALIŞTIR_LB01_FILE(ByVal sender As ListBox)
        If sender.SelectedIndex = -1 Then Exit Sub
        Dim A1 As ArrayList = K1_LB01_FILE()
        ' For a ListBox, Text is the text of the selected item.
        Dim Z1 = sender.Text
        If Z1 = "F01_SATIRLAR_OpenMode_Output" Then F01_SATIRLAR_OpenMode_Output()
        If Z1 = "F02_ARRAYLIST_OpenMode_Output" Then F02_ARRAYLIST_OpenMode_Output()
        If Z1 = "F03_COLLECTION_OpenMode_Output" Then F03_COLLECTION_OpenMode_Output()
        If Z1 = "F04_SB_OpenMode_Output" Then F04_SB_OpenMode_Output()
        If Z1 = "F05_SB_DOSYAYA_YAZ_StreamWriter_Encoding_Default" Then F05_SB_DOSYAYA_YAZ_StreamWriter_Encoding_Default()
        If Z1 = "F06_SB_DOSYAYA_YAZ_StreamWriter_Encoding_ASCII" Then F06_SB_DOSYAYA_YAZ_StreamWriter_Encoding_ASCII()
        If Z1 = "F07_SB_DOSYAYA_YAZ_StreamWriter_Encoding_UTF8" Then F07_SB_DOSYAYA_YAZ_StreamWriter_Encoding_UTF8()
        If Z1 = "F08_SB_DOSYAYA_YAZ_StreamWriter_Encoding_BOM_UTF8" Then F08_SB_DOSYAYA_YAZ_StreamWriter_Encoding_BOM_UTF8()
        If Z1 = "D01_DOSYA_AÇ_DOSYAYA_YAZ_BYTES" Then D01_DOSYA_AÇ_DOSYAYA_YAZ_BYTES()
        If Z1 = "D02_DOSYA_AÇ_DOSYAYA_YAZ_CHR" Then D02_DOSYA_AÇ_DOSYAYA_YAZ_CHR()
        If Z1 = "D03_DOSYA_AÇ_DOSYAYA_BYTES_YAZ" Then D03_DOSYA_AÇ_DOSYAYA_BYTES_YAZ()
        If Z1 = "D04_DOSYADAN_COLLECTION_AL_DOSYAYA_YAZ" Then D04_DOSYADAN_COLLECTION_AL_DOSYAYA_YAZ()
        If Z1 = "D05_DOSYADAN_BYTES_AL_DOSYAYA_YAZ" Then D05_DOSYADAN_BYTES_AL_DOSYAYA_YAZ()
        If Z1 = "D06_DOSYADAN_DIZI_AL_DOSYAYA_RANDOM_YAZ" Then D06_DOSYADAN_DIZI_AL_DOSYAYA_RANDOM_YAZ()
        If Z1 = "D07_DOSYADAN_BYTES_OKU_PICTUREBOXDA_BYTE_RESİM_GÖSTER" Then D07_DOSYADAN_BYTES_OKU_PICTUREBOXDA_BYTE_RESİM_GÖSTER()
        If Z1 = "D07_DOSYADAN_BYTES_OKU_FORMDA_ICON_OLARAK_GÖSTER" Then D07_DOSYADAN_BYTES_OKU_FORMDA_ICON_OLARAK_GÖSTER()
        If Z1 = "D08_DOSYADAN_BYTES_OKU_DOSYAYA_YAZ" Then D08_DOSYADAN_BYTES_OKU_DOSYAYA_YAZ()

        If Z1 = "DOSYA_OKU_DOSYA_YAZ_SB" Then DOSYA_OKU_DOSYA_YAZ_SB()


        If Z1 = "DİZİN_OKU_TEK_DOSYAYA_YAZ_SB" Then DİZİN_OKU_TEK_DOSYAYA_YAZ_SB()


        If Z1 = "DİZİN_OKU_AYRI_DOSYALARA_YAZ_SB" Then DİZİN_OKU_AYRI_DOSYALARA_YAZ_SB()

        If Z1 = "DİZİNDEKİ_DOSYA_GRUPLARININ_İÇERİĞİNİ_OKUMA" Then DİZİNDEKİ_DOSYA_GRUPLARININ_İÇERİĞİNİ_OKUMA()

    End Sub

    ''' <summary>
    ''' Reads nothing from disk now. It only emits a Sub that, when run, picks a folder, lists its
    ''' .PHP files into A1, and reads each file's lines into a fresh ArrayList added to A3, so A3
    ''' ends with one list of lines per file.
    ''' </summary>
    Public Sub DİZİNDEKİ_DOSYA_GRUPLARININ_İÇERİĞİNİ_OKUMA()
        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("Sub DİZİNDEKİ_DOSYA_GRUPLARININ_İÇERİĞİNİ_OKUMA()")
        SB.AppendLine("REM DİZİNDEKİ DOSYA GRUPLARININ İÇERİĞİNİ OKUMA")
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("REM Imports System.IO")
        ' This is the emitted folder pick: with name and existence checks off, the dialog returns
        ' the placeholder name inside the open folder, and GetDirectoryName takes that folder
        ' back.
        SB.AppendLine("OpenFileDialog1.ValidateNames = False")
        SB.AppendLine("OpenFileDialog1.CheckFileExists = False")
        SB.AppendLine("OpenFileDialog1.CheckPathExists = True")
        SB.AppendLine("OpenFileDialog1.FileName = "" DİZİN SEÇİNİZ...""")
        SB.AppendLine("OpenFileDialog1.Title = "" DİZİN SEÇİNİZ...""")
        SB.AppendLine("OpenFileDialog1.ShowDialog()")
        SB.AppendLine("Dim DIZIN = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)")
        SB.AppendLine("If IO.Directory.Exists(DIZIN) = False Then Exit Sub")
        SB.AppendLine("")
        SB.AppendLine("REM DOSYA LİSTESİ")
        SB.AppendLine("Dim A1, A2, A3 As New ArrayList")
        SB.AppendLine("For Each D As String In IO.Directory.GetFiles(DIZIN, ""*.PHP"")")
        SB.AppendLine("A1.Add(D)")
        SB.AppendLine("Next")
        SB.AppendLine("")


        SB.AppendLine("REM DOSYA İÇERİKLERİNİ TOPLAMA")
        SB.AppendLine("For Each D In A1")
        ' A new list per file keeps one file's lines out of the next file's list.
        SB.AppendLine("A2 = New ArrayList")
        SB.AppendLine("For Each line As String In System.IO.File.ReadAllLines(D)")
        SB.AppendLine("A2.Add(line)")
        SB.AppendLine("Next")
        SB.AppendLine("A3.Add(A2)")
        SB.AppendLine("Next")
        SB.AppendLine("End Sub")

        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)

    End Sub

    ''' <summary>
    ''' Builds and shows a modeless popup form holding a ListBox of the given names, sized to the
    ''' longest name and placed at the pointer. The form is stored in F1_LB01_FILE so that the
    ''' Deactivate, MouseUp and KeyDown handlers can dispose it.
    ''' </summary>
    Sub FARESAĞ_FORM_LİSTBOX_LB01_FILE_GÖSTER(ByVal A1 As ArrayList)

        Dim LSTBX1_LB01_FILE As New ListBox
        LSTBX1_LB01_FILE.Font = New Font("ARIAL", 14)
        F1_LB01_FILE = New Form
        F1_LB01_FILE.AutoScaleMode = AutoScaleMode.None
        F1_LB01_FILE.ShowIcon = False
        F1_LB01_FILE.ControlBox = False
        F1_LB01_FILE.Text = "KOMUTLAR"
        F1_LB01_FILE.WindowState = FormWindowState.Normal

        LSTBX1_LB01_FILE.Parent = F1_LB01_FILE
        LSTBX1_LB01_FILE.Dock = DockStyle.Fill

        ' Find max string width so we can size the ListBox
        ' To make sure everything fits.

        Dim BMP1 As New Bitmap(Width, Height)
        Dim gr As Graphics = Graphics.FromImage(BMP1)
        Dim wid As Integer = 0
        For i As Integer = 0 To A1.Count - 1
            wid = CInt(Math.Max(wid,
                gr.MeasureString(A1(i), LSTBX1_LB01_FILE.Font).Width))
        Next i




        ' Set the form and ListBox sizes.
        F1_LB01_FILE.Width = wid + 40
        ' The height is one text line per item plus 50, capped at this form's own height. For
        ' example, 21 names at 22 pixels a line give 21 × 22 + 50 = 512.
        F1_LB01_FILE.Height = Math.Min(A1.Count *
            gr.MeasureString("A", LSTBX1_LB01_FILE.Font).Height + 50, Height)
        ' Both objects are disposed only after the last measurement has been taken.
        gr.Dispose()
        BMP1.Dispose()

        Dim F1_SCREEN_WorkingArea As Size = Screen.AllScreens(0).WorkingArea.Size
        ' The popup's left edge sits at the pointer and the popup is centred on it vertically; a
        ' 512-pixel form with the pointer at y 600 gets Top 344.
        Dim POINT1 As Point = New Point(MousePosition.X, MousePosition.Y - (F1_LB01_FILE.Height \ 2))


        ' The start position must be Manual, or Show would place the form itself and ignore
        ' Location.
        F1_LB01_FILE.StartPosition = FormStartPosition.Manual
        F1_LB01_FILE.Location = POINT1

        ' Only the size of the first screen's working area is used, measured from 0,0. A form
        ' taller than the area minus 100 is first set to the full area height, then the bottom is
        ' pulled in and the right edge is clamped. The top check runs last, so it overrides the
        ' bottom clamp.
        If F1_LB01_FILE.Height > F1_SCREEN_WorkingArea.Height - 100 Then F1_LB01_FILE.Height = F1_SCREEN_WorkingArea.Height
        If F1_LB01_FILE.Top + F1_LB01_FILE.Height > F1_SCREEN_WorkingArea.Height Then F1_LB01_FILE.Top = F1_SCREEN_WorkingArea.Height - F1_LB01_FILE.Height
        If F1_LB01_FILE.Left + F1_LB01_FILE.Width > F1_SCREEN_WorkingArea.Width Then F1_LB01_FILE.Left = F1_SCREEN_WorkingArea.Width - F1_LB01_FILE.Width
        If F1_LB01_FILE.Top < 0 Then F1_LB01_FILE.Top = 10

        ' The popup and its list are made at run time, so their handlers are attached here.
        ' Deactivate closes the popup as soon as another window takes focus.
        AddHandler LSTBX1_LB01_FILE.MouseUp, AddressOf LSTBX1_LB01_FILE_MouseUp
        AddHandler LSTBX1_LB01_FILE.KeyDown, AddressOf LSTBX1_LB01_FILE_KeyDown
        AddHandler F1_LB01_FILE.Deactivate, AddressOf F1_LB01_FILE_Deactivate
        ' Binding the array selects the first item, so the selection is cleared here. Until the
        ' user picks an item, SelectedIndex stays -1, and the handlers' guards keep Enter and
        ' mouse-up from running a command.
        LSTBX1_LB01_FILE.DataSource = A1.ToArray
        LSTBX1_LB01_FILE.ClearSelected()


        ' Show returns at once, and the form stays open until one of its handlers disposes it.
        F1_LB01_FILE.Show()
        F1_LB01_FILE.Select()


    End Sub
    ''' <summary>
    ''' Moving to any other window disposes the popup, so clicking outside it cancels.
    ''' </summary>
    Sub F1_LB01_FILE_Deactivate(ByVal sender As Form, ByVal e As EventArgs)
        F1_LB01_FILE.Dispose()
    End Sub
    ''' <summary>
    ''' A mouse-up on an item closes the popup before the command runs, so the command's own dialogs
    ''' open with the popup already gone.
    ''' </summary>
    Sub LSTBX1_LB01_FILE_MouseUp(ByVal sender As ListBox, ByVal e As EventArgs)
        If sender.SelectedIndex = -1 Then Exit Sub
        F1_LB01_FILE.Dispose()
        KOMUTÇALIŞTIR_LB01_FILE(sender)
    End Sub

    Sub LSTBX1_LB01_FILE_KeyDown(ByVal sender As ListBox, ByVal e As System.Windows.Forms.KeyEventArgs)


        ' Escape closes the popup. While nothing is selected, Enter does nothing.
        If e.KeyCode = Keys.Escape Then F1_LB01_FILE.Dispose() : Exit Sub
        If sender.SelectedIndex = -1 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            F1_LB01_FILE.Dispose()
            KOMUTÇALIŞTIR_LB01_FILE(sender)
        End If
    End Sub
    ''' <summary>
    ''' Reads every file of the chosen folder now and emits one Sub, KAYDET_DOSYALAR. That Sub
    ''' rebuilds each file's text in SB and writes it under its old name, in the default encoding,
    ''' into a folder picked when the emitted Sub runs.
    ''' </summary>
    Public Sub DİZİN_OKU_TEK_DOSYAYA_YAZ_SB()

        ' With name and existence checks off, OK returns the placeholder name inside the open
        ' folder, and GetDirectoryName below takes the folder from it.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."

        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim DIZIN = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' A1 and A3 are two separate lists. A1 collects the file paths in GetFiles order, which is
        ' also the order of the emitted blocks.
        Dim A1, A3 As New ArrayList
        Dim A2 As New ArrayList

        Dim SB As New System.Text.StringBuilder
        For Each DOSYA_YOLU As String In System.IO.Directory.GetFiles(DIZIN)
            A1.Add(DOSYA_YOLU)
        Next

        SB.AppendLine("Sub KAYDET_DOSYALAR()")
        SB.AppendLine("OpenFileDialog1.ValidateNames = False")
        SB.AppendLine("OpenFileDialog1.CheckFileExists = False")
        SB.AppendLine("OpenFileDialog1.CheckPathExists = True")
        SB.AppendLine("OpenFileDialog1.FileName = ""DİZİN SEÇİNİZ...""")
        SB.AppendLine("OpenFileDialog1.Title = ""DİZİN SEÇİNİZ...""")
        SB.AppendLine("If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        SB.AppendLine("Dim DIZIN = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)")
        SB.AppendLine("Dim writer As System.IO.StreamWriter")
        SB.AppendLine("Dim SB As System.Text.StringBuilder")
        SB.AppendLine()
        Dim S1 As String
        For Each A In A1
            ' A2 is replaced for each file so that each block holds only that file's lines.
            A2 = New ArrayList
            A2.AddRange(System.IO.File.ReadAllLines(A, System.Text.Encoding.Default))
            S1 = System.IO.Path.GetFileName(A)
            SB.AppendLine("SB = New System.Text.StringBuilder")
            For Each D In A2
                Dim F1 As String = D
                ' Runs of spaces shrink to one here, so a rebuilt file differs from its original
                ' wherever the original had such runs.
                For X1 = 1 To 10
                    F1 = Replace(F1, "  ", " ")
                Next
                F1 = Replace(F1, """", """""")
                SB.AppendLine("SB.AppendLine (""" & F1 & """)")
            Next
            ' The emitted line reads, for example, writer = New System.IO.StreamWriter( DIZIN &
            ' "\" & "a.txt", False, System.Text.Encoding.Default). The False argument overwrites
            ' any existing file.
            SB.AppendLine("writer = New System.IO.StreamWriter( DIZIN & ""\"" & """ & S1 & """, False, System.Text.Encoding.Default)")
            SB.AppendLine("writer.Write(SB.ToString)")
            SB.AppendLine("writer.Close()")
            SB.AppendLine()
        Next
        SB.AppendLine("Process.Start(DIZIN, MaximizeBox)")
        SB.AppendLine("End Sub")
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub

    ''' <summary>
    ''' F01-F08: the source lines become a Sub that writes them to the file chosen in
    ''' SaveFileDialog1. DEPO declares what holds the lines, EKLE adds one line ({0}, quotes
    ''' doubled), YAZ writes the file.
    ''' </summary>
    Private Sub SATIRLARI_DOSYAYA_YAZ(AD As String, DEPO As String, EKLE As String, YAZ As String)
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub " & AD & "()")
        ' With a holder, its declaration and the Add lines come before the save dialog. F01 has no
        ' holder, so its PrintLine calls go after FileOpen instead.
        If DEPO <> "" Then SB.AppendLine(DEPO)
        Dim SATIRLAR As New System.Text.StringBuilder
        For Each SATIR As String In RTB01_KAYNAK.Lines
            ' Each line is passed to String.Format only as an argument, so braces in the text are
            ' not read as format items. In F02, for example, the line say "hi" becomes A1.Add("say
            ' ""hi"""). Lines are neither trimmed nor collapsed here.
            SATIRLAR.AppendLine(String.Format(EKLE, Replace(SATIR, """", """""")))
        Next
        If DEPO <> "" Then SB.Append(SATIRLAR.ToString)
        SB.AppendLine("SaveFileDialog1.FileName = ""DOSYA.TXT""")
        SB.AppendLine("If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        ' In a one-line If, both statements after the colon belong to Then, so SATIRLAR is
        ' appended here only when there is no holder.
        If DEPO = "" Then SB.AppendLine("FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)") : SB.Append(SATIRLAR.ToString)
        ' YAZ may hold several lines joined with vbNewLine, and AppendLine adds the final line
        ' break.
        SB.AppendLine(YAZ)
        SB.AppendLine("End Sub")
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    Sub F01_SATIRLAR_OpenMode_Output()
        SATIRLARI_DOSYAYA_YAZ("F01_SATIRLAR_OpenMode_Output", "", "PrintLine(1, ""{0}"")", "FileClose(1)")
    End Sub
    Sub F02_ARRAYLIST_OpenMode_Output()
        SATIRLARI_DOSYAYA_YAZ("F02_ARRAYLIST_OpenMode_Output", "Dim A1 As New ArrayList", "A1.Add(""{0}"")", "FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)" & vbNewLine & "For Each S As String In A1" & vbNewLine & "PrintLine(1, S)" & vbNewLine & "Next" & vbNewLine & "FileClose(1)")
    End Sub
    Sub F03_COLLECTION_OpenMode_Output()
        SATIRLARI_DOSYAYA_YAZ("F03_COLLECTION_OpenMode_Output", "Dim C1 As New Collection", "C1.Add(""{0}"")", "FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)" & vbNewLine & "For Each S As String In C1" & vbNewLine & "PrintLine(1, S)" & vbNewLine & "Next" & vbNewLine & "FileClose(1)")
    End Sub
    Sub F04_SB_OpenMode_Output()
        ' Print adds no line end of its own, but SB already ends every line with one.
        SATIRLARI_DOSYAYA_YAZ("F04_SB_OpenMode_Output", "Dim SB As New System.Text.StringBuilder", "SB.AppendLine(""{0}"")", "FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)" & vbNewLine & "Print(1, SB.ToString)" & vbNewLine & "FileClose(1)")
    End Sub
    ''' <summary>
    ''' F05 to F08 differ only in the encoding expression pasted into the emitted StreamWriter call.
    ''' The False argument there overwrites an existing file.
    ''' </summary>
    Private Sub SB_StreamWriter(AD As String, ENCODING As String)
        SATIRLARI_DOSYAYA_YAZ(AD, "Dim SB As New System.Text.StringBuilder", "SB.AppendLine(""{0}"")", "Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, " & ENCODING & ")" & vbNewLine & "writer.Write(SB.ToString)" & vbNewLine & "writer.Close()")
    End Sub
    Sub F05_SB_DOSYAYA_YAZ_StreamWriter_Encoding_Default()
        SB_StreamWriter("F05_SB_DOSYAYA_YAZ_StreamWriter_Encoding_Default", "System.Text.Encoding.Default")
    End Sub
    Sub F06_SB_DOSYAYA_YAZ_StreamWriter_Encoding_ASCII()
        SB_StreamWriter("F06_SB_DOSYAYA_YAZ_StreamWriter_Encoding_ASCII", "System.Text.Encoding.ASCII")
    End Sub
    Sub F07_SB_DOSYAYA_YAZ_StreamWriter_Encoding_UTF8()
        ' UTF8Encoding(False) writes no byte order mark, while True in F08 writes one.
        SB_StreamWriter("F07_SB_DOSYAYA_YAZ_StreamWriter_Encoding_UTF8", "New System.Text.UTF8Encoding(False)")
    End Sub
    Sub F08_SB_DOSYAYA_YAZ_StreamWriter_Encoding_BOM_UTF8()
        SB_StreamWriter("F08_SB_DOSYAYA_YAZ_StreamWriter_Encoding_BOM_UTF8", "New System.Text.UTF8Encoding(True)")
    End Sub

    ''' <summary>
    ''' D01-D08: the file chosen in OpenFileDialog1 becomes a Sub. VERİ is the data part of the
    ''' emitted Sub (0: the bytes as a Byte array B, 1: the bytes as Chr() in a String S, 2: the
    ''' text lines in a Collection C1, 3: B read from the file's path); YAZ is its last part.
    ''' </summary>
    Private Sub DOSYADAN_KOD_YAZ(AD As String, VERİ As Integer, YAZ As String)
        ' CheckFileExists is set back to True because the folder pickers turn it off on this same
        ' shared dialog.
        OpenFileDialog1.CheckFileExists = True
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        REGISTRY_SETVALUE()
        Dim B() As Byte = File.ReadAllBytes(OpenFileDialog1.FileName)
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub " & AD & "()")
        If VERİ = 0 Then SB.Append("Dim B() As Byte = {")
        If VERİ = 1 Then SB.Append("Dim S As String = """"")
        ' For VERİ 0, 45 bytes give lines of 20, 20 and 5 values, the first line starting just
        ' after {, with a comma after every value but the last. An empty file gives {}. For VERİ
        ' 1, each byte adds " &", then a line break or a space, then Chr(n).
        For X1 = 0 To B.Length - 1
            ' Twenty values a line; a line may break after a comma or an & without a _.
            If VERİ = 1 Then SB.Append(" &")
            If X1 Mod 20 = 0 Then SB.AppendLine() Else If VERİ = 1 Then SB.Append(" ")
            If VERİ = 0 Then SB.Append(B(X1) & If(X1 < B.Length - 1, ", ", ""))
            If VERİ = 1 Then SB.Append("Chr(" & B(X1) & ")")
        Next
        If VERİ = 0 Then SB.AppendLine("}")
        If VERİ = 1 Then SB.AppendLine()
        If VERİ = 2 Then
            SB.AppendLine("Dim C1 As New Collection")
            For Each SATIR As String In File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.Default)
                SB.AppendLine("C1.Add(""" & Replace(SATIR, """", """""") & """)")
            Next
        End If
        ' VERİ 3 embeds the chosen path, so the emitted Sub reads the file again when it runs
        ' instead of carrying the bytes in its text.
        If VERİ = 3 Then SB.AppendLine("Dim B() As Byte = IO.File.ReadAllBytes(""" & OpenFileDialog1.FileName & """)")
        ' The two D07 commands show the bytes as an image or an icon rather than saving them.
        ' Their YAZ starts with Dim MS, so no save dialog is emitted for them.
        If YAZ.StartsWith("Dim MS") = False Then
            ' The emitted save dialog suggests the chosen file's own name.
            SB.AppendLine("SaveFileDialog1.FileName = """ & Path.GetFileName(OpenFileDialog1.FileName) & """")
            SB.AppendLine("If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        End If
        SB.AppendLine(YAZ)
        SB.AppendLine("End Sub")
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    Sub D01_DOSYA_AÇ_DOSYAYA_YAZ_BYTES()
        ' Binary mode writes over the old bytes without cutting the file, so it is deleted first.
        DOSYADAN_KOD_YAZ("D01_DOSYA_AÇ_DOSYAYA_YAZ_BYTES", 0, "If IO.File.Exists(SaveFileDialog1.FileName) Then IO.File.Delete(SaveFileDialog1.FileName)" & vbNewLine & "FileOpen(1, SaveFileDialog1.FileName, OpenMode.Binary)" & vbNewLine & "FilePut(1, B)" & vbNewLine & "FileClose(1)")
    End Sub
    Sub D02_DOSYA_AÇ_DOSYAYA_YAZ_CHR()
        ' Deletes the old file first, as D01 does, then writes S in Binary mode instead of B.
        DOSYADAN_KOD_YAZ("D02_DOSYA_AÇ_DOSYAYA_YAZ_CHR", 1, "If IO.File.Exists(SaveFileDialog1.FileName) Then IO.File.Delete(SaveFileDialog1.FileName)" & vbNewLine & "FileOpen(1, SaveFileDialog1.FileName, OpenMode.Binary)" & vbNewLine & "FilePut(1, S)" & vbNewLine & "FileClose(1)")
    End Sub
    Sub D03_DOSYA_AÇ_DOSYAYA_BYTES_YAZ()
        DOSYADAN_KOD_YAZ("D03_DOSYA_AÇ_DOSYAYA_BYTES_YAZ", 0, "IO.File.WriteAllBytes(SaveFileDialog1.FileName, B)")
    End Sub
    Sub D04_DOSYADAN_COLLECTION_AL_DOSYAYA_YAZ()
        DOSYADAN_KOD_YAZ("D04_DOSYADAN_COLLECTION_AL_DOSYAYA_YAZ", 2, "Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)" & vbNewLine & "For Each S As String In C1" & vbNewLine & "writer.WriteLine(S)" & vbNewLine & "Next" & vbNewLine & "writer.Close()")
    End Sub
    Sub D05_DOSYADAN_BYTES_AL_DOSYAYA_YAZ()
        ' FileMode.Create replaces an existing file, so this variant needs no delete step.
        DOSYADAN_KOD_YAZ("D05_DOSYADAN_BYTES_AL_DOSYAYA_YAZ", 0, "Dim FS As New IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create)" & vbNewLine & "FS.Write(B, 0, B.Length)" & vbNewLine & "FS.Close()")
    End Sub
    Sub D06_DOSYADAN_DIZI_AL_DOSYAYA_RANDOM_YAZ()
        ' Random mode with 1-byte records: byte i goes to record i + 1.
        DOSYADAN_KOD_YAZ("D06_DOSYADAN_DIZI_AL_DOSYAYA_RANDOM_YAZ", 0, "If IO.File.Exists(SaveFileDialog1.FileName) Then IO.File.Delete(SaveFileDialog1.FileName)" & vbNewLine & "FileOpen(1, SaveFileDialog1.FileName, OpenMode.Random, , , 1)" & vbNewLine & "For i As Integer = 0 To B.Length - 1" & vbNewLine & "FilePut(1, B(i), i + 1)" & vbNewLine & "Next" & vbNewLine & "FileClose(1)")
    End Sub
    Sub D07_DOSYADAN_BYTES_OKU_PICTUREBOXDA_BYTE_RESİM_GÖSTER()
        DOSYADAN_KOD_YAZ("D07_DOSYADAN_BYTES_OKU_PICTUREBOXDA_BYTE_RESİM_GÖSTER", 0, "Dim MS As New IO.MemoryStream(B)" & vbNewLine & "PictureBox1.Image = Image.FromStream(MS)")
    End Sub
    Sub D07_DOSYADAN_BYTES_OKU_FORMDA_ICON_OLARAK_GÖSTER()
        DOSYADAN_KOD_YAZ("D07_DOSYADAN_BYTES_OKU_FORMDA_ICON_OLARAK_GÖSTER", 0, "Dim MS As New IO.MemoryStream(B)" & vbNewLine & "Me.Icon = New Icon(MS)")
    End Sub
    Sub D08_DOSYADAN_BYTES_OKU_DOSYAYA_YAZ()
        DOSYADAN_KOD_YAZ("D08_DOSYADAN_BYTES_OKU_DOSYAYA_YAZ", 3, "IO.File.WriteAllBytes(SaveFileDialog1.FileName, B)")
    End Sub

    ''' <summary>
    ''' The pattern of DİZİN_OKU_TEK_DOSYAYA_YAZ_SB: the file's lines (spaces collapsed, quotes
    ''' doubled) as SB.AppendLine calls.
    ''' </summary>
    Private Sub DOSYA_SB_SATIRLARI(SB As System.Text.StringBuilder, DOSYA As String)
        ' SB is declared with Dim, so each emitted Sub can take this block only once.
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        ' Lines are read in the default encoding and are not trimmed, so indentation is kept,
        ' except that its runs of spaces also shrink to one.
        For Each D As String In File.ReadAllLines(DOSYA, System.Text.Encoding.Default)
            For X1 = 1 To 10
                D = Replace(D, "  ", " ")
            Next
            SB.AppendLine("SB.AppendLine (""" & Replace(D, """", """""") & """)")
        Next
    End Sub
    ''' <summary>
    ''' Emits KAYDET_DOSYA, which rebuilds the chosen file's text and saves it in the default
    ''' encoding, suggesting the same file name.
    ''' </summary>
    Public Sub DOSYA_OKU_DOSYA_YAZ_SB()
        OpenFileDialog1.CheckFileExists = True
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        REGISTRY_SETVALUE()
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Sub KAYDET_DOSYA()")
        DOSYA_SB_SATIRLARI(SB, OpenFileDialog1.FileName)
        SB.AppendLine("SaveFileDialog1.FileName = """ & Path.GetFileName(OpenFileDialog1.FileName) & """")
        SB.AppendLine("If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        SB.AppendLine("Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)")
        SB.AppendLine("writer.Write(SB.ToString)")
        SB.AppendLine("writer.Close()")
        SB.AppendLine("End Sub")
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Like DİZİN_OKU_TEK_DOSYAYA_YAZ_SB, but each file of the folder gets its own Sub with its
    ''' own writer; KAYDET_DOSYALAR asks for the folder and calls them all.
    ''' </summary>
    Public Sub DİZİN_OKU_AYRI_DOSYALARA_YAZ_SB()
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim DIZIN = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' SB and SUBLAR are separate builders. SB holds KAYDET_DOSYALAR with one call per file,
        ' and SUBLAR holds the per-file Subs.
        Dim SB, SUBLAR As New System.Text.StringBuilder
        SB.AppendLine("Sub KAYDET_DOSYALAR()")
        SB.AppendLine("OpenFileDialog1.ValidateNames = False")
        SB.AppendLine("OpenFileDialog1.CheckFileExists = False")
        SB.AppendLine("OpenFileDialog1.CheckPathExists = True")
        SB.AppendLine("OpenFileDialog1.FileName = ""DİZİN SEÇİNİZ...""")
        SB.AppendLine("OpenFileDialog1.Title = ""DİZİN SEÇİNİZ...""")
        SB.AppendLine("If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        SB.AppendLine("Dim DIZIN = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)")
        For Each DOSYA As String In System.IO.Directory.GetFiles(DIZIN)
            ' The Sub name is KAYDET_ followed by the result of DOSYA_ADI_DUZELT_TÜRKÇE for the
            ' file name. The call in KAYDET_DOSYALAR and the Sub header both use this same AD.
            Dim AD As String = "KAYDET_" & DOSYA_ADI_DUZELT_TÜRKÇE(Path.GetFileName(DOSYA))
            SB.AppendLine(AD & "(DIZIN)")
            SUBLAR.AppendLine()
            SUBLAR.AppendLine("Sub " & AD & "(DIZIN As String)")
            DOSYA_SB_SATIRLARI(SUBLAR, DOSYA)
            ' Each per-file Sub receives the folder as DIZIN and writes its file there under the
            ' original name, overwriting any existing copy.
            SUBLAR.AppendLine("Dim writer As New System.IO.StreamWriter(DIZIN & ""\"" & """ & Path.GetFileName(DOSYA) & """, False, System.Text.Encoding.Default)")
            SUBLAR.AppendLine("writer.Write(SB.ToString)")
            SUBLAR.AppendLine("writer.Close()")
            SUBLAR.AppendLine("End Sub")
        Next
        SB.AppendLine("Process.Start(DIZIN, MaximizeBox)")
        SB.AppendLine("End Sub")
        ' The per-file Subs are appended after KAYDET_DOSYALAR's End Sub, so the output is one
        ' calling Sub followed by the Subs it calls.
        SB.Append(SUBLAR.ToString)
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
#End Region

#End Region

End Class
