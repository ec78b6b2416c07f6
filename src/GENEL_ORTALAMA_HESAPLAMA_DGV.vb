' Lets the user fill a course table with letter grades, turns each grade into a multiplier, and
' computes credit-weighted averages per semester and overall. Load builds both grids and seeds 33
' courses. Button2_Click then reads the grade column through HARFNOTU_SAYISI, writes the
' multiplier and product columns, and rebuilds DataGridView2 from those cells, so it has to run
' again after any grade, credit or row edit. Text save and open move the course rows as
' tab-separated lines; HTML export, two GDI+ print paths and Button3's RTF listing render output
' elsewhere. PrintDocument1 keeps its own Static page and row counters, while the per-page export
' and PrintDocument2 share the class fields SATIR and SAYFANO.
Imports System.Drawing.Printing
Public Class GENEL_ORTALAMA_HESAPLAMA_DGV
    ''' <summary>
    ''' Writes UseAutosave back to "0" whenever the form closes, undoing the "1" that the per-page
    ''' export leaves behind; it runs whether or not an export was made during the session.
    ''' </summary>
    Private Sub GENEL_ORTALAMA_HESAPLAMA_DGV_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program", "UseAutosave", "0")
    End Sub

    ''' <summary>
    ''' Defines both grids entirely in code. Columns.Clear drops any designer columns, so the
    ''' indexes used everywhere else hold: 0 semester, 1 code, 2 name, 3 credit, 4 letter grade, 5
    ''' multiplier, 6 credit times multiplier.
    ''' </summary>
    Private Sub GENEL_ORTALAMA_HESAPLAMA_DGV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "GENEL ORTALAMA HESAPLAMA (Datagridview)"
        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("DÖNEM", "DÖNEM")
        DataGridView1.Columns.Add("KODU", "KODU")
        DataGridView1.Columns.Add("DERS ADI", "DERS ADI")
        DataGridView1.Columns.Add("KREDİ", "KREDİ")
        DataGridView1.Columns.Add("NOTU", "NOTU")
        DataGridView1.Columns.Add("NOT ÇARPANI", "NOT ÇARPANI")
        DataGridView1.Columns.Add("KREDİ X NOT", "KREDİ X NOT")
        ' Set before the Rows.Add calls because new rows are cloned from RowTemplate; rows already
        ' in the grid would not pick up the 32-pixel minimum height.
        DataGridView1.RowTemplate.MinimumHeight = 32
        ' Every seeded value is a string, including the credit in column 3; Button2_Click converts
        ' it to Double only when it computes, and sorting compares it as text. Columns 4 to 6
        ' start as empty strings.
        DataGridView1.Rows.Add("1", "MAK117", "İmalat İşlemleri I", "4", "", "", "")
        DataGridView1.Rows.Add("1", "MAT121", "Matematik I", "3", "", "", "")
        DataGridView1.Rows.Add("1", "MAK103", "Meslek Teknolojisi I", "3", "", "", "")
        DataGridView1.Rows.Add("1", "TRS101", "Teknik Resim", "4", "", "", "")
        DataGridView1.Rows.Add("1", "MAK188", "Malzeme Teknolojisi", "4", "", "", "")
        DataGridView1.Rows.Add("1", "TEK107", "Teknolojinin Bilimsel İlkeleri", "3", "", "", "")
        DataGridView1.Rows.Add("1", "MAK101", "Ölçme Bilgisi", "3", "", "", "")
        DataGridView1.Rows.Add("1", "MOS---", "Mesleki Olmayan Seçmeli Ders", "2", "", "", "")
        DataGridView1.Rows.Add("1", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")

        ' Column 0 is the grouping key for the per-semester averages: rows with the same text form
        ' one group wherever they sit. Repeated codes such as "MSD---" therefore each add their
        ' own credits.
        DataGridView1.Rows.Add("2", "MAK106", "Makine Bilimi ve Elemanları", "4", "", "", "")
        DataGridView1.Rows.Add("2", "ENF101", "Temel Bilgi Teknolojisi Kullanımı", "2", "", "", "")
        DataGridView1.Rows.Add("2", "MAK104", "Meslek Teknolojisi II", "3", "", "", "")
        DataGridView1.Rows.Add("2", "MAK118", "İmalat İşlemleri II", "4", "", "", "")
        DataGridView1.Rows.Add("2", "BDT101", "Bilgisayar Destekli Tasarım", "3", "", "", "")
        DataGridView1.Rows.Add("2", "MAK166", "Meslek Resmi", "4", "", "", "")
        DataGridView1.Rows.Add("2", "MOS---", "Mesleki Olmayan Seçmeli Ders", "2", "", "", "")
        DataGridView1.Rows.Add("2", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        DataGridView1.Rows.Add("2", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        DataGridView1.Rows.Add("3", "ENG101", "İngilizce I", "2", "", "", "")
        DataGridView1.Rows.Add("3", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        DataGridView1.Rows.Add("3", "MAK240", "Hidrolik ve Pnömatik Sistemler", "4", "", "", "")
        DataGridView1.Rows.Add("3", "MAK236", "Bilgisayar Destekli Üretim", "4", "", "", "")
        DataGridView1.Rows.Add("3", "TRK101", "Türk Dili I", "2", "", "", "")
        DataGridView1.Rows.Add("3", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        DataGridView1.Rows.Add("3", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        DataGridView1.Rows.Add("3", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        DataGridView1.Rows.Add("3", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        ' Semester 4 has only six rows but still sums to 2+10+2+10+4+2 = 30 credits, like each of
        ' the other three, so the seeded table holds 120 credits in 33 rows; printing splits those
        ' rows 10, 10, 10 and 3.
        DataGridView1.Rows.Add("4", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        DataGridView1.Rows.Add("4", "BŞÜ204", "İş Yeri Eğitimi", "10", "", "", "")
        DataGridView1.Rows.Add("4", "TRK102", "Türk Dili II", "2", "", "", "")
        DataGridView1.Rows.Add("4", "BŞÜ202", "İş Yeri Uygulaması", "10", "", "", "")
        DataGridView1.Rows.Add("4", "MAK200", "Staj", "4", "", "", "")
        DataGridView1.Rows.Add("4", "ENG102", "İngilizce II", "2", "", "", "")

        ' Sizes the course grid from the form, e.g. an 800-pixel-high form with the grid at top 40
        ' gives 800 - 40 - 250 = 510 pixels, leaving room below for the summary grid.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 250
        ' With Fill mode the on-screen column widths follow the form width, and both print
        ' handlers scale those pixel widths, so the printed table changes with the window size.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' KOPYALA relies on this setting to put the header line on top of the copied cells.
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        ' Without the empty new-row placeholder, Rows.Count equals the number of real courses. The
        ' random fill, Button2_Click's sums, the text and HTML exports and the 10-row paging
        ' therefore never meet a placeholder row with no values.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns(0).Width = 100
        DataGridView1.Columns(2).Width = 400
        DataGridView1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'SATIR NUMARALARI EKLE
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Row numbers are stored in each header cell rather than computed. They travel with their
        ' row when sorted and stay unchanged after inserts or deletes until this kind of loop runs
        ' again.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
        ' This corner text doubles as the first column heading in the HTML export.
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"


        ' Summary grid: one row per distinct semester plus an overall row, holding the semester
        ' text, its total credits and its weighted average.
        DataGridView2.Columns.Clear()
        DataGridView2.Columns.Add("DÖNEM ADI", "DÖNEM ADI")
        DataGridView2.Columns.Add("TOPLAM KREDİ", "TOPLAM KREDİ")
        DataGridView2.Columns.Add("ORTALAMA", "ORTALAMA")
        DataGridView2.AllowUserToAddRows = False
        ' Places the summary grid 10 pixels under the course grid. Continuing the 800-pixel
        ' example, its top is 40 + 510 + 10 = 560 and its height is 800 - 40 - 510 - 80 = 170.
        DataGridView2.Top = DataGridView1.Top + DataGridView1.Height + 10
        DataGridView2.Width = Me.Width - DataGridView2.Left - 50
        DataGridView2.Height = Me.Height - DataGridView1.Top - DataGridView1.Height - 80
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView2.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridView2.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'SATIR NUMARALARI EKLE
        DataGridView2.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Runs zero times at load because DataGridView2 has no rows yet; Button2_Click repeats the
        ' numbering after it fills the grid.
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView2.RowHeadersWidth = 90
        DataGridView2.TopLeftHeaderCell.Value = "SIRA"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only fills grades; multipliers, products and averages stay as they were until
        ' Button2_Click runs.
        RASGELE_NOT_DOLDUR()
    End Sub

    ''' <summary>
    ''' Overwrites the letter grade of every course row; hand-typed grades are lost.
    ''' </summary>
    Sub RASGELE_NOT_DOLDUR()
        ' Seeds Rnd from the system timer, so each click draws a different sequence.
        Randomize()
        Dim NOTLAR() As String = {"AA", "AB", "BA", "BB", "BC", "CB", "CC", "DC", "DD", "FF"}
        For R = 0 To DataGridView1.Rows.Count - 1
            ' Rnd is in [0, 1) and UBound is 9, so the index comes from [0, 9) rounded by CInt,
            ' e.g. 0.3 * 9 = 2.7 gives 3, "BB". Halves round to even, so "AA" needs a draw below
            ' 0.5 and "FF" one above 8.5; each comes up about half as often as the grades in
            ' between.
            DataGridView1(4, R).Value = NOTLAR(CInt(Rnd() * UBound(NOTLAR)))
        Next
    End Sub

    ''' <summary>
    ''' Maps a two-letter grade to its multiplier by plain string comparison. The untyped parameter
    ''' receives the cell's Object value as it is.
    ''' </summary>
    Function HARFNOTU_SAYISI(ByVal harfnotu) As Double
        ' If UCase or a comparison raises an error, execution moves on and the function still
        ' returns the 0 set below instead of stopping Button2_Click.
        On Error Resume Next
        ' Makes lower-case input match, e.g. a typed "bc" becomes "BC" and yields 2.7.
        harfnotu = UCase(harfnotu)
        ' Also the result for anything not listed, such as an empty cell, "A" or "XX". Such a row
        ' adds its credits to the divisor but nothing to the numerator, so a 4-credit course with
        ' no grade pulls the average down.
        Dim HARFKATSAYISI As Double = 0
        ' The tests are separate Ifs rather than ElseIf, but the strings differ, so at most one
        ' assignment happens and their order does not matter.
        If harfnotu = "AA" Then HARFKATSAYISI = 4
        If harfnotu = "AB" Then HARFKATSAYISI = 3.7
        If harfnotu = "BA" Then HARFKATSAYISI = 3.3
        If harfnotu = "BB" Then HARFKATSAYISI = 3
        If harfnotu = "BC" Then HARFKATSAYISI = 2.7
        If harfnotu = "CB" Then HARFKATSAYISI = 2.3
        If harfnotu = "CC" Then HARFKATSAYISI = 2
        If harfnotu = "DC" Then HARFKATSAYISI = 1.5
        If harfnotu = "DD" Then HARFKATSAYISI = 1
        If harfnotu = "FF" Then HARFKATSAYISI = 0
        ' "YT" gives 0 like "FF", so its credits still count in every average.
        If harfnotu = "YT" Then HARFKATSAYISI = 0

        Return HARFKATSAYISI

    End Function

    ''' <summary>
    ''' Recomputes everything from columns 3 and 4 in four passes over the course grid: multipliers,
    ''' products, the list of semesters, then per-semester and overall averages written to a cleared
    ''' DataGridView2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'HARF NOTU KATSAYILARINI YAZMA
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Stores a Double in column 5, which the grid displays with current-culture
            ' formatting.
            R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)
        Next

        'KREDİ X NOT ÇARPANLARINI ÇARPMA
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Locals declared in a loop body keep their value between iterations in VB, but both
            ' are assigned before use on every row.
            Dim KREDI, ÇARPAN As Double
            ' Assigning the Object cell to a Double converts it. "4" becomes 4 and an untouched
            ' cell (Nothing) becomes 0, but "" or any non-numeric text throws InvalidCastException
            ' and aborts the whole recalculation.
            KREDI = R.Cells(3).Value
            ÇARPAN = R.Cells(5).Value
            ' The product is stored as current-culture text, e.g. 4 * 3.7 gives "14.8", or "14,8"
            ' under a comma-decimal culture. The sums below convert it back with the same culture,
            ' so the round trip holds while the culture stays the same.
            R.Cells(6).Value = (KREDI * ÇARPAN).ToString
        Next

        'BENZERSİZ DÖNEM LİSTESİNİ ALMA
        Dim DONEM As New ArrayList
        ' Collects distinct column-0 values in first-seen row order, which is the order of the
        ' semester rows in DataGridView2. After the course grid is sorted, the summary order
        ' follows the new row order.
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' ArrayList.Contains uses Equals, so only identical values merge. "1" and "1 " become
            ' two groups, and a row inserted with no semester adds a Nothing entry as a group of
            ' its own.
            If DONEM.Contains(R.Cells(0).Value) = False Then DONEM.Add(R.Cells(0).Value)
        Next R

        'HER BİR DÖNEMİN ORTALAMASINI HESAPLAMA
        DataGridView2.Rows.Clear()
        ' Rows.Clear above keeps repeated clicks from stacking old summaries; these three
        ' accumulators are shared by the semester loop and the overall pass.
        Dim TOPLAM_KREDİ As Double = 0, TOPLAM_KREDI_X_NOT As Double = 0, ORTALAMA As Double = 0
        For Each D As String In DONEM
            ' Zeroed per semester; otherwise each group's totals would include every earlier
            ' group.
            TOPLAM_KREDİ = 0 : TOPLAM_KREDI_X_NOT = 0 : ORTALAMA = 0
            For Each R As DataGridViewRow In DataGridView1.Rows
                ' Late-bound comparison of the semester text with the cell's Object value; only
                ' matching rows are summed.
                If D = R.Cells(0).Value Then
                    TOPLAM_KREDİ += R.Cells(3).Value
                    TOPLAM_KREDI_X_NOT += R.Cells(6).Value
                End If
            Next R
            ' Weighted mean, e.g. semester 1 with every grade "BB" gives products summing to 30 *
            ' 3 = 90 and 90 / 30 = 3. A group whose credits total 0 divides 0 by 0 in Double
            ' arithmetic, so its row shows NaN rather than raising an error.
            ORTALAMA = TOPLAM_KREDI_X_NOT / TOPLAM_KREDİ
            ' The totals go in as Doubles, so the N3 format set below applies to the average
            ' column.
            DataGridView2.Rows.Add(D, TOPLAM_KREDİ, ORTALAMA)
        Next

        'GENEL ORTALAMA HESAPLAMA
        TOPLAM_KREDİ = 0 : TOPLAM_KREDI_X_NOT = 0 : ORTALAMA = 0
        ' Sums all course rows regardless of semester, so the overall figure is credit-weighted,
        ' not the mean of the semester averages. Semesters of 30 and 10 credits averaging 3 and 2
        ' give (90 + 20) / 40 = 2.75 rather than 2.5.
        For Each R As DataGridViewRow In DataGridView1.Rows
            TOPLAM_KREDİ += R.Cells(3).Value
            TOPLAM_KREDI_X_NOT += R.Cells(6).Value
        Next R
        ORTALAMA = TOPLAM_KREDI_X_NOT / TOPLAM_KREDİ
        ' The overall row is always added last, after every semester row.
        DataGridView2.Rows.Add("GENEL ORTALAMA", TOPLAM_KREDİ, ORTALAMA)
        DataGridView2.AllowUserToAddRows = False
        ' Display only: 3.25 shows as "3.250". The stored Double keeps full precision, and that is
        ' what the HTML export writes.
        DataGridView2.Columns(2).DefaultCellStyle.Format = "N3"
        'SATIR NUMARALARI EKLE
        DataGridView2.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Rows.Clear removed the old rows with their header values, so numbering has to be applied
        ' again after every recalculation.
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView2.RowHeadersWidth = 90
        DataGridView2.TopLeftHeaderCell.Value = "SIRA"
    End Sub

    ''' <summary>
    ''' Writes the course rows as tab-separated UTF-8 text, one line per row. Column headings, row
    ''' numbers and the summary grid are not saved; the open handler reads this format back.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        ' Starts in the folder of the last saved file, read from this form's key under
        ' HKEY_CURRENT_USER\SOFTWARE\VBNET. If the key does not exist yet, GetValue returns
        ' Nothing instead of the default, GetDirectoryName passes Nothing through, and the dialog
        ' uses its own starting folder.
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(My.Computer.Registry.GetValue( _
               "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SaveFileDialog1.FileName", Application.StartupPath & "\"))
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "NOTLAR.TXT"
        ' Cancelling leaves both the file system and the remembered path untouched.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Stored before writing, under the same value name the open handler reads, so both dialogs
        ' start in this folder next time.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, _
                                      "SaveFileDialog1.FileName", SaveFileDialog1.FileName)

        ' The outer StringBuilder collects every line so the file is written in one call.
        Dim SB As New System.Text.StringBuilder, A1 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' A fresh list per row keeps each line to that row's own cells.
            A1 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                ' IsDBNull is false for Nothing, so never-set cells are added as Nothing and come
                ' out of Join as empty fields. Each line keeps seven tab-separated fields, and
                ' Double cells become current-culture text.
                If Not IsDBNull(C.Value) Then A1.Add(C.Value) Else A1.Add("")
            Next
            ' A cell whose text contains a tab would split into an extra field when the file is
            ' reopened.
            SB.AppendLine(Join(A1.ToArray, vbTab))
        Next

        ' UTF-8 with its byte-order mark, so ReadAllLines in the open handler recognises the
        ' encoding and Turkish letters survive the round trip.
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        ' SB already ends each row with a line break, so WriteLine leaves one empty line at the
        ' end; the open handler skips blank lines.
        writer.WriteLine(SB.ToString)
        writer.Close()
        ' Explorer opens the saved file with its associated program. The surrounding quotes keep a
        ' path with spaces as one argument.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """")
    End Sub

    ''' <summary>
    ''' Replaces all course rows with the file's lines. Columns are not read from the file, so the
    ''' seven columns created at load must still exist.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        ' Uses the folder remembered by the text save; opening a file does not update it.
        OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(My.Computer.Registry.GetValue( _
                "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SaveFileDialog1.FileName", Application.StartupPath & "\"))
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "NOTLAR.TXT"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Clearing happens before the read, so if ReadAllLines throws (missing or locked file) the
        ' grid is left empty.
        DataGridView1.Rows.Clear()
        ' ReadAllLines detects the UTF-8 byte-order mark written by the save handler.
        Dim DOSYA1 As ArrayList = New ArrayList(IO.File.ReadAllLines(OpenFileDialog1.FileName))
        For Each R As String In DOSYA1
            ' Whitespace-only lines are skipped, including the trailing empty line from the save.
            ' Split yields one string per field, used as cell values from column 0 on, so every
            ' cell, multipliers and products included, comes back as text.
            If Trim(R) <> "" Then DataGridView1.Rows.Add(Split(R, vbTab))
        Next
        ' Loaded rows have empty header cells until numbered here.
        For I = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
        DataGridView1.AllowUserToAddRows = False
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Rebuilds the menu on every right-click. Items.Clear discards the previous items together
    ''' with their handlers, so each item carries exactly one handler and a click never runs its
    ''' action twice.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("DERS_ÖNE_EKLE")
            ' Relaxed delegate conversion lets a parameterless Sub handle Click. The actions
            ' ignore sender and work on DataGridView1's current cell or row, which is not
            ' necessarily the one under the pointer.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DERS_ÖNE_EKLE
            ContextMenuStrip1.Items.Add("DERS_ALTA_EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DERS_ALTA_EKLE
            ContextMenuStrip1.Items.Add("DERS SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DERS_SİL
            ContextMenuStrip1.Items.Add("ARTAN SIRALAMA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ARTAN_SIRALAMA
            ContextMenuStrip1.Items.Add("AZALAN SIRALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf AZALAN_SIRALA
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA
            ' Control.MousePosition is in screen coordinates, which is what Show(x, y) expects.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected cells as text headed by the column names. With no selection
    ''' GetClipboardContent returns Nothing and GetText throws; passing False means the text does
    ''' not stay on the clipboard after the program exits.
    ''' </summary>
    Sub KOPYALA()
        Clipboard.SetDataObject(DataGridView1.GetClipboardContent.GetText, False)
    End Sub
    ''' <summary>
    ''' Sorts the course grid in place; the summary grid and row numbers are not touched.
    ''' </summary>
    Sub AZALAN_SIRALA()
        ' This sorts by the column of the current cell. Typed or loaded cells hold strings, so
        ' sorting compares text, and credit "10" comes before "2". The rows are compared here by
        ' their cell values (Mono's own column sort counts numbers less than 1 apart as equal); the
        ' current cell is kept, which Mono's Sort(IComparer) drops.
        Dim C = DataGridView1.CurrentCell
        ' Passing B before A flips the result, giving largest first. Comparer.Default ranks
        ' Nothing below any value, so blank inserted rows go last here and first in ascending
        ' order. A column mixing Doubles from Button2_Click with typed text throws
        ' ArgumentException.
        DataGridView1.Sort(Comparer(Of DataGridViewRow).Create(Function(A, B) Comparer.Default.Compare(B.Cells(C.ColumnIndex).Value, A.Cells(C.ColumnIndex).Value)))
        DataGridView1.CurrentCell = C
    End Sub

    ''' <summary>
    ''' Same comparison as the descending sort with the arguments in natural order.
    ''' </summary>
    Sub ARTAN_SIRALAMA()
        ' With no current cell, C is Nothing and reading C.ColumnIndex inside the comparer throws.
        Dim C = DataGridView1.CurrentCell
        DataGridView1.Sort(Comparer(Of DataGridViewRow).Create(Function(A, B) Comparer.Default.Compare(A.Cells(C.ColumnIndex).Value, B.Cells(C.ColumnIndex).Value)))
        DataGridView1.CurrentCell = C
    End Sub
    Sub DERS_SİL()
        ' Removes the current row. The remaining rows keep their old numbers, so deleting row 3
        ' leaves 1, 2, 4, ..., and DataGridView2 keeps the old averages until Button2_Click runs.
        ' With no current row, CurrentRow is Nothing and this throws.
        DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
    End Sub

    Sub DERS_ÖNE_EKLE()
        ' Inserts one empty row at the current row's index, pushing the current row down. Its
        ' cells are Nothing and its header is blank; until filled it counts as 0 credits in its
        ' own empty-semester group.
        DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)
    End Sub

    Sub DERS_ALTA_EKLE()
        ' Index + 1 places the new row below; on the last row that equals Rows.Count, which
        ' appends at the end.
        DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)
    End Sub

    Private Sub KAYDETHTMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETHTMLToolStripMenuItem.Click
        DATAGRIDVIEW_KAYDET_HTM()
    End Sub
    ''' <summary>
    ''' Writes both grids as two HTML tables in one file and opens it.
    ''' </summary>
    Private Sub DATAGRIDVIEW_KAYDET_HTM()
        ' Unlike the text save, always starts in the program folder and does not remember the
        ' chosen path.
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "HTML|*.HTML|*.*|*.*"
        ' With the HTML filter chosen, the dialog adds ".HTML" when the user types no extension.
        SaveFileDialog1.FileName = "TABLO"

        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("<HTML>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        ' Declares windows-1254; the file is written with Encoding.Default, so the bytes match
        ' this declaration where the system's ANSI code page is 1254.
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<CENTER>")
        SB.AppendLine("<P>Demo Meslek Akademisi</P>")
        SB.AppendLine("</CENTER>")


        ' Course table: a heading row of the corner text plus every column heading, then one row
        ' per course.
        SB.AppendLine("<table border='2' width='100%' cellspacing='0'bordercolor='0'>")
        'TABLO BAŞLIĞI
        SB.AppendLine("<tr>")
        SB.Append("<td>")
        ' "SIRA" from the load, so the row-number column gets a heading.
        SB.Append(DataGridView1.TopLeftHeaderCell.Value)
        SB.AppendLine("</td>")
        For C = 0 To DataGridView1.ColumnCount - 1
            SB.Append("<td>")
            SB.Append(DataGridView1.Columns(C).HeaderText)
            SB.AppendLine("</td>")
        Next C
        SB.AppendLine("</tr>")

        'TABLO SATIRLARI
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Each data row opens with the row's header value, so an inserted row that was never
            ' numbered gets an empty first cell.
            SB.AppendLine("<tr>")
            SB.Append("<td>")
            ' R.Index points back at the same row; the header value belongs to the row, not to its
            ' position.
            SB.Append(DataGridView1.Rows(R.Index).HeaderCell.Value)
            SB.AppendLine("</td>")
            For Each C As DataGridViewCell In R.Cells
                SB.Append("<td>")
                ' Values are appended with their default ToString. An average such as 3.2566...
                ' keeps all its digits instead of the N3 form on screen, and cell text goes into
                ' the markup unchanged.
                If Not IsDBNull(C.Value) Then SB.Append(C.Value) Else SB.Append("")
                SB.AppendLine("</td>")
            Next C
            SB.AppendLine("</tr>")
        Next
        ' Closing the first table before the <BR> keeps the two tables separate in the page.
        SB.AppendLine("</table>")

        'SONUÇLAR
        SB.AppendLine("<BR>")
        ' Summary table built the same way from DataGridView2; before Button2_Click has run it
        ' holds only the heading row.
        SB.AppendLine("<table border='2' width='100%' cellspacing='0'bordercolor='0'>")
        'TABLO BAŞLIĞI
        SB.AppendLine("<tr>")
        SB.Append("<td>")
        SB.Append(DataGridView2.TopLeftHeaderCell.Value)
        SB.AppendLine("</td>")
        For C = 0 To DataGridView2.ColumnCount - 1
            SB.Append("<td>")
            SB.Append(DataGridView2.Columns(C).HeaderText)
            SB.AppendLine("</td>")
        Next C
        SB.AppendLine("</tr>")

        'TABLO SATIRLARI
        For Each R As DataGridViewRow In DataGridView2.Rows
            SB.AppendLine("<tr>")
            SB.Append("<td>")
            SB.Append(DataGridView2.Rows(R.Index).HeaderCell.Value)
            SB.AppendLine("</td>")
            For Each C As DataGridViewCell In R.Cells
                SB.Append("<td>")
                If Not IsDBNull(C.Value) Then SB.Append(C.Value) Else SB.Append("")
                SB.AppendLine("</td>")
            Next C
            SB.AppendLine("</tr>")
        Next
        SB.AppendLine("</table>")

        SB.AppendLine("<CENTER>")
        SB.AppendLine("Bilgilerinize arz ederim.")
        SB.AppendLine("</CENTER>")
        'DOSYAYA YAZMA VE AÇMA
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        ' The file is truncated and rewritten each time (append False).
        writer.WriteLine(SB.ToString)
        ' Close flushes the writer, so the file is complete before Explorer opens it.
        writer.Close()
        ' Opens the page with its associated program in a maximised window; the quotes keep a path
        ' with spaces intact.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Prints the course grid as one job of 10-row pages through PrintDocument1_PrintPage; the
    ''' summary grid is not part of the printout.
    ''' </summary>
    Private Sub YAZDIRToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YAZDIRToolStripMenuItem.Click
        ' Binding the document first lets the dialog read and change that document's printer
        ' settings.
        PrintDialog1.Document = PrintDocument1
        ' Cancelling the dialog prints nothing and leaves the autosave value as it was.
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Sets UseAutosave back to "0" before printing, reversing what the per-page export wrote.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program", "UseAutosave", "0")
        PrintDocument1.DefaultPageSettings.Landscape = False
        ' Copies the printer chosen in the dialog onto the document's page settings.
        PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        PrintDocument1.DocumentName = "GENEL ORTALAMA HESAPLAMA BELGESİ"
        ' Print raises PrintPage once per page for as long as the handler leaves HasMorePages
        ' True.
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Draws one page per call: title, page number, a heading row, then up to ten course rows
    ''' starting at the saved row.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'TÜM SAYFALARI TEK BELGEDE YAZDIRMA MODU
        Dim YAZI_SOL As New StringFormat
        ' Top-left aligned text, used for headings and cells so the text starts at the box's
        ' corner.
        YAZI_SOL.LineAlignment = StringAlignment.Near
        YAZI_SOL.Alignment = StringAlignment.Near

        Dim YAZI_SAG As New StringFormat
        ' Vertically centred, right-aligned text; used for the page number so it ends at its x
        ' position.
        YAZI_SAG.LineAlignment = StringAlignment.Center
        YAZI_SAG.Alignment = StringAlignment.Far

        Dim YAZI_ORTA As New StringFormat
        YAZI_ORTA.LineAlignment = StringAlignment.Center
        YAZI_ORTA.Alignment = StringAlignment.Center

        ' Sizes are millimetres because of the page unit set below. SATYUK = 10 is both the height
        ' of each box and the step between rows; DY - 10 puts the title line at y = 20.
        Dim Dx = 40 : Dim DY = 30 : Dim SATYUK = 10 : Dim RY = 1
        ' Static locals keep their values across PrintPage calls and across print jobs, and they
        ' hide the class fields of the same names. This handler's counters are therefore separate
        ' from the ones the per-page export uses.
        Static SAYFANO As Integer = 1
        ' First row index for the next page; it advances one per printed row and wraps to 0 after
        ' the last row.
        Static SATIR As Integer = 0
        ' Positions and the pen width become millimetres, while font sizes stay in points.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ' Centred on x = 105 mm at y = 20 mm.
        e.Graphics.DrawString("DÖNEM VE GENEL ORTALAMA HESAPLAMA", _
            New Font("ARIAL", 12, FontStyle.Bold Or FontStyle.Italic), _
            Brushes.Red, 105, DY - 10, YAZI_ORTA)

        ' Right-aligned so the page number ends at x = 200 mm.
        e.Graphics.DrawString("SAYFA " & SAYFANO, _
          New Font("ARIAL", 12, FontStyle.Italic Or FontStyle.Underline), _
          Brushes.Black, 200, DY - 10, YAZI_SAG)

        '***TABLO BAŞLIĞI***
        Dim P1 As Point = New Point(20, 30), X1 As Integer = 0, Y1 As Integer = 0
        ' Box widths scale on-screen pixels by 0.15 to millimetres, e.g. a 100-pixel column
        ' becomes 15 mm. X1 is an Integer, so each running sum is rounded: 15 + 18.45 stores 33.
        For Each S As DataGridViewColumn In DataGridView1.Columns
            e.Graphics.DrawString(S.HeaderText, _
                New Font("ARIAL", 8, FontStyle.Bold Or FontStyle.Italic), Brushes.Black, _
                New Point(P1.X + X1, P1.Y), YAZI_SOL)
            ' Y1 is still 0, so the heading boxes span y = 27 to 37 mm around text starting at y =
            ' 30. CInt rounds halves to even, so a 110-pixel column's 16.5 gives a 16 mm box.
            e.Graphics.DrawRectangle(New Pen(Brushes.Black, 0.2), P1.X + X1, P1.Y + Y1 - 3, CInt(S.Width * 0.15), SATYUK)
            ' The next column starts where this box ends, so the boxes sit side by side.
            X1 += S.Width * 0.15
        Next

        ' R is reused for each row so the page-break test after the cell loop can read its Index.
        Dim R As DataGridViewRow
        ' Using disposes the cell font and pen on every way out, including the Exit Sub at a page
        ' break.
        Using HUCRE_FONT As New Font("ARIAL", 10, FontStyle.Regular), CIZGI As New Pen(Brushes.Black, 0.2)
        ' Resumes at the saved row. Y1 grows by 10 before each row, so the first data box on a
        ' page spans 37 to 47 mm and ten rows reach y = 137 mm.
        For K = SATIR To DataGridView1.Rows.Count - 1
            R = DataGridView1.Rows(K)
            X1 = 0 : Y1 += SATYUK
            For Each C As DataGridViewCell In R.Cells
                ' The Object value is converted to String for drawing; Double multipliers appear
                ' in current-culture form.
                e.Graphics.DrawString(C.Value, _
                   HUCRE_FONT, Brushes.Black, _
                   New Point(P1.X + X1, P1.Y + Y1), YAZI_SOL)

                ' Cell boxes use the same 0.15 scale as the headings so the columns line up.
                e.Graphics.DrawRectangle(CIZGI, P1.X + X1, P1.Y + Y1 - 3, CInt(C.Size.Width * 0.15), SATYUK)
                X1 += C.Size.Width * 0.15
            Next C
            ' Advances and wraps the saved start row. With 33 rows, printing row 32 gives (32 + 1)
            ' Mod 33 = 0, so the next job starts at the top.
            SATIR = (SATIR + 1) Mod DataGridView1.Rows.Count
            ' Breaks after rows 9, 19, 29, ... unless that row is the grid's last. With 33 rows,
            ' pages hold rows 0-9, 10-19, 20-29 and 30-32; the K test keeps a 30-row grid from
            ' asking for an empty fourth page.
            If (R.Index + 1) Mod 10 = 0 AndAlso K < DataGridView1.Rows.Count - 1 Then
                e.HasMorePages = True
                Y1 = 0
                X1 = 0
                SAYFANO += 1
                Exit Sub
            ElseIf (R.Index + 1) Mod 10 <> 0 Then
                ' Any row that is not a tenth row clears the flag, so it ends False when the loop
                ' runs out of rows.
                e.HasMorePages = False
            End If
        Next K
        End Using
        ' Reached only after the last row, so page numbering restarts at 1 for the next job. A job
        ' that stops early leaves SAYFANO and SATIR mid-way, and the next print continues from
        ' them.
        SAYFANO = 1

    End Sub

    ''' <summary>
    ''' Sends each 10-row slice of the course grid as its own print job named SAYFA1, SAYFA2, ...,
    ''' after writing autosave values that point at C:\1\, then opens that folder.
    ''' </summary>
    Private Sub YAZDIRSAYFALARAYRIDOSYALARDAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YAZDIRSAYFALARAYRIDOSYALARDAToolStripMenuItem.Click
        'SAYFALARI AYRI DOSYALARA YAZDIRMA
        PrintDialog1.Document = PrintDocument2
        ' Cancelling here skips the registry changes and prints nothing.
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        PrintDocument2.DefaultPageSettings.Landscape = False
        PrintDocument2.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        ' Overwritten by the per-job names in the loop below.
        PrintDocument2.DocumentName = "GENEL ORTALAMA HESAPLAMA BELGESİ"

        PrintDocument1.PrinterSettings.PrinterName = "PDFCreator"
        ' Does nothing if C:\1 already exists, so repeated exports reuse the folder.
        My.Computer.FileSystem.CreateDirectory("C:\1")
        ' These autosave values stay set until the single-job print or the form's closing writes
        ' UseAutosave back to "0".
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program", "UseAutosave", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program", "UseAutosaveDirectory", "1")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program", "AutosaveDirectory", "C:\1\")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\PDFCreator\Program", "AutosaveFilename", "<Title>")

        ' Resets the class-level page counter; the loop numbers the jobs, and
        ' PrintDocument2_PrintPage prints this field in the corner.
        SAYFANO = 0
        ' Start rows 0, 10, 20 and 30 for 33 rows, giving four jobs; each value tells
        ' PrintDocument2_PrintPage where its page begins.
        For S = 0 To DataGridView1.Rows.Count - 1 Step 10
            SAYFANO += 1
            SATIR = S
            ' A distinct document name per job, e.g. "SAYFA3" for rows 20-29.
            PrintDocument2.DocumentName = "SAYFA" & SAYFANO
            ' Print renders the page before returning, so the next loop step cannot change SATIR
            ' or SAYFANO while a page is still being drawn.
            PrintDocument2.Print()
        Next
        ' Opens the output folder in Explorer, maximised.
        Shell("explorer c:\1\", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Start row for PrintDocument2_PrintPage, set by the per-page export before each job;
    ''' PrintDocument1_PrintPage uses its own Static copy instead.
    ''' </summary>
    Dim SATIR As Integer = 0
    ''' <summary>
    ''' Page number drawn by PrintDocument2_PrintPage, counted up by the per-page export loop.
    ''' </summary>
    Dim SAYFANO As Integer = 0
    ''' <summary>
    ''' Draws a single page: rows from SATIR up to the next tenth row or the grid's end, and always
    ''' ends its job after that page.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument2.PrintPage
        'SAYFALARI AYRI DOSYALARA YAZDIRMA MODU
        Dim YAZI_SOL As New StringFormat
        YAZI_SOL.LineAlignment = StringAlignment.Near
        YAZI_SOL.Alignment = StringAlignment.Near

        Dim YAZI_SAG As New StringFormat
        YAZI_SAG.LineAlignment = StringAlignment.Center
        YAZI_SAG.Alignment = StringAlignment.Far

        Dim YAZI_ORTA As New StringFormat
        YAZI_ORTA.LineAlignment = StringAlignment.Center
        YAZI_ORTA.Alignment = StringAlignment.Center

        ' Same millimetre layout as the single-job handler, so both outputs look alike.
        Dim Dx = 40 : Dim DY = 30 : Dim SATYUK = 10 : Dim RY = 1

        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        e.Graphics.DrawString("DÖNEM VE GENEL ORTALAMA HESAPLAMA", _
            New Font("ARIAL", 12, FontStyle.Bold Or FontStyle.Italic), _
            Brushes.Red, 105, DY - 10, YAZI_ORTA)

        ' Reads the class field, so each job shows the number the export loop gave it.
        e.Graphics.DrawString("SAYFA " & SAYFANO, _
          New Font("ARIAL", 12, FontStyle.Italic Or FontStyle.Underline), _
          Brushes.Black, 200, DY - 10, YAZI_SAG)

        '***TABLO BAŞLIĞI***
        Dim P1 As Point = New Point(20, 30), X1 As Integer = 0, Y1 As Integer = 0
        ' Headings are scaled from pixel widths exactly as in PrintDocument1_PrintPage.
        For Each S As DataGridViewColumn In DataGridView1.Columns
            e.Graphics.DrawString(S.HeaderText, _
                New Font("ARIAL", 8, FontStyle.Bold Or FontStyle.Italic), Brushes.Black, _
                New Point(P1.X + X1, P1.Y), YAZI_SOL)
            e.Graphics.DrawRectangle(New Pen(Brushes.Black, 0.2), P1.X + X1, P1.Y + Y1 - 3, CInt(S.Width * 0.15), SATYUK)
            X1 += S.Width * 0.15
        Next

        Dim R As DataGridViewRow
        ' Disposes the font and pen even when the page ends early through Exit Sub.
        Using HUCRE_FONT As New Font("ARIAL", 10, FontStyle.Regular), CIZGI As New Pen(Brushes.Black, 0.2)
        ' SATIR comes from the export loop, e.g. 20 for the third job.
        For K = SATIR To DataGridView1.Rows.Count - 1
            R = DataGridView1.Rows(K)
            X1 = 0 : Y1 += SATYUK
            For Each C As DataGridViewCell In R.Cells
                ' Object values are drawn as current-culture text, as in the other handler.
                e.Graphics.DrawString(C.Value, _
                   HUCRE_FONT, Brushes.Black, _
                   New Point(P1.X + X1, P1.Y + Y1), YAZI_SOL)

                e.Graphics.DrawRectangle(CIZGI, P1.X + X1, P1.Y + Y1 - 3, CInt(C.Size.Width * 0.15), SATYUK)
                X1 += C.Size.Width * 0.15
            Next C
            ' Advanced per row but reset by the export loop before the next job, so it only
            ' matters within this page.
            SATIR = (SATIR + 1) Mod DataGridView1.Rows.Count
            ' Ends after rows 9, 19, 29, .... The final slice (rows 30-32 of 33) just runs out of
            ' rows, and HasMorePages keeps its default False.
            If (R.Index + 1) Mod 10 = 0 Then
                e.HasMorePages = False
                Y1 = 0
                X1 = 0
                Exit Sub
            End If
        Next K
        End Using
    End Sub

    ''' <summary>
    ''' Builds a fixed RTF document holding a syntax-coloured VB listing line by line and shows it
    ''' in the KOD_GÖSTER_RTF form. The listing is literal text and is not read from the running
    ''' code.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Each AppendLine adds one piece of RTF markup; the line breaks themselves are ignored by
        ' RTF, and \par marks the visible line ends.
        Dim SB As New System.Text.StringBuilder

        ' \ansicpg1254 sets the code page for \'hh escapes. The font table defines f0 to f3, and
        ' the listing switches to f1 or f2 around non-ASCII letters before returning to f0.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Colour indexes used below: cf1 blue for keywords, cf2 white as the highlight background,
        ' cf3 black for plain code, cf4 teal for type names, cf5 dark red for string literals, cf6
        ' green for comments.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 GENEL_ORTALAMA_HESAPLAMA_DGV\cf3\par")
        ' A \par on its own is an empty line in the listing.
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  GENEL_ORTALAMA_HESAPLAMA_DGV_FormClosed(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 FormClosedEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .FormClosed\par")
        ' Inside these VB literals a doubled quote yields one quote mark, and \\ is RTF's escape
        ' for a backslash, so the shown registry path has single backslashes.
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\PDFCreator\\Program""\cf3 , \cf5 ""UseAutosave""\cf3 , \cf5 ""0""\cf3 )\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  GENEL_ORTALAMA_HESAPLAMA_DGV_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  \cf1 Me\cf3 .Text = \cf5 ""GENEL ORTALAMA HESAPLAMA (Datagridview)""\cf3\par")
        SB.AppendLine("  DataGridView1.Columns.Clear()\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf5 ""D\f1\'d6\f0 NEM""\cf3 , \cf5 ""D\f1\'d6\f0 NEM""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf5 ""KODU""\cf3 , \cf5 ""KODU""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf5 ""DERS ADI""\cf3 , \cf5 ""DERS ADI""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf5 ""KRED\f2\u304?\f0 ""\cf3 , \cf5 ""KRED\f2\u304?\f0 ""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf5 ""NOTU""\cf3 , \cf5 ""NOTU""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf5 ""NOT \f1\'c7\f0 ARPANI""\cf3 , \cf5 ""NOT \f1\'c7\f0 ARPANI""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf5 ""KRED\f2\u304?\f0  X NOT""\cf3 , \cf5 ""KRED\f2\u304?\f0  X NOT""\cf3 )\par")
        SB.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAK117""\cf3 , \cf5 ""\f2\u304?\f0 malat \f2\u304?\'ba\f0 lemleri I""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAT121""\cf3 , \cf5 ""Matematik I""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAK103""\cf3 , \cf5 ""Meslek Teknolojisi I""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""TRS101""\cf3 , \cf5 ""Teknik Resim""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAK188""\cf3 , \cf5 ""Malzeme Teknolojisi""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""TEK107""\cf3 , \cf5 ""Teknolojinin Bilimsel \f2\u304?\f0 lkeleri""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAK101""\cf3 , \cf5 ""\f1\'d6\f0 l\f1\'e7\f0 me Bilgisi""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MOS---""\cf3 , \cf5 ""Mesleki Olmayan Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAK106""\cf3 , \cf5 ""Makine Bilimi ve Elemanlar\f2\u305?\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""ENF101""\cf3 , \cf5 ""Temel Bilgi Teknolojisi Kullan\f2\u305?\f0 m\f2\u305?\f0 ""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAK104""\cf3 , \cf5 ""Meslek Teknolojisi II""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAK118""\cf3 , \cf5 ""\f2\u304?\f0 malat \f2\u304?\'ba\f0 lemleri II""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""BDT101""\cf3 , \cf5 ""Bilgisayar Destekli Tasar\f2\u305?\f0 m""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAK166""\cf3 , \cf5 ""Meslek Resmi""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MOS---""\cf3 , \cf5 ""Mesleki Olmayan Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MAK240""\cf3 , \cf5 ""Hidrolik ve Pn\f1\'f6\f0 matik Sistemler""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MAK236""\cf3 , \cf5 ""Bilgisayar Destekli \f1\'dc\f0 retim""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""B\f2\'aa\f1\'dc\f0 204""\cf3 , \cf5 ""\f2\u304?\'ba\f0  Yeri E\f2\u287?\f0 itimi""\cf3 , \cf5 ""10""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""B\f2\'aa\f1\'dc\f0 202""\cf3 , \cf5 ""\f2\u304?\'ba\f0  Yeri Uygulamas\f2\u305?\f0 ""\cf3 , \cf5 ""10""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""MAK200""\cf3 , \cf5 ""Staj""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView1.Width = \cf1 Me\cf3 .Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 250\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DataGridView1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(0).Width = 100\par")
        SB.AppendLine("  DataGridView1.Columns(2).Width = 400\par")
        SB.AppendLine("  DataGridView1.Columns(3).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  DataGridView1.Columns(4).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  DataGridView1.Columns(5).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        ' Comment lines in the listing are coloured cf6, switching back to cf3 before the
        ' paragraph ends.
        SB.AppendLine("  \cf6 REM SATIR NUMARALARI EKLE\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView2.Columns.Clear()\par")
        SB.AppendLine("  DataGridView2.Columns.Add(\cf5 ""D\f1\'d6\f0 NEM ADI""\cf3 , \cf5 ""D\f1\'d6\f0 NEM ADI""\cf3 )\par")
        SB.AppendLine("  DataGridView2.Columns.Add(\cf5 ""TOPLAM KRED\f2\u304?\f0 ""\cf3 , \cf5 ""TOPLAM KRED\f2\u304?\f0 ""\cf3 )\par")
        SB.AppendLine("  DataGridView2.Columns.Add(\cf5 ""ORTALAMA""\cf3 , \cf5 ""ORTALAMA""\cf3 )\par")
        SB.AppendLine("  DataGridView2.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView2.Top = DataGridView1.Top + DataGridView1.Height + 10\par")
        SB.AppendLine("  DataGridView2.Width = \cf1 Me\cf3 .Width - DataGridView2.Left - 50\par")
        SB.AppendLine("  DataGridView2.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - DataGridView1.Height - 80\par")
        SB.AppendLine("  DataGridView2.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DataGridView2.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  DataGridView2.ColumnHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  DataGridView2.DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARI EKLE\cf3\par")
        SB.AppendLine("  DataGridView2.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView2.RowHeadersWidth = 90\par")
        SB.AppendLine("  DataGridView2.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  RASGELE_NOT_DOLDUR()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  RASGELE_NOT_DOLDUR()\par")
        SB.AppendLine("  Randomize()\par")
        ' \{ and \} are literal braces; bare braces would open and close RTF groups and unbalance
        ' the document.
        SB.AppendLine("  \cf1 Dim\cf3  NOTLAR() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 ""AA""\cf3 , \cf5 ""AB""\cf3 , \cf5 ""BA""\cf3 , \cf5 ""BB""\cf3 , \cf5 ""BC""\cf3 , \cf5 ""CB""\cf3 , \cf5 ""CC""\cf3 , \cf5 ""DC""\cf3 , \cf5 ""DD""\cf3 , \cf5 ""FF""\cf3\}\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1(4, R).Value = NOTLAR(\cf1 CInt\cf3 (Rnd() * UBound(NOTLAR)))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  HARFNOTU_SAYISI(\cf1 ByVal\cf3  harfnotu) \cf1 As\cf3  \cf1 Double\cf3\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  harfnotu = UCase(harfnotu)\par")
        SB.AppendLine("  \cf1 Dim\cf3  HARFKATSAYISI \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""AA""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 4\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""AB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3.7\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BA""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3.3\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2.7\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""CB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2.3\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""CC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""DC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 1.5\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""DD""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 1\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""FF""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 0\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""YT""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 0\par")
        SB.AppendLine("  \cf1 Return\cf3  HARFKATSAYISI\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SB.AppendLine("  \cf6 REM HARF NOTU KATSAYILARINI YAZMA\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM KRED\f2\u304?\f0  X NOT \f1\'c7\f0 ARPANLARINI \f1\'c7\f0 ARPMA\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  KREDI, \f1\'c7\f0 ARPAN \cf1 As\cf3  \cf1 Double\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   KREDI = R.Cells(3).Value\par")
        SB.AppendLine("   \f1\'c7\f0 ARPAN = R.Cells(5).Value\par")
        SB.AppendLine("   R.Cells(6).Value = (KREDI * \f1\'c7\f0 ARPAN).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM BENZERS\f2\u304?\f0 Z D\f1\'d6\f0 NEM L\f2\u304?\f0 STES\f2\u304?\f0 N\f2\u304?\f0  ALMA\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DONEM \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   \cf1 If\cf3  DONEM.Contains(R.Cells(0).Value) = \cf1 False\cf3  \cf1 Then\cf3  DONEM.Add(R.Cells(0).Value)\par")
        SB.AppendLine("  \cf1 Next\cf3  R\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM HER B\f2\u304?\f0 R D\f1\'d6\f0 NEM\f2\u304?\f0 N ORTALAMASINI HESAPLAMA\cf3\par")
        SB.AppendLine("  DataGridView2.Rows.Clear()\par")
        SB.AppendLine("  \cf1 Dim\cf3  TOPLAM_KRED\f2\u304?\f0  \cf1 As\cf3  \cf1 Double\cf3  = 0, TOPLAM_KREDI_X_NOT \cf1 As\cf3  \cf1 Double\cf3  = 0, ORTALAMA \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  D \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  DONEM\par")
        SB.AppendLine("   TOPLAM_KRED\f2\u304?\f0  = 0 : TOPLAM_KREDI_X_NOT = 0 : ORTALAMA = 0\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("    \cf1 If\cf3  D = R.Cells(0).Value \cf1 Then\cf3\par")
        SB.AppendLine("     TOPLAM_KRED\f2\u304?\f0  += R.Cells(3).Value\par")
        SB.AppendLine("     TOPLAM_KREDI_X_NOT += R.Cells(6).Value\par")
        SB.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("   \cf1 Next\cf3  R\par")
        SB.AppendLine("   ORTALAMA = TOPLAM_KREDI_X_NOT / TOPLAM_KRED\f2\u304?\f0\par")
        SB.AppendLine("   DataGridView2.Rows.Add(D, TOPLAM_KRED\f2\u304?\f0 , ORTALAMA)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM GENEL ORTALAMA HESAPLAMA\cf3\par")
        SB.AppendLine("  TOPLAM_KRED\f2\u304?\f0  = 0 : TOPLAM_KREDI_X_NOT = 0 : ORTALAMA = 0\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   TOPLAM_KRED\f2\u304?\f0  += R.Cells(3).Value\par")
        SB.AppendLine("   TOPLAM_KREDI_X_NOT += R.Cells(6).Value\par")
        SB.AppendLine("  \cf1 Next\cf3  R\par")
        SB.AppendLine("  ORTALAMA = TOPLAM_KREDI_X_NOT / TOPLAM_KRED\f2\u304?\f0\par")
        SB.AppendLine("  DataGridView2.Rows.Add(\cf5 ""GENEL ORTALAMA""\cf3 , TOPLAM_KRED\f2\u304?\f0 , ORTALAMA)\par")
        SB.AppendLine("  DataGridView2.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView2.Columns(2).DefaultCellStyle.Format = \cf5 ""N3""\cf3\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARI EKLE\cf3\par")
        SB.AppendLine("  DataGridView2.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView2.RowHeadersWidth = 90\par")
        SB.AppendLine("  DataGridView2.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = IO.\cf4 Path\cf3 .GetDirectoryName(\cf1 My\cf3 .Computer.Registry.GetValue( _\par")
        SB.AppendLine("         \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""SaveFileDialog1.FileName""\cf3 , \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3 ))\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf5 ""NOTLAR.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, _\par")
        SB.AppendLine("                                \cf5 ""SaveFileDialog1.FileName""\cf3 , SaveFileDialog1.FileName)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3 , A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   A1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    \cf1 If\cf3  \cf1 Not\cf3  IsDBNull(C.Value) \cf1 Then\cf3  A1.Add(C.Value) \cf1 Else\cf3  A1.Add(\cf5 """"\cf3 )\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   SB.AppendLine(Join(A1.ToArray, vbTab))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  writer \cf1 As\cf3  \cf1 New\cf3  System.IO.\cf4 StreamWriter\cf3 (SaveFileDialog1.FileName, \cf1 False\cf3 , System.Text.\cf4 Encoding\cf3 .UTF8)\par")
        SB.AppendLine("  writer.WriteLine(SB.ToString)\par")
        SB.AppendLine("  writer.Close()\par")
        SB.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf3  & SaveFileDialog1.FileName)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f1\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f1\'c7\f0 ToolStripMenuItem.Click\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = IO.\cf4 Path\cf3 .GetDirectoryName(\cf1 My\cf3 .Computer.Registry.GetValue( _\par")
        SB.AppendLine("          \cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, \cf5 ""SaveFileDialog1.FileName""\cf3 , \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3 ))\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf5 ""NOTLAR.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        ' Lines starting with an apostrophe are shown as comments in cf6.
        SB.AppendLine("  \cf6 'My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\"" & Me.Name, _\cf3\par")
        SB.AppendLine("  \cf6 '                               ""OpenFileDialog1.ShowDialog"", OpenFileDialog1.ShowDialog)\cf3\par")
        SB.AppendLine("  DataGridView1.Rows.Clear()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA1 \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3 (IO.\cf4 File\cf3 .ReadAllLines(OpenFileDialog1.FileName))\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  DOSYA1\par")
        SB.AppendLine("   \cf1 If\cf3  Trim(R) <> \cf5 """"\cf3  \cf1 Then\cf3  DataGridView1.Rows.Add(Split(R, vbTab))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CellContentClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CellContentClick\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.MouseDown\par")
        SB.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""DERS_\f1\'d6\f0 NE_EKLE""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DERS_\f1\'d6\f0 NE_EKLE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""DERS_ALTA_EKLE""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DERS_ALTA_EKLE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""DERS S\f2\u304?\f0 L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  DERS_S\f2\u304?\f0 L\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""ARTAN SIRALAMA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  ARTAN_SIRALAMA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""AZALAN SIRALA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  AZALAN_SIRALA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""KOPYALA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  KOPYALA\par")
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  KOPYALA()\par")
        SB.AppendLine("  \cf4 Clipboard\cf3 .SetDataObject(DataGridView1.GetClipboardContent.GetText, \cf1 False\cf3 )\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  AZALAN_SIRALA()\par")
        SB.AppendLine("  DataGridView1.Sort(DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex), _\par")
        SB.AppendLine("                     System.ComponentModel.\cf4 ListSortDirection\cf3 .Descending)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  ARTAN_SIRALAMA()\par")
        SB.AppendLine("  DataGridView1.Sort(DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex), _\par")
        SB.AppendLine("                     System.ComponentModel.\cf4 ListSortDirection\cf3 .Ascending)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  DERS_S\f2\u304?\f0 L()\par")
        SB.AppendLine("  DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DERS_\f1\'d6\f0 NE_EKLE()\par")
        SB.AppendLine("  DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DERS_ALTA_EKLE()\par")
        SB.AppendLine("  DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETHTMLToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETHTMLToolStripMenuItem.Click\par")
        SB.AppendLine("  DATAGRIDVIEW_KAYDET_HTM()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DATAGRIDVIEW_KAYDET_HTM()\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf5 ""HTML|*.HTML|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf5 ""TABLO""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<HTML>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<meta http-equiv='Content-Language' content='tr'>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<CENTER>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<P>Demo Meslek Akademisi</P>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""</CENTER>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<table border='2' width='100%' cellspacing='0'bordercolor='0'>""\cf3 )\par")
        SB.AppendLine("  \cf6 REM TABLO BA\f2\'aa\f0 LI\f2\u286?\f0 I\cf3\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<tr>""\cf3 )\par")
        SB.AppendLine("  SB.Append(\cf5 ""<td>""\cf3 )\par")
        SB.AppendLine("  SB.Append(DataGridView1.TopLeftHeaderCell.Value)\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""</td>""\cf3 )\par")
        SB.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.ColumnCount - 1\par")
        SB.AppendLine("   SB.Append(\cf5 ""<td>""\cf3 )\par")
        SB.AppendLine("   SB.Append(DataGridView1.Columns(C).HeaderText)\par")
        SB.AppendLine("   SB.AppendLine(\cf5 ""</td>""\cf3 )\par")
        SB.AppendLine("  \cf1 Next\cf3  C\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""</tr>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM TABLO SATIRLARI\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   SB.AppendLine(\cf5 ""<tr>""\cf3 )\par")
        SB.AppendLine("   SB.Append(\cf5 ""<td>""\cf3 )\par")
        SB.AppendLine("   SB.Append(DataGridView1.Rows(R.Index).HeaderCell.Value)\par")
        SB.AppendLine("   SB.AppendLine(\cf5 ""</td>""\cf3 )\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    SB.Append(\cf5 ""<td>""\cf3 )\par")
        SB.AppendLine("    \cf1 If\cf3  \cf1 Not\cf3  IsDBNull(C.Value) \cf1 Then\cf3  SB.Append(C.Value) \cf1 Else\cf3  SB.Append(\cf5 """"\cf3 )\par")
        SB.AppendLine("    SB.AppendLine(\cf5 ""</td>""\cf3 )\par")
        SB.AppendLine("   \cf1 Next\cf3  C\par")
        SB.AppendLine("   SB.AppendLine(\cf5 ""</tr>""\cf3 )\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""</table>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM SONU\f1\'c7\f0 LAR\cf3\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<BR>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<table border='2' width='100%' cellspacing='0'bordercolor='0'>""\cf3 )\par")
        SB.AppendLine("  \cf6 REM TABLO BA\f2\'aa\f0 LI\f2\u286?\f0 I\cf3\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<tr>""\cf3 )\par")
        SB.AppendLine("  SB.Append(\cf5 ""<td>""\cf3 )\par")
        SB.AppendLine("  SB.Append(DataGridView2.TopLeftHeaderCell.Value)\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""</td>""\cf3 )\par")
        SB.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView2.ColumnCount - 1\par")
        SB.AppendLine("   SB.Append(\cf5 ""<td>""\cf3 )\par")
        SB.AppendLine("   SB.Append(DataGridView2.Columns(C).HeaderText)\par")
        SB.AppendLine("   SB.AppendLine(\cf5 ""</td>""\cf3 )\par")
        SB.AppendLine("  \cf1 Next\cf3  C\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""</tr>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM TABLO SATIRLARI\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView2.Rows\par")
        SB.AppendLine("   SB.AppendLine(\cf5 ""<tr>""\cf3 )\par")
        SB.AppendLine("   SB.Append(\cf5 ""<td>""\cf3 )\par")
        SB.AppendLine("   SB.Append(DataGridView2.Rows(R.Index).HeaderCell.Value)\par")
        SB.AppendLine("   SB.AppendLine(\cf5 ""</td>""\cf3 )\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    SB.Append(\cf5 ""<td>""\cf3 )\par")
        SB.AppendLine("    \cf1 If\cf3  \cf1 Not\cf3  IsDBNull(C.Value) \cf1 Then\cf3  SB.Append(C.Value) \cf1 Else\cf3  SB.Append(\cf5 """"\cf3 )\par")
        SB.AppendLine("    SB.AppendLine(\cf5 ""</td>""\cf3 )\par")
        SB.AppendLine("   \cf1 Next\cf3  C\par")
        SB.AppendLine("   SB.AppendLine(\cf5 ""</tr>""\cf3 )\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""</table>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""<CENTER>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""Bilgilerinize arz ederim.""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""</CENTER>""\cf3 )\par")
        SB.AppendLine("  \cf6 REM DOSYAYA YAZMA VE A\f1\'c7\f0 MA\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  writer \cf1 As\cf3  \cf1 New\cf3  System.IO.\cf4 StreamWriter\cf3 (SaveFileDialog1.FileName, \cf1 False\cf3 , System.Text.\cf4 Encoding\cf3 .Default)\par")
        SB.AppendLine("  writer.WriteLine(SB.ToString)\par")
        SB.AppendLine("  writer.Close()\par")
        SB.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf3  & SaveFileDialog1.FileName, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  YAZDIRToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  YAZDIRToolStripMenuItem.Click\par")
        SB.AppendLine("  \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\PDFCreator\\Program""\cf3 , \cf5 ""UseAutosave""\cf3 , \cf5 ""0""\cf3 )\par")
        SB.AppendLine("  PrintDocument1.DefaultPageSettings.Landscape = \cf1 False\cf3\par")
        SB.AppendLine("  PrintDocument1.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
        SB.AppendLine("  PrintDocument1.DocumentName = \cf5 ""GENEL ORTALAMA HESAPLAMA BELGES\f2\u304?\f0 ""\cf3\par")
        SB.AppendLine("  PrintDocument1.Print()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  PrintDocument1_PrintPage(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  Printing.\cf4 PrintPageEventArgs\cf3 ) \cf1 Handles\cf3  PrintDocument1.PrintPage\par")
        SB.AppendLine("  \cf6 REM T\f1\'dc\f0 M SAYFALARI TEK BELGEDE YAZDIRMA MODU\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_SOL \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_SOL.LineAlignment = \cf4 StringAlignment\cf3 .Near\par")
        SB.AppendLine("  YAZI_SOL.Alignment = \cf4 StringAlignment\cf3 .Near\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_SAG \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_SAG.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  YAZI_SAG.Alignment = \cf4 StringAlignment\cf3 .Far\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dx = 40 : \cf1 Dim\cf3  DY = 30 : \cf1 Dim\cf3  SATYUK = 10 : \cf1 Dim\cf3  RY = 1\par")
        SB.AppendLine("  \cf1 Static\cf3  SAYFANO \cf1 As\cf3  \cf1 Integer\cf3  = 1\par")
        SB.AppendLine("  \cf1 Static\cf3  SATIR \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine("  e.Graphics.PageUnit = \cf4 GraphicsUnit\cf3 .Millimeter\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""D\f1\'d6\f0 NEM VE GENEL ORTALAMA HESAPLAMA""\cf3 , _\par")
        SB.AppendLine("      \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 12, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic), _\par")
        SB.AppendLine("      \cf4 Brushes\cf3 .Red, 105, DY - 10, YAZI_ORTA)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""SAYFA ""\cf3  & SAYFANO, _\par")
        SB.AppendLine("    \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 12, \cf4 FontStyle\cf3 .Italic \cf1 Or\cf3  \cf4 FontStyle\cf3 .Underline), _\par")
        SB.AppendLine("    \cf4 Brushes\cf3 .Black, 200, DY - 10, YAZI_SAG)\par")
        SB.AppendLine("\par")
        ' Blank paragraphs give empty lines in the listing.
        SB.AppendLine("  \cf6 REM ***TABLO BA\f2\'aa\f0 LI\f2\u286?\f0 I***\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  P1 \cf1 As\cf3  \cf4 Point\cf3  = \cf1 New\cf3  \cf4 Point\cf3 (20, 30), X1 \cf1 As\cf3  \cf1 Integer\cf3  = 0, Y1 \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  S \cf1 As\cf3  \cf4 DataGridViewColumn\cf3  \cf1 In\cf3  DataGridView1.Columns\par")
        SB.AppendLine("   e.Graphics.DrawString(S.HeaderText, _\par")
        SB.AppendLine("       \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 8, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic), \cf4 Brushes\cf3 .Black, _\par")
        SB.AppendLine("       \cf1 New\cf3  \cf4 Point\cf3 (P1.X + X1, P1.Y), YAZI_SOL)\par")
        SB.AppendLine("   e.Graphics.DrawRectangle(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Black, 0.2), P1.X + X1, P1.Y + Y1 - 3, \cf1 CInt\cf3 (S.Width * 0.15), SATYUK)\par")
        SB.AppendLine("   X1 += S.Width * 0.15\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  K = SATIR \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   R = DataGridView1.Rows(K)\par")
        SB.AppendLine("   X1 = 0 : Y1 += SATYUK\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    e.Graphics.DrawString(C.Value, _\par")
        SB.AppendLine("       \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 10, \cf4 FontStyle\cf3 .Regular), \cf4 Brushes\cf3 .Black, _\par")
        SB.AppendLine("       \cf1 New\cf3  \cf4 Point\cf3 (P1.X + X1, P1.Y + Y1), YAZI_SOL)\par")
        SB.AppendLine("\par")
        SB.AppendLine("    e.Graphics.DrawRectangle(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Black, 0.2), P1.X + X1, P1.Y + Y1 - 3, \cf1 CInt\cf3 (C.Size.Width * 0.15), SATYUK)\par")
        SB.AppendLine("    X1 += C.Size.Width * 0.15\par")
        SB.AppendLine("   \cf1 Next\cf3  C\par")
        SB.AppendLine("   SATIR = (SATIR + 1) \cf1 Mod\cf3  DataGridView1.Rows.Count\par")
        SB.AppendLine("   \cf1 If\cf3  (R.Index + 1) \cf1 Mod\cf3  10 = 0 \cf1 Then\cf3\par")
        SB.AppendLine("    e.HasMorePages = \cf1 True\cf3\par")
        SB.AppendLine("    Y1 = 0\par")
        SB.AppendLine("    X1 = 0\par")
        SB.AppendLine("    SAYFANO += 1\par")
        SB.AppendLine("    \cf1 Exit Sub\cf3\par")
        SB.AppendLine("   \cf1 ElseIf\cf3  (R.Index + 1) \cf1 Mod\cf3  10 <> 0 \cf1 Then\cf3\par")
        SB.AppendLine("    e.HasMorePages = \cf1 False\cf3\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3  K\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  YAZDIRSAYFALARAYRIDOSYALARDAToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  YAZDIRSAYFALARAYRIDOSYALARDAToolStripMenuItem.Click\par")
        SB.AppendLine("  \cf1 If\cf3  PrintDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  PrintDocument2.DefaultPageSettings.Landscape = \cf1 False\cf3\par")
        SB.AppendLine("  PrintDocument2.DefaultPageSettings.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName\par")
        SB.AppendLine("  PrintDocument2.DocumentName = \cf5 ""GENEL ORTALAMA HESAPLAMA BELGES\f2\u304?\f0 ""\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  PrintDocument1.PrinterSettings.PrinterName = \cf5 ""PDFCreator""\cf3\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.FileSystem.CreateDirectory(\cf5 ""C:\\1""\cf3 )\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\PDFCreator\\Program""\cf3 , \cf5 ""UseAutosave""\cf3 , \cf5 ""1""\cf3 )\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\PDFCreator\\Program""\cf3 , \cf5 ""UseAutosaveDirectory""\cf3 , \cf5 ""1""\cf3 )\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\PDFCreator\\Program""\cf3 , \cf5 ""AutosaveDirectory""\cf3 , \cf5 ""C:\\1\\""\cf3 )\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\PDFCreator\\Program""\cf3 , \cf5 ""AutosaveFilename""\cf3 , \cf5 ""<Title>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SAYFANO = 0\par")
        SB.AppendLine("  \cf1 For\cf3  S = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1 \cf1 Step\cf3  10\par")
        SB.AppendLine("   SAYFANO += 1\par")
        SB.AppendLine("   SATIR = S\par")
        SB.AppendLine("   PrintDocument2.DocumentName = \cf5 ""SAYFA""\cf3  & SAYFANO\par")
        SB.AppendLine("   PrintDocument2.Print()\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  Shell(\cf5 ""explorer c:\\1\\""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Dim\cf3  SATIR \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine(" \cf1 Dim\cf3  SAYFANO \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  PrintDocument2_PrintPage(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  Printing.\cf4 PrintPageEventArgs\cf3 ) \cf1 Handles\cf3  PrintDocument2.PrintPage\par")
        SB.AppendLine("  \cf6 REM SAYFALARI AYRI DOSYALARA YAZDIRMA MODU\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_SOL \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_SOL.LineAlignment = \cf4 StringAlignment\cf3 .Near\par")
        SB.AppendLine("  YAZI_SOL.Alignment = \cf4 StringAlignment\cf3 .Near\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_SAG \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_SAG.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  YAZI_SAG.Alignment = \cf4 StringAlignment\cf3 .Far\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  YAZI_ORTA \cf1 As\cf3  \cf1 New\cf3  \cf4 StringFormat\cf3\par")
        SB.AppendLine("  YAZI_ORTA.LineAlignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("  YAZI_ORTA.Alignment = \cf4 StringAlignment\cf3 .Center\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dx = 40 : \cf1 Dim\cf3  DY = 30 : \cf1 Dim\cf3  SATYUK = 10 : \cf1 Dim\cf3  RY = 1\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.PageUnit = \cf4 GraphicsUnit\cf3 .Millimeter\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""D\f1\'d6\f0 NEM VE GENEL ORTALAMA HESAPLAMA""\cf3 , _\par")
        SB.AppendLine("      \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 12, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic), _\par")
        SB.AppendLine("      \cf4 Brushes\cf3 .Red, 105, DY - 10, YAZI_ORTA)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  e.Graphics.DrawString(\cf5 ""SAYFA ""\cf3  & SAYFANO, _\par")
        SB.AppendLine("    \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 12, \cf4 FontStyle\cf3 .Italic \cf1 Or\cf3  \cf4 FontStyle\cf3 .Underline), _\par")
        SB.AppendLine("    \cf4 Brushes\cf3 .Black, 200, DY - 10, YAZI_SAG)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM ***TABLO BA\f2\'aa\f0 LI\f2\u286?\f0 I***\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  P1 \cf1 As\cf3  \cf4 Point\cf3  = \cf1 New\cf3  \cf4 Point\cf3 (20, 30), X1 \cf1 As\cf3  \cf1 Integer\cf3  = 0, Y1 \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  S \cf1 As\cf3  \cf4 DataGridViewColumn\cf3  \cf1 In\cf3  DataGridView1.Columns\par")
        SB.AppendLine("   e.Graphics.DrawString(S.HeaderText, _\par")
        SB.AppendLine("       \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 8, \cf4 FontStyle\cf3 .Bold \cf1 Or\cf3  \cf4 FontStyle\cf3 .Italic), \cf4 Brushes\cf3 .Black, _\par")
        SB.AppendLine("       \cf1 New\cf3  \cf4 Point\cf3 (P1.X + X1, P1.Y), YAZI_SOL)\par")
        SB.AppendLine("   e.Graphics.DrawRectangle(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Black, 0.2), P1.X + X1, P1.Y + Y1 - 3, \cf1 CInt\cf3 (S.Width * 0.15), SATYUK)\par")
        SB.AppendLine("   X1 += S.Width * 0.15\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  K = SATIR \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   R = DataGridView1.Rows(K)\par")
        SB.AppendLine("   X1 = 0 : Y1 += SATYUK\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    e.Graphics.DrawString(C.Value, _\par")
        SB.AppendLine("       \cf1 New\cf3  \cf4 Font\cf3 (\cf5 ""ARIAL""\cf3 , 10, \cf4 FontStyle\cf3 .Regular), \cf4 Brushes\cf3 .Black, _\par")
        SB.AppendLine("       \cf1 New\cf3  \cf4 Point\cf3 (P1.X + X1, P1.Y + Y1), YAZI_SOL)\par")
        SB.AppendLine("\par")
        SB.AppendLine("    e.Graphics.DrawRectangle(\cf1 New\cf3  \cf4 Pen\cf3 (\cf4 Brushes\cf3 .Black, 0.2), P1.X + X1, P1.Y + Y1 - 3, \cf1 CInt\cf3 (C.Size.Width * 0.15), SATYUK)\par")
        SB.AppendLine("    X1 += C.Size.Width * 0.15\par")
        SB.AppendLine("   \cf1 Next\cf3  C\par")
        SB.AppendLine("   SATIR = (SATIR + 1) \cf1 Mod\cf3  DataGridView1.Rows.Count\par")
        SB.AppendLine("   \cf1 If\cf3  (R.Index + 1) \cf1 Mod\cf3  10 = 0 \cf1 Then\cf3\par")
        SB.AppendLine("    e.HasMorePages = \cf1 False\cf3\par")
        SB.AppendLine("    Y1 = 0\par")
        SB.AppendLine("    X1 = 0\par")
        SB.AppendLine("    \cf1 Exit Sub\cf3\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3  K\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        ' Last line of the listing text.
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' \pard and \cf0\highlight0 return to default paragraph, colour and background; \f3\fs29
        ' selects the last font at 14.5 points for any text typed after the listing.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ' Closes the group opened by {\rtf1 in the header.
        SB.AppendLine("}")
        SB.AppendLine("")
        ' Assigning Rtf parses the whole string at once; the KOD_GÖSTER_RTF default form instance
        ' is created on first use.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        ' Enlarges only the displayed text, not the stored document.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        ' Presets the file name that form's save dialog will suggest.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "YAZDIRMA-GENEL VE DÖNEM ORTALAMALARI HESAPLAMA.DOC"
        ' Passes this form's Name to the other form's FORM_CALL member.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Shows the form without blocking; a second click reuses the same default instance and
        ' replaces its text.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
