' Builds batch script files that drive a CAD program over many drawings. The user picks a folder,
' every .DWG file under it is collected, and a block of commands for each drawing is written to a
' .SCR file, which is then passed to Explorer. Each DWG_* generator and OPSİYONEL_YAZDIR runs the
' same path: folder dialog, save dialog, recursive scan, StringBuilder, FileOpen/Print/FileClose,
' Shell. They differ only in the text written per drawing, and the fixed plot variants hard-code
' device, paper and orientation. All of them share the two dialogs, the registry values DIZIN1 and
' DIZIN2, and file number 1. Button17 fills the printer label and the four combo boxes that
' OPSİYONEL_YAZDIR and YAZDIRMA_TXT read, and the combo change handlers regenerate a
' single-drawing LISP text into the RichTextBox and the clipboard.
Imports System.IO
''' <summary>
''' The generators take no parameters. They read their inputs from the form's dialogs, labels and
''' combo boxes and write only to files, the registry, the text box and the clipboard.
''' </summary>
Public Class ACAD_SCR

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DWG_OPEN_SAVE()
    End Sub


    ''' <summary>
    ''' Writes a script that opens each drawing, runs ZOOM E and LWDISPLAY 1, reorders dimensions
    ''' and lines, then saves. It starts with two SETVAR lines and ends with one CLOSE. Cancelling
    ''' either dialog exits before any script is written.
    ''' </summary>
    Public Sub DWG_OPEN_SAVE()
        ' The folder stored under DIZIN1 on the last run seeds the dialog. Registry.GetValue
        ' returns the given default only when the VB1 key exists but lacks the value. When the key
        ' itself is missing it returns Nothing, and the dialog opens at its own default folder.
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        ' With name validation and the file existence check turned off, the user can press OK on
        ' the placeholder name inside a folder. Only the directory part of FileName is used
        ' afterwards, so the dialog works as a folder picker. CheckPathExists still rejects a
        ' folder that does not exist.
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        ' The placeholder is what FileName returns on OK, and Path.GetDirectoryName strips it
        ' again. For example, pressing OK inside C:\Work yields C:\Work followed by the
        ' placeholder, which reduces to C:\Work.
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        ' Cancelling here returns before any registry write or file scan.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        ' The folder is stored before the save dialog opens. If the save step is cancelled, the
        ' next run of any generator still starts in this folder.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        ' The save dialog opens in the scanned folder, so by default the script lands beside the
        ' drawings it lists. A .SCR file never passes the .DWG check, so a rerun does not list its
        ' own script.
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' There are two filter entries: .SCR files, shown first, and all files.
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_SAVE.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        ' DIZIN2 records the folder that the script was saved in.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))

        ' toplam holds the full path of each drawing found. When the tree has none, the loop below
        ' writes nothing, and the script holds only its fixed lines, here the two SETVAR lines and
        ' CLOSE.
        Dim toplam As New ArrayList
        ' The scan covers every subfolder. If any subfolder cannot be read, GetFiles throws, and
        ' the sub ends before the script file is opened.
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            ' The pattern takes every file (Mono matches a pattern case-sensitively). This check
            ' keeps only names whose extension is exactly .DWG, in any letter case.
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        ' The whole script is built in memory first, so nothing is written to disk until every
        ' drawing has been processed.
        Dim sb As New System.Text.StringBuilder
        ' Lines in parentheses are LISP expressions that the script evaluates as it reaches them.
        ' Plain lines are read as typed command input. These settings are written once, ahead of
        ' the per-drawing blocks.
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        sb.AppendLine("(SETVAR ""CMDECHO"" 0)")
        For Each T As String In toplam
            ' In script text a space acts as Enter, so each word answers the next prompt. The path
            ' is wrapped in double quotes so a path with spaces stays one answer. For example,
            ' C:\Work\a b.dwg gives SDI 1 OPEN "C:\Work\a b.dwg" ZOOM E LWDISPLAY 1.
            sb.AppendLine("SDI 1 OPEN " + """" + T + """" + " ZOOM E LWDISPLAY 1")
            ' In the script this reads "" "B". The empty string ends object selection, and B sends
            ' the dimensions to the back. SSGET returns nil when the drawing has no dimensions (or no
            ' lines), and the if then skips DRAWORDER, so its answers never run as commands.
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))(COMMAND ""DRAWORDER"" sec """"""B""))")
            ' setq reassigns sec on this line, so the previous dimension selection is never
            ' reused. When no lines or lightweight polylines exist, sec becomes nil. Only the
            ' final answer F differs from the dimension line above.
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))(COMMAND ""DRAWORDER"" sec """"""F""))")
            ' QSAVE comes after both reordering lines, so the new draw order is stored in each
            ' drawing before the next block's OPEN.
            sb.AppendLine("SDI 0 QSAVE")
        Next
        ' CLOSE is written once after the loop, so it follows the last drawing's save. With an
        ' empty list the script still ends with it.
        sb.AppendLine("CLOSE")
        ' Every generator uses the fixed file number 1. In Output mode, FileOpen creates the file
        ' or truncates an existing one.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        ' Print writes the text as it is, with no line break added. The StringBuilder already
        ' ended each line, so the file ends with the last AppendLine break.
        Print(1, sb.ToString)
        ' Called without arguments, FileClose closes every file opened through FileOpen, including
        ' number 1.
        FileClose()
        ' Runs only after the file is closed, so Explorer receives the path of the finished
        ' script.
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        DWG_OPEN_ALL()

    End Sub
    ''' <summary>
    ''' This is the lightest variant: one line per drawing that opens it, runs ZOOM E and LWDISPLAY
    ''' 1, and saves. There is no SETVAR header, no reordering and no CLOSE, so a folder without
    ''' drawings produces an empty file.
    ''' </summary>
    Public Sub DWG_OPEN_ALL()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_ALL.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))

        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        For Each T As String In toplam
            ' For example, C:\Work\a.dwg gives SDI 1 OPEN "C:\Work\a.dwg" ZOOM E LWDISPLAY 1
            ' QSAVE. The save ends the same line, right after LWDISPLAY is set.
            sb.AppendLine("SDI 1 OPEN " + """" + T + """" + " ZOOM E LWDISPLAY 1 QSAVE")
        Next
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        DWG_OPEN_DELAY_1000()

    End Sub

    ''' <summary>
    ''' Uses the same per-drawing steps as DWG_OPEN_SAVE but pauses before each save. It writes no
    ''' SETVAR header and no final CLOSE.
    ''' </summary>
    Public Sub DWG_OPEN_DELAY_1000()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_DELAY_1000.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))

        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        For Each T As String In toplam
            sb.AppendLine("SDI 1 OPEN " + """" + T + """" + " ZOOM E LWDISPLAY 1")
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))(COMMAND ""DRAWORDER"" sec """"""B""))")
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))(COMMAND ""DRAWORDER"" sec """"""F""))")
            ' DELAY takes milliseconds, so the script waits one second after the reordering lines.
            ' A single space joins it to the save, giving DELAY 1000 SDI 0 QSAVE.
            sb.AppendLine("DELAY 1000 " + "SDI 0 QSAVE")
        Next
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        DWG_OPEN_SAVE_WMF()

    End Sub
    ''' <summary>
    ''' Adds a WMFOUT step for each drawing after the reordering, then saves. Like DWG_OPEN_SAVE it
    ''' ends with CLOSE, but it has no SETVAR header.
    ''' </summary>
    Public Sub DWG_OPEN_SAVE_WMF()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_WMFOUT.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        For Each T As String In toplam
            sb.AppendLine("SDI 1 OPEN " + """" + T + """" + " ZOOM E LWDISPLAY 1")
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))(COMMAND ""DRAWORDER"" sec """"""B""))")
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))(COMMAND ""DRAWORDER"" sec """"""F""))")
            ' The concatenation yields WMFOUT  ALL  SDI 0 QSAVE, with two spaces on each side of
            ' ALL. Script input splits on spaces, so keep this exact spacing when editing.
            sb.AppendLine("WMFOUT " + " ALL " + " SDI 0 QSAVE")
        Next
        sb.AppendLine("CLOSE")
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        DWG_OPEN_SAVE_PNG()

    End Sub
    ''' <summary>
    ''' Same as the WMFOUT variant with PNGOUT in its place, except that no CLOSE is appended after
    ''' the loop.
    ''' </summary>
    Public Sub DWG_OPEN_SAVE_PNG()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PNGOUT.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder

        For Each T As String In toplam
            sb.AppendLine("SDI 1 OPEN " + """" + T + """" + " ZOOM E LWDISPLAY 1")
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))(COMMAND ""DRAWORDER"" sec """"""B""))")
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))(COMMAND ""DRAWORDER"" sec """"""F""))")
            ' Joins to PNGOUT  ALL  SDI 0 QSAVE, with the same doubled spaces as the WMFOUT line.
            sb.AppendLine("PNGOUT " + " ALL " + " SDI 0 QSAVE")
        Next


        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub


    ''' <summary>
    ''' The fixed plot generators (A3, A4, A5, A7, A8 and 1920x1080, each in P and L) share this
    ''' body. They differ only in the default file name and in the paper and orientation strings of
    ''' the -PLOT call. Each drawing is handled entirely by LISP expressions: open and save, two
    ''' guarded reorderings, then the plot.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A4_P()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A4_P.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        ' Only ISAVEBAK is set here. These plot scripts write no CMDECHO line and no final CLOSE.
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"P" ŞEKLİNDE
        For Each T As String In toplam
            ' Backslashes are doubled because a backslash starts an escape inside a LISP string.
            ' For example, C:\Work\a.dwg is written as "C:\\Work\\a.dwg". Each quoted string is
            ' one answer, so spaces in the path need no other handling. The drawing is saved here
            ' before reordering, and the QSAVE at the end of the -PLOT call stores the reordered
            ' state.
            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            ' setq runs for every drawing, so sec never carries a selection over from the previous
            ' drawing. SSGET returns nil when there are no dimensions, and the if on the next line
            ' then skips DRAWORDER.
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            ' Reassigning sec replaces the dimension set, so the second DRAWORDER acts only on
            ' lines and lightweight polylines.
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' -PLOT takes its answers in a fixed order, one quoted string per prompt, so inserting
            ' or dropping one shifts every later answer. The device and paper strings are spliced
            ' in by concatenation. The letter right after "M" is the orientation answer, P here
            ' and L in the landscape variants. The trailing QSAVE runs after the plot.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A4" + """ ""M"" ""P"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"" )")
        Next

        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Button numbers do not follow the method order: Button6 produces the A4 portrait script and
    ''' Button7 the landscape one.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        DWG_OPEN_PLOT_SCR_A4_P()

    End Sub
    ''' <summary>
    ''' Identical to DWG_OPEN_PLOT_SCR_A4_P except for the default file name and L in the
    ''' orientation answer.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A4_L()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A4_L.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"L" ŞEKLİNDE

        For Each T As String In toplam
            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' L replacing P is the only change in the -PLOT answers from the portrait A4 script.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A4" + """ ""M"" ""L"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"" )")
        Next

        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        DWG_OPEN_PLOT_SCR_A4_L()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        DWG_OPEN_PLOT_SCR_1920x1080_L()

    End Sub

    ''' <summary>
    ''' Landscape plot script whose paper name is the string TV HDTV 1920x1080. Otherwise it is the
    ''' same as the other fixed plot generators.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_1920x1080_L()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_TV_HDTV_1920x1080_L.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")

        '"L" ŞEKLİNDE

        For Each T As String In toplam

            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")

            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' The paper name contains spaces, but it sits between one pair of quotes, so -PLOT
            ' receives it as a single answer.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "TV HDTV 1920x1080" + """ ""M"" ""L"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")

        Next

        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        DWG_OPEN_PLOT_SCR_A8_L()

    End Sub

    ''' <summary>
    ''' Landscape plot script with paper A8, otherwise the same as the other fixed plot generators.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A8_L()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A8_L.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"L" ŞEKLİNDE

        For Each T As String In toplam
            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' Only the paper string A8 and the orientation L distinguish this call from the A4
            ' landscape one.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A8" + """ ""M"" ""L"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")

        Next

        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        DWG_OPEN_PLOT_SCR_1920x1080_P()

    End Sub

    ''' <summary>
    ''' Portrait counterpart of DWG_OPEN_PLOT_SCR_1920x1080_L; only the default file name and the
    ''' orientation answer P differ.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_1920x1080_P()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_TV_HDTV_1920x1080_P.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"P" ŞEKLİNDE
        For Each T As String In toplam

            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")

            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' P in the orientation slot is the only change from the landscape 1920x1080 call.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "TV HDTV 1920x1080" + """ ""M"" ""P"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")

        Next

        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        DWG_OPEN_PLOT_SCR_A8_P()

    End Sub

    ''' <summary>
    ''' Portrait plot script with paper A8.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A8_P()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A8_P.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"P" ŞEKLİNDE

        For Each T As String In toplam

            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' Only the paper string A8 and the orientation P distinguish this call from the A4
            ' portrait one.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A8" + """ ""M"" ""P"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")

        Next
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub


    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        DWG_OPEN_PLOT_SCR_A5_L()

    End Sub

    ''' <summary>
    ''' Landscape plot script with paper A5.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A5_L()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A5_L.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"L" ŞEKLİNDE

        For Each T As String In toplam

            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' The paper string A5 with orientation L; the other answers match every fixed plot
            ' script.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A5" + """ ""M"" ""L"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")

        Next

        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        DWG_OPEN_PLOT_SCR_A5_P()

    End Sub
    ''' <summary>
    ''' Portrait plot script with paper A5.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A5_P()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A5_P.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"P" ŞEKLİNDE

        For Each T As String In toplam

            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' The paper string A5 with orientation P.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A5" + """ ""M"" ""P"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")

        Next
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)

    End Sub


    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        DWG_OPEN_PLOT_SCR_A7_L()

    End Sub

    ''' <summary>
    ''' Landscape plot script with paper A7.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A7_L()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A7_L.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")

        '"L" ŞEKLİNDE
        For Each T As String In toplam
            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' The paper string A7 with orientation L.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A7" + """ ""M"" ""L"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")
        Next

        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

        DWG_OPEN_PLOT_SCR_A7_P()

    End Sub

    ''' <summary>
    ''' Portrait plot script with paper A7.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A7_P()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A7_P.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"P" ŞEKLİNDE
        For Each T As String In toplam
            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' The paper string A7 with orientation P.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A7" + """ ""M"" ""P"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")
        Next

        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click

        OPSİYONEL_YAZDIR()

    End Sub

    ''' <summary>
    ''' Writes a plot script whose device, paper, orientation and fit answer come from the controls
    ''' that Button17 fills, not from fixed strings. Each drawing is opened and saved on one plain
    ''' script line, reordered by two guarded LISP lines, then plotted. Before Button17 has run,
    ''' Label2 and the combo boxes hold their earlier contents, and those texts go into both the
    ''' file name and the -PLOT answers.
    ''' </summary>
    Public Sub OPSİYONEL_YAZDIR()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        ' For example, printer label P1, paper A4 and orientation L give
        ' DWG_OPEN_PLOT_P1_A4_L.SCR. The control texts are used exactly as they stand.
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_" + Label2.Text + "_" + CB1_A4_A3.Text + "_" + CB2_P_L.Text + ".SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        For Each T As String In toplam
            ' Unlike the fixed plot scripts, this opens and saves with plain script words on one
            ' line. The reordering that follows is stored by the QSAVE at the end of the -PLOT
            ' call.
            sb.AppendLine("SDI 1 OPEN " + """" + T + """" + " ZOOM E LWDISPLAY 1" + " SDI 0 QSAVE")
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))(COMMAND ""DRAWORDER"" sec """"""B""))")
            sb.AppendLine("(if (setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))(COMMAND ""DRAWORDER"" sec """"""F""))")
            ' The device comes from Label2, the paper from CB1_A4_A3, the orientation from CB2_P_L
            ' and the fit answer from CB4_E_F, each quoted as one answer. The slot that
            ' YAZDIRMA_TXT fills from CB3_D_E stays fixed at E here. For example, P1, A4, L and F
            ' give "P1" "A4" "M" "L" "N" "E" "F" "C" in the LISP text.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + Label2.Text + """ """ + CB1_A4_A3.Text + """ ""M"" """ + CB2_P_L.Text + """ ""N"" ""E"" """ + CB4_E_F.Text + """ ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"")")
        Next
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Lets the user pick a printer, then fills the combo boxes that the plot text is built from.
    ''' Each box's change handler calls YAZDIRMA_TXT. Setting SelectedIndex or DataSource can raise
    ''' those handlers, so the generated text is rebuilt as the boxes are filled one after another.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click


        ' Cancelling leaves the previous printer name and lists in place.
        If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        PrintDocument1.DefaultPageSettings.Landscape = False
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        ' Label2 keeps the printer name. OPSİYONEL_YAZDIR and YAZDIRMA_TXT put it in the device
        ' slot of -PLOT, and OPSİYONEL_YAZDIR also puts it in the file name.
        Label2.Text = PrintDialog1.PrinterSettings.PrinterName
        ' The list is cleared first, so choosing another printer replaces its paper names instead
        ' of appending to them. Items are added in PaperSizes order, so combo index N is
        ' PaperSizes(N), which the CB1_A4_A3 handler relies on.
        CB1_A4_A3.Items.Clear()
        For I As Integer = 0 To PrintDocument1.PrinterSettings.PaperSizes.Count - 1
            CB1_A4_A3.Items.Add(PrintDocument1.PrinterSettings.PaperSizes(I).PaperName)
        Next
        ' Selecting the first paper runs the CB1_A4_A3 handler, which shows the size and
        ' regenerates the text. If the printer reports no paper sizes, the list is empty and this
        ' assignment throws.
        CB1_A4_A3.SelectedIndex = 0
        ' Each list is bound as a new ArrayList, so running this again replaces the entries
        ' instead of duplicating them.
        CB2_P_L.DataSource = New ArrayList(New String() {"P", "L"})
        CB2_P_L.SelectedIndex = 0
        CB3_D_E.DataSource = New ArrayList(New String() {"D", "E"})
        CB3_D_E.SelectedIndex = 0
        ' CB4_E_F offers F or a ratio. Its text fills the slot where the fixed plot scripts write
        ' F.
        CB4_E_F.DataSource = New ArrayList(New String() {"F", "1:1", "3:1", "4:1", "5:1", "6:1", "7:1", "8:1", "9:1", "10:1"})
        CB4_E_F.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a LISP snippet for the open drawing. It defines command c:YY, which reorders objects
    ''' and plots with the current printer and combo values, and then appends the call (C:YY), so
    ''' pasting the text runs it at once. The text is returned and also copied to the clipboard,
    ''' replacing whatever was there, on every call.
    ''' </summary>
    Function YAZDIRMA_TXT()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(Defun c:YY()")
        ' DIM and DWG are LISP variables. The /= NIL test on each block skips that block's work
        ' when the drawing has none of the selected types.
        sb.AppendLine("(SETQ DIM(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
        sb.AppendLine("(IF(/= DIM NIL)(PROGN")
        ' This DRAWORDER selects the dimensions again with the same filter instead of passing DIM.
        sb.AppendLine("(COMMAND ""DRAWORDER"" (SSGET ""x"" (LIST (CONS 0 ""DIMENSION"")))""""""B"")")
        sb.AppendLine("))")
        ' CIRCLE joins lines and lightweight polylines here, unlike the batch scripts. The plot
        ' sits inside the same PROGN as this DRAWORDER, so a drawing with no circles, lines or
        ' lightweight polylines is neither reordered nor plotted.
        sb.AppendLine("(SETQ DWG(SSGET ""x"" (LIST (CONS 0 ""CIRCLE,LWPOLYLINE,LINE""))))")
        sb.AppendLine("(IF(/= DWG NIL)(PROGN")
        sb.AppendLine("(COMMAND ""DRAWORDER"" DWG """" ""F"")")
        ' The answer order matches the batch plot scripts. Orientation comes from CB2_P_L, the
        ' slot the fixed scripts fill with E comes from CB3_D_E, and the fit or scale slot comes
        ' from CB4_E_F. For example, P, D and 1:1 give "M" "P" "N" "D" "1:1" "C".
        sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + Label2.Text + """ """ + CB1_A4_A3.Text + """ ""M"" """ + CB2_P_L.Text + """ ""N"" """ + CB3_D_E.Text + """ """ + CB4_E_F.Text + """ ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"" )")
        sb.AppendLine("))")
        sb.AppendLine(")")
        ' Append is used, not AppendLine, so the text ends right after (C:YY) with no trailing
        ' line break.
        sb.Append("(C:YY)")
        Clipboard.SetText(sb.ToString)
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Shows the selected paper's size and regenerates the LISP text. PaperSize reports width and
    ''' height in hundredths of an inch, printed beside the word point. Multiplying by 0.254 gives
    ''' millimetres: a width of 827 shows about 210.06 mm, and a height of 1169 shows about 296.93
    ''' mm.
    ''' </summary>
    Private Sub CB1_A4_A3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_A4_A3.SelectedIndexChanged
        ' Mono: PrinterSettings.CreateMeasurementGraphics is not implemented (the Graphics is not used here).
        Try : PrintDocument1.PrinterSettings.CreateMeasurementGraphics.PageUnit = Drawing.GraphicsUnit.Millimeter : Catch ex As NotImplementedException : End Try
        Dim sb As New System.Text.StringBuilder
        sb.Append("YATAY: ")
        ' SelectedIndex is used directly as an index into PaperSizes, which matches only because
        ' Button17 added the items in that order. With nothing selected the index is -1, which is
        ' outside PaperSizes.
        sb.Append(PrintDocument1.PrinterSettings.PaperSizes(CB1_A4_A3.SelectedIndex).Width & " point ")
        sb.AppendLine(PrintDocument1.PrinterSettings.PaperSizes(CB1_A4_A3.SelectedIndex).Width * 0.254 & " mm ")
        sb.Append("DÜŞEY: ")
        sb.Append(PrintDocument1.PrinterSettings.PaperSizes(CB1_A4_A3.SelectedIndex).Height & " point ")
        sb.AppendLine(PrintDocument1.PrinterSettings.PaperSizes(CB1_A4_A3.SelectedIndex).Height * 0.254 & " mm ")
        Label1.Text = sb.ToString
        ' The generated text replaces the box's content, discarding any edits made there.
        RichTextBox1.Text = YAZDIRMA_TXT()
    End Sub

    ''' <summary>
    ''' The other three boxes only regenerate the text. The size label keeps what the paper handler
    ''' last wrote.
    ''' </summary>
    Private Sub CB2_P_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB2_P_L.SelectedIndexChanged
        RichTextBox1.Text = YAZDIRMA_TXT()
    End Sub

    Private Sub CB3_D_E_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB3_D_E.SelectedIndexChanged
        RichTextBox1.Text = YAZDIRMA_TXT()
    End Sub

    Private Sub CB4_E_F_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB4_E_F.SelectedIndexChanged
        RichTextBox1.Text = YAZDIRMA_TXT()
    End Sub

    ''' <summary>
    ''' Every key release rebuilds the text and rewrites the clipboard, but the returned string is
    ''' not assigned. The box keeps what the user typed, while the clipboard receives the generated
    ''' text.
    ''' </summary>
    Private Sub RichTextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyUp
        YAZDIRMA_TXT()
    End Sub

    ''' <summary>
    ''' Button19 runs the A3 landscape generator, and Button18 below runs the portrait one.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

        DWG_OPEN_PLOT_SCR_A3_L()

    End Sub
    ''' <summary>
    ''' Landscape plot script with paper A3.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A3_L()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A3_L.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"L" ŞEKLİNDE
        For Each T As String In toplam
            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' The paper string A3 with orientation L.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A3" + """ ""M"" ""L"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"" )")

        Next
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub


    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click

        DWG_OPEN_PLOT_SCR_A3_P()

    End Sub
    ''' <summary>
    ''' Portrait plot script with paper A3.
    ''' </summary>
    Public Sub DWG_OPEN_PLOT_SCR_A3_P()
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath + "\")
        OpenFileDialog1.ValidateNames = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.FileName = " DİZİN SEÇİNİZ..."
        OpenFileDialog1.Title = " DİZİN SEÇİNİZ..."
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DİZİN SEÇME
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Path.GetDirectoryName(OpenFileDialog1.FileName))
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
        SaveFileDialog1.Filter = "SCR|*.SCR|*.*|*.*"
        SaveFileDialog1.FileName = "DWG_OPEN_PLOT_PDFCreator_A3_P.SCR"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub 'DOSYA KAYDETME 
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Path.GetDirectoryName(SaveFileDialog1.FileName))
        Dim toplam As New ArrayList
        For Each dset As String In Directory.GetFiles(Path.GetDirectoryName(OpenFileDialog1.FileName), "*", SearchOption.AllDirectories)
            If UCase(Path.GetExtension(dset)) = ".DWG" Then toplam.Add(dset)
        Next
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("(SETVAR ""ISAVEBAK"" 0)")
        '"P" ŞEKLİNDE
        For Each T As String In toplam
            sb.AppendLine("(command ""SDI"" ""1"" ""OPEN"" """ + Replace(T, "\", "\\") + """ ""ZOOM"" ""E"" ""LWDISPLAY"" ""1"" ""SDI"" ""0"" ""QSAVE"")")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""DIMENSION""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""b""))")
            sb.AppendLine("(setq sec(SSGET ""x"" (LIST (CONS 0 ""LWPOLYLINE,LINE""))))")
            sb.AppendLine("(if sec(command ""draworder"" sec """" ""f""))")
            ' The paper string A3 with orientation P.
            sb.AppendLine("(COMMAND ""-PLOT"" ""Y"" ""model"" """ + "PDFCREATOR" + """ """ + "A3" + """ ""M"" ""P"" ""N"" ""E"" ""F"" ""C"" ""Y"" ""acad.ctb"" ""Y"" ""AS"" ""N"" ""Y"" ""Y"" ""QSAVE"" )")

        Next
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, sb.ToString)
        FileClose()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stretches the text box to the form's width less its left offset and a 50 pixel margin.
        ' For example, a form 1000 wide with the box at left 300 gives a width of 650. This runs
        ' only once, at load.
        RichTextBox1.Width = Me.Width - RichTextBox1.Left - 50
        ' The context menu uses the form's font so its items match the rest of the window.
        ContextMenuStrip1.Font = Me.Font
    End Sub
    ''' <summary>
    ''' Rebuilds the menu on every right click. Clearing first removes the items from earlier clicks
    ''' together with their handlers, so each entry runs its action once. Count - 1 targets the item
    ''' just added.
    ''' </summary>
    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA
            ContextMenuStrip1.Items.Add("SEÇİMİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİMİ_KOPYALA
            ' Control.MousePosition is in screen coordinates, the same coordinates that Show(x, y)
            ' expects.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)

        End If
    End Sub

    ''' <summary>
    ''' Copies the box's whole text. Its empty parameter list still fits the Click event through
    ''' VB's relaxed delegate conversion. Clipboard.SetText throws when the text is empty.
    ''' </summary>
    Public Sub KOPYALA()
        Clipboard.SetText(RichTextBox1.Text)
    End Sub
    ''' <summary>
    ''' Copies only the current selection, through the RichTextBox's own Copy method.
    ''' </summary>
    Public Sub SEÇİMİ_KOPYALA()
        RichTextBox1.Copy()
    End Sub
End Class
