' Strips chosen words out of a text file and saves what is left as a new file. ListBox1 collects
' one or more word-list files, ListBox2 holds the single source file, and ListBox3 shows the path
' of the last saved result. Button3 runs the whole pass: DOSYA_OKU splits the source into per-line
' token lists, KELİMELER_OKU builds one flat upper-cased token list from every word file, and each
' source token found in that list is dropped. All three lists share one ContextMenuStrip1, rebuilt
' on each left click, whose SİL, AÇ and GÖZAT entries act on the clicked list's current selection.
' Button4 opens a separate window showing fixed RTF text.
Option Strict Off

Imports System.Text

''' <summary>
''' The form keeps no fields of its own; all state lives in the three list boxes, and the routines
''' below read file paths from them each time they run.
''' </summary>
Public Class KELİME_AYIKLAMA_PROGRAMI
    ''' <summary>
    ''' Adds files to the word-list box and keeps whatever paths are already there.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Any error in the dialog setup or in adding paths is skipped silently rather than shown.
        On Error Resume Next
        OpenFileDialog1.Filter = "*.*|*.*|TXT|*.TXT"
        ' Presets the dialog on a file name in the application folder, so InitialDirectory on the
        ' next line resolves to that folder.
        OpenFileDialog1.FileName = Application.StartupPath & "\DOSYA.TXT"
        OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' Multiselect lets several word files be picked at once; each one is read and merged by
        ' KELİMELER_OKU.
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' New paths are appended, so choosing the same file twice lists it twice; its words then
        ' simply appear twice in the merged list.
        For Each o In OpenFileDialog1.FileNames
            ListBox1.Items.Add(o)
        Next
        ' Selecting the first row means the context-menu actions have a target right away.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Handles the form's Load event despite its name, and widens each list box to end 50 pixels
    ''' short of the form's right edge.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Width = Me.Width - ListBox1.Left - 50
        ListBox2.Width = Me.Width - ListBox2.Left - 50
        ListBox3.Width = Me.Width - ListBox3.Left - 50
    End Sub

    ''' <summary>
    ''' Picks the single source file that DOSYA_OKU reads and whose name seeds the save dialog.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        On Error Resume Next
        OpenFileDialog1.Filter = "*.*|*.*|TXT|*.TXT"
        OpenFileDialog1.FileName = Application.StartupPath & "\DOSYA.TXT"
        OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The list is cleared only after the user confirms the dialog, so cancelling keeps the
        ' previous source file.
        ListBox2.Items.Clear()
        For Each o In OpenFileDialog1.FileNames
            ListBox2.Items.Add(o)
        Next
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' No work is done on selection change; the menu actions read SelectedIndex only at the moment
    ''' they run.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the shared context menu for ListBox1 on every left-button press, wiring each entry
    ''' to the ListBox1 variants of the actions.
    ''' </summary>
    Private Sub ListBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Clearing drops the items built for whichever list was clicked before, so each new
            ' item carries exactly one Click handler and targets only this list.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Font = Me.Font

            ContextMenuStrip1.Items.Add("SİL")
            ' Items.Count - 1 addresses the item just added, so each handler goes to the entry it
            ' follows.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SİL1
            ContextMenuStrip1.Items.Add("AÇ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DOSYA1_AÇ
            ContextMenuStrip1.Items.Add("GÖZAT")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf GÖZAT1
            ' Shows the menu at the cursor in screen coordinates, which is what
            ' Control.MousePosition gives.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Opens Explorer on the folder that holds the selected path, or on the application folder when
    ''' nothing is selected.
    ''' </summary>
    Sub GÖZAT1()
        If ListBox1.SelectedIndex >= 0 Then
            ' The doubled quotes wrap the folder in quote marks, so a path with spaces reaches
            ' Explorer as a single argument.
            Shell("EXPLORER """ & IO.Path.GetDirectoryName(ListBox1.SelectedItem.ToString) & """", AppWinStyle.MaximizedFocus)
        Else
            Shell("EXPLORER """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
        End If

    End Sub
    Sub GÖZAT2()
        If ListBox2.SelectedIndex >= 0 Then
            Shell("EXPLORER """ & IO.Path.GetDirectoryName(ListBox2.SelectedItem.ToString) & """", AppWinStyle.MaximizedFocus)
        Else
            Shell("EXPLORER """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
        End If

    End Sub
    Sub GÖZAT3()
        If ListBox3.SelectedIndex >= 0 Then
            Shell("EXPLORER """ & IO.Path.GetDirectoryName(ListBox3.SelectedItem.ToString) & """", AppWinStyle.MaximizedFocus)
        Else
            Shell("EXPLORER """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
        End If

    End Sub

    ''' <summary>
    ''' Removes the selected row; both guards are needed because a non-empty list can still have
    ''' SelectedIndex of -1.
    ''' </summary>
    Sub SİL1()
        If ListBox1.Items.Count <= 0 OrElse ListBox1.SelectedIndex < 0 Then Exit Sub
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Passes the selected file's full path to Explorer; with no selection, nothing happens.
    ''' </summary>
    Sub DOSYA1_AÇ()
        On Error Resume Next
        If ListBox1.SelectedIndex >= 0 Then
            Shell("EXPLORER """ & ListBox1.SelectedItem.ToString & """", AppWinStyle.MaximizedFocus)
        End If

    End Sub
    Sub DOSYA2_AÇ()
        On Error Resume Next
        If ListBox2.SelectedIndex >= 0 Then
            Shell("EXPLORER """ & ListBox2.SelectedItem.ToString & """", AppWinStyle.MaximizedFocus)
        End If

    End Sub
    Sub DOSYA3_AÇ()
        On Error Resume Next
        If ListBox3.SelectedIndex >= 0 Then
            Shell("EXPLORER """ & ListBox3.SelectedItem.ToString & """", AppWinStyle.MaximizedFocus)
        End If

    End Sub
    ''' <summary>
    ''' Reads every file listed in ListBox2 and returns an ArrayList with one inner ArrayList of
    ''' string tokens per text line, keeping the source's line structure for the rebuild in
    ''' Button3_Click.
    ''' </summary>
    Function DOSYA_OKU() As ArrayList
        ' Any read failure, such as a missing file, jumps to OKUMA_HATASI, which shows the message
        ' and returns Nothing so the caller can stop.
        On Error GoTo OKUMA_HATASI
        Dim A1, A2 As ArrayList
        A1 = New ArrayList
        ' Loops over every row, although Button2_Click leaves at most one row here.
        For Each DOSYA As String In ListBox2.Items
            ' Encoding.Default is also used when the result is written, so reading and writing use
            ' the same code page.
            For Each line As String In System.IO.File.ReadAllLines(DOSYA, System.Text.Encoding.Default)
                A2 = New ArrayList
                ' Trimming happens before padding, so a line that ends in punctuation still ends
                ' in a space and yields one trailing empty token.
                line = Trim(line)
                ' Surrounds each listed punctuation mark with spaces so it becomes a token of its
                ' own; for example "Merhaba, dünya!" becomes "Merhaba ,  dünya ! ".
                For Each harf As Char In "!""#$%&'()*+,-./:;<=>?@{|}~^_`"
                    line = line.Replace(harf, " " & harf & " ")
                Next
                ' Each pass turns a run of n spaces into ceil(n/2), so ten passes shrink any run
                ' of up to 1024 spaces to one; "Merhaba ,  dünya ! " becomes "Merhaba , dünya ! ".
                For r = 1 To 10
                    line = line.Replace("  ", " ")
                Next

                ' Spaces become tabs so Split cuts on one character; tabs already in the line also
                ' act as separators, and the example splits into "Merhaba", ",", "dünya", "!", "".
                line = line.Replace(" ", Chr(9))
                ' An empty line gives a single empty token, which Button3_Click later filters out,
                ' so that line vanishes from the output.
                A2.AddRange(Split(line, Chr(9)))
                ' Each line goes in as its own list rather than being merged, which is what lets
                ' the result keep one output line per surviving source line.
                A1.Add(A2)

            Next
        Next DOSYA
        Return A1
' Reached only through On Error GoTo; the normal path returns above it.
OKUMA_HATASI:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads every word file in ListBox1 and returns a single flat ArrayList of upper-cased tokens
    ''' that Button3_Click checks each source token against.
    ''' </summary>
    Function KELİMELER_OKU() As ArrayList
        On Error GoTo OKUMA_HATASI
        Dim A1, A2, S1 As New ArrayList
        A1 = New ArrayList
        ' With ListBox1 empty the result is an empty list, and Button3_Click then keeps every
        ' non-empty source token.
        For Each DOSYA As String In ListBox1.Items
            For Each line As String In System.IO.File.ReadAllLines(DOSYA, System.Text.Encoding.Default)
                A2 = New ArrayList
                line = line.Trim
                ' Same tokenizing as DOSYA_OKU, so a punctuation mark written in a word file
                ' becomes a token and that mark is then removed from the output too.
                For Each harf As Char In "!""#$%&'()*+,-./:;<=>?@{|}~^_`"
                    line = line.Replace(harf, " " & harf & " ")
                Next
                For r = 1 To 10
                    line = line.Replace("  ", " ")
                Next
                ' Upper-casing here and calling UCase on each source token in Button3_Click makes
                ' the match ignore case; "dünya" in the source matches "Dünya" in a word file
                ' because both become "DÜNYA".
                line = UCase(line)
                line = line.Replace(" ", Chr(9))
                A2.AddRange(Split(line, Chr(9)))
                ' AddRange flattens the tokens, so line boundaries in word files don't matter;
                ' empty tokens get in as well, which is harmless because empty source tokens are
                ' dropped anyway.
                A1.AddRange(A2)

            Next
        Next DOSYA
        Return A1
OKUMA_HATASI:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Return Nothing
    End Function



    ''' <summary>
    ''' Runs the whole job: tokenizes the source and word files, filters, rebuilds the text, asks
    ''' where to save, writes it and opens the result.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click '----SÖZCÜK DOSYASINDAKİ DEĞİŞİKLİKLERİ YAP VE YENİ DOSYA OLARAK KAYDET()
        ' Errors during reading and filtering are skipped; the handler switches to KAYIT_HATASI
        ' only around the file write.
        On Error Resume Next
        ' As New gives all four variables a fresh list; SONÇ depends on this because it is only
        ' ever added to.
        Dim DOSYA, KELİMELER, SONUÇ, A1 As New ArrayList
        DOSYA = DOSYA_OKU()
        ' DOSYA_OKU has already shown the error message when it returns Nothing, so this only
        ' stops the job.
        If DOSYA Is Nothing Then Exit Sub
        KELİMELER = KELİMELER_OKU()
        If KELİMELER Is Nothing Then Exit Sub

        ' Each O is one source line's token list, in file order.
        For Each O As ArrayList In DOSYA
            A1 = New ArrayList
            For Each S As String In O
                ' Keeps a token only if it is non-empty and its upper-cased form is absent from
                ' the word list; with "DÜNYA" listed, the line "Merhaba", ",", "dünya", "!", ""
                ' keeps "Merhaba", ",", "!". Contains scans the whole word list for every token.
                If KELİMELER.Contains(UCase(S)) = False And S <> "" Then
                    A1.Add(S)
                End If
            Next
            ' Lines whose tokens were all removed, including originally blank lines, are left out
            ' entirely rather than written as empty lines.
            If A1.Count <> 0 Then SONUÇ.Add(A1)
        Next


        Dim SATIR As String
        Dim SB As New System.Text.StringBuilder
        ' Rebuilds each kept line by joining its tokens with single spaces, so the original
        ' spacing is not restored.
        For Each O As ArrayList In SONUÇ
            SATIR = Join(O.ToArray, " ")
            ' Only periods and commas are pulled back against the previous token; other marks stay
            ' spaced, so "Merhaba , !" becomes "Merhaba, !".
            SATIR = Replace(SATIR, " .", ".")
            SATIR = Replace(SATIR, " ,", ",")
            SB.AppendLine(SATIR)
        Next

        Dim DOSYAADI As String
        ' The source file's bare name is used to suggest the output name "SONUÇ (name)".
        DOSYAADI = IO.Path.GetFileName(ListBox2.SelectedItem.ToString)

        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "SONUÇ (" & DOSYAADI & ")"
        ' Cancelling here discards the filtered text; nothing is written and ListBox3 is left as
        ' it was.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' The chosen path goes into ListBox3 before the write; KAYIT_HATASI clears it again if the
        ' write fails.
        ListBox3.Items.Clear()
        ListBox3.Items.Add(SaveFileDialog1.FileName)
        If ListBox3.Items.Count > 0 Then ListBox3.SelectedIndex = 0

        ' From here, a failure to create or write the file shows its message instead of being
        ' skipped.
        On Error GoTo KAYIT_HATASI
        ' False overwrites any existing file at that path instead of appending, and the text is
        ' written with the same Encoding.Default used for reading.
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        writer.Write(SB.ToString) 'satIRLARI yazıp bitir
        writer.Close()
        ' Going back to Resume Next means a failure to launch Explorer does not report the
        ' already-saved file as a save error.
        On Error Resume Next
        ' Hands the saved file's quoted path to Explorer to open it.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)

        ' Exit Sub keeps the success path from falling through into the error handler.
        Exit Sub
' Reached only when the write fails; clearing ListBox3 keeps it from showing a file that was not
' written.
KAYIT_HATASI:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        ListBox3.Items.Clear()
    End Sub

    ''' <summary>
    ''' Nothing is done on selection change; the menu actions read SelectedIndex when they run.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Same menu build as for ListBox1, but wired to the ListBox2 variants, so SİL here can empty
    ''' the source list and make Button3_Click read nothing.
    ''' </summary>
    Private Sub ListBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox2.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Font = Me.Font

            ContextMenuStrip1.Items.Add("SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SİL2
            ContextMenuStrip1.Items.Add("AÇ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DOSYA2_AÇ
            ContextMenuStrip1.Items.Add("GÖZAT")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf GÖZAT2
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If

    End Sub
    ''' <summary>
    ''' Removes the selected source path, guarded the same way as SİL1.
    ''' </summary>
    Sub SİL2()
        If ListBox2.Items.Count <= 0 OrElse ListBox2.SelectedIndex < 0 Then Exit Sub
        ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Removes only the listed output path; the saved file itself stays on disk.
    ''' </summary>
    Sub SİL3()
        If ListBox3.Items.Count <= 0 OrElse ListBox3.SelectedIndex < 0 Then Exit Sub
        ListBox3.Items.RemoveAt(ListBox3.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Nothing is done on selection change; the menu actions read SelectedIndex when they run.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same menu build as for ListBox1, but wired to the ListBox3 variants that act on the saved
    ''' result's path.
    ''' </summary>
    Private Sub ListBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox3.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Font = Me.Font

            ContextMenuStrip1.Items.Add("SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SİL3
            ContextMenuStrip1.Items.Add("AÇ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DOSYA3_AÇ
            ContextMenuStrip1.Items.Add("GÖZAT")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf GÖZAT3
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If

    End Sub

    ''' <summary>
    ''' Each click opens a new, independent information window; earlier ones stay open.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FORM1_RTB()
    End Sub
    ''' <summary>
    ''' Builds a new form with a docked RichTextBox and fills it from a fixed RTF string put
    ''' together line by line; nothing in that text depends on the current lists or files.
    ''' </summary>
    Sub FORM1_RTB()
        Dim F1 As New Form
        F1.Text = "BİLGİ"
        ' The size is set to the primary screen's working area and the window is centred, then
        ' maximized.
        F1.Size = Screen.PrimaryScreen.WorkingArea.Size
        F1.StartPosition = FormStartPosition.CenterScreen
        F1.WindowState = FormWindowState.Maximized
        Dim R1 As New RichTextBox
        F1.Controls.Add(R1)
        R1.Dock = DockStyle.Fill
        Dim SB As New System.Text.StringBuilder
        ' The header lines declare the font table and colour table; the later \f and \cf control
        ' words pick entries from these by index to set font and colour.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162 Arial;}}")
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        SB.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' Each following AppendLine adds one displayed line ending in \par; within the Visual
        ' Basic string literals a doubled quote stands for one literal quote mark in the RTF.
        SB.AppendLine("\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 KEL\f1\u304?ME_AYIKLAMA_PROGRAMI\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf5 ""*.*|*.*|TXT|*.TXT""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf4 Application\cf3 .StartupPath & \cf5 ""\\DOSYA.TXT""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = IO.\cf4 Path\cf3 .GetDirectoryName(OpenFileDialog1.FileName)\par")
        SB.AppendLine("  OpenFileDialog1.Multiselect = \cf1 True\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  o \cf1 In\cf3  OpenFileDialog1.FileNames\par")
        SB.AppendLine("   ListBox1.Items.Add(o)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox1.Items.Count > 0 \cf1 Then\cf3  ListBox1.SelectedIndex = 0\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  ListBox1.Width = \cf1 Me\cf3 .Width - ListBox1.Left - 50\par")
        SB.AppendLine("  ListBox2.Width = \cf1 Me\cf3 .Width - ListBox2.Left - 50\par")
        SB.AppendLine("  ListBox3.Width = \cf1 Me\cf3 .Width - ListBox3.Left - 50\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf5 ""*.*|*.*|TXT|*.TXT""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf4 Application\cf3 .StartupPath & \cf5 ""\\DOSYA.TXT""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = IO.\cf4 Path\cf3 .GetDirectoryName(OpenFileDialog1.FileName)\par")
        SB.AppendLine("  OpenFileDialog1.Multiselect = \cf1 False\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  ListBox2.Items.Clear()\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  o \cf1 In\cf3  OpenFileDialog1.FileNames\par")
        SB.AppendLine("   ListBox2.Items.Add(o)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox2.Items.Count > 0 \cf1 Then\cf3  ListBox2.SelectedIndex = 0\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ListBox1_SelectedIndexChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  ListBox1.SelectedIndexChanged\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ListBox1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  ListBox1.MouseDown\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Left \cf1 Then\cf3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("   ContextMenuStrip1.Font = \cf1 Me\cf3 .Font\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""S\u304?L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  S\u304?L1\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""A\f2\'c7""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DOSYA1_A\'c7\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""G\'d6ZAT""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  G\'d6ZAT1\par")
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  G\'d6ZAT1()\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox1.SelectedIndex >= 0 \cf1 Then\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & IO.\cf4 Path\cf3 .GetDirectoryName(ListBox1.SelectedItem.ToString), \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 Else\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & \cf4 Application\cf3 .StartupPath, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  G\'d6ZAT2()\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox2.SelectedIndex >= 0 \cf1 Then\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & IO.\cf4 Path\cf3 .GetDirectoryName(ListBox2.SelectedItem.ToString), \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 Else\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & \cf4 Application\cf3 .StartupPath, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  G\'d6ZAT3()\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox3.SelectedIndex >= 0 \cf1 Then\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & IO.\cf4 Path\cf3 .GetDirectoryName(ListBox3.SelectedItem.ToString), \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 Else\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & \cf4 Application\cf3 .StartupPath, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  S\f1\u304?L1()\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox1.Items.Count <= 0 \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  DOSYA1_A\f2\'c7()\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox1.SelectedIndex >= 0 \cf1 Then\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & ListBox1.SelectedItem.ToString, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  DOSYA2_A\'c7()\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox2.SelectedIndex >= 0 \cf1 Then\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & ListBox2.SelectedItem.ToString, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  DOSYA3_A\'c7()\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox3.SelectedIndex >= 0 \cf1 Then\cf3\par")
        SB.AppendLine("   Shell(\cf5 ""EXPLORER ""\cf3  & ListBox3.SelectedItem.ToString, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Function\cf3  DOSYA_OKU() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1, A2 \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  A1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  DOSYA \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  ListBox2.Items\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  line \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  System.IO.\cf4 File\cf3 .ReadAllLines(DOSYA, System.Text.\cf4 Encoding\cf3 .Default)\par")
        SB.AppendLine("    A2 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("    line = Trim(line)\par")
        SB.AppendLine("    \cf1 For\cf3  \cf1 Each\cf3  harf \cf1 As\cf3  \cf1 Char\cf3  \cf1 In\cf3  \cf5 ""!""""#$%&'()*+,-./:;<=>?@\{|\}~^_`""\cf3\par")
        SB.AppendLine("     line = line.Replace(harf, \cf5 "" ""\cf3  & harf & \cf5 "" ""\cf3 )\par")
        SB.AppendLine("    \cf1 Next\cf3\par")
        SB.AppendLine("    \cf1 For\cf3  r = 1 \cf1 To\cf3  10\par")
        SB.AppendLine("     line = line.Replace(\cf5 ""  ""\cf3 , \cf5 "" ""\cf3 )\par")
        SB.AppendLine("    \cf1 Next\cf3\par")
        SB.AppendLine("    line = line.Replace(\cf5 "" ""\cf3 , Chr(9))\par")
        SB.AppendLine("    A2.AddRange(Split(line, Chr(9)))\par")
        SB.AppendLine("    A1.Add(A2)\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3  DOSYA\par")
        SB.AppendLine("  \cf1 Return\cf3  A1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  KEL\f1\u304?MELER_OKU() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1, A2, S1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  A1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  DOSYA \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  ListBox1.Items\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  line \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  System.IO.\cf4 File\cf3 .ReadAllLines(DOSYA, System.Text.\cf4 Encoding\cf3 .Default)\par")
        SB.AppendLine("    A2 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("    line = line.Trim\par")
        SB.AppendLine("    \cf1 For\cf3  \cf1 Each\cf3  harf \cf1 As\cf3  \cf1 Char\cf3  \cf1 In\cf3  \cf5 ""!""""#$%&'()*+,-./:;<=>?@\{|\}~^_`""\cf3\par")
        SB.AppendLine("     line = line.Replace(harf, \cf5 "" ""\cf3  & harf & \cf5 "" ""\cf3 )\par")
        SB.AppendLine("    \cf1 Next\cf3\par")
        SB.AppendLine("    \cf1 For\cf3  r = 1 \cf1 To\cf3  10\par")
        SB.AppendLine("     line = line.Replace(\cf5 ""  ""\cf3 , \cf5 "" ""\cf3 )\par")
        SB.AppendLine("    \cf1 Next\cf3\par")
        SB.AppendLine("    line = UCase(line)\par")
        SB.AppendLine("    line = line.Replace(\cf5 "" ""\cf3 , Chr(9))\par")
        SB.AppendLine("    A2.AddRange(Split(line, Chr(9)))\par")
        SB.AppendLine("    A1.AddRange(A2)\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3  DOSYA\par")
        SB.AppendLine("  \cf1 Return\cf3  A1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA, KEL\u304?MELER, SONU\f2\'c7, A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  DOSYA = DOSYA_OKU()\par")
        SB.AppendLine("  KEL\f1\u304?MELER = KEL\u304?MELER_OKU()\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  DOSYA\par")
        SB.AppendLine("   A1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  S \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  O\par")
        SB.AppendLine("    \cf1 If\cf3  KEL\u304?MELER.Contains(UCase(S)) = \cf1 False\cf3  \cf1 And\cf3  S <> \cf5 """"\cf3  \cf1 Then\cf3\par")
        SB.AppendLine("     A1.Add(S)\par")
        SB.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  A1.Count <> 0 \cf1 Then\cf3  SONU\f2\'c7.Add(A1)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  SATIR \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  O \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  SONU\'c7\par")
        SB.AppendLine("   SATIR = Join(O.ToArray, \cf5 "" ""\cf3 )\par")
        SB.AppendLine("   SATIR = Replace(SATIR, \cf5 "" .""\cf3 , \cf5 "".""\cf3 )\par")
        SB.AppendLine("   SATIR = Replace(SATIR, \cf5 "" ,""\cf3 , \cf5 "",""\cf3 )\par")
        SB.AppendLine("   SB.AppendLine(SATIR)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYAADI \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  DOSYAADI = IO.\cf4 Path\cf3 .GetFileName(ListBox2.SelectedItem.ToString)\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf5 ""SONU\'c7 (""\cf3  & DOSYAADI & \cf5 "")""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  ListBox3.Items.Clear()\par")
        SB.AppendLine("  ListBox3.Items.Add(SaveFileDialog1.FileName)\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox3.Items.Count > 0 \cf1 Then\cf3  ListBox3.SelectedIndex = 0\par")
        SB.AppendLine("  \cf1 Dim\cf3  writer \cf1 As\cf3  \cf1 New\cf3  System.IO.\cf4 StreamWriter\cf3 (SaveFileDialog1.FileName, \cf1 False\cf3 , System.Text.\cf4 Encoding\cf3 .Default)\par")
        SB.AppendLine("  writer.Write(SB.ToString)\par")
        SB.AppendLine("  writer.Close()\par")
        SB.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf3  & SaveFileDialog1.FileName, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ListBox2_SelectedIndexChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  ListBox2.SelectedIndexChanged\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ListBox2_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  ListBox2.MouseDown\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Left \cf1 Then\cf3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("   ContextMenuStrip1.Font = \cf1 Me\cf3 .Font\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""S\f1\u304?L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  S\u304?L2\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""A\f2\'c7""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DOSYA2_A\'c7\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""G\'d6ZAT""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  G\'d6ZAT2\par")
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  S\f1\u304?L2()\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox2.Items.Count <= 0 \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  S\u304?L3()\par")
        SB.AppendLine("  \cf1 If\cf3  ListBox3.Items.Count <= 0 \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  ListBox3.Items.RemoveAt(ListBox3.SelectedIndex)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ListBox3_SelectedIndexChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  ListBox3.SelectedIndexChanged\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ListBox3_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  ListBox3.MouseDown\par")
        SB.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Left \cf1 Then\cf3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("   ContextMenuStrip1.Font = \cf1 Me\cf3 .Font\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""S\u304?L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  S\u304?L3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""A\f2\'c7""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DOSYA3_A\'c7\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""G\'d6ZAT""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  G\'d6ZAT3\par")
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        SB.AppendLine("")
        ' The last paragraph goes back to the default colour and highlight before the closing
        ' brace ends the RTF group opened in the header.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        SB.AppendLine("}")
        SB.AppendLine("")
        ' Assigning Rtf parses the whole document at once, so the braces must balance across all
        ' the appended lines for it to load.
        R1.Rtf = SB.ToString
        ' Enlarges the displayed text by half without changing any font size in the RTF.
        R1.ZoomFactor = 1.5
        ' TopMost keeps the information window in front of the main form while it is open.
        F1.TopMost = True
        ' Show is modeless, so the main form stays usable while this window is open.
        F1.Show()
    End Sub
End Class
