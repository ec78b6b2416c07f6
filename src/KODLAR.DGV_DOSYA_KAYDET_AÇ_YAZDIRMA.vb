' Each function builds and returns a Collection of one-element String arrays, where each element
' holds one line of source text for a reusable snippet. The first element is always the snippet's
' name, which matches the function's name, and the rest are the snippet's lines in order, with
' empty strings as blank lines. The snippets cover saving and loading DataGridView contents as
' tab-separated text, a print and print-preview form, an AutoLISP routine that prints VB
' point-list code, and a filename cleaner. The functions share no state, and each call creates a
' fresh Collection, so they can be called in any order.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

#Region "YENİ EKLEMELER"

    ''' <summary>
    ''' Returns two routines that round-trip DataGridView1 through a tab-separated text file using
    ''' FileOpen, Print and LineInput. Both use file number 1.
    ''' </summary>
    Function DGV_DOSYA_KAYDET_AÇ_FILEOPEN()

        ' A VB Collection is 1-based, so the name sits at index 1 and the first code line at index
        ' 2.
        Dim SAYFA As New Collection
        SAYFA.Add(New String() {"DGV_DOSYA_KAYDET_AÇ_FILEOPEN"})
        SAYFA.Add(New String() {"Private Sub DGV_DOSYA_KAYDET()"})
        SAYFA.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        SAYFA.Add(New String() {"SaveFileDialog1.InitialDirectory = Application.StartupPath"})
        SAYFA.Add(New String() {"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        SAYFA.Add(New String() {"SaveFileDialog1.FileName = ""DOSYA.TXT"""})
        SAYFA.Add(New String() {"If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub"})
        SAYFA.Add(New String() {""})

        ' The save loop turns AllowUserToAddRows off so the empty new-row placeholder is not
        ' written, then turns it back on. Column 0 is written bare and each later cell gets a
        ' leading tab, so a row A, B, C becomes A<TAB>B<TAB>C followed by a line break.
        SAYFA.Add(New String() {"DGV.AllowUserToAddRows = False"})
        SAYFA.Add(New String() {"Dim SB As New System.Text.StringBuilder"})
        SAYFA.Add(New String() {"For Each R As DataGridViewRow In DGV.Rows"})
        SAYFA.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        SAYFA.Add(New String() {"If C.ColumnIndex = 0 Then SB.Append(C.Value)"})
        SAYFA.Add(New String() {"If C.ColumnIndex <> 0 Then SB.Append(vbTab & C.Value)"})
        SAYFA.Add(New String() {"Next"})
        SAYFA.Add(New String() {"SB.AppendLine()"})
        SAYFA.Add(New String() {"Next"})
        SAYFA.Add(New String() {"DGV.AllowUserToAddRows = True"})
        SAYFA.Add(New String() {""})

        ' Print writes the whole StringBuilder text in one call, and FileClose with no arguments
        ' closes every file opened with FileOpen.
        SAYFA.Add(New String() {"FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)"})
        SAYFA.Add(New String() {"Print(1, SB.ToString)"})
        SAYFA.Add(New String() {"FileClose()"})
        SAYFA.Add(New String() {""})

        ' Numbering stops at Count - 2 because the add-row placeholder is back on as the last row;
        ' with 5 rows including it, headers 1 to 4 are set. The grid then scrolls to its last row.
        SAYFA.Add(New String() {"For R = 0 To DGV.Rows.Count - 2 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : Next"})
        SAYFA.Add(New String() {"DGV.RowHeadersWidth = 90"})
        SAYFA.Add(New String() {"If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"})
        ' Stored as a commented-out line, so the generated routine does not open the saved file
        ' afterwards.
        SAYFA.Add(New String() {"'Shell(""EXPLORER "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)"})
        SAYFA.Add(New String() {"End Sub"})
        SAYFA.Add(New String() {""})

        SAYFA.Add(New String() {"Private Sub DGV_DOSYA_AÇ()"})
        SAYFA.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        SAYFA.Add(New String() {"OpenFileDialog1.InitialDirectory = Application.StartupPath"})
        SAYFA.Add(New String() {"OpenFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        SAYFA.Add(New String() {"OpenFileDialog1.FileName = ""DOSYA.TXT"""})
        SAYFA.Add(New String() {"If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub"})
        ' Rows are cleared only after the dialog is confirmed, so cancelling leaves the grid
        ' unchanged.
        SAYFA.Add(New String() {"DGV.Rows.Clear()"})
        SAYFA.Add(New String() {""})

        SAYFA.Add(New String() {"Dim D1 As New ArrayList, S1 As String"})
        SAYFA.Add(New String() {""})
        SAYFA.Add(New String() {"FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)"})
        SAYFA.Add(New String() {"Do While Not EOF(1)"})
        SAYFA.Add(New String() {"S1 = LineInput(1)"})
        SAYFA.Add(New String() {"S1 = Replace(S1, "","", ""."")"})
        SAYFA.Add(New String() {"D1.Add(Split(S1, Chr(9)))"})
        SAYFA.Add(New String() {"Loop"})
        SAYFA.Add(New String() {"FileClose()"})
        SAYFA.Add(New String() {""})
        SAYFA.Add(New String() {"For Each R() As String In D1"})
        SAYFA.Add(New String() {"DGV.Rows.Add(R)"})
        SAYFA.Add(New String() {"Next"})

        SAYFA.Add(New String() {""})
        ' After loading, header text is included when copying to the clipboard, row headers are
        ' numbered as in the save routine, and columns and rows are resized to fit their content.
        SAYFA.Add(New String() {"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        SAYFA.Add(New String() {"For R = 0 To DGV.Rows.Count - 2 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : Next"})
        SAYFA.Add(New String() {"DGV.RowHeadersWidth = 90"})
        SAYFA.Add(New String() {"If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"})
        SAYFA.Add(New String() {"DGV.AutoResizeColumns()"})
        SAYFA.Add(New String() {"DGV.AutoResizeRows()"})
        SAYFA.Add(New String() {"End Sub"})

        Return SAYFA
    End Function
    ''' <summary>
    ''' Returns a Form1 class that sends one drawing routine, ÇİZİM, to three targets: a bitmap
    ''' shown in PictureBox1 on load, a print preview, and the chosen printer.
    ''' </summary>
    Function YAZDIRMA_UYGULAMASI()

        Dim SAYFA As New Collection
        SAYFA.Add(New String() {"YAZDIRMA_UYGULAMASI"})
        SAYFA.Add(New String() {"Public Class Form1"})
        SAYFA.Add(New String() {""})

        SAYFA.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        SAYFA.Add(New String() {"ÖNİZLEME()"})
        SAYFA.Add(New String() {"End Sub"})
        SAYFA.Add(New String() {""})

        ' ÇİZİM takes any Graphics, so the bitmap, the preview and the printer get the same
        ' coordinates. The PageUnit line is stored commented out, so coordinates stay in each
        ' surface's default unit.
        SAYFA.Add(New String() {"Sub ÇİZİM(CIZ As Graphics)"})
        SAYFA.Add(New String() {"'CIZ.PageUnit = GraphicsUnit.Millimeter"})
        SAYFA.Add(New String() {"CIZ.DrawLine(Pens.Red, 0, 0, 100, 200)"})
        SAYFA.Add(New String() {"CIZ.DrawLine(Pens.Blue, 0, 0, 400, 400)"})
        SAYFA.Add(New String() {"CIZ.DrawString(""MERHABA"", New Font(""ARIAL"", 14), Brushes.Red, 10, 20)"})
        SAYFA.Add(New String() {"CIZ.DrawString(""HELLO"", New Font(""ARIAL"", 14), Brushes.Red, 700, 20)"})
        SAYFA.Add(New String() {"End Sub"})
        SAYFA.Add(New String() {""})

        SAYFA.Add(New String() {"Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage"})
        ' Static SAY keeps its value between PrintPage events. Each page increments it, and pages
        ' 1 to 9 request another page. On the tenth page it resets to 0 and stops, so each print
        ' or preview run yields 10 identical pages and the next run starts again from zero.
        SAYFA.Add(New String() {"Static SAY As Integer = 0"})
        SAYFA.Add(New String() {"SAY += 1"})
        SAYFA.Add(New String() {"ÇİZİM(e.Graphics)"})
        SAYFA.Add(New String() {""})

        SAYFA.Add(New String() {"If SAY < 10 Then"})
        SAYFA.Add(New String() {"e.HasMorePages = True"})
        SAYFA.Add(New String() {"Else"})
        SAYFA.Add(New String() {"SAY = 0"})
        SAYFA.Add(New String() {"e.HasMorePages = False"})
        SAYFA.Add(New String() {"End If"})
        SAYFA.Add(New String() {"End Sub"})
        SAYFA.Add(New String() {""})

        ' The bitmap size comes from PaperSize, whose Width and Height are in hundredths of an
        ' inch, so Letter paper (850 by 1100) gives an 850x1100-pixel image. Width and height are
        ' swapped when Landscape is True. Landscape is set False just before the test.
        SAYFA.Add(New String() {"Sub ÖNİZLEME()"})
        SAYFA.Add(New String() {"PrintDocument1.DocumentName = ""DENEME"""})
        SAYFA.Add(New String() {"PrintDocument1.DefaultPageSettings.Landscape = False"})
        SAYFA.Add(New String() {"Dim RESIM As New Bitmap(PrintDocument1.DefaultPageSettings.PaperSize.Width, _"})
        SAYFA.Add(New String() {"PrintDocument1.DefaultPageSettings.PaperSize.Height)"})
        SAYFA.Add(New String() {"If PrintDocument1.DefaultPageSettings.Landscape = True Then"})
        SAYFA.Add(New String() {"RESIM = New Bitmap(PrintDocument1.DefaultPageSettings.PaperSize.Height, _"})
        SAYFA.Add(New String() {"PrintDocument1.DefaultPageSettings.PaperSize.Width)"})
        SAYFA.Add(New String() {"Else"})
        SAYFA.Add(New String() {"RESIM = New Bitmap(PrintDocument1.DefaultPageSettings.PaperSize.Width, _"})
        SAYFA.Add(New String() {"PrintDocument1.DefaultPageSettings.PaperSize.Height)"})
        SAYFA.Add(New String() {"End If"})
        SAYFA.Add(New String() {""})

        ' The Graphics from FromImage draws straight into RESIM, so the bitmap already holds the
        ' picture when it is assigned below.
        SAYFA.Add(New String() {"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})
        SAYFA.Add(New String() {"ÇİZİM(CIZ)"})
        SAYFA.Add(New String() {""})

        ' The PictureBox is resized to the bitmap, and SizeMode Normal shows it unscaled from the
        ' top-left corner.
        SAYFA.Add(New String() {"PictureBox1.Size = RESIM.Size"})
        SAYFA.Add(New String() {"PictureBox1.SizeMode = PictureBoxSizeMode.Normal"})
        SAYFA.Add(New String() {"PictureBox1.Image = RESIM"})
        SAYFA.Add(New String() {"End Sub"})
        SAYFA.Add(New String() {""})

        ' The preview dialog is cast to Form to reach WindowState. Showing it with PrintDocument1
        ' raises PrintPage, so the 10-page counter runs here too.
        SAYFA.Add(New String() {"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        SAYFA.Add(New String() {"REM ***BASKI ÖN İZLEME***"})
        SAYFA.Add(New String() {"DirectCast(PrintPreviewDialog1, Form).WindowState = FormWindowState.Maximized"})
        SAYFA.Add(New String() {"PrintPreviewDialog1.Document = PrintDocument1"})
        SAYFA.Add(New String() {"PrintPreviewDialog1.ShowDialog()"})
        SAYFA.Add(New String() {"End Sub"})
        SAYFA.Add(New String() {""})

        ' Printing goes ahead only if PrintDialog1 is confirmed. Portrait is set again, and the
        ' chosen printer name is copied to PrintDocument1 before Print().
        SAYFA.Add(New String() {"Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click"})
        SAYFA.Add(New String() {"REM ***YAZICI SEÇİMİ VE YAZDIRMA***"})
        SAYFA.Add(New String() {"If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        SAYFA.Add(New String() {"PrintDocument1.DefaultPageSettings.Landscape = False"})
        SAYFA.Add(New String() {"PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName"})
        SAYFA.Add(New String() {"PrintDocument1.Print()"})
        SAYFA.Add(New String() {"End Sub"})
        SAYFA.Add(New String() {""})

        SAYFA.Add(New String() {"End Class"})
        Return SAYFA
    End Function
    ''' <summary>
    ''' Returns AutoLISP source, not VB. The LSP_P1 command asks for points in a loop and prints a
    ''' VB line P1.Add(New Point(x,y)) for each one. It then prints DrawPolygon and FillPolygon
    ''' lines that use the collected list.
    ''' </summary>
    Function LSP_P1()

        Dim SAYFA As New Collection
        SAYFA.Add(New String() {"LSP_P1"})
        SAYFA.Add(New String() {"(defun C:LSP_P1()"})
        ' P1 starts as an empty string, not nil, so the WHILE test passes the first time. GETPOINT
        ' returns nil when Enter is pressed without a pick, which ends the loop.
        SAYFA.Add(New String() {"(SETQ P1 """")"})
        SAYFA.Add(New String() {"(PRINC (strcat ""\nDim P1 As List(Of Point)""))"})
        SAYFA.Add(New String() {"(PRINC (strcat ""\nP1=NEW List(Of Point)""))"})

        SAYFA.Add(New String() {"(WHILE(/= P1 NIL)(PROGN"})
        SAYFA.Add(New String() {"(SETQ P1(GETPOINT""""))"})
        SAYFA.Add(New String() {"(IF (/= P1 NIL)(PROGN"})
        ' RTOS with mode 2 and precision 2 gives decimals with two places, so a pick at (12.5,
        ' 6.75) prints P1.Add(New Point(12.50,6.75)).
        SAYFA.Add(New String() {"(PRINC (strcat ""\n"" ""P1.Add(New Point("" (RTOS(CAR P1)2 2) "","" (RTOS(CADR P1)2 2) ""))""))"})
        SAYFA.Add(New String() {"))"})
        SAYFA.Add(New String() {"))"})

        SAYFA.Add(New String() {"(PRINC (strcat ""\nCIZ.DrawPolygon(New Pen(Brushes.Red, 6), P1.ToArray)""))"})
        SAYFA.Add(New String() {"(PRINC (strcat ""\nCIZ.FillPolygon(Brushes.Blue, P1.ToArray)""))"})
        ' Calling (princ) with no argument makes the command end quietly without echoing a return
        ' value.
        SAYFA.Add(New String() {"(princ)"})

        SAYFA.Add(New String() {")"})
        ' Closing entry repeats the snippet name after the code.
        SAYFA.Add(New String() {"LSP_P1"})
        Return SAYFA
    End Function
    ''' <summary>
    ''' Returns an open routine that rebuilds DataGridView1's columns from a fixed header list, then
    ''' fills it from a UTF-8 tab-separated file. The dialog defaults to DOSYA.TXT in the startup
    ''' folder.
    ''' </summary>
    Function DGV1_DOSYA_AÇ()

        Dim SAYFA As New Collection
        SAYFA.Add(New String() {"DGV1_DOSYA_AÇ"})
        SAYFA.Add(New String() {"Sub DGV1_DOSYA_AÇ()"})
        ' The full path is built once, then split back with GetDirectoryName and GetFileName to
        ' set the dialog's folder and file name.
        SAYFA.Add(New String() {"Dim DOSYA_ADI As String = Application.StartupPath & ""\"" & ""DOSYA.TXT"""})
        SAYFA.Add(New String() {"OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA_ADI)"})
        SAYFA.Add(New String() {"OpenFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        SAYFA.Add(New String() {"OpenFileDialog1.FileName = IO.Path.GetFileName(DOSYA_ADI)"})
        SAYFA.Add(New String() {"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})

        SAYFA.Add(New String() {""})
        SAYFA.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        ' Columns are cleared and re-added with each header string as both Name and HeaderText, so
        ' the grid has exactly these five columns before any rows arrive.
        SAYFA.Add(New String() {"Dim C1 As ArrayList = New ArrayList({""YY"", ""DERS KODU"", ""DERS ADI"", ""AKTS"", ""Notu""})"})
        SAYFA.Add(New String() {"DGV.Columns.Clear()"})
        SAYFA.Add(New String() {"For C = 0 To C1.Count - 1 : DGV.Columns.Add(C1(C), C1(C)) : Next"})
        SAYFA.Add(New String() {""})

        SAYFA.Add(New String() {"Dim A1 As New ArrayList"})
        ' ReadAllLines reads the whole file at once as UTF-8. Each line becomes an ArrayList of
        ' its tab-separated fields, which ToArray passes to Rows.Add as one row. Commas are left
        ' as they are.
        SAYFA.Add(New String() {"For Each line As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.UTF8)"})
        SAYFA.Add(New String() {"A1.Add(New ArrayList(Split(line, Chr(9))))"})
        SAYFA.Add(New String() {"Next"})

        ' MinimumHeight is set on RowTemplate before rows are added, so each new row is at least
        ' 32 pixels tall.
        SAYFA.Add(New String() {"DGV.RowTemplate.MinimumHeight = 32"})
        SAYFA.Add(New String() {"For Each R As ArrayList In A1 : DGV.Rows.Add(R.ToArray) : Next"})
        SAYFA.Add(New String() {""})

        ' The grid is stretched to 50 pixels short of the form's right and bottom edges, and the
        ' columns fill its width. Switching the add-row off makes Rows.Count equal the number of
        ' lines read.
        SAYFA.Add(New String() {"DGV.Width = Me.Width - DGV.Left - 50"})
        SAYFA.Add(New String() {"DGV.Height = Me.Height - DGV.Top - 50"})
        SAYFA.Add(New String() {"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        SAYFA.Add(New String() {"DGV.AllowUserToAddRows = False"})
        SAYFA.Add(New String() {"DGV.Columns(0).Width = 300"})
        SAYFA.Add(New String() {"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})

        ' Because AllowUserToAddRows is already False, numbering runs to Count - 1 and every row
        ' gets a header.
        SAYFA.Add(New String() {"REM SATIR NUMARALARINI GÜNCELLEME"})
        SAYFA.Add(New String() {"DGV.TopLeftHeaderCell.Value = ""SIRA"""})
        SAYFA.Add(New String() {"DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        SAYFA.Add(New String() {"DGV.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft"})
        SAYFA.Add(New String() {"For R = 0 To DGV.Rows.Count - 1"})
        SAYFA.Add(New String() {"DGV.Rows(R).HeaderCell.Value = (R + 1).ToString"})
        SAYFA.Add(New String() {"Next"})

        SAYFA.Add(New String() {"DGV.RowHeadersWidth = 90"})
        ' The Count > 0 guard avoids setting FirstDisplayedScrollingRowIndex to -1 when the file
        ' is empty.
        SAYFA.Add(New String() {"If DGV.Rows.Count > 0 Then"})
        SAYFA.Add(New String() {"DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"})
        SAYFA.Add(New String() {"End If"})

        SAYFA.Add(New String() {"End Sub"})
        Return SAYFA
    End Function
    ''' <summary>
    ''' Returns a save routine that writes DataGridView1 as UTF-8 tab-separated text through a
    ''' StreamWriter. The False argument makes it overwrite rather than append.
    ''' </summary>
    Function DGV_DOSYA_KAYDET()

        Dim SAYFA As New Collection
        SAYFA.Add(New String() {"DGV_DOSYA_KAYDET"})
        SAYFA.Add(New String() {"Sub DGV_DOSYA_KAYDET()"})
        SAYFA.Add(New String() {"Dim DOSYA_ADI As String = Application.StartupPath & ""\"" & ""DOSYA.TXT"""})
        SAYFA.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        SAYFA.Add(New String() {"SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA_ADI)"})
        SAYFA.Add(New String() {"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        SAYFA.Add(New String() {"SaveFileDialog1.FileName = IO.Path.GetFileName(DOSYA_ADI)"})
        SAYFA.Add(New String() {"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        SAYFA.Add(New String() {""})

        SAYFA.Add(New String() {"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)"})
        ' The layout matches the FILEOPEN save: column 0 is written bare, later columns get a
        ' leading tab, and each row ends with WriteLine. Close flushes the buffered text to disk.
        SAYFA.Add(New String() {"For Each R As DataGridViewRow In DGV.Rows"})
        SAYFA.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        SAYFA.Add(New String() {"If C.ColumnIndex = 0 Then writer.Write(C.Value)"})
        SAYFA.Add(New String() {"If C.ColumnIndex > 0 Then writer.Write(vbTab & C.Value)"})
        SAYFA.Add(New String() {"Next"})
        SAYFA.Add(New String() {"writer.WriteLine("""")"})
        SAYFA.Add(New String() {"Next"})
        SAYFA.Add(New String() {"writer.Close()"})
        SAYFA.Add(New String() {"End Sub"})
        Return SAYFA
    End Function
    ''' <summary>
    ''' Returns a function that removes every character in a fixed forbidden set from a file name.
    ''' </summary>
    Function DOSYA_ADI_DÜZELT_YASAKLI()

        Dim SAYFA As New Collection
        SAYFA.Add(New String() {"DOSYA_ADI_DÜZELT_YASAKLI"})
        SAYFA.Add(New String() {"Function DOSYA_ADI_DÜZELT_YASAKLI(DOSYA_ADI)"})
        SAYFA.Add(New String() {"Dim YASAK, DOSYA_YENİ_AD"})
        SAYFA.Add(New String() {"DOSYA_YENİ_AD = DOSYA_ADI"})
        ' The doubled quote inside the literal is one double-quote character, so YASAK holds 15
        ' characters: twelve symbols plus tab, line feed and carriage return.
        SAYFA.Add(New String() {"YASAK = ""*\<>|+^=/"""":?"" & Chr(9) & Chr(10) & Chr(13)"})
        ' Mid(YASAK, L, 1) walks the set one character at a time, starting at 1, and Replace drops
        ' every occurrence of that character. So a:b?.txt becomes ab.txt. The result is returned
        ' by assigning it to the function name.
        SAYFA.Add(New String() {"For L = 1 To Len(YASAK)"})
        SAYFA.Add(New String() {"DOSYA_YENİ_AD = Replace(DOSYA_YENİ_AD, Mid(YASAK, L, 1), """")"})
        SAYFA.Add(New String() {"Next"})
        SAYFA.Add(New String() {"DOSYA_ADI_DÜZELT_YASAKLI = DOSYA_YENİ_AD"})
        SAYFA.Add(New String() {"End Function"})
        Return SAYFA
    End Function

#End Region

End Class
