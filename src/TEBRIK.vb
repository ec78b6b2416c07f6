''' <summary>
''' Prints letters to the addresses in DataGridView1, one landscape page per recipient. Each page
''' carries a sender block from three text boxes, a greeting and a closing from two combo boxes, and
''' the recipient's salutation, name and two address lines. The grid starts with sample rows, and
''' the user can load it from or save it to a tab-separated file with one row per line.
''' PrintDocument1 prints every row as one job, stepping through rows with the form field R1, which
''' BeginPrint resets and PrintPage advances. PrintDocument2 prints only the grid's current row, so
''' Button3 moves the current cell row by row and prints each row as its own job. Before printing,
''' registry values set the PDF printer to save each job without asking into a dated folder named by
''' the job title; the form's LostFocus and Disposed events switch autosave off again.
''' </summary>
Public Class TEBRIK

    ''' <summary>
    ''' Builds the grid first, then fills both combo boxes. Setting SelectedIndex to 0 on each means
    ''' a print done without touching the boxes still has a greeting at 95 mm and a closing at 110
    ''' mm.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DGV1_SETUP()

        ' The first four items are general greetings. The last two announce a school meeting and a
        ' graduation ceremony.
        ComboBox1.Items.Add("Bayramınızı En İçten Dileklerimle Kutlarım")
        ComboBox1.Items.Add("Yeni Yılınız Kutlu Olsun")
        ComboBox1.Items.Add("Kandiliniz Mübarek Olsun")
        ComboBox1.Items.Add("Doğum Gününüz Kutlu Olsun")
        ' Now is read once, at load, and formatted with the current culture's short date pattern.
        ' The item keeps the load day's date for as long as the form stays open.
        ComboBox1.Items.Add(Now.ToShortDateString & " Tarihinde Okulumuzun Veli Toplantısı Vardır")
        ComboBox1.Items.Add(Now.ToShortDateString & " Tarihinde Okulumuzun Mezuniyet Töreni Vardır")
        ComboBox1.SelectedIndex = 0

        ' Closing lines printed under the greeting on every page.
        ComboBox2.Items.Add("Selam ve Saygılar.")
        ComboBox2.Items.Add("Selam ve Sevgiler.")
        ComboBox2.Items.Add("Görüşmek Dileğiyle.")
        ComboBox2.Items.Add("Gereğini Bilgilerinize Arz Ederim.")
        ComboBox2.Items.Add("Gereğini Bilgilerinize Rica Ederim.")
        ComboBox2.Items.Add("Sizleri de Aramızda Görmek İsteriz.")
        ComboBox2.Items.Add("Katılımınızı Rica Ederiz.")
        ComboBox2.SelectedIndex = 0

        ' Widths follow the form width at load only; nothing in this form resizes them later.
        ComboBox1.Width = Me.Width - 50
        ComboBox2.Width = Me.Width - 50
    End Sub
    ''' <summary>
    ''' Clears any existing columns and adds five in a fixed order: 0 salutation, 1 first name, 2
    ''' surname, 3 and 4 address lines. The print handlers, the save loop and the file reader all
    ''' address cells by these indexes. Adding or reordering a column here shifts what they print,
    ''' save and load.
    ''' </summary>
    Sub DGV1_SETUP()
        Dim DGV As DataGridView = DataGridView1
        DGV.Columns.Clear()
        DGV.Columns.Add("HİTAP", "HİTAP")
        DGV.Columns.Add("AD", "AD")
        DGV.Columns.Add("SOYAD", "SOYAD")
        DGV.Columns.Add("ADRES1", "ADRES1")
        DGV.Columns.Add("ADRES2", "ADRES2")
        ' Set on the row template before any rows are added, so the sample rows and later rows,
        ' including rows loaded from a file, all get the 32-pixel minimum height.
        DGV.RowTemplate.MinimumHeight = 32
        ' Sample rows let printing work before any file is loaded. With the new-row placeholder at
        ' the end, the grid then holds four rows.
        DGV.Rows.Add("SAYIN", "MEHMET", "KARACA", "GÜL MAH. NO:7", "ZONGULDAK")
        DGV.Rows.Add("BAYAN", "FATMA", "TUNALI", "TEPEBAŞI CADDESİ NO:110", "ESKİŞEHİR")
        DGV.Rows.Add("BAY", "ALİ", "YILDIRIM", "HÜRRİYET MAH. NO:50", "BİLECİK")
        ' Grid size comes from the form size at load, leaving a 50-pixel margin on the right and
        ' at the bottom.
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.Height = Me.Height - DGV.Top - 50
        ' Fill mode stretches the columns across the grid width, and column 0 is then given a
        ' width of 100 pixels.
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Keeps the empty new row as the last grid row. Every Rows.Count - 2 in this form relies
        ' on that placeholder being last, so turning this off would make those loops and the
        ' PrintDocument1 page limit skip the last real row.
        DGV.AllowUserToAddRows = True
        DGV.Columns(0).Width = 100
        ' Copying cells to the clipboard also copies the column titles.
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        ' Rows.Count is at least 1 here because of the new row. Scrolling to the last index brings
        ' that empty row into view, ready for typing.
        If DGV.Rows.Count > 0 Then
            DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' The font dialog opens on ComboBox1's current font, and its result goes to both combo boxes.
    ''' If the dialog is cancelled, FontDialog1.Font still holds the font it was given, so both
    ''' boxes end up with ComboBox1's font. The print handlers draw the greeting and closing in
    ''' these combo-box fonts, so the choice here is what appears on paper.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FontDialog1.Font = ComboBox1.Font
        FontDialog1.ShowDialog()
        ComboBox1.Font = FontDialog1.Font
        ComboBox2.Font = FontDialog1.Font
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'REM *** TÜMÜNÜ YAZDIR (TEK BELGE) ***
        PrintDialog1.Document = PrintDocument1
        ' A cancelled dialog returns before any folder is created or registry value written.
        If PrintDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Set after the dialog, so the fixed millimetre positions in PrintDocument1_PrintPage are
        ' laid out on a landscape page.
        PrintDocument1.DefaultPageSettings.Landscape = True
        ' PrintDialog1.Document is PrintDocument1, so copies and other settings chosen in the
        ' dialog are applied to it directly.
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        ' Called only after the user confirmed the dialog. It creates today's output folder, opens
        ' it in Explorer and turns on the PDF printer's autosave before the job is sent.
        REGISTRY_PDF_CREATER_YAZICI_AÇ()
        ' Job title for the whole run. The registry file-name value written just before is the
        ' "<Title>" token, so this title is the one the saved file name refers to.
        PrintDocument1.DocumentName = "TEBRİK MEKTUPLARI"
        ' A preview under Mono leaves its preview controller on the document, which would print nowhere.
        If PrintDocument1.PrintController.IsPreview Then PrintDocument1.PrintController = New Printing.StandardPrintController
        ' Print raises BeginPrint, then PrintPage again and again until a page sets HasMorePages
        ' to False.
        PrintDocument1.Print()
    End Sub
    ''' <summary>
    ''' Produces one print job per row through PrintDocument2. Because PrintDocument2_PrintPage
    ''' reads the grid's current row, the loop makes each row current before calling Print.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'REM *** TÜMÜNÜ YAZDIR  (AD  SOYAD) ***
        PrintDialog1.Document = PrintDocument2
        If PrintDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        PrintDocument2.DefaultPageSettings.Landscape = True
        PrintDocument2.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        ' Called once before the loop, so every job of this run goes to the same dated folder,
        ' each under its own title.
        REGISTRY_PDF_CREATER_YAZICI_AÇ()
        ' The loop also reaches the new-row placeholder. Its cells are Nothing, so the name text
        ' is " ", Trim gives "" and no job is printed. The same happens for any row whose first
        ' name and surname are both blank.
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Moving CurrentCell is what tells PrintDocument2_PrintPage which row to draw. Without
            ' it every job would print the same row.
            DataGridView1.CurrentCell = DataGridView1(0, R.Index)
            ' Job title is first name, a space and surname; a row with AD "A" and SOYAD "B" gives
            ' the title "A B".
            PrintDocument2.DocumentName = R.Cells(1).Value & " " & R.Cells(2).Value
            ' Print raises PrintPage before it returns, so the row read there is still the one
            ' made current above.
            If Trim(R.Cells(1).Value & " " & R.Cells(2).Value) <> "" Then PrintDocument2.Print()
        Next

    End Sub

    ''' <summary>
    ''' Prints only the selected row as one job. It needs a current row, because CurrentRow.Index is
    ''' read directly.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        'REM *** YAZDIR (SEÇİLEN SATIR)  ***
        PrintDialog1.Document = PrintDocument2
        If PrintDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        PrintDocument2.DefaultPageSettings.Landscape = True
        PrintDocument2.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        REGISTRY_PDF_CREATER_YAZICI_AÇ()
        ' This is the current row itself, the same row PrintDocument2_PrintPage will read. If the
        ' new row is selected, its blank name stops the print below.
        Dim R As DataGridViewRow = DataGridView1.Rows(DataGridView1.CurrentRow.Index)
        PrintDocument2.DocumentName = R.Cells(1).Value & " " & R.Cells(2).Value
        If Trim(R.Cells(1).Value & " " & R.Cells(2).Value) <> "" Then PrintDocument2.Print()
    End Sub
    ''' <summary>
    ''' Replaces the grid contents with a file's lines. Each line is split on tab characters, and
    ''' the pieces fill the columns in order, the same layout the save handler writes.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        ' Filter entries come in description|pattern pairs: the first lists .ADR files, the second
        ' all files. ADRESLER is the suggested file name.
        OpenFileDialog1.Filter = "ADR|*.ADR|*.*|*.*"
        OpenFileDialog1.FileName = "ADRESLER"
        If OpenFileDialog1.ShowDialog() <>
        Windows.Forms.DialogResult.OK Then Exit Sub
        ' Removes the data rows only; the new-row placeholder stays at the end, because
        ' AllowUserToAddRows is still True.
        DataGridView1.Rows.Clear()
        ' File number 1 is also the one the save handler uses. The FileClose call without
        ' arguments closes every file opened with FileOpen.
        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
        ' LineInput returns one line without its line break. An empty line splits into a single
        ' empty string and so adds a row with only its first cell set to an empty string.
        Do While Not EOF(1)
            DataGridView1.Rows.Add(Split(LineInput(1), Chr(9)))
        Loop
        FileClose()
        DataGridView1.AutoResizeColumns()
        MsgBox("BİLGİLER YÜKLENDİ")
    End Sub

    ''' <summary>
    ''' Writes rows 0 to Rows.Count - 2, which skips the new-row placeholder. Each row becomes five
    ''' cell values joined by tabs, one line per row. With three data rows, Rows.Count is 4 and R
    ''' runs 0 to 2. With no data rows, the range is 0 to -1, so the loop runs zero times and the
    ''' file is left empty.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        SaveFileDialog1.Filter = "ADR|*.ADR|*.*|*.*"
        SaveFileDialog1.FileName = "ADRESLER"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' Output mode creates the file or overwrites an existing one.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        For R = 0 To DataGridView1.Rows.Count - 2
            ' A cell whose Value is Nothing is written as an empty field, so the line keeps all
            ' four tabs and reloads into five columns.
            PrintLine(1,
            DataGridView1(0, R).Value & Chr(9) &
            DataGridView1(1, R).Value & Chr(9) &
            DataGridView1(2, R).Value & Chr(9) &
            DataGridView1(3, R).Value & Chr(9) &
            DataGridView1(4, R).Value)
        Next
        FileClose()
        MsgBox("KAYIT TAMAMLANDI")
    End Sub

    ''' <summary>
    ''' Index of the grid row printed on the latest PrintDocument1 page; -1 means no page has been
    ''' printed yet in the current run.
    ''' </summary>
    Private R1 As Integer = -1

    ''' <summary>
    ''' BeginPrint fires at the start of every Print call and every preview render. The reset makes
    ''' each run start from row 0, even if an earlier run stopped partway.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        R1 = -1
    End Sub

    ''' <summary>
    ''' Each call draws one letter page for one grid row. The sender block sits top left at x 20 mm,
    ''' from y 20 to 50. The greeting and closing are centred on x 140 mm at y 95 and 110. The
    ''' recipient block sits at x 150 mm, from y 160 to 190.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim YAZI_ORTA As New StringFormat
        YAZI_ORTA.LineAlignment = StringAlignment.Center
        YAZI_ORTA.Alignment = StringAlignment.Center
        ' With the page unit in millimetres, every coordinate below is a distance in millimetres
        ' from the page origin. The Font objects keep their size in points.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        ' R1 is a form field, so it keeps its value between PrintPage calls and each call prints
        ' the next row. BeginPrint sets it to -1 at the start of every print or preview, so each
        ' run starts again at row 0.
        R1 += 1
        ' The last grid row is the empty new-row placeholder (AllowUserToAddRows is True), so
        ' Rows.Count - 2 is the last data row. With three data rows, Rows.Count is 4 and R1 is
        ' capped at 2. This needs at least one data row; with only the placeholder, the job is
        ' cancelled before any row is read.
        If DataGridView1.Rows.Count < 2 Then YAZI_ORTA.Dispose() : e.Cancel = True : Exit Sub
        ' Clamps the index to the last data row. With three data rows, Rows.Count - 2 is 2, so R1
        ' never goes past the third row.
        R1 = Math.Min(R1, DataGridView1.Rows.Count - 2)
        Dim R As DataGridViewRow = DataGridView1.Rows(R1)
        ' Fonts are created for each page and disposed at the end of it.
        Dim BASLIK_FONT As New Font("ARIAL", 14, FontStyle.Underline Or FontStyle.Italic Or FontStyle.Bold)
        Dim YAZI_FONT As New Font("ARIAL", 14, FontStyle.Bold)

        ' Recipient heading at y 160, then the name line and the two address lines at 170, 180 and
        ' 190. A 14 pt line is about 4.9 mm high, which fits within the 10 mm spacing.
        e.Graphics.DrawString("ALICI", BASLIK_FONT,
                   Brushes.Black, 150, 160)

        ' Salutation, first name and surname joined with single spaces. An empty cell adds
        ' nothing, so a missing salutation leaves a leading space.
        e.Graphics.DrawString(R.Cells(0).Value & " " & R.Cells(1).Value & " " & R.Cells(2).Value,
                    YAZI_FONT, Brushes.Black, 150, 170)

        e.Graphics.DrawString(R.Cells(3).Value, YAZI_FONT,
                    Brushes.Black, 150, 180)

        e.Graphics.DrawString(R.Cells(4).Value, YAZI_FONT,
                    Brushes.Black, 150, 190)
        ' YAZI_ORTA centres the text both ways on the point (140, 95). The greeting's middle stays
        ' at x 140 mm whatever its length, and a longer text spreads out evenly to both sides.
        e.Graphics.DrawString(ComboBox1.Text, ComboBox1.Font, Brushes.Black, 140,
                                     95, YAZI_ORTA)
        e.Graphics.DrawString(ComboBox2.Text, ComboBox2.Font,
                                     Brushes.Black, 140, 110, YAZI_ORTA)
        e.Graphics.DrawString("GÖNDEREN",
                 BASLIK_FONT,
                 Brushes.Black, 20, 20)
        e.Graphics.DrawString(TextBox1.Text, YAZI_FONT,
                 Brushes.Black, 20, 30)
        e.Graphics.DrawString(TextBox2.Text, YAZI_FONT,
                 Brushes.Black, 20, 40)
        e.Graphics.DrawString(TextBox3.Text, YAZI_FONT,
                 Brushes.Black, 20, 50)
        ' Frees this page's fonts and string format; Brushes.Black is a shared system brush and is
        ' not disposed.
        BASLIK_FONT.Dispose() : YAZI_FONT.Dispose() : YAZI_ORTA.Dispose()

        ' While R1 is below the last data index, another page is requested. With three data rows
        ' the limit is 2: pages for R1 0 and 1 set HasMorePages to True, and the page for R1 2
        ' falls to the ElseIf. There R1 can only equal Rows.Count - 2, so the branch always runs:
        ' it resets R1 and ends the document.
        If R1 < DataGridView1.Rows.Count - 2 Then
            e.HasMorePages = True
            Exit Sub
        ElseIf R.Index >= DataGridView1.Rows.Count - 2 Then
            R1 = -1
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Draws one page from the grid's current row, with the same layout as
    ''' PrintDocument1_PrintPage. HasMorePages is never set, so it keeps its default of False and
    ''' each Print call yields a single page.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Dim YAZI_ORTA As New StringFormat
        YAZI_ORTA.LineAlignment = StringAlignment.Center
        YAZI_ORTA.Alignment = StringAlignment.Center
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ' The row is taken from the grid when the page is drawn, which is why Button3 and Button4
        ' make the wanted row current before calling Print.
        Dim R As DataGridViewRow = DataGridView1.Rows(DataGridView1.CurrentRow.Index)

        PrintDocument2.DocumentName = R.Cells(1).Value & " " & R.Cells(2).Value
        Dim BASLIK_FONT As New Font("ARIAL", 14, FontStyle.Underline Or FontStyle.Italic Or FontStyle.Bold)
        Dim YAZI_FONT As New Font("ARIAL", 14, FontStyle.Bold)

        e.Graphics.DrawString("ALICI", BASLIK_FONT,
                   Brushes.Black, 150, 160)

        e.Graphics.DrawString(R.Cells(0).Value & " " & R.Cells(1).Value & " " & R.Cells(2).Value,
                    YAZI_FONT, Brushes.Black, 150, 170)

        e.Graphics.DrawString(R.Cells(3).Value, YAZI_FONT,
                    Brushes.Black, 150, 180)

        e.Graphics.DrawString(R.Cells(4).Value, YAZI_FONT,
                    Brushes.Black, 150, 190)
        e.Graphics.DrawString(ComboBox1.Text, ComboBox1.Font, Brushes.Black, 140,
                                     95, YAZI_ORTA)
        e.Graphics.DrawString(ComboBox2.Text, ComboBox2.Font,
                                     Brushes.Black, 140, 110, YAZI_ORTA)
        e.Graphics.DrawString("GÖNDEREN",
                    BASLIK_FONT,
                    Brushes.Black, 20, 20)
        e.Graphics.DrawString(TextBox1.Text, YAZI_FONT,
                    Brushes.Black, 20, 30)
        e.Graphics.DrawString(TextBox2.Text, YAZI_FONT,
                    Brushes.Black, 20, 40)
        e.Graphics.DrawString(TextBox3.Text, YAZI_FONT,
                    Brushes.Black, 20, 50)
        BASLIK_FONT.Dispose() : YAZI_FONT.Dispose() : YAZI_ORTA.Dispose()
        PrintDocument2.Dispose()
    End Sub
    ''' <summary>
    ''' Builds the path StartupPath\ÇIKTI\ÇIKTI- plus today's date in year-month-day form, so prints
    ''' made on the same day end up in one folder. CreateDirectory also creates the missing parent
    ''' folder and does nothing if the folder exists. Explorer is opened on the folder, and four
    ''' string values are written: autosave on, use the autosave folder, the folder path, and the
    ''' file-name token.
    ''' </summary>
    Sub REGISTRY_PDF_CREATER_YAZICI_AÇ()
        Dim DIZIN As String
        DIZIN = Application.StartupPath & "\ÇIKTI\ÇIKTI-" & Now.ToString("yyyy-MM-dd")
        IO.Directory.CreateDirectory(DIZIN)
        ' Shell starts Explorer maximized and returns at once without waiting for it.
        Shell("EXPLORER " & DIZIN, vbMaximizedFocus)
        Dim WshShell
        ' WshShell is late bound, so RegWrite is resolved at run time through COM. RegWrite
        ' creates the key path if it does not exist yet.
        WshShell = CreateObject("WScript.Shell")
        WshShell.RegWrite("HKCU\SOFTWARE\PDFCreator\Program\" & "UseAutosave", "1", "REG_SZ")
        WshShell.RegWrite("HKCU\SOFTWARE\PDFCreator\Program\" & "UseAutosaveDirectory", "1", "REG_SZ")
        WshShell.RegWrite("HKCU\SOFTWARE\PDFCreator\Program\" & "AutosaveDirectory", DIZIN, "REG_SZ")
        WshShell.RegWrite("HKCU\SOFTWARE\PDFCreator\Program\" & "AutosaveFilename", "<Title>", "REG_SZ")
    End Sub

    ''' <summary>
    ''' Writes the same four values as the opening routine, except UseAutosave is "0", which turns
    ''' autosave off. It neither creates the folder nor opens Explorer.
    ''' </summary>
    Sub REGISTRY_PDF_CREATER_YAZICI_KAPAT()
        Dim DIZIN As String
        DIZIN = Application.StartupPath & "\ÇIKTI\ÇIKTI-" & Now.ToString("yyyy-MM-dd")
        Dim WshShell
        WshShell = CreateObject("WScript.Shell")
        WshShell.RegWrite("HKCU\SOFTWARE\PDFCreator\Program\" & "UseAutosave", "0", "REG_SZ")
        WshShell.RegWrite("HKCU\SOFTWARE\PDFCreator\Program\" & "UseAutosaveDirectory", "1", "REG_SZ")
        WshShell.RegWrite("HKCU\SOFTWARE\PDFCreator\Program\" & "AutosaveDirectory", DIZIN, "REG_SZ")
        WshShell.RegWrite("HKCU\SOFTWARE\PDFCreator\Program\" & "AutosaveFilename", "<Title>", "REG_SZ")
    End Sub

    Private Sub TEBRIK_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus, Me.Disposed
        ' The form itself seldom has the focus (its controls do), so autosave is switched back off
        ' when the form is closed or the program ends (the form is disposed then); the print
        ' buttons switch it on again right before they print. Not on Deactivate: the Explorer
        ' window each print opens takes the focus while the job is on its way to the printer.
        REGISTRY_PDF_CREATER_YAZICI_KAPAT()
    End Sub

    ''' <summary>
    ''' Builds an RTF listing of code line by line in a StringBuilder, puts it in KOD_GÖSTER_RTF's
    ''' RichTextBox and shows that form. The listing starts with a font table and a color table;
    ''' after that, each source line becomes one RTF paragraph ending in \par. Within the text, \cfN
    ''' switches pick color-table entries, so keywords, type names, strings and comments each get
    ''' their own color.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim SB As New System.Text.StringBuilder
        ' Inside these VB literals a doubled quote stands for one quote character in the RTF text;
        ' backslashes pass through unchanged because VB string literals have no escapes.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 TEBRIK\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  DGV1_SETUP()\par")
        SB.AppendLine("\par")
        ' Letters outside the ANSI code page are written as RTF escapes, with font switches around
        ' them, so the RichTextBox shows them correctly.
        SB.AppendLine("  ComboBox1.Items.Add(\cf5 ""Bayram\f1\u305?\f0 n\f1\u305?\f0 z\f1\u305?\f0  En \f1\u304?\f2\'e7\f0 ten Dileklerimle Kutlar\f1\u305?\f0 m""\cf3 )\par")
        SB.AppendLine("  ComboBox1.Items.Add(\cf5 ""Yeni Y\f1\u305?\f0 l\f1\u305?\f0 n\f1\u305?\f0 z Kutlu Olsun""\cf3 )\par")
        SB.AppendLine("  ComboBox1.Items.Add(\cf5 ""Kandiliniz M\f2\'fc\f0 barek Olsun""\cf3 )\par")
        SB.AppendLine("  ComboBox1.Items.Add(\cf5 ""Do\f1\u287?\f0 um G\f2\'fc\f0 n\f2\'fc\f0 n\f2\'fc\f0 z Kutlu Olsun""\cf3 )\par")
        SB.AppendLine("  ComboBox1.Items.Add(Now.ToShortDateString & \cf5 "" Tarihinde Okulumuzun Veli Toplant\f1\u305?\f0 s\f1\u305?\f0  Vard\f1\u305?\f0 r""\cf3 )\par")
        SB.AppendLine("  ComboBox1.Items.Add(Now.ToShortDateString & \cf5 "" Tarihinde Okulumuzun Mezuniyet T\f2\'f6\f0 reni Vard\f1\u305?\f0 r""\cf3 )\par")
        SB.AppendLine("  ComboBox1.SelectedIndex = 0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  ComboBox2.Items.Add(\cf5 ""Selam ve Sayg\f1\u305?\f0 lar.""\cf3 )\par")
        SB.AppendLine("  ComboBox2.Items.Add(\cf5 ""Selam ve Sevgiler.""\cf3 )\par")
        SB.AppendLine("  ComboBox2.Items.Add(\cf5 ""G\f2\'f6\f0 r\f2\'fc\f1\'ba\f0 mek Dile\f1\u287?\f0 iyle.""\cf3 )\par")
        SB.AppendLine("  ComboBox2.Items.Add(\cf5 ""Gere\f1\u287?\f0 ini Bilgilerinize Arz Ederim.""\cf3 )\par")
        SB.AppendLine("  ComboBox2.Items.Add(\cf5 ""Gere\f1\u287?\f0 ini Bilgilerinize Rica Ederim.""\cf3 )\par")
        SB.AppendLine("  ComboBox2.Items.Add(\cf5 ""Sizleri de Aram\f1\u305?\f0 zda G\f2\'f6\f0 rmek \f1\u304?\f0 steriz.""\cf3 )\par")
        SB.AppendLine("  ComboBox2.Items.Add(\cf5 ""Kat\f1\u305?\f0 l\f1\u305?\f0 m\f1\u305?\f0 n\f1\u305?\f0 z\f1\u305?\f0  Rica Ederiz.""\cf3 )\par")
        SB.AppendLine("  ComboBox2.SelectedIndex = 0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  ComboBox1.Width = \cf1 Me\cf3 .Width - 50\par")
        SB.AppendLine("  ComboBox2.Width = \cf1 Me\cf3 .Width - 50\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DGV1_SETUP()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        SB.AppendLine("  DGV.Columns.Clear()\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""H\f1\u304?\f0 TAP""\cf3 , \cf5 ""H\f1\u304?\f0 TAP""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""AD""\cf3 , \cf5 ""AD""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""SOYAD""\cf3 , \cf5 ""SOYAD""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""ADRES1""\cf3 , \cf5 ""ADRES1""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""ADRES2""\cf3 , \cf5 ""ADRES2""\cf3 )\par")
        SB.AppendLine("  DGV.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SAYIN""\cf3 , \cf5 ""MEHMET""\cf3 , \cf5 ""KARACA""\cf3 , \cf5 ""G\f2\'dc\f0 L MAH. NO:7""\cf3 , \cf5 ""ZONGULDAK""\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""BAYAN""\cf3 , \cf5 ""FATMA""\cf3 , \cf5 ""TUNALI""\cf3 , \cf5 ""TEPEBA\f1\'aa\f0 I CADDES\f1\u304?\f0  NO:110""\cf3 , \cf5 ""ESK\f1\u304?\'aa\f0 EH\f1\u304?\f0 R""\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""BAY""\cf3 , \cf5 ""AL\f1\u304?\f0 ""\cf3 , \cf5 ""YILDIRIM""\cf3 , \cf5 ""H\f2\'dc\f0 RR\f1\u304?\f0 YET MAH. NO:50""\cf3 , \cf5 ""B\f1\u304?\f0 LEC\f1\u304?\f0 K""\cf3 )\par")
        SB.AppendLine("  DGV.Width = \cf1 Me\cf3 .Width - DGV.Left - 50\par")
        SB.AppendLine("  DGV.Height = \cf1 Me\cf3 .Height - DGV.Top - 50\par")
        SB.AppendLine("  DGV.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DGV.AllowUserToAddRows = \cf1 True\cf3\par")
        SB.AppendLine("  DGV.Columns(0).Width = 100\par")
        SB.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  DGV.Columns(3).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .BottomLeft\par")
        SB.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  DGV.Rows.Count > 0 \cf1 Then\cf3\par")
        SB.AppendLine("   DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  FontDialog1.Font = ComboBox1.Font\par")
        SB.AppendLine("  FontDialog1.ShowDialog()\par")
        SB.AppendLine("  ComboBox1.Font = FontDialog1.Font\par")
        SB.AppendLine("  ComboBox2.Font = FontDialog1.Font\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SB.AppendLine("  \cf6 REM ""*** T\f2\'dc\f0 M\f2\'dc\f0 N\f2\'dc\f0  YAZDIR (TEK BELGE) ***\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 True\cf3\par")
        SB.AppendLine("  PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
        SB.AppendLine("  REGISTRY_PDF_CREATER_YAZICI_A\f2\'c7\f0 ()\par")
        SB.AppendLine("  PrintDocument1.DocumentName = \cf5 ""TEBR\f1\u304?\f0 K MEKTUPLARI""\cf3\par")
        SB.AppendLine("  PrintDocument1.Print()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        SB.AppendLine("  \cf6 REM ""*** T\f2\'dc\f0 M\f2\'dc\f0 N\f2\'dc\f0  YAZDIR  (AD  SOYAD) ***\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  PrintDocument2.DefaultPageSettings.Landscape = \cf1 True\cf3\par")
        SB.AppendLine("  PrintDocument2.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
        SB.AppendLine("  REGISTRY_PDF_CREATER_YAZICI_A\f2\'c7\f0 ()\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   DataGridView1.CurrentCell = DataGridView1(0, R.Index)\par")
        SB.AppendLine("   PrintDocument2.DocumentName = R.Cells(1).Value & \cf5 "" ""\cf3  & R.Cells(2).Value\par")
        SB.AppendLine("   \cf1 If\cf3  Trim(R.Cells(1).Value & \cf5 "" ""\cf3  & R.Cells(2).Value) <> \cf5 """"\cf3  \cf1 Then\cf3  PrintDocument2.Print()\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        SB.AppendLine("  \cf6 REM ""*** YAZDIR (SE\f2\'c7\f1\u304?\f0 LEN SATIR)  ***\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  PrintDocument2.DefaultPageSettings.Landscape = \cf1 True\cf3\par")
        SB.AppendLine("  PrintDocument2.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
        SB.AppendLine("  REGISTRY_PDF_CREATER_YAZICI_A\f2\'c7\f0 ()\par")
        SB.AppendLine("  \cf1 Dim\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  = DataGridView1.Rows(DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine("  PrintDocument2.DocumentName = R.Cells(1).Value & \cf5 "" ""\cf3  & R.Cells(2).Value\par")
        SB.AppendLine("  \cf1 If\cf3  Trim(R.Cells(1).Value & \cf5 "" ""\cf3  & R.Cells(2).Value) <> \cf5 """"\cf3  \cf1 Then\cf3  PrintDocument2.Print()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f2\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f2\'c7\f0 ToolStripMenuItem.Click\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf5 ""ADR|*.ADR|*.*|*.*""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf5 ""ADRESLER""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <>\par")
        SB.AppendLine("  Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  DataGridView1.Rows.Clear()\par")
        SB.AppendLine("  FileOpen(1, OpenFileDialog1.FileName, \cf4 OpenMode\cf3 .Input)\par")
        SB.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par")
        SB.AppendLine("   DataGridView1.Rows.Add(Split(LineInput(1), Chr(9)))\par")
        SB.AppendLine("  \cf1 Loop\cf3\par")
        SB.AppendLine("  FileClose()\par")
        SB.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        SB.AppendLine("  MsgBox(\cf5 ""B\f1\u304?\f0 LG\f1\u304?\f0 LER Y\f2\'dc\f0 KLEND\f1\u304?\f0 ""\cf3 )\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click_1(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf5 ""ADR|*.ADR|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf5 ""ADRESLER""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output)\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        SB.AppendLine("   PrintLine(1,\par")
        SB.AppendLine("   DataGridView1(0, R).Value & Chr(9) &\par")
        SB.AppendLine("   DataGridView1(1, R).Value & Chr(9) &\par")
        SB.AppendLine("   DataGridView1(2, R).Value & Chr(9) &\par")
        SB.AppendLine("   DataGridView1(3, R).Value & Chr(9) &\par")
        SB.AppendLine("   DataGridView1(4, R).Value)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  FileClose()\par")
        SB.AppendLine("  MsgBox(\cf5 ""KAYIT TAMAMLANDI""\cf3 )\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  PrintDocument1_PrintPage(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  Printing.\cf4 PrintPageEventArgs\cf3 ) \cf1 Handles\cf3  PrintDocument1.PrintPage\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  e.Graphics.PageUnit = \cf4 GraphicsUnit\cf3 .Millimeter\par")
        SB.AppendLine("  \cf1 Static\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = -1 : R1 += 1\par")
        SB.AppendLine("  R1 = \cf4 Math\cf3 .Min(R1, DataGridView1.Rows.Count - 2)\par")
        SB.AppendLine("  \cf1 Dim\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  = DataGridView1.Rows(R1)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""ALICI""\cf3 , \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Underline \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic \cf1 Or\cf3  \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("               \cf4 Brushes\cf3 .Black, 150, 160)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(R.Cells(0).Value & \cf5 "" ""\cf3  & R.Cells(1).Value & \cf5 "" ""\cf3  & R.Cells(2).Value,\par")
        SB.AppendLine("                \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold), \cf4 Brushes\cf3 .Black, 150, 170)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(R.Cells(3).Value, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("                \cf4 Brushes\cf3 .Black, 150, 180)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(R.Cells(4).Value, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("                \cf4 Brushes\cf3 .Black, 150, 190)\par")
        SB.AppendLine("  e.Graphics.DrawString(ComboBox1.Text, ComboBox1.Font, \cf4 Brushes\cf3 .Black, 140,\par")
        SB.AppendLine("                                 95, YAZI_ORTA)\par")
        SB.AppendLine("  e.Graphics.DrawString(ComboBox2.Text, ComboBox2.Font,\par")
        SB.AppendLine("                                 \cf4 Brushes\cf3 .Black, 140, 110, YAZI_ORTA)\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""G\f2\'d6\f0 NDEREN""\cf3 ,\par")
        SB.AppendLine("             \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Underline \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic \cf1 Or\cf3  \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("             \cf4 Brushes\cf3 .Black, 20, 20)\par")
        SB.AppendLine("  e.Graphics.DrawString(TextBox1.Text, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("             \cf4 Brushes\cf3 .Black, 20, 30)\par")
        SB.AppendLine("  e.Graphics.DrawString(TextBox2.Text, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("             \cf4 Brushes\cf3 .Black, 20, 40)\par")
        SB.AppendLine("  e.Graphics.DrawString(TextBox3.Text, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("             \cf4 Brushes\cf3 .Black, 20, 50)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  R1 < DataGridView1.Rows.Count - 2 \cf1 Then\cf3\par")
        SB.AppendLine("   e.HasMorePages = \cf1 True\cf3\par")
        SB.AppendLine("   \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 ElseIf\cf3  R.Index >= DataGridView1.Rows.Count - 2 \cf1 Then\cf3\par")
        SB.AppendLine("   R1 = -1\par")
        SB.AppendLine("   e.HasMorePages = \cf1 False\cf3\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  PrintDocument2_PrintPage(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  Printing.\cf4 PrintPageEventArgs\cf3 ) \cf1 Handles\cf3  PrintDocument2.PrintPage\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  e.Graphics.PageUnit = \cf4 GraphicsUnit\cf3 .Millimeter\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  = DataGridView1.Rows(DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  PrintDocument2.DocumentName = R.Cells(1).Value & \cf5 "" ""\cf3  & R.Cells(2).Value\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""ALICI""\cf3 , \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Underline \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic \cf1 Or\cf3  \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("               \cf4 Brushes\cf3 .Black, 150, 160)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(R.Cells(0).Value & \cf5 "" ""\cf3  & R.Cells(1).Value & \cf5 "" ""\cf3  & R.Cells(2).Value,\par")
        SB.AppendLine("               \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold), \cf4 Brushes\cf3 .Black, 150, 170)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(R.Cells(3).Value, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("               \cf4 Brushes\cf3 .Black, 150, 180)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(R.Cells(4).Value, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("               \cf4 Brushes\cf3 .Black, 150, 190)\par")
        SB.AppendLine("  e.Graphics.DrawString(ComboBox1.Text, ComboBox1.Font, \cf4 Brushes\cf3 .Black, 140,\par")
        SB.AppendLine("                                95, YAZI_ORTA)\par")
        SB.AppendLine("  e.Graphics.DrawString(ComboBox2.Text, ComboBox2.Font,\par")
        SB.AppendLine("                                \cf4 Brushes\cf3 .Black, 140, 110, YAZI_ORTA)\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""G\f2\'d6\f0 NDEREN""\cf3 ,\par")
        SB.AppendLine("            \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Underline \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic \cf1 Or\cf3  \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("            \cf4 Brushes\cf3 .Black, 20, 20)\par")
        SB.AppendLine("  e.Graphics.DrawString(TextBox1.Text, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("            \cf4 Brushes\cf3 .Black, 20, 30)\par")
        SB.AppendLine("  e.Graphics.DrawString(TextBox2.Text, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("            \cf4 Brushes\cf3 .Black, 20, 40)\par")
        SB.AppendLine("  e.Graphics.DrawString(TextBox3.Text, \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 14, \cf4 FontStyle\cf3 .Bold),\par")
        SB.AppendLine("            \cf4 Brushes\cf3 .Black, 20, 50)\par")
        SB.AppendLine("  PrintDocument2.Dispose()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGISTRY_PDF_CREATER_YAZICI_A\f2\'c7\f0 ()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DIZIN \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  DIZIN = \cf4 Application\cf3 .StartupPath & \cf5 ""\\\f2\'c7\f0 IKTI\\\f2\'c7\f0 IKTI-""\cf3  & Now.ToString(\cf5 ""yyyy-MM-dd""\cf3 )\par")
        SB.AppendLine("  IO.\cf4 Directory\cf3 .CreateDirectory(DIZIN)\par")
        SB.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf3  & DIZIN, vbMaximizedFocus)\par")
        SB.AppendLine("  \cf1 Dim\cf3  WshShell\par")
        SB.AppendLine("  WshShell = CreateObject(\cf5 ""WScript.Shell""\cf3 )\par")
        SB.AppendLine("  WshShell.RegWrite(\cf5 ""HKCU\\SOFTWARE\\PDFCreator\\Program\\""\cf3  & \cf5 ""UseAutosave""\cf3 , \cf5 ""1""\cf3 , \cf5 ""REG_SZ""\cf3 )\par")
        SB.AppendLine("  WshShell.RegWrite(\cf5 ""HKCU\\SOFTWARE\\PDFCreator\\Program\\""\cf3  & \cf5 ""UseAutosaveDirectory""\cf3 , \cf5 ""1""\cf3 , \cf5 ""REG_SZ""\cf3 )\par")
        SB.AppendLine("  WshShell.RegWrite(\cf5 ""HKCU\\SOFTWARE\\PDFCreator\\Program\\""\cf3  & \cf5 ""AutosaveDirectory""\cf3 , DIZIN, \cf5 ""REG_SZ""\cf3 )\par")
        SB.AppendLine("  WshShell.RegWrite(\cf5 ""HKCU\\SOFTWARE\\PDFCreator\\Program\\""\cf3  & \cf5 ""AutosaveFilename""\cf3 , \cf5 ""<Title>""\cf3 , \cf5 ""REG_SZ""\cf3 )\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  REGISTRY_PDF_CREATER_YAZICI_KAPAT()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DIZIN \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("  DIZIN = \cf4 Application\cf3 .StartupPath & \cf5 ""\\\f2\'c7\f0 IKTI\\\f2\'c7\f0 IKTI-""\cf3  & Now.ToString(\cf5 ""yyyy-MM-dd""\cf3 )\par")
        SB.AppendLine("  \cf1 Dim\cf3  WshShell\par")
        SB.AppendLine("  WshShell = CreateObject(\cf5 ""WScript.Shell""\cf3 )\par")
        SB.AppendLine("  WshShell.RegWrite(\cf5 ""HKCU\\SOFTWARE\\PDFCreator\\Program\\""\cf3  & \cf5 ""UseAutosave""\cf3 , \cf5 ""0""\cf3 , \cf5 ""REG_SZ""\cf3 )\par")
        SB.AppendLine("  WshShell.RegWrite(\cf5 ""HKCU\\SOFTWARE\\PDFCreator\\Program\\""\cf3  & \cf5 ""UseAutosaveDirectory""\cf3 , \cf5 ""1""\cf3 , \cf5 ""REG_SZ""\cf3 )\par")
        SB.AppendLine("  WshShell.RegWrite(\cf5 ""HKCU\\SOFTWARE\\PDFCreator\\Program\\""\cf3  & \cf5 ""AutosaveDirectory""\cf3 , DIZIN, \cf5 ""REG_SZ""\cf3 )\par")
        SB.AppendLine("  WshShell.RegWrite(\cf5 ""HKCU\\SOFTWARE\\PDFCreator\\Program\\""\cf3  & \cf5 ""AutosaveFilename""\cf3 , \cf5 ""<Title>""\cf3 , \cf5 ""REG_SZ""\cf3 )\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  TEBRIK_LostFocus(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .LostFocus\par")
        SB.AppendLine("  REGISTRY_PDF_CREATER_YAZICI_KAPAT()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ' The closing brace ends the outer group opened by the header. Setting Rtf fails on a
        ' string whose groups do not balance.
        SB.AppendLine("}")
        SB.AppendLine("")
        ' Rtf parses the whole string at once and replaces the box's previous content.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString()
        ' Zoom only enlarges what is shown in the box; the text itself is unchanged.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        ' Suggested name for the form's save dialog.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' KOD_GÖSTER_RTF is used through its VB default instance, so the same window is reused
        ' until it is closed. Show returns at once, without waiting for the window.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()

    End Sub
    ''' <summary>
    ''' Shows the print dialog so that the chosen printer and settings apply to PrintDocument1, then
    ''' previews every row as one document. No folder is created and no registry value is written on
    ''' this path.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'REM *** YAZDIRMA ÖNİZLEME ***
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Landscape is set exactly as for printing, so the preview pages match the printed layout.
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        ' Set before ShowDialog so the preview opens full screen.
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        ' The preview renders all pages through the row counter R1 of PrintDocument1_PrintPage.
        ' BeginPrint resets the counter, so a later print still starts at the first row.
        PrintPreviewDialog1.Document = PrintDocument1
        ' Modal: the call returns only when the preview is closed. Printing from the preview
        ' toolbar sends the same document to the printer.
        PrintPreviewDialog1.ShowDialog()
    End Sub
End Class
