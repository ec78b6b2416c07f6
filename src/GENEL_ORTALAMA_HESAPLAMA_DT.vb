''' <summary>
''' Windows form that shows a fixed course plan in a grid, takes letter grades typed in or filled at
''' random, and computes credit-weighted averages per semester and overall into a second grid.
''' DataGridView1 is bound to a seven-column all-text DataTable. The calculate handler fills the
''' coefficient and product columns through HARFNOTU_SAYISI, then rebuilds the table behind
''' DataGridView2, so it must be rerun after any edit, load or random fill. Rows can be saved and
''' loaded as tab-separated text, edited through a right-click menu, and both grids exported as
''' HTML.
''' </summary>
Public Class GENEL_ORTALAMA_HESAPLAMA_DT

    ''' <summary>
    ''' Builds the starting course table, binds it, sizes both grids against the form and binds an
    ''' empty report table so DataGridView2 shows its headers before any calculation has run.
    ''' </summary>
    Private Sub GENEL_ORTALAMA_HESAPLAMA_DT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any error in the rest of the handler is skipped and execution moves to the next
        ' statement, so a failing layout line leaves the form partly configured rather than
        ' stopping the load.
        On Error Resume Next

        ' Every column, including KREDİ and the two computed ones, is String; Button2_Click relies
        ' on implicit late-bound conversion to turn these texts into Double when it multiplies and
        ' sums them.
        Dim Dt1 As New DataTable
        Dt1.Columns.Add("DÖNEM", GetType(String))
        Dt1.Columns.Add("KODU", GetType(String))
        Dt1.Columns.Add("DERS ADI", GetType(String))
        Dt1.Columns.Add("KREDİ", GetType(String))
        Dt1.Columns.Add("NOTU", GetType(String))
        Dt1.Columns.Add("NOT ÇARPANI", GetType(String))
        Dt1.Columns.Add("KREDİ X NOT", GetType(String))
        ' Seed rows: nine for semesters 1, 2 and 3 and six for semester 4, each semester summing
        ' to 30 credits (120 in all). The three grade-related cells start as empty strings, which
        ' HARFNOTU_SAYISI later maps to 0.
        Dt1.Rows.Add("1", "MAK117", "İmalat İşlemleri I", "4", "", "", "")
        Dt1.Rows.Add("1", "MAT121", "Matematik I", "3", "", "", "")
        Dt1.Rows.Add("1", "MAK103", "Meslek Teknolojisi I", "3", "", "", "")
        Dt1.Rows.Add("1", "TRS101", "Teknik Resim", "4", "", "", "")
        Dt1.Rows.Add("1", "MAK188", "Malzeme Teknolojisi", "4", "", "", "")
        Dt1.Rows.Add("1", "TEK107", "Teknolojinin Bilimsel İlkeleri", "3", "", "", "")
        Dt1.Rows.Add("1", "MAK101", "Ölçme Bilgisi", "3", "", "", "")
        Dt1.Rows.Add("1", "MOS---", "Mesleki Olmayan Seçmeli Ders", "2", "", "", "")
        Dt1.Rows.Add("1", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        Dt1.Rows.Add("2", "MAK106", "Makine Bilimi ve Elemanları", "4", "", "", "")
        Dt1.Rows.Add("2", "ENF101", "Temel Bilgi Teknolojisi Kullanımı", "2", "", "", "")
        Dt1.Rows.Add("2", "MAK104", "Meslek Teknolojisi II", "3", "", "", "")
        Dt1.Rows.Add("2", "MAK118", "İmalat İşlemleri II", "4", "", "", "")
        Dt1.Rows.Add("2", "BDT101", "Bilgisayar Destekli Tasarım", "3", "", "", "")
        Dt1.Rows.Add("2", "MAK166", "Meslek Resmi", "4", "", "", "")
        Dt1.Rows.Add("2", "MOS---", "Mesleki Olmayan Seçmeli Ders", "2", "", "", "")
        Dt1.Rows.Add("2", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        Dt1.Rows.Add("2", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        Dt1.Rows.Add("3", "ENG101", "İngilizce I", "2", "", "", "")
        Dt1.Rows.Add("3", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        Dt1.Rows.Add("3", "MAK240", "Hidrolik ve Pnömatik Sistemler", "4", "", "", "")
        Dt1.Rows.Add("3", "MAK236", "Bilgisayar Destekli Üretim", "4", "", "", "")
        Dt1.Rows.Add("3", "TRK101", "Türk Dili I", "2", "", "", "")
        Dt1.Rows.Add("3", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        Dt1.Rows.Add("3", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        Dt1.Rows.Add("3", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        Dt1.Rows.Add("3", "MSD---", "Mesleki Seçmeli Ders", "4", "", "", "")
        Dt1.Rows.Add("4", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        Dt1.Rows.Add("4", "BŞÜ204", "İş Yeri Eğitimi", "10", "", "", "")
        Dt1.Rows.Add("4", "TRK102", "Türk Dili II", "2", "", "", "")
        Dt1.Rows.Add("4", "BŞÜ202", "İş Yeri Uygulaması", "10", "", "", "")
        Dt1.Rows.Add("4", "MAK200", "Staj", "4", "", "", "")
        Dt1.Rows.Add("4", "ENG102", "İngilizce II", "2", "", "", "")
        ' Set before binding so the rows generated from Dt1 are created from a template at least
        ' 32 pixels high.
        DataGridView1.RowTemplate.MinimumHeight = 32
        DataGridView1.DataSource = Dt1

        ' The first grid stretches to 50 pixels short of the form's right edge and leaves 280
        ' pixels below it for the report grid and the buttons. Example: form height 900 with the
        ' grid at Top 60 gives a height of 560.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 280
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns(0).Width = 100
        DataGridView1.Columns(2).Width = 400
        DataGridView1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'SATIR NUMARALARI EKLE
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Row numbers are written to the grid's header cells, not to the DataTable, so they are
        ' positional labels; they can only be set after DataSource is assigned because the rows do
        ' not exist before that.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"

        ' The report grid sits 10 pixels under the first one and takes the remaining height minus
        ' 80. Continuing the example, form 900, grid top 60 and height 560: Top becomes 630 and
        ' Height 900 - 60 - 560 - 80 = 200.
        DataGridView2.Top = DataGridView1.Top + DataGridView1.Height + 10
        DataGridView2.Width = Me.Width - DataGridView2.Left - 50
        DataGridView2.Height = Me.Height - DataGridView1.Top - DataGridView1.Height - 80
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView2.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        'RAPOR TABLOSU HAZIRLAMA
        Dim Dt2 As New DataTable
        ' Same three-column schema that Button2_Click rebuilds; here the table stays empty, so the
        ' grid only shows its column headers until a calculation binds a filled copy.
        Dt2.Columns.Add("DÖNEM ADI", GetType(String))
        Dt2.Columns.Add("TOPLAM KREDİ", GetType(Double))
        Dt2.Columns.Add("ORTALAMA", GetType(Double))
        DataGridView2.DataSource = Dt2
        DataGridView2.AllowUserToAddRows = False
        'SATIR NUMARALARI EKLE
        DataGridView2.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Dt2 has no rows at this point, so this loop runs zero times; the header alignment and
        ' SIRA corner label still take effect for later rows.
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView2.RowHeadersWidth = 90
        DataGridView2.TopLeftHeaderCell.Value = "SIRA"
    End Sub

    ''' <summary>
    ''' Only delegates to the random-grade filler; averages are not recalculated until Button2 is
    ''' pressed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RASGELE_NOT_DOLDUR()
    End Sub

    ''' <summary>
    ''' Overwrites the NOTU cell of every row in DataGridView1 with a random letter grade, leaving
    ''' the coefficient and product cells as they were until the next calculation.
    ''' </summary>
    Sub RASGELE_NOT_DOLDUR()
        ' Seeds the Rnd generator from the system timer so each run produces a different grade
        ' sequence.
        Randomize()
        Dim NOTLAR() As String = {"AA", "AB", "BA", "BB", "BC", "CB", "CC", "DC", "DD", "FF"}
        For R = 0 To DataGridView1.Rows.Count - 1
            ' Rnd gives a value in [0, 1); times UBound (9) gives [0, 9), and CInt rounds to the
            ' nearest integer with halves going to even. Rnd 0.05 gives 0.45, index 0, "AA"; Rnd
            ' 0.5 gives 4.5, which rounds to 4, "BC". The end indices 0 and 9 each cover only half
            ' a unit of the range, so AA and FF come up about half as often as the inner grades.
            DataGridView1(4, R).Value = NOTLAR(CInt(Rnd() * UBound(NOTLAR)))
        Next
    End Sub

    ''' <summary>
    ''' Maps a letter grade to its numeric coefficient; anything not in the table, including empty
    ''' text, returns 0. The parameter has no declared type, so it arrives as Object and can hold a
    ''' cell value of any kind.
    ''' </summary>
    Function HARFNOTU_SAYISI(ByVal harfnotu) As Double
        ' When the argument is DBNull, as in rows added from the context menu, UCase raises an
        ' error; Resume Next skips it and the function falls through to return 0.
        On Error Resume Next
        ' Upper-casing makes lowercase entries count, so a typed "bb" is treated as "BB" and
        ' returns 3.
        harfnotu = UCase(harfnotu)
        Dim HARFKATSAYISI As Double = 0
        ' The Ifs are independent rather than ElseIf, so every comparison is evaluated, but the
        ' codes are distinct and at most one can match.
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
        ' YT and FF both give 0, the same result as an unknown code, so these rows add their
        ' credits to the denominator while adding nothing to the numerator.
        If harfnotu = "YT" Then HARFKATSAYISI = 0
        Return HARFKATSAYISI
    End Function

    ''' <summary>
    ''' Runs the full calculation in a fixed order: coefficients from grades, then per-row products
    ''' from credit times coefficient, then the distinct semester list, then per-semester and
    ''' overall weighted averages, rebinding DataGridView2 to a fresh table at the end. Each stage
    ''' reads cells written by the one before.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'HARF NOTU KATSAYILARINI YAZMA
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' The Double result is stored in a String column, so the DataTable keeps its text form
            ' in the current culture, for example "3.7" or "3,7".
            R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)
        Next

        'KREDİ X NOT ÇARPANLARINI ÇARPMA
        Dim KREDI, ÇARPAN As Double
        ' Assigning the String cell values to Double variables converts them with the current
        ' culture, which matches the culture that wrote the coefficient text above, so the round
        ' trip is consistent within a session.
        For Each R As DataGridViewRow In DataGridView1.Rows
            KREDI = R.Cells(3).Value
            ÇARPAN = R.Cells(5).Value
            ' Worked row: credit "4" and grade AB give 4 x 3.7 = 14.8, stored back as text in the
            ' KREDİ X NOT column.
            R.Cells(6).Value = (KREDI * ÇARPAN).ToString
        Next

        'BENZERSİZ DÖNEM LİSTESİNİ ALMA
        Dim DONEM As New ArrayList
        ' ArrayList.Contains compares with Equals, so identical semester strings collapse into one
        ' entry; the list keeps first-seen order, which becomes the order of the report rows. A
        ' row with an empty DÖNEM forms its own group.
        For Each R As DataGridViewRow In DataGridView1.Rows
            If DONEM.Contains(R.Cells(0).Value) = False Then DONEM.Add(R.Cells(0).Value)
        Next R

        'RAPOR TABLOSU HAZIRLAMA
        Dim Dt2 As New DataTable
        Dt2.Columns.Add("DÖNEM ADI", GetType(String))
        Dt2.Columns.Add("TOPLAM KREDİ", GetType(Double))
        Dt2.Columns.Add("ORTALAMA", GetType(Double))

        'HER BİR DÖNEMİN ORTALAMASINI HESAPLAMA
        Dim TOPLAM_KRED, TOPLAM_KREDI_X_NOT, ORTALAMA As Double
        ' For each semester, credits and credit x coefficient products are summed over matching
        ' rows and divided. Example: a semester with credit 4 graded AB (14.8) and credit 3 graded
        ' CC (6.0) gives 20.8 / 7 = 2.971.
        For Each D As String In DONEM
            ' Accumulators are reset per semester because they are shared across iterations and
            ' reused again for the overall average.
            TOPLAM_KRED = 0 : TOPLAM_KREDI_X_NOT = 0 : ORTALAMA = 0
            For Each R As DataGridViewRow In DataGridView1.Rows
                ' The String D is compared with an Object cell value by late binding, which
                ' compares the two texts; the sums then add String cell values to Double,
                ' converting the text to numbers.
                If D = R.Cells(0).Value Then
                    TOPLAM_KRED += R.Cells(3).Value
                    TOPLAM_KREDI_X_NOT += R.Cells(6).Value
                End If
            Next R
            ' Double division does not raise on zero: a group whose credits sum to 0, such as rows
            ' inserted from the context menu with KREDİ 0, yields NaN for 0/0.
            ORTALAMA = TOPLAM_KREDI_X_NOT / TOPLAM_KRED
            Dt2.Rows.Add(D, TOPLAM_KRED, ORTALAMA)
        Next


        'GENEL ORTALAMA HESAPLAMA
        TOPLAM_KRED = 0 : TOPLAM_KREDI_X_NOT = 0 : ORTALAMA = 0
        ' The overall figure is weighted by every row's credits, not an average of the semester
        ' averages. With the seed data each semester has 30 credits, so semester averages of 4, 3,
        ' 2 and 1 give (120 + 90 + 60 + 30) / 120 = 2.5, which here happens to equal their plain
        ' mean.
        For Each R As DataGridViewRow In DataGridView1.Rows
            TOPLAM_KRED += R.Cells(3).Value
            TOPLAM_KREDI_X_NOT += R.Cells(6).Value
        Next R
        ORTALAMA = TOPLAM_KREDI_X_NOT / TOPLAM_KRED
        ' The overall row is appended last, after the semester rows, with the fixed label GENEL
        ' ORTALAMA in the semester-name column.
        Dt2.Rows.Add("GENEL ORTALAMA", TOPLAM_KRED, ORTALAMA)
        DataGridView2.RowTemplate.MinimumHeight = 32
        ' Rebinding replaces the empty table bound in the Load handler; the row template height is
        ' set just before so the new rows are at least 32 pixels high.
        DataGridView2.DataSource = Dt2

        DataGridView2.AllowUserToAddRows = False
        ' Only the ORTALAMA column is formatted, with three decimals and group separators in the
        ' current culture, so 2.5 shows as 2.500 while the stored Double keeps full precision.
        DataGridView2.Columns(2).DefaultCellStyle.Format = "N3"
        'SATIR NUMARALARI EKLE
        DataGridView2.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Rebinding discards the previous grid rows, so the positional row numbers are written
        ' again for the new report rows.
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView2.RowHeadersWidth = 90
        DataGridView2.TopLeftHeaderCell.Value = "SIRA"
    End Sub

    ''' <summary>
    ''' Writes every row of DataGridView1 to a tab-separated UTF-8 text file, one line per grid row
    ''' in displayed order, in the format the open handler reads back.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        ' The last save folder is kept under the DIZIN2 value, separate from the DIZIN1 value used
        ' by the open handler. When the value name is missing the startup folder is used; when the
        ' key itself is missing GetValue returns Nothing and the dialog picks its own start
        ' folder.
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", Application.StartupPath & "\")
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "NOTLAR.TXT"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' SetValue creates the key if needed, so the chosen folder is offered the next time the
        ' save dialog opens.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN2", IO.Path.GetDirectoryName(SaveFileDialog1.FileName))

        ' A1 is replaced by a fresh list for each row so the cells of one row never carry over
        ' into the next line.
        Dim SB As New System.Text.StringBuilder, A1 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                ' DBNull cells become empty fields so the row keeps all seven tab-separated
                ' positions and the columns stay aligned when the file is read back.
                If Not IsDBNull(C.Value) Then A1.Add(C.Value) Else A1.Add("")
            Next
            SB.AppendLine(Join(A1.ToArray, vbTab))
        Next

        ' The False argument overwrites any existing file. WriteLine after the final AppendLine
        ' leaves an extra blank line at the end, which the loader skips.
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        writer.WriteLine(SB.ToString)
        writer.Close()
    End Sub

    ''' <summary>
    ''' Replaces the course table with rows read from a tab-separated text file, building the same
    ''' seven String columns as the Load handler; the report grid keeps its old results until the
    ''' next calculation.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        ' Uses the DIZIN1 registry value for the starting folder, with the same fallback rules as
        ' the save handler.
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath & "\")
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "NOTLAR.TXT"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", IO.Path.GetDirectoryName(OpenFileDialog1.FileName))

        ' ReadAllLines loads the whole file at once and detects a UTF-8 byte-order mark, such as
        ' the one the save handler writes.
        Dim DOSYA1 As ArrayList = New ArrayList(IO.File.ReadAllLines(OpenFileDialog1.FileName))
        Dim Dt1 As New DataTable
        Dt1.Columns.Add("DÖNEM", GetType(String))
        Dt1.Columns.Add("KODU", GetType(String))
        Dt1.Columns.Add("DERS ADI", GetType(String))
        Dt1.Columns.Add("KREDİ", GetType(String))
        Dt1.Columns.Add("NOTU", GetType(String))
        Dt1.Columns.Add("NOT ÇARPANI", GetType(String))
        Dt1.Columns.Add("KREDİ X NOT", GetType(String))
        For Each R As String In DOSYA1
            ' Blank or whitespace-only lines are skipped. Each remaining line is split on tabs and
            ' the pieces fill the columns left to right; a line with fewer than seven fields
            ' leaves the later columns DBNull, and one with more than seven makes Rows.Add throw.
            If Trim(R) <> "" Then Dt1.Rows.Add(Split(R, vbTab))
        Next
        ' Binding a new table discards the previous rows and any sort set on the old table's
        ' DefaultView.
        DataGridView1.DataSource = Dt1
        DataGridView1.AllowUserToAddRows = False
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub

    ''' <summary>
    ''' Rebuilds the context menu on each right click and shows it at the cursor. Every action works
    ''' on the grid's current cell or row, which this handler does not change, so it applies to the
    ''' cell last selected.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Clearing first drops the previous items together with their handlers, so each menu
            ' entry has exactly one Click handler however often the menu is opened.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("DERS_ÖNE_EKLE")
            ' Items.Count - 1 addresses the item just added, so each handler is attached to the
            ' entry created on the line above it.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DERS_ÖNE_EKLE
            ContextMenuStrip1.Items.Add("DERS_ALTA_EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DERS_ALTA_EKLE
            ContextMenuStrip1.Items.Add("DERS SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DERS_SİL
            ContextMenuStrip1.Items.Add("ARTAN SIRALAMA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ARTAN_SIRALAMA
            ContextMenuStrip1.Items.Add("AZALAN SIRALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf AZALAN_SIRALA
            ' Control.MousePosition is in screen coordinates, which is what this Show overload
            ' expects, so the menu appears at the pointer.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Sorts the displayed rows in descending order of the current cell's column by setting the
    ''' sort expression on the table's DefaultView, which the bound grid displays; the DataTable's
    ''' own row order is not changed.
    ''' </summary>
    Sub AZALAN_SIRALA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        DT1.DefaultView.Sort = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name & " DESC"
    End Sub
    ''' <summary>
    ''' Same as the descending sort but ascending; because every column is String, values are
    ''' compared as text.
    ''' </summary>
    Sub ARTAN_SIRALAMA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        DT1.DefaultView.Sort = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name & " ASC"
    End Sub
    ''' <summary>
    ''' Removes the data row behind the grid's current row.
    ''' </summary>
    Sub DERS_SİL()
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' The grid row is mapped back to its DataRow through DataBoundItem rather than by index,
        ' because once DefaultView is sorted the grid position and the table position differ.
        DT1.Rows.Remove(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
    End Sub
    ''' <summary>
    ''' Inserts a blank course row into the table just before the row behind the current grid row.
    ''' </summary>
    Sub DERS_ÖNE_EKLE()
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        ' DÖNEM and KREDİ get values ("" and 0, stored as text "0") so the later calculation has
        ' something to convert; the remaining cells stay DBNull until filled. Such a row forms its
        ' own empty-semester group with zero credits in the report.
        R1("DÖNEM") = ""
        R1("KREDİ") = 0
        ' The position is the DataRow's index in the table, not the grid index, so the new row
        ' lands next to the current one in table order; while a sort is active the view places it
        ' by the sort key.
        DT1.Rows.InsertAt(R1, DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row))
    End Sub
    ''' <summary>
    ''' Same as inserting above, but one position after the current row's DataRow.
    ''' </summary>
    Sub DERS_ALTA_EKLE()
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        R1("DÖNEM") = ""
        R1("KREDİ") = 0
        ' When the current row is the last in the table, the index equals Rows.Count, and InsertAt
        ' with a position past the end appends the row.
        DT1.Rows.InsertAt(R1, DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row) + 1)
    End Sub

    Private Sub KAYDETHTMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETHTMLToolStripMenuItem.Click
        DATAGRIDVIEW_KAYDET_HTM()
    End Sub
    ''' <summary>
    ''' Writes an HTML page holding two bordered tables, the course grid and the report grid, each
    ''' with the row-number column first, then opens the file through Explorer.
    ''' </summary>
    Private Sub DATAGRIDVIEW_KAYDET_HTM()
        ' Unlike the text save, this dialog always starts in the startup folder and stores no
        ' folder in the registry.
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "HTML|*.HTML|*.*|*.*"
        SaveFileDialog1.FileName = "TABLO"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim SB As New System.Text.StringBuilder

        ' Fixed page header: Turkish content-language, a windows-1254 charset declaration and a
        ' centred institution heading.
        SB.AppendLine("<HTML>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<CENTER>")
        SB.AppendLine("<P>T.C. Quaribex Şeyh Melsavo Üniversitesi</P>")
        SB.AppendLine("</CENTER>")


        ' Header row of the first table: the corner cell's SIRA label, then each column's
        ' HeaderText, so the HTML columns line up with the data rows written below.
        SB.AppendLine("<table border='2' width='100%' cellspacing='0'bordercolor='0'>")
        'TABLO BAŞLIĞI
        SB.AppendLine("<tr>")
        SB.Append("<td>")
        SB.Append(DataGridView1.TopLeftHeaderCell.Value)
        SB.AppendLine("</td>")
        For C = 0 To DataGridView1.ColumnCount - 1
            SB.Append("<td>")
            SB.Append(DataGridView1.Columns(C).HeaderText)
            SB.AppendLine("</td>")
        Next
        SB.AppendLine("</tr>")

        'TABLO SATIRLARI
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Rows are taken in displayed order, so an active sort on DataGridView1 is reflected
            ' in the file.
            SB.AppendLine("<tr>")
            SB.Append("<td>")
            ' The first cell repeats the grid's positional row number so each HTML row starts
            ' under the SIRA heading.
            SB.Append(DataGridView1.Rows(R.Index).HeaderCell.Value)
            SB.AppendLine("</td>")
            For Each C As DataGridViewCell In R.Cells
                SB.Append("<td>")
                ' Cell values are appended as their text form with no HTML encoding; DBNull
                ' becomes an empty cell so every row keeps the same number of columns.
                If Not IsDBNull(C.Value) Then SB.Append(C.Value) Else SB.Append("")
                SB.AppendLine("</td>")
            Next
            SB.AppendLine("</tr>")
        Next
        SB.AppendLine("</table>")

        'SONUÇLAR
        SB.AppendLine("<BR>")
        ' The report grid is written with the same pattern; its cells hold Doubles, appended with
        ' full precision rather than the N3 display format.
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
        Next
        SB.AppendLine("</tr>")

        'TABLO SATIRLARI
        For Each R As DataGridViewRow In DataGridView2.Rows
            SB.AppendLine("<tr>")
            SB.Append("<td>")
            ' Report rows carry the header numbers written when the report table was last bound.
            SB.Append(DataGridView2.Rows(R.Index).HeaderCell.Value)
            SB.AppendLine("</td>")
            For Each C As DataGridViewCell In R.Cells
                SB.Append("<td>")
                If Not IsDBNull(C.Value) Then SB.Append(C.Value) Else SB.Append("")
                SB.AppendLine("</td>")
            Next
            SB.AppendLine("</tr>")
        Next
        SB.AppendLine("</table>")


        ' Fixed centred closing line after both tables.
        SB.AppendLine("<CENTER>")
        SB.AppendLine("Bilgilerinize arz ederim.")
        SB.AppendLine("</CENTER>")
        'DOSYAYA YAZMA VE AÇMA
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        writer.WriteLine(SB.ToString)
        writer.Close()
        ' The path is wrapped in quotes so names with spaces reach Explorer as one argument;
        ' Explorer opens the file with its associated program in a maximised window.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Assembles a fixed RTF document of syntax-coloured Visual Basic source line by line in a
    ''' StringBuilder and shows it in a RichTextBox on the KOD_GÖSTER_RTF form. Nothing from the
    ''' grids is read; the text is entirely literal.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim SB As New System.Text.StringBuilder
        ' RTF prologue: the ANSI code-page and default-language settings plus a font table; \f0 to
        ' \f3 in later lines select entries from this table.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Colour table; the leading semicolon is the automatic colour, so \cf1 to \cf6 in later
        ' lines select the listed entries in order.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        ' Opens the body: \cf1 colours keywords, \cf3 plain text and \cf4 type names, \highlight2
        ' sets the background, \fs19 sets the font size in half-points, and each \par ends a line
        ' of the listing.
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 GENEL_ORTALAMA_HESAPLAMA_DT\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  GENEL_ORTALAMA_HESAPLAMA_DT_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        ' Non-ASCII characters inside the listing are written as RTF escapes, wrapped in \f1 or
        ' \f2 font switches and followed by \f0 to return to the base font; doubled quotes in the
        ' VB literals become single quote characters in the RTF text.
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""D\f1\'d6\f0 NEM""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""KODU""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""DERS ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""KRED\f2\u304?\f0 ""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""NOTU""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""NOT \f1\'c7\f0 ARPANI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""KRED\f2\u304?\f0  X NOT""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAK117""\cf3 , \cf5 ""\f2\u304?\f0 malat \f2\u304?\'ba\f0 lemleri I""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAT121""\cf3 , \cf5 ""Matematik I""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAK103""\cf3 , \cf5 ""Meslek Teknolojisi I""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""TRS101""\cf3 , \cf5 ""Teknik Resim""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAK188""\cf3 , \cf5 ""Malzeme Teknolojisi""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""TEK107""\cf3 , \cf5 ""Teknolojinin Bilimsel \f2\u304?\f0 lkeleri""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAK101""\cf3 , \cf5 ""\f1\'d6\f0 l\f1\'e7\f0 me Bilgisi""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MOS---""\cf3 , \cf5 ""Mesleki Olmayan Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAK106""\cf3 , \cf5 ""Makine Bilimi ve Elemanlar\f2\u305?\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""ENF101""\cf3 , \cf5 ""Temel Bilgi Teknolojisi Kullan\f2\u305?\f0 m\f2\u305?\f0 ""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAK104""\cf3 , \cf5 ""Meslek Teknolojisi II""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAK118""\cf3 , \cf5 ""\f2\u304?\f0 malat \f2\u304?\'ba\f0 lemleri II""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""BDT101""\cf3 , \cf5 ""Bilgisayar Destekli Tasar\f2\u305?\f0 m""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAK166""\cf3 , \cf5 ""Meslek Resmi""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MOS---""\cf3 , \cf5 ""Mesleki Olmayan Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MAK240""\cf3 , \cf5 ""Hidrolik ve Pn\f1\'f6\f0 matik Sistemler""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MAK236""\cf3 , \cf5 ""Bilgisayar Destekli \f1\'dc\f0 retim""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSD---""\cf3 , \cf5 ""Mesleki Se\f1\'e7\f0 meli Ders""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""B\f2\'aa\f1\'dc\f0 204""\cf3 , \cf5 ""\f2\u304?\'ba\f0  Yeri E\f2\u287?\f0 itimi""\cf3 , \cf5 ""10""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""B\f2\'aa\f1\'dc\f0 202""\cf3 , \cf5 ""\f2\u304?\'ba\f0  Yeri Uygulamas\f2\u305?\f0 ""\cf3 , \cf5 ""10""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""MAK200""\cf3 , \cf5 ""Staj""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  DataGridView1.DataSource = Dt1\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView1.Width = \cf1 Me\cf3 .Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 280\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(0).Width = 100\par")
        SB.AppendLine("  DataGridView1.Columns(2).Width = 400\par")
        SB.AppendLine("  DataGridView1.Columns(3).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  DataGridView1.Columns(4).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  DataGridView1.Columns(5).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        ' Comment lines of the listing are coloured with \cf6 and shown with REM.
        SB.AppendLine("  \cf6 REM SATIR NUMARALARI EKLE\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView2.Top = DataGridView1.Top + DataGridView1.Height + 10\par")
        SB.AppendLine("  DataGridView2.Width = \cf1 Me\cf3 .Width - DataGridView2.Left - 50\par")
        SB.AppendLine("  DataGridView2.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - DataGridView1.Height - 80\par")
        SB.AppendLine("  DataGridView2.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DataGridView2.ColumnHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  DataGridView2.DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM RAPOR TABLOSU HAZIRLAMA\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dt2 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        SB.AppendLine("  Dt2.Columns.Add(\cf5 ""D\f1\'d6\f0 NEM ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt2.Columns.Add(\cf5 ""TOPLAM KRED\f2\u304?\f0 ""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        SB.AppendLine("  Dt2.Columns.Add(\cf5 ""ORTALAMA""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        SB.AppendLine("  DataGridView2.DataSource = Dt2\par")
        SB.AppendLine("  DataGridView2.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARI EKLE\cf3\par")
        SB.AppendLine("  DataGridView2.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView2.RowHeadersWidth = 90\par")
        SB.AppendLine("  DataGridView2.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        ' Each method of the listing is emitted the same way: keywords in \cf1, string literals in
        ' \cf5, and an empty \par line between methods.
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  RASGELE_NOT_DOLDUR()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  RASGELE_NOT_DOLDUR()\par")
        SB.AppendLine("  Randomize()\par")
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
        SB.AppendLine("  \cf6 REM RAPOR TABLOSU HAZIRLAMA\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dt2 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        SB.AppendLine("  Dt2.Columns.Add(\cf5 ""D\f1\'d6\f0 NEM ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt2.Columns.Add(\cf5 ""TOPLAM KRED\f2\u304?\f0 ""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        SB.AppendLine("  Dt2.Columns.Add(\cf5 ""ORTALAMA""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM HER B\f2\u304?\f0 R D\f1\'d6\f0 NEM\f2\u304?\f0 N ORTALAMASINI HESAPLAMA\cf3\par")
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
        SB.AppendLine("   Dt2.Rows.Add(D, TOPLAM_KRED\f2\u304?\f0 , ORTALAMA)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM GENEL ORTALAMA HESAPLAMA\cf3\par")
        SB.AppendLine("  TOPLAM_KRED\f2\u304?\f0  = 0 : TOPLAM_KREDI_X_NOT = 0 : ORTALAMA = 0\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   TOPLAM_KRED\f2\u304?\f0  += R.Cells(3).Value\par")
        SB.AppendLine("   TOPLAM_KREDI_X_NOT += R.Cells(6).Value\par")
        SB.AppendLine("  \cf1 Next\cf3  R\par")
        SB.AppendLine("  ORTALAMA = TOPLAM_KREDI_X_NOT / TOPLAM_KRED\f2\u304?\f0\par")
        SB.AppendLine("  Dt2.Rows.Add(\cf5 ""GENEL ORTALAMA""\cf3 , TOPLAM_KRED\f2\u304?\f0 , ORTALAMA)\par")
        SB.AppendLine("  DataGridView2.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  DataGridView2.DataSource = Dt2\par")
        SB.AppendLine("\par")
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
        ' Inside the VB literal a backslash is written twice, because in RTF a single backslash
        ' starts a control word; the doubled form shows one backslash in the rendered listing.
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf5 ""DIZIN2""\cf3 , \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3 )\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf5 ""NOTLAR.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf5 ""DIZIN2""\cf3 , IO.\cf4 Path\cf3 .GetDirectoryName(SaveFileDialog1.FileName))\par")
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
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f1\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f1\'c7\f0 ToolStripMenuItem.Click\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = \cf1 My\cf3 .Computer.Registry.GetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf5 ""DIZIN1""\cf3 , \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3 )\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf5 ""NOTLAR.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf5 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf5 ""DIZIN1""\cf3 , IO.\cf4 Path\cf3 .GetDirectoryName(OpenFileDialog1.FileName))\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA1 \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3 (IO.\cf4 File\cf3 .ReadAllLines(OpenFileDialog1.FileName))\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""D\f1\'d6\f0 NEM""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""KODU""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""DERS ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""KRED\f2\u304?\f0 ""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""NOTU""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""NOT \f1\'c7\f0 ARPANI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""KRED\f2\u304?\f0  X NOT""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  DOSYA1\par")
        SB.AppendLine("   \cf1 If\cf3  Trim(R) <> \cf5 """"\cf3  \cf1 Then\cf3  Dt1.Rows.Add(Split(R, vbTab))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.DataSource = Dt1\par")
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
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  AZALAN_SIRALA()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.DefaultView.Sort = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name & \cf5 "" DESC""\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  ARTAN_SIRALAMA()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.DefaultView.Sort = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name & \cf5 "" ASC""\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  DERS_S\f2\u304?\f0 L()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DERS_\f1\'d6\f0 NE_EKLE()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        SB.AppendLine("  R1(\cf5 ""D\f1\'d6\f0 NEM""\cf3 ) = \cf5 """"\cf3\par")
        SB.AppendLine("  R1(\cf5 ""KRED\f2\u304?\f0 ""\cf3 ) = 0\par")
        SB.AppendLine("  DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DERS_ALTA_EKLE()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        SB.AppendLine("  R1(\cf5 ""D\f1\'d6\f0 NEM""\cf3 ) = \cf5 """"\cf3\par")
        SB.AppendLine("  R1(\cf5 ""KRED\f2\u304?\f0 ""\cf3 ) = 0\par")
        SB.AppendLine("  DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index + 1)\par")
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
        SB.AppendLine("  SB.AppendLine(\cf5 ""<P>T.C. Quaribex \f2\'aa\f0 eyh Melsavo \f1\'dc\f0 niversitesi</P>""\cf3 )\par")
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
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Closes the listing: \pard resets paragraph formatting, \cf0 and \highlight0 return to
        ' the default colour and no highlight, and \f3\fs29 switch font and size for the trailing
        ' empty paragraph.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ' The closing brace ends the group opened by the rtf1 prologue; without it the Rtf
        ' assignment below would be given an unterminated document.
        SB.AppendLine("}")
        SB.AppendLine("")
        ' KOD_GÖSTER_RTF is used through its default instance, so its RichTextBox is filled before
        ' the form is shown and keeps the text across repeated calls.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        ' A zoom factor of 1.5 enlarges the display only; the RTF text and its font sizes are
        ' unchanged.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        ' Only the proposed file name of that form's save dialog is set here; the dialog itself is
        ' not opened.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "BAŞARI (Datagridview).DOC"
        ' Passes this form's Name to the KOD_GÖSTER_RTF form before it is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is modeless, so this form stays usable while the listing is open.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
