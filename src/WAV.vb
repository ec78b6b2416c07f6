''' <summary>
''' Lists the WAV files of a folder and plays the one the user picks. Load and the MEDIA menu fill
''' the list from the default folder, and the change-folder menu fills it from a folder the user
''' chooses. FolderBrowserDialog1.SelectedPath is the shared state: listing, playback and the
''' Explorer menu all read it. The code-view menu builds a colour-coded RTF listing of this class's
''' source and hands it to KOD_GÖSTER_RTF.
''' </summary>
Public Class WAV
    Private Sub WAV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono/Linux has no C:\WINDOWS\MEDIA: the form opens with an empty list instead of failing to open.
        On Error Resume Next

        ' Seeds the dialog with the default folder so that playback and the Explorer menu have a
        ' path before the user picks one.
        FolderBrowserDialog1.SelectedPath = "C:\WINDOWS\MEDIA"
        Label1.Text = FolderBrowserDialog1.SelectedPath

        ' FileSystemObject is late-bound COM. Under On Error Resume Next, a failed GETFOLDER
        ' leaves dc empty, the loop's errors are skipped, and the list stays cleared.
        Dim fs = CreateObject("Scripting.FileSystemObject")
        Dim dc = fs.GETFOLDER(FolderBrowserDialog1.SelectedPath)
        ' Clearing first lets the MEDIA menu rerun this handler without adding the same names
        ' twice.
        ListBox1.Items.Clear()

        For Each d In dc.Files
            ' The test is a substring match on the upper-cased name. "Ding.wav" and "a.WAV.bak"
            ' both match, and "notes.txt" does not.
            If InStr(UCase(fs.getfilename(d)), ".WAV") > 0 Then _
                ListBox1.Items.Add(fs.getfilename(d))
        Next

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Playback errors are caught here and reported through Err below instead of being raised.
        On Error Resume Next
        ' SelectedIndex is -1 when nothing is selected, for example after the list is cleared, so
        ' no path is built then.
        If ListBox1.SelectedIndex < 0 Then Exit Sub

        ' The full path is the folder, a backslash and the listed name, e.g. "C:\WINDOWS\MEDIA" &
        ' "\" & "ding.wav". Play starts the sound in the background and returns.
        My.Computer.Audio.Play(
            FolderBrowserDialog1.SelectedPath & "\" & ListBox1.Items(ListBox1.SelectedIndex))

        ' Err.Number is nonzero only if building the path or Play failed, such as for a file that
        ' is not a valid WAV.
        If Err.Number <> 0 Then MsgBox("OKUMADA HATA OLUŞTU" & Chr(10) & "BİLİNMEYEN DOSYA FORMATI")

    End Sub

    Private Sub KLASÖRDEĞİŞTİRToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KLASÖRDEĞİŞTİRToolStripMenuItem.Click

        ' A cancelled dialog leaves the label, the list and the shared path unchanged.
        If FolderBrowserDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Label1.Text = FolderBrowserDialog1.SelectedPath
        ListBox1.Items.Clear()

        ' This handler has no On Error Resume Next, so a folder that cannot be read raises its
        ' error here.
        Dim fs = CreateObject("Scripting.FileSystemObject")
        Dim dc = fs.GETFOLDER(FolderBrowserDialog1.SelectedPath)
        ListBox1.Items.Clear()

        For Each d In dc.Files
            If InStr(UCase(fs.getfilename(d)), ".WAV") > 0 Then _
                ListBox1.Items.Add(fs.getfilename(d))
        Next
    End Sub

    Private Sub MEDIAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MEDIAToolStripMenuItem.Click
        ' Reruns the load handler, which resets the shared path to the default folder and refills
        ' the list. WAV_Load does not read its arguments.
        WAV_Load(KLASÖRDEĞİŞTİRToolStripMenuItem, EventArgs.Empty)
    End Sub

    Private Sub GÖZATToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GÖZATToolStripMenuItem.Click
        ' The quotes keep a path with spaces as one argument to Explorer. Shell returns the new
        ' process ID.
        Dim K1 = Shell("EXPLORER """ & FolderBrowserDialog1.SelectedPath & """", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub KODGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODGÖSTERToolStripMenuItem.Click

        ' Collects one RTF document line by line, and RichTextBox1 parses it below.
        Dim ss As New System.Text.StringBuilder

        ' The RTF header holds the font table. Each later \fN switches to one of these fonts so
        ' that non-ASCII letters render.
        ss.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' In the colour table, \cf1 is black text, \highlight2 is a white background, \cf3 marks
        ' keywords, \cf4 type names and \cf5 string literals.
        ss.AppendLine("{\colortbl ;\red0\green0\blue0;\red255\green255\blue255;\red0\green0\blue255;\red43\green145\blue175;\red163\green21\blue21;}")
        ss.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19\par")
        ' Each source line is one AppendLine ending in \par. Doubled quotes inside the literals
        ' produce the quote marks shown in the listing.
        ss.AppendLine("\cf3 Public\cf1  \cf3 Class\cf1  \cf4 WAV\cf1\par")
        ss.AppendLine("\par")
        ss.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  WAV_Load(sender \cf3 As\cf1  \cf3 Object\cf1 , e \cf3 As\cf1  \cf4 EventArgs\cf1 ) \cf3 Handles\cf1  \cf3 MyBase\cf1 .Load\par")
        ss.AppendLine("\par")
        ss.AppendLine("  FolderBrowserDialog1.SelectedPath = \cf5 ""C:\\WINDOWS\\MEDIA""\cf1\par")
        ss.AppendLine("  Label1.Text = FolderBrowserDialog1.SelectedPath\par")
        ss.AppendLine("\par")
        ss.AppendLine("  \cf3 Dim\cf1  fs = CreateObject(\cf5 ""Scripting.FileSystemObject""\cf1 )\par")
        ss.AppendLine("  \cf3 Dim\cf1  dc = fs.GETFOLDER(FolderBrowserDialog1.SelectedPath)\par")
        ss.AppendLine("\par")
        ss.AppendLine("  \cf3 For\cf1  \cf3 Each\cf1  d \cf3 In\cf1  dc.Files\par")
        ss.AppendLine("   \cf3 If\cf1  InStr(UCase(fs.getfilename(d)), \cf5 "".WAV""\cf1 ) > 0 \cf3 Then\cf1  _\par")
        ss.AppendLine("       ListBox1.Items.Add(fs.getfilename(d))\par")
        ss.AppendLine("  \cf3 Next\cf1\par")
        ss.AppendLine("\par")
        ss.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        ss.AppendLine("\par")
        ss.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  ListBox1_SelectedIndexChanged(sender \cf3 As\cf1  \cf3 Object\cf1 , e \cf3 As\cf1  \cf4 EventArgs\cf1 ) \cf3 Handles\cf1  ListBox1.SelectedIndexChanged\par")
        ss.AppendLine("  \cf3 On\cf1  \cf3 Error\cf1  \cf3 Resume\cf1  \cf3 Next\cf1\par")
        ss.AppendLine("  \cf3 My\cf1 .Computer.Audio.Play( _\par")
        ss.AppendLine("      FolderBrowserDialog1.SelectedPath & \cf5 ""\\\\""\cf1  & ListBox1.Items(ListBox1.SelectedIndex))\par")
        ss.AppendLine("\par")
        ' Non-ASCII letters are written as RTF hex or Unicode escapes, with a temporary font
        ' change around them.
        ss.AppendLine("  \cf3 If\cf1  Err.Number <> 0 \cf3 Then\cf1  MsgBox(\cf5 ""OKUMADA HATA OLU\f1\'aa\f0 TU""\cf1  & Chr(10) & \cf5 ""B\f1\u304?\f0 L\f1\u304?\f0 NMEYEN DOSYA FORMATI""\cf1 )\par")
        ss.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        ss.AppendLine("\par")
        ss.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  KLAS\f2\'d6\f0 RDE\f1\u286?\u304?\'aa\f0 T\f1\u304?\f0 RToolStripMenuItem_Click(sender \cf3 As\cf1  \cf3 Object\cf1 , e \cf3 As\cf1  \cf4 EventArgs\cf1 ) \cf3 Handles\cf1  KLAS\f2\'d6\f0 RDE\f1\u286?\u304?\'aa\f0 T\f1\u304?\f0 RToolStripMenuItem.Click\par")
        ss.AppendLine("\par")
        ss.AppendLine("  \cf3 If\cf1  FolderBrowserDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf1 .OK \cf3 Then\cf1  \cf3 Exit Sub\cf1\par")
        ss.AppendLine("  Label1.Text = FolderBrowserDialog1.SelectedPath\par")
        ss.AppendLine("  ListBox1.Items.Clear()\par")
        ss.AppendLine("\par")
        ss.AppendLine("  \cf3 Dim\cf1  fs = CreateObject(\cf5 ""Scripting.FileSystemObject""\cf1 )\par")
        ss.AppendLine("  \cf3 Dim\cf1  dc = fs.GETFOLDER(FolderBrowserDialog1.SelectedPath)\par")
        ss.AppendLine("\par")
        ss.AppendLine("  ListBox1.Items.Clear()\par")
        ss.AppendLine("  \cf3 For\cf1  \cf3 Each\cf1  d \cf3 In\cf1  dc.Files\par")
        ss.AppendLine("   \cf3 If\cf1  InStr(UCase(fs.getfilename(d)), \cf5 "".WAV""\cf1 ) > 0 \cf3 Then\cf1  _\par")
        ss.AppendLine("       ListBox1.Items.Add(fs.getfilename(d))\par")
        ss.AppendLine("  \cf3 Next\cf1\par")
        ss.AppendLine("\par")
        ss.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        ss.AppendLine("\par")
        ss.AppendLine("\par")
        ss.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  MEDIAToolStripMenuItem_Click(sender \cf3 As\cf1  \cf3 Object\cf1 , e \cf3 As\cf1  \cf4 EventArgs\cf1 ) \cf3 Handles\cf1  MEDIAToolStripMenuItem.Click\par")
        ss.AppendLine("  WAV_Load(KLAS\f2\'d6\f0 RDE\f1\u286?\u304?\'aa\f0 T\f1\u304?\f0 RToolStripMenuItem, \cf4 EventArgs\cf1 .Empty)\par")
        ss.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        ss.AppendLine("\par")
        ss.AppendLine(" \cf3 Private\cf1  \cf3 Sub\cf1  G\f2\'d6\f0 ZATToolStripMenuItem_Click(\cf3 ByVal\cf1  sender \cf3 As\cf1  System.\cf4 Object\cf1 , \cf3 ByVal\cf1  e \cf3 As\cf1  System.\cf4 EventArgs\cf1 ) \cf3 Handles\cf1  G\f2\'d6\f0 ZATToolStripMenuItem.Click\par")
        ss.AppendLine("  \cf3 Dim\cf1  K1 = Shell(\cf5 ""EXPLORER ""\cf1  & FolderBrowserDialog1.SelectedPath, \cf4 AppWinStyle\cf1 .MaximizedFocus)\par")
        ss.AppendLine(" \cf3 End\cf1  \cf3 Sub\cf1\par")
        ss.AppendLine("\par")
        ss.AppendLine("\cf3 End\cf1  \cf3 Class\cf1\par")
        ' Closes the listing by resetting colour, highlight and font before the final brace.
        ss.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ss.AppendLine("}")
        ss.AppendLine("")

        ' Assigning Rtf parses the whole string at once. Malformed RTF throws here rather than
        ' showing partly.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = ss.ToString

        ' A ZoomFactor of 1.4 shows the listing at 140 percent.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"

        ' KOD_GÖSTER_RTF receives this form's Name in FORM_CALL.
        KOD_GÖSTER_RTF.FORM_CALL = Name
        ' Show opens the viewer without blocking, so this form stays usable.
        KOD_GÖSTER_RTF.Show()

    End Sub

End Class
