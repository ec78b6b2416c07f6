''' <summary>
''' Computes credit-weighted grade averages from a grid of course rows and lists them per student in
''' a second grid, ranked from highest to lowest average. DGV1_SETUP fills DataGridView1 with name,
''' term, course, credit and letter-grade rows, and the combo box is filled with the distinct names
''' found there. Two calculation routines walk those rows, turn each letter grade into a multiplier
''' through HARFNOTU_SAYISI, and total per-name figures in a name-keyed Collection of four-slot
''' ArrayLists. Both routines clear and rewrite DataGridView2, so whichever ran last decides what it
''' shows: Button1 recomputes every student, while a combo selection recomputes only the chosen one.
''' Button2 builds a colored RTF listing of the class source and opens it in the
''' KODGÖSTER_KOPYALANIR form.
''' </summary>
Public Class COLLECTION_GENEL_ORTALAMA_HESAPLAMA_OLD
    ''' <summary>
    ''' The steps run in an order the later ones rely on: DataGridView1 must hold its rows before
    ''' the combo box collects names from it and before either calculation reads it, and
    ''' DataGridView2 must have its four columns before result rows are added to it by position. The
    ''' all-students result is computed first and then overwritten by the selected-student result,
    ''' so after loading the lower grid holds only the row for the name shown in the combo box.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "COLLECTION_GENEL_ORTALAMA_HESAPLAMA_OLD"
        ' With automatic scaling turned off, assigning the 14-point font on the next line does not
        ' make the form rescale its controls.
        Me.AutoScaleMode = AutoScaleMode.None
        Me.Font = New Font("ARIAL", 14)
        Me.WindowState = FormWindowState.Maximized
        Button1.Text = "HESAPLA TÜMÜ"
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        ' The old binding is detached here and replaced later by the list of names built from the
        ' freshly loaded grid.
        ComboBox1.DataSource = Nothing

        DGV1_SETUP()
        DGV2_SETUP()
        COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
        HESAPLA_COLLECTION_GENEL_ORTALAMA_TÜM_ÖĞRENCİLER()
        HESAPLA_COLLECTION_GENEL_ORTALAMA_SEÇİLEN_ÖĞRENCİ()
    End Sub

    ''' <summary>
    ''' Collects each distinct non-empty name from column 0 in first-seen order and binds that list
    ''' to the combo box. ArrayList.Contains compares strings by value and is case-sensitive, so two
    ''' spellings that differ only in letter case become two separate entries.
    ''' </summary>
    Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()
        Dim SİMLER As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' The grid's blank new-entry row has Nothing in its cells; under late binding Nothing
            ' compares equal to an empty string, so that row is skipped as well.
            If R.Cells(0).Value <> "" Then
                If SİMLER.Contains(R.Cells(0).Value) = False Then SİMLER.Add(R.Cells(0).Value)
            End If
        Next R

        'KAYITLARI GÖSTER
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ' The DropDownList style set just above blocks free typing, so ComboBox1.Text is always
        ' one of these bound names, and the selected-student routine filters rows against exactly
        ' that text.
        ComboBox1.DataSource = SİMLER
    End Sub

    ''' <summary>
    ''' Uses the same accumulation as the all-students routine but keeps only rows whose name equals
    ''' ComboBox1.Text, so C1 ends up with at most one entry and the sort loop has nothing to
    ''' reorder. Example with the sample data: for the second name, credit times multiplier adds up
    ''' to 80.4 over 27 credits, giving 2.97777…, which is shown as 2.9778.
    ''' </summary>
    Private Sub HESAPLA_COLLECTION_GENEL_ORTALAMA_SEÇİLEN_ÖĞRENCİ()
        'ÖĞRENCİ BAZINDA GENEL ORTALAMA HESAPLAMA
        Dim C1 As New Collection
        ' A1 serves only as a handle to each stored list while rows are copied to the grid; the
        ' first assignment replaces the empty list created here.
        Dim A1 As New ArrayList

        Dim ISIM As String = ""
        Dim AKTS As New Double
        Dim HARFNOTU As String = ""
        Dim NOTÇARPANI As New Double
        Dim AKTSXNOTÇARPANI As New Double

        'DataGridView1 SÜTUN ADLARI VE İNDEXLERİ
        '|AD SOYAD(0)|DÖNEM(1)|DERS KODU VE ADI(2)|AKTS(3)|HARF NOTU(4)|
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' This is a late-bound comparison of the cell's Object value with the combo text: it
            ' needs an exact, case-sensitive match, so a name with extra spaces is not counted.
            If R.Cells(0).Value = ComboBox1.Text Then
                ISIM = R.Cells(0).Value
                ' The credit cell holds text such as "5", which is converted to Double implicitly;
                ' credit text that is not numeric raises an InvalidCastException here.
                AKTS = R.Cells(3).Value
                HARFNOTU = R.Cells(4).Value
                ' A grade that HARFNOTU_SAYISI does not recognise yields 0, yet its credits are
                ' still added to the total below, which pulls the average down.
                NOTÇARPANI = HARFNOTU_SAYISI(HARFNOTU)
                AKTSXNOTÇARPANI = AKTS * NOTÇARPANI

                'GENEL ORTALAMALARI HESAPLAMA
                'ÖĞRENCİ ADI KEY YOKSA YENİ ÖĞRENCİ İÇİN HESAPLAMA KEYİ EKLEMEDİR
                If C1.Contains(ISIM) = False Then C1.Add(New ArrayList(({ISIM, 0, 0, 0})), ISIM)
                ' Slots 1 and 2 start as Integer 0 and become Double after the first addition,
                ' because a late-bound + with a Double operand yields a Double. The average in
                ' slot 3 is recomputed on every row, so only the value left after the last row
                ' counts; if the credit total is still 0, the division is 0.0/0.0 and gives NaN.
                C1(ISIM)(1) = C1(ISIM)(1) + AKTSXNOTÇARPANI 'ÖNCEKİ İLE TOPLA
                C1(ISIM)(2) = C1(ISIM)(2) + AKTS 'ÖNCEKİ İLE TOPLA
                C1(ISIM)(3) = C1(ISIM)(1) / C1(ISIM)(2) 'ORTALAMA HESAPLA
            End If
        Next
        'HEDEF COLLECTION SÜTUN İNDEXLERİ
        '|ÖĞRENCİ ADI(0)|TOP_KREDİXHARFÇARPANI(1)|TOP_KREDİ(2)|ORTALAMA|

        'COLLECTION AZALAN SIRALAMA S1 ve S2 SIRALAMA SÜTUNLARI
        Dim ST1 As Integer = 3, ST2 As Integer = 3, R1, S1
        ' Exchange sort in descending order on slot 3, the average. For each position R, every
        ' later entry S with a strictly greater average is swapped into R, so once R is finished
        ' it holds the largest remaining average; equal averages keep their first-seen order. ST1
        ' and ST2 both point at slot 3, so the inner test repeats the outer one. With fewer than
        ' two entries the loop does not run.
        For R = 1 To C1.Count - 1
            For S = R + 1 To C1.Count
                If C1(S)(ST1) > C1(R)(ST1) Then
                    If C1(S)(ST2) > C1(R)(ST2) Then
                        ' R1 and S1 are untyped, so they are Object, and they hold references to
                        ' the two lists while both positions are rewritten.
                        R1 = C1(R) : S1 = C1(S)
                        ' Collection has no swap. Add with its fourth argument (After) inserts S1
                        ' just behind position R, and Remove(R) then drops the old item, so S1
                        ' lands at R while the item at S shifts back to S. The next line does the
                        ' same at S. The items added back carry no key, so lookups by name would
                        ' fail after a swap; only positional access follows.
                        C1.Add(S1, , , R) : C1.Remove(R)
                        C1.Add(R1, , , S) : C1.Remove(S)
                    End If
                End If
            Next S
        Next R
        'AZALAN SIRALAMA OKUL BİRİNCİSİNİ BULUR

        'HESAPLAMANIN DATAGRIDVIEW2 DE GÖSTERILMESI
        DataGridView2.DataSource = Nothing
        ' DataSource is set to Nothing first because a DataGridView refuses to clear its rows in
        ' code while it is data-bound.
        DataGridView2.Rows.Clear()
        For R = 1 To C1.Count
            A1 = C1(R)
            ' The last slot is the average; it is rounded to 4 decimals inside the stored list
            ' itself, using Math.Round's default round-half-to-even rule, and only then copied to
            ' the grid.
            A1(A1.Count - 1) = Math.Round(A1(A1.Count - 1), 4)
            ' ToArray gives the four values in slot order, which fill the four columns DGV2_SETUP
            ' created, in the same order.
            DataGridView2.Rows.Add(A1.ToArray)
        Next
        'SATIR NUMARALARINI GÜNCELLEME
        For R = 0 To DataGridView2.Rows.Count - 1
            ' Numbers are written into the row headers, so rank 1 is the highest average once the
            ' sort has run.
            DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' Builds one entry per non-empty name in first-seen order, ranks the entries by average and
    ''' shows them all. Example with the sample data: the first name totals 52.8 over 27 credits
    ''' (1.9556) and the second totals 80.4 over 27 (2.9778), so the sort moves the second name to
    ''' row 1.
    ''' </summary>
    Private Sub HESAPLA_COLLECTION_GENEL_ORTALAMA_TÜM_ÖĞRENCİLER()
        'ÖĞRENCİ BAZINDA GENEL ORTALAMA HESAPLAMA
        Dim C1 As New Collection
        Dim A1 As New ArrayList

        Dim ISIM As String = ""
        Dim AKTS As New Double
        Dim HARFNOTU As String = ""
        Dim NOTÇARPANI As New Double
        Dim AKTSXNOTÇARPANI As New Double

        'DataGridView1 SÜTUN ADLARI VE İNDEXLERİ
        '|AD SOYAD(0)|DÖNEM(1)|DERS KODU VE ADI(2)|AKTS(3)|HARF NOTU(4)|
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Rows with an empty name, including the blank new-entry row whose Nothing value
            ' compares equal to "", are skipped before any cell is converted.
            If R.Cells(0).Value = "" Then Continue For
            ISIM = R.Cells(0).Value
            AKTS = R.Cells(3).Value
            HARFNOTU = R.Cells(4).Value
            NOTÇARPANI = HARFNOTU_SAYISI(HARFNOTU)
            AKTSXNOTÇARPANI = AKTS * NOTÇARPANI

            'GENEL ORTALAMALARI HESAPLAMA
            'ÖĞRENCİ ADI KEY YOKSA YENİ ÖĞRENCİ İÇİN HESAPLAMA KEYİ EKLEMEDİR
            If C1.Contains(ISIM) = False Then C1.Add(New ArrayList(({ISIM, 0, 0, 0})), ISIM)
            C1(ISIM)(1) = C1(ISIM)(1) + AKTSXNOTÇARPANI 'ÖNCEKİ İLE TOPLA
            C1(ISIM)(2) = C1(ISIM)(2) + AKTS 'ÖNCEKİ İLE TOPLA
            ' The running average is rewritten on every row, so the value left after the last row
            ' for a name is the one that gets sorted and shown.
            C1(ISIM)(3) = C1(ISIM)(1) / C1(ISIM)(2) 'ORTALAMA HESAPLA
        Next
        'HEDEF COLLECTION SÜTUN İNDEXLERİ
        '|ÖĞRENCİ ADI(0)|TOP_KREDİXHARFÇARPANI(1)|TOP_KREDİ(2)|ORTALAMA|

        'COLLECTION AZALAN SIRALAMA S1 ve S2 SIRALAMA SÜTUNLARI
        Dim ST1 As Integer = 3, ST2 As Integer = 3, R1, S1
        For R = 1 To C1.Count - 1
            For S = R + 1 To C1.Count
                If C1(S)(ST1) > C1(R)(ST1) Then
                    If C1(S)(ST2) > C1(R)(ST2) Then
                        R1 = C1(R) : S1 = C1(S)
                        C1.Add(S1, , , R) : C1.Remove(R)
                        ' After the swap the stored lists are keyless, so from here on the routine
                        ' reads entries only by position.
                        C1.Add(R1, , , S) : C1.Remove(S)
                    End If
                End If
            Next S
        Next R
        'AZALAN SIRALAMA OKUL BİRİNCİSİNİ BULUR

        'HESAPLAMANIN DATAGRIDVIEW2 DE GÖSTERILMESI
        DataGridView2.DataSource = Nothing
        DataGridView2.Rows.Clear()
        For R = 1 To C1.Count
            A1 = C1(R)
            ' The average is rounded in the stored list before the row is added; the two sums are
            ' shown unrounded.
            A1(A1.Count - 1) = Math.Round(A1(A1.Count - 1), 4)
            DataGridView2.Rows.Add(A1.ToArray)
        Next
        'SATIR NUMARALARINI GÜNCELLEME
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' Recomputes every student and replaces whatever DataGridView2 showed before, including a
    ''' single-student result.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'HESAPLAMA İŞLEMİNİN BUTON TIKLAMA İLE ÇAĞRILMASI
        HESAPLA_COLLECTION_GENEL_ORTALAMA_TÜM_ÖĞRENCİLER()
    End Sub

    ''' <summary>
    ''' Runs whenever the selection changes and reads ComboBox1.Text, which already holds the newly
    ''' selected name.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        HESAPLA_COLLECTION_GENEL_ORTALAMA_SEÇİLEN_ÖĞRENCİ()
    End Sub
    ''' <summary>
    ''' Rebuilds DataGridView1's columns and loads sixteen sample course rows. The calculations read
    ''' columns by index (0 name, 3 credit, 4 letter grade), so the column order set here has to
    ''' stay in step with them.
    ''' </summary>
    Sub DGV1_SETUP()
        Dim DGV As DataGridView = DataGridView1
        ' Clearing the columns also removes any rows, so reloading does not duplicate the sample
        ' data.
        DGV.Columns.Clear()
        DGV.Columns.Add("AD SOYAD", "AD SOYAD")
        DGV.Columns.Add("DÖNEM", "DÖNEM")
        DGV.Columns.Add("DERS KODU VE ADI", "DERS KODU VE ADI")
        DGV.Columns.Add("AKTS", "AKTS")
        DGV.Columns.Add("HARF NOTU", "HARF NOTU")

        ' The template height is set before any rows are added so that it applies to every sample
        ' row.
        DGV.RowTemplate.MinimumHeight = 32
        ' All values are passed as text; the credit column is converted to a number only when the
        ' calculations read it.
        DGV.Rows.Add("SEVİM TOPRAK", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "FF")
        DGV.Rows.Add("SEVİM TOPRAK", "1", "ENG101 İngilizce I", "2", "AA")
        DGV.Rows.Add("SEVİM TOPRAK", "1", "İST101 İstatistik I", "5", "FF")
        DGV.Rows.Add("SEVİM TOPRAK", "1", "İST103 Olasılık I", "5", "CB")
        DGV.Rows.Add("SEVİM TOPRAK", "2", "ATA102 Atatürk İlkeleri ve İnkılap Tarihi II", "2", "DD")
        DGV.Rows.Add("SEVİM TOPRAK", "2", "ENG102 İngilizce II", "2", "CC")
        DGV.Rows.Add("SEVİM TOPRAK", "2", "İST104 Olasılık II", "5", "BA")
        DGV.Rows.Add("SEVİM TOPRAK", "2", "İST106 Bilgisayar Programlamaya Giriş", "4", "BC")
        DGV.Rows.Add("CANSU YILDIRIM", "1", "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I", "2", "AA")
        DGV.Rows.Add("CANSU YILDIRIM", "1", "ENG101 İngilizce I", "2", "BA")
        DGV.Rows.Add("CANSU YILDIRIM", "1", "İST101 İstatistik I", "5", "DD")
        DGV.Rows.Add("CANSU YILDIRIM", "1", "İST103 Olasılık I", "5", "AA")
        DGV.Rows.Add("CANSU YILDIRIM", "2", "ATA102 Atatürk İlkeleri ve İnkılap Tarihi II", "2", "CB")
        DGV.Rows.Add("CANSU YILDIRIM", "2", "ENG102 İngilizce II", "2", "AA")
        DGV.Rows.Add("CANSU YILDIRIM", "2", "İST104 Olasılık II", "5", "BB")
        DGV.Rows.Add("CANSU YILDIRIM", "2", "İST106 Bilgisayar Programlamaya Giriş", "4", "BA")

        ' The grid is stretched to the form's width minus its left offset and a 50-pixel margin.
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.AutoResizeRows()
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' This keeps the blank entry row at the bottom, where the user can type more course rows;
        ' both calculations skip it because its name cell is empty.
        DGV.AllowUserToAddRows = True
        DGV.Columns(2).Width = 500
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Rows.Count includes the blank entry row, so that row is numbered too.
        For R = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DGV.RowHeadersWidth = 90

        ' Scrolls so the last row, the blank entry row, is in view; the guard prevents setting an
        ' index on an empty grid.
        If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
    End Sub
    ''' <summary>
    ''' Sets up DataGridView2 with four columns that match the four slots of each calculated list,
    ''' and sizes it to fill the rest of the form with a 50-pixel margin.
    ''' </summary>
    Sub DGV2_SETUP()
        Dim DGV As DataGridView = DataGridView2
        DGV.Columns.Clear()
        DGV.Columns.Add("ÖĞRENCİ ADI", "ÖĞRENCİ ADI")
        DGV.Columns.Add("TOPLAM KREDİXHARFÇARPANI", "TOPLAM KREDİXHARFÇARPANI")
        DGV.Columns.Add("TOPLAM KREDİ", "TOPLAM KREDİ")
        DGV.Columns.Add("GENEL ORTALAMA", "GENEL ORTALAMA")

        DGV.RowTemplate.MinimumHeight = 32
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.Height = Me.Height - DGV.Top - 50
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With no blank entry row, Rows.Count equals the number of results, so the numbering loops
        ' in the calculations number only real rows.
        DGV.AllowUserToAddRows = False
        DGV.Columns(0).Width = 250

        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The grid has no rows yet at setup, so this loop and the scroll below do nothing here;
        ' numbering is redone after each calculation.
        For R = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DGV.RowHeadersWidth = 90

        If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
    End Sub

    ''' <summary>
    ''' Maps a two-letter grade to a multiplier on a 4-point scale. The text is upper-cased first,
    ''' so "ba" gives 3.3. Any text that is not listed, including an empty value, returns 0, as do
    ''' "FF" and "YT". Each If is checked separately, and because the codes are all different, at
    ''' most one of them assigns a value.
    ''' </summary>
    Function HARFNOTU_SAYISI(ByVal harfnotu) As Double
        'HARF NOTLARINI ÇARPANLARINA ÇEVİRİR
        On Error Resume Next
        ' The parameter is untyped, so it is Object, and UCase converts it to upper-case text
        ' before the comparisons.
        harfnotu = UCase(harfnotu)
        Dim HARFKATSAYISI As Double = 0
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
        If harfnotu = "YT" Then HARFKATSAYISI = 0
        Return HARFKATSAYISI
    End Function

    ''' <summary>
    ''' Builds an RTF document line by line that lists this class's source with syntax coloring,
    ''' then loads it into the RichTextBox of the KODGÖSTER_KOPYALANIR form and shows that form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim RTF1 As New System.Text.StringBuilder
        RTF1.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat{\fonttbl{\f0\fnil\fcharset162 Arial;}{\f1\fnil\fcharset0 Arial;}{\f2\fnil\fcharset238 Arial;}}")
        ' Color table: entry 0 is the default, cf1 is blue (used for keywords), cf2 is red
        ' (parentheses), cf3 is magenta (string literals) and cf4 is green (comments).
        RTF1.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green0\blue0;\red255\green0\blue255;\red0\green128\blue0;}")
        RTF1.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' \pard resets paragraph formatting, and \fs29 sets a size in half-points, which is 14.5
        ' points.
        RTF1.AppendLine("\pard\cf1\f0\fs29\lang1055 Public Class\cf0  COLLECTION_GENEL_ORTALAMA_HESAPLAMA_OLD\par")
        RTF1.AppendLine(" \cf1 Private\cf0  \cf1 Sub\cf0  Form1_Load\cf2 (\cf0 sender As \cf1 Object\cf0 , e As EventArgs\cf2 )\cf0  \cf1 Handles\cf0  MyBase.Load\par")
        ' Each doubled quote in the VB literal produces a single quote character in the RTF text,
        ' so the listing shows ordinary string quotes.
        RTF1.AppendLine("  Me.Text = \cf3 ""COLLECTION_GENEL_ORTALAMA_HESAPLAMA""\cf0\par")
        RTF1.AppendLine("  Me.AutoScaleMode = AutoScaleMode.None\par")
        RTF1.AppendLine("  Me.Font = \cf1 New\cf0  Font\cf2 (\cf3 ""ARIAL""\cf0 , 14\cf2 )\cf0\par")
        RTF1.AppendLine("  Me.WindowState = FormWindowState.Maximized\par")
        RTF1.AppendLine("  Button1.Text = \cf3 ""HESAPLA T\f1\lang1033\'dcM\'dc""\cf0\par")
        RTF1.AppendLine("  DataGridView1.Rows.Clear\cf2 ()\cf0\par")
        RTF1.AppendLine("  DataGridView2.Rows.Clear\cf2 ()\cf0\par")
        RTF1.AppendLine("  ComboBox1.DataSource = Nothing\par")
        RTF1.AppendLine("  DGV1_SETUP\cf2 ()\cf0\par")
        RTF1.AppendLine("  DGV2_SETUP\cf2 ()\cf0\par")
        RTF1.AppendLine("  COMBOBOX1_BENZERS\f2\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI\cf2 ()\cf0\par")
        RTF1.AppendLine("  HESAPLA_COLLECTION_GENEL_ORTALAMA_T\f1\'dcM_\'d6\f2\u286?RENC\u304?LER\cf2 ()\cf0\par")
        RTF1.AppendLine("  HESAPLA_COLLECTION_GENEL_ORTALAMA_SE\f1\'c7\f2\u304?LEN_\f1\'d6\f2\u286?RENC\u304?\cf2 ()\cf0\par")
        ' \par is what ends a paragraph; the line break that AppendLine adds is ignored by RTF
        ' readers for layout.
        RTF1.AppendLine(" \cf1 End Sub\par")
        RTF1.AppendLine("\cf0\par")
        RTF1.AppendLine(" \cf1 Private\cf0  \cf1 Sub\cf0  COMBOBOX1_BENZERS\u304?Z_\f1\'d6\f2\u286?RENC\u304?_ADLARI\cf2 ()\cf0\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  \u304?S\u304?MLER As \cf1 New\cf0  \cf1 ArrayList\cf0\par")
        RTF1.AppendLine("   \cf1 For\cf0  \cf1 Each\cf0  R As DataGridViewRow In DataGridView1.Rows\par")
        RTF1.AppendLine("    \cf1 If\cf0  R.Cells\cf2 (\cf0 0\cf2 )\cf0 .Value <> \cf3 """"\cf0  \cf1 Then\cf0\par")
        RTF1.AppendLine("     \cf1 If\cf0  \u304?S\u304?MLER.Contains\cf2 (\cf0 R.Cells\cf2 (\cf0 0\cf2 )\cf0 .Value\cf2 )\cf0  = False \cf1 Then\cf0  \u304?S\u304?MLER.Add\cf2 (\cf0 R.Cells\cf2 (\cf0 0\cf2 )\cf0 .Value\cf2 )\cf0\par")
        RTF1.AppendLine("    \cf1 End If\cf0\par")
        RTF1.AppendLine("   \cf1 Next\cf0  R\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("   \cf4 REM KAYITLARI G\f1\'d6STER\par")
        RTF1.AppendLine("\cf0    ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        RTF1.AppendLine("   ComboBox1.DataSource = \f2\u304?S\u304?MLER\par")
        RTF1.AppendLine("  \cf1 End Sub\cf0\par")
        RTF1.AppendLine("\par")
        ' From here the listing reproduces the selected-student routine, using the same color
        ' codes: keywords in cf1, punctuation in cf2, comments in cf4.
        RTF1.AppendLine("  \cf1 Private\cf0  \cf1 Sub\cf0  HESAPLA_COLLECTION_GENEL_ORTALAMA_SE\f1\'c7\f2\u304?LEN_\f1\'d6\f2\u286?RENC\u304?\cf2 ()\cf0\par")
        RTF1.AppendLine("   \cf4 REM \f1\'d6\f2\u286?RENC\u304? BAZINDA GENEL ORTALAMA HESAPLAMA\par")
        RTF1.AppendLine("\cf0    \cf1 Dim\cf0  C1 As \cf1 New\cf0  Collection\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  A1 As \cf1 New\cf0  \cf1 ArrayList\cf0\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  ISIM As String = \cf3 """"\cf0\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  AKTS As \cf1 New\cf0  Double\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  HARFNOTU As String = \cf3 """"\cf0\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  NOT\f1\'c7ARPANI As \cf1 New\cf0  Double\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  AKTSXNOT\'c7ARPANI As \cf1 New\cf0  Double\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("   \cf4 REM DataGridView1 S\'dcTUN ADLARI VE \f2\u304?NDEXLER\u304?\par")
        RTF1.AppendLine("\cf0    \cf4 '|AD SOYAD(0)|D\f1\'d6NEM(1)|DERS KODU VE ADI(2)|AKTS(3)|HARF NOTU(4)|\par")
        RTF1.AppendLine("\cf0    \cf1 For\cf0  \cf1 Each\cf0  R As DataGridViewRow In DataGridView1.Rows\par")
        RTF1.AppendLine("    \cf1 If\cf0  R.Cells\cf2 (\cf0 0\cf2 )\cf0 .Value = ComboBox1.Text \cf1 Then\cf0\par")
        RTF1.AppendLine("     ISIM = R.Cells\cf2 (\cf0 0\cf2 )\cf0 .Value\par")
        RTF1.AppendLine("     AKTS = R.Cells\cf2 (\cf0 3\cf2 )\cf0 .Value\par")
        RTF1.AppendLine("     HARFNOTU = R.Cells\cf2 (\cf0 4\cf2 )\cf0 .Value\par")
        RTF1.AppendLine("     NOT\'c7ARPANI = HARFNOTU_SAYISI\cf2 (\cf0 HARFNOTU\cf2 )\cf0\par")
        RTF1.AppendLine("     AKTSXNOT\'c7ARPANI = AKTS * NOT\'c7ARPANI\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("     \cf4 REM GENEL ORTALAMALARI HESAPLAMA\par")
        RTF1.AppendLine("\cf0      \cf4 REM \'d6\f2\u286?RENC\u304? ADI KEY YOKSA YEN\u304? \f1\'d6\f2\u286?RENC\u304? \u304?\f1\'c7\f2\u304?N HESAPLAMA KEY\u304? EKLEMED\u304?R\par")
        ' The braces of the array literal are escaped as \{ and \}, so they appear as text instead
        ' of opening and closing RTF groups.
        RTF1.AppendLine("\cf0      \cf1 If\cf0  C1.Contains\cf2 (\cf0 ISIM\cf2 )\cf0  = False \cf1 Then\cf0  C1.Add\cf2 (\cf1 New\cf0  \cf1 ArrayList\cf2 (\cf0\{ISIM, 0, 0, 0\}\cf2 )\cf0 , ISIM\cf2 )\cf0\par")
        RTF1.AppendLine("     C1\cf2 (\cf0 ISIM\cf2 )(\cf0 1\cf2 )\cf0  = C1\cf2 (\cf0 ISIM\cf2 )(\cf0 1\cf2 )\cf0  + AKTSXNOT\f1\'c7ARPANI \cf4 REM \'d6NCEK\f2\u304? \u304?LE TOPLA\par")
        RTF1.AppendLine("\cf0      C1\cf2 (\cf0 ISIM\cf2 )(\cf0 2\cf2 )\cf0  = C1\cf2 (\cf0 ISIM\cf2 )(\cf0 2\cf2 )\cf0  + AKTS \cf4 REM \f1\'d6NCEK\f2\u304? \u304?LE TOPLA\par")
        RTF1.AppendLine("\cf0      C1\cf2 (\cf0 ISIM\cf2 )(\cf0 3\cf2 )\cf0  = C1\cf2 (\cf0 ISIM\cf2 )(\cf0 1\cf2 )\cf0  / C1\cf2 (\cf0 ISIM\cf2 )(\cf0 2\cf2 )\cf0  \cf4 REM ORTALAMA HESAPLA\par")
        RTF1.AppendLine("\cf0     \cf1 End If\cf0\par")
        RTF1.AppendLine("   \cf1 Next\cf0\par")
        RTF1.AppendLine("   \cf4 REM HEDEF COLLECTION S\f1\'dcTUN \f2\u304?NDEXLER\u304?\par")
        RTF1.AppendLine("\cf0    \cf4 '|\f1\'d6\f2\u286?RENC\u304? ADI(0)|TOP_KRED\u304?XHARF\f1\'c7ARPANI(1)|TOP_KRED\f2\u304?(2)|ORTALAMA|\par")
        RTF1.AppendLine("\cf0\par")
        RTF1.AppendLine("   \cf4 REM COLLECTION AZALAN SIRALAMA S1 ve S2 SIRALAMA S\f1\'dcTUNLARI\par")
        RTF1.AppendLine("\cf0    \cf1 Dim\cf0  ST1 As Integer = 3, ST2 As Integer = 3, R1 As \cf1 Object\cf0 , S1 As \cf1 Object\cf0\par")
        RTF1.AppendLine("   \cf1 For\cf0  R = 1 \cf1 To\cf0  C1.Count - 1\par")
        RTF1.AppendLine("    \cf1 For\cf0  S = R + 1 \cf1 To\cf0  C1.Count\par")
        RTF1.AppendLine("     \cf1 If\cf0  C1\cf2 (\cf0 S\cf2 )(\cf0 ST1\cf2 )\cf0  > C1\cf2 (\cf0 R\cf2 )(\cf0 ST1\cf2 )\cf0  \cf1 Then\cf0\par")
        RTF1.AppendLine("      \cf1 If\cf0  C1\cf2 (\cf0 S\cf2 )(\cf0 ST2\cf2 )\cf0  > C1\cf2 (\cf0 R\cf2 )(\cf0 ST2\cf2 )\cf0  \cf1 Then\cf0\par")
        RTF1.AppendLine("       R1 = C1\cf2 (\cf0 R\cf2 )\cf0  : S1 = C1\cf2 (\cf0 S\cf2 )\cf0\par")
        RTF1.AppendLine("       C1.Add\cf2 (\cf0 S1, , , R\cf2 )\cf0  : C1.Remove\cf2 (\cf0 R\cf2 )\cf0\par")
        RTF1.AppendLine("       C1.Add\cf2 (\cf0 R1, , , S\cf2 )\cf0  : C1.Remove\cf2 (\cf0 S\cf2 )\cf0\par")
        RTF1.AppendLine("      \cf1 End If\cf0\par")
        RTF1.AppendLine("     \cf1 End If\cf0\par")
        RTF1.AppendLine("    \cf1 Next\cf0  S\par")
        RTF1.AppendLine("   \cf1 Next\cf0  R\par")
        RTF1.AppendLine("   \cf4 REM AZALAN SIRALAMA OKUL B\f2\u304?R\u304?NC\u304?S\u304?N\u304? BULUR\par")
        RTF1.AppendLine("\cf0\par")
        RTF1.AppendLine("   \cf4 REM HESAPLAMANIN DATAGRIDVIEW2 DE G\f1\'d6STERILMES\f2\u304?\par")
        RTF1.AppendLine("\cf0    DataGridView2.DataSource = Nothing\par")
        RTF1.AppendLine("   DataGridView2.Rows.Clear\cf2 ()\cf0\par")
        RTF1.AppendLine("   \cf1 For\cf0  R = 1 \cf1 To\cf0  C1.Count\par")
        RTF1.AppendLine("    A1 = C1\cf2 (\cf0 R\cf2 )\cf0\par")
        RTF1.AppendLine("    A1\cf2 (\cf0 A1.Count - 1\cf2 )\cf0  = Math.Round\cf2 (\cf0 A1\cf2 (\cf0 A1.Count - 1\cf2 )\cf0 , 4\cf2 )\cf0\par")
        RTF1.AppendLine("    DataGridView2.Rows.Add\cf2 (\cf0 A1.ToArray\cf2 )\cf0\par")
        RTF1.AppendLine("   \cf1 Next\cf0\par")
        RTF1.AppendLine("   \cf4 REM SATIR NUMARALARINI G\f1\'dcNCELLEME\par")
        RTF1.AppendLine("\cf0    \cf1 For\cf0  R = 0 \cf1 To\cf0  DataGridView2.Rows.Count - 1\par")
        RTF1.AppendLine("    DataGridView2.Rows\cf2 (\cf0 R\cf2 )\cf0 .HeaderCell.Value = \cf2 (\cf0 R + 1\cf2 )\cf0 .ToString\par")
        RTF1.AppendLine("   \cf1 Next\cf0\par")
        RTF1.AppendLine("  \cf1 End Sub\cf0\par")
        ' The listing continues with the all-students routine, built the same way.
        RTF1.AppendLine("  \cf1 Private\cf0  \cf1 Sub\cf0  HESAPLA_COLLECTION_GENEL_ORTALAMA_T\'dcM_\'d6\f2\u286?RENC\u304?LER\cf2 ()\cf0\par")
        RTF1.AppendLine("   \cf4 REM \f1\'d6\f2\u286?RENC\u304? BAZINDA GENEL ORTALAMA HESAPLAMA\par")
        RTF1.AppendLine("\cf0    \cf1 Dim\cf0  C1 As \cf1 New\cf0  Collection\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  A1 As \cf1 New\cf0  \cf1 ArrayList\cf0\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  ISIM As String = \cf3 """"\cf0\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  AKTS As \cf1 New\cf0  Double\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  HARFNOTU As String = \cf3 """"\cf0\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  NOT\f1\'c7ARPANI As \cf1 New\cf0  Double\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  AKTSXNOT\'c7ARPANI As \cf1 New\cf0  Double\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("   \cf4 REM DataGridView1 S\'dcTUN ADLARI VE \f2\u304?NDEXLER\u304?\par")
        RTF1.AppendLine("\cf0    \cf4 '|AD SOYAD(0)|D\f1\'d6NEM(1)|DERS KODU VE ADI(2)|AKTS(3)|HARF NOTU(4)|\par")
        RTF1.AppendLine("\cf0    \cf1 For\cf0  \cf1 Each\cf0  R As DataGridViewRow In DataGridView1.Rows\par")
        RTF1.AppendLine("    \cf1 If\cf0  R.Cells\cf2 (\cf0 0\cf2 )\cf0 .Value = \cf3 """"\cf0  \cf1 Then\cf0  Continue \cf1 For\cf0\par")
        RTF1.AppendLine("    ISIM = R.Cells\cf2 (\cf0 0\cf2 )\cf0 .Value\par")
        RTF1.AppendLine("    AKTS = R.Cells\cf2 (\cf0 3\cf2 )\cf0 .Value\par")
        RTF1.AppendLine("    HARFNOTU = R.Cells\cf2 (\cf0 4\cf2 )\cf0 .Value\par")
        RTF1.AppendLine("    NOT\'c7ARPANI = HARFNOTU_SAYISI\cf2 (\cf0 HARFNOTU\cf2 )\cf0\par")
        RTF1.AppendLine("    AKTSXNOT\'c7ARPANI = AKTS * NOT\'c7ARPANI\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("    \cf4 REM GENEL ORTALAMALARI HESAPLAMA\par")
        RTF1.AppendLine("\cf0     \cf4 REM \'d6\f2\u286?RENC\u304? ADI KEY YOKSA YEN\u304? \f1\'d6\f2\u286?RENC\u304? \u304?\f1\'c7\f2\u304?N HESAPLAMA KEY\u304? EKLEMED\u304?R\par")
        RTF1.AppendLine("\cf0     \cf1 If\cf0  C1.Contains\cf2 (\cf0 ISIM\cf2 )\cf0  = False \cf1 Then\cf0  C1.Add\cf2 (\cf1 New\cf0  \cf1 ArrayList\cf2 (\cf0\{ISIM, 0, 0, 0\}\cf2 )\cf0 , ISIM\cf2 )\cf0\par")
        RTF1.AppendLine("    C1\cf2 (\cf0 ISIM\cf2 )(\cf0 1\cf2 )\cf0  = C1\cf2 (\cf0 ISIM\cf2 )(\cf0 1\cf2 )\cf0  + AKTSXNOT\f1\'c7ARPANI \cf4 REM \'d6NCEK\f2\u304? \u304?LE TOPLA\par")
        RTF1.AppendLine("\cf0     C1\cf2 (\cf0 ISIM\cf2 )(\cf0 2\cf2 )\cf0  = C1\cf2 (\cf0 ISIM\cf2 )(\cf0 2\cf2 )\cf0  + AKTS \cf4 REM \f1\'d6NCEK\f2\u304? \u304?LE TOPLA\par")
        RTF1.AppendLine("\cf0     C1\cf2 (\cf0 ISIM\cf2 )(\cf0 3\cf2 )\cf0  = C1\cf2 (\cf0 ISIM\cf2 )(\cf0 1\cf2 )\cf0  / C1\cf2 (\cf0 ISIM\cf2 )(\cf0 2\cf2 )\cf0  \cf4 REM ORTALAMA HESAPLA\par")
        RTF1.AppendLine("\cf0    \cf1 Next\cf0\par")
        RTF1.AppendLine("   \cf4 REM HEDEF COLLECTION S\f1\'dcTUN \f2\u304?NDEXLER\u304?\par")
        RTF1.AppendLine("\cf0    \cf4 '|\f1\'d6\f2\u286?RENC\u304? ADI(0)|TOP_KRED\u304?XHARF\f1\'c7ARPANI(1)|TOP_KRED\f2\u304?(2)|ORTALAMA|\par")
        RTF1.AppendLine("\cf0\par")
        RTF1.AppendLine("   \cf4 REM COLLECTION AZALAN SIRALAMA S1 ve S2 SIRALAMA S\f1\'dcTUNLARI\par")
        RTF1.AppendLine("\cf0    \cf1 Dim\cf0  ST1 As Integer = 3, ST2 As Integer = 3, R1 As \cf1 Object\cf0 , S1 As \cf1 Object\cf0\par")
        RTF1.AppendLine("   \cf1 For\cf0  R = 1 \cf1 To\cf0  C1.Count - 1\par")
        RTF1.AppendLine("    \cf1 For\cf0  S = R + 1 \cf1 To\cf0  C1.Count\par")
        RTF1.AppendLine("     \cf1 If\cf0  C1\cf2 (\cf0 S\cf2 )(\cf0 ST1\cf2 )\cf0  > C1\cf2 (\cf0 R\cf2 )(\cf0 ST1\cf2 )\cf0  \cf1 Then\cf0\par")
        RTF1.AppendLine("      \cf1 If\cf0  C1\cf2 (\cf0 S\cf2 )(\cf0 ST2\cf2 )\cf0  > C1\cf2 (\cf0 R\cf2 )(\cf0 ST2\cf2 )\cf0  \cf1 Then\cf0\par")
        RTF1.AppendLine("       R1 = C1\cf2 (\cf0 R\cf2 )\cf0  : S1 = C1\cf2 (\cf0 S\cf2 )\cf0\par")
        RTF1.AppendLine("       C1.Add\cf2 (\cf0 S1, , , R\cf2 )\cf0  : C1.Remove\cf2 (\cf0 R\cf2 )\cf0\par")
        RTF1.AppendLine("       C1.Add\cf2 (\cf0 R1, , , S\cf2 )\cf0  : C1.Remove\cf2 (\cf0 S\cf2 )\cf0\par")
        RTF1.AppendLine("      \cf1 End If\cf0\par")
        RTF1.AppendLine("     \cf1 End If\cf0\par")
        RTF1.AppendLine("    \cf1 Next\cf0  S\par")
        RTF1.AppendLine("   \cf1 Next\cf0  R\par")
        RTF1.AppendLine("   \cf4 REM AZALAN SIRALAMA OKUL B\f2\u304?R\u304?NC\u304?S\u304?N\u304? BULUR\par")
        RTF1.AppendLine("\cf0\par")
        RTF1.AppendLine("   \cf4 REM HESAPLAMANIN DATAGRIDVIEW2 DE G\f1\'d6STERILMES\f2\u304?\par")
        RTF1.AppendLine("\cf0    DataGridView2.DataSource = Nothing\par")
        RTF1.AppendLine("   DataGridView2.Rows.Clear\cf2 ()\cf0\par")
        RTF1.AppendLine("   \cf1 For\cf0  R = 1 \cf1 To\cf0  C1.Count\par")
        RTF1.AppendLine("    A1 = C1\cf2 (\cf0 R\cf2 )\cf0\par")
        RTF1.AppendLine("    A1\cf2 (\cf0 A1.Count - 1\cf2 )\cf0  = Math.Round\cf2 (\cf0 A1\cf2 (\cf0 A1.Count - 1\cf2 )\cf0 , 4\cf2 )\cf0\par")
        RTF1.AppendLine("    DataGridView2.Rows.Add\cf2 (\cf0 A1.ToArray\cf2 )\cf0\par")
        RTF1.AppendLine("   \cf1 Next\cf0\par")
        RTF1.AppendLine("   \cf4 REM SATIR NUMARALARINI G\f1\'dcNCELLEME\par")
        RTF1.AppendLine("\cf0    \cf1 For\cf0  R = 0 \cf1 To\cf0  DataGridView2.Rows.Count - 1\par")
        RTF1.AppendLine("    DataGridView2.Rows\cf2 (\cf0 R\cf2 )\cf0 .HeaderCell.Value = \cf2 (\cf0 R + 1\cf2 )\cf0 .ToString\par")
        RTF1.AppendLine("   \cf1 Next\cf0\par")
        RTF1.AppendLine("  \cf1 End Sub\cf0\par")
        ' Listing of the two event handlers, followed by the two grid setup routines.
        RTF1.AppendLine("  \cf1 Private\cf0  \cf1 Sub\cf0  Button1_Click\cf2 (\cf0 sender As \cf1 Object\cf0 , e As EventArgs\cf2 )\cf0  \cf1 Handles\cf0  Button1.Click\par")
        RTF1.AppendLine("   \cf4 REM HESAPLAMA \f2\u304?\'aaLEM\u304?N\u304?N BUTON TIKLAMA \u304?LE \f1\'c7A\f2\u286?RILMASI\par")
        RTF1.AppendLine("\cf0    HESAPLA_COLLECTION_GENEL_ORTALAMA_T\f1\'dcM_\'d6\f2\u286?RENC\u304?LER\cf2 ()\cf0\par")
        RTF1.AppendLine("  \cf1 End Sub\cf0\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("  \cf1 Private\cf0  \cf1 Sub\cf0  ComboBox1_SelectedIndexChanged\cf2 (\cf0 sender As \cf1 Object\cf0 , e As EventArgs\cf2 )\cf0  \cf1 Handles\cf0  ComboBox1.SelectedIndexChanged\par")
        RTF1.AppendLine("   HESAPLA_COLLECTION_GENEL_ORTALAMA_SE\f1\'c7\f2\u304?LEN_\f1\'d6\f2\u286?RENC\u304?\cf2 ()\cf0\par")
        RTF1.AppendLine("  \cf1 End Sub\cf0\par")
        ' DGV1_SETUP is reproduced here, including every sample row.
        RTF1.AppendLine("  \cf1 Sub\cf0  DGV1_SETUP\cf2 ()\cf0\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  DGV As DataGridView = DataGridView1\par")
        RTF1.AppendLine("   DGV.Columns.Clear\cf2 ()\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""AD SOYAD""\cf0 , \cf3 ""AD SOYAD""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""D\f1\'d6NEM""\cf0 , \cf3 ""D\'d6NEM""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""DERS KODU VE ADI""\cf0 , \cf3 ""DERS KODU VE ADI""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""AKTS""\cf0 , \cf3 ""AKTS""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""HARF NOTU""\cf0 , \cf3 ""HARF NOTU""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.RowTemplate.MinimumHeight = 32\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""SEV\f2\u304?M TOPRAK""\cf0 , \cf3 ""1""\cf0 , \cf3 ""ATA101 Atat\f1\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf0 , \cf3 ""2""\cf0 , \cf3 ""FF""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""SEV\u304?M TOPRAK""\cf0 , \cf3 ""1""\cf0 , \cf3 ""ENG101 \u304?ngilizce I""\cf0 , \cf3 ""2""\cf0 , \cf3 ""AA""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""SEV\u304?M TOPRAK""\cf0 , \cf3 ""1""\cf0 , \cf3 ""\u304?ST101 \u304?statistik I""\cf0 , \cf3 ""5""\cf0 , \cf3 ""FF""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""SEV\u304?M TOPRAK""\cf0 , \cf3 ""1""\cf0 , \cf3 ""\u304?ST103 Olas\u305?l\u305?k I""\cf0 , \cf3 ""5""\cf0 , \cf3 ""CB""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""SEV\u304?M TOPRAK""\cf0 , \cf3 ""2""\cf0 , \cf3 ""ATA102 Atat\f1\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi II""\cf0 , \cf3 ""2""\cf0 , \cf3 ""DD""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""SEV\u304?M TOPRAK""\cf0 , \cf3 ""2""\cf0 , \cf3 ""ENG102 \u304?ngilizce II""\cf0 , \cf3 ""2""\cf0 , \cf3 ""CC""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""SEV\u304?M TOPRAK""\cf0 , \cf3 ""2""\cf0 , \cf3 ""\u304?ST104 Olas\u305?l\u305?k II""\cf0 , \cf3 ""5""\cf0 , \cf3 ""BA""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""SEV\u304?M TOPRAK""\cf0 , \cf3 ""2""\cf0 , \cf3 ""\u304?ST106 Bilgisayar Programlamaya Giri\'ba""\cf0 , \cf3 ""4""\cf0 , \cf3 ""BC""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""CANSU YILDIRIM""\cf0 , \cf3 ""1""\cf0 , \cf3 ""ATA101 Atat\f1\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi I""\cf0 , \cf3 ""2""\cf0 , \cf3 ""AA""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""CANSU YILDIRIM""\cf0 , \cf3 ""1""\cf0 , \cf3 ""ENG101 \u304?ngilizce I""\cf0 , \cf3 ""2""\cf0 , \cf3 ""BA""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""CANSU YILDIRIM""\cf0 , \cf3 ""1""\cf0 , \cf3 ""\u304?ST101 \u304?statistik I""\cf0 , \cf3 ""5""\cf0 , \cf3 ""DD""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""CANSU YILDIRIM""\cf0 , \cf3 ""1""\cf0 , \cf3 ""\u304?ST103 Olas\u305?l\u305?k I""\cf0 , \cf3 ""5""\cf0 , \cf3 ""AA""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""CANSU YILDIRIM""\cf0 , \cf3 ""2""\cf0 , \cf3 ""ATA102 Atat\f1\'fcrk \f2\u304?lkeleri ve \u304?nk\u305?lap Tarihi II""\cf0 , \cf3 ""2""\cf0 , \cf3 ""CB""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""CANSU YILDIRIM""\cf0 , \cf3 ""2""\cf0 , \cf3 ""ENG102 \u304?ngilizce II""\cf0 , \cf3 ""2""\cf0 , \cf3 ""AA""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""CANSU YILDIRIM""\cf0 , \cf3 ""2""\cf0 , \cf3 ""\u304?ST104 Olas\u305?l\u305?k II""\cf0 , \cf3 ""5""\cf0 , \cf3 ""BB""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Rows.Add\cf2 (\cf3 ""CANSU YILDIRIM""\cf0 , \cf3 ""2""\cf0 , \cf3 ""\u304?ST106 Bilgisayar Programlamaya Giri\'ba""\cf0 , \cf3 ""4""\cf0 , \cf3 ""BA""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Width = Me.Width - DGV.Left - 50\par")
        RTF1.AppendLine("   DGV.AutoResizeRows\cf2 ()\cf0\par")
        RTF1.AppendLine("   DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        RTF1.AppendLine("   DGV.AllowUserToAddRows = \cf1 True\cf0\par")
        RTF1.AppendLine("   DGV.Columns\cf2 (\cf0 2\cf2 )\cf0 .Width = 500\par")
        RTF1.AppendLine("   DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        RTF1.AppendLine("   DGV.Columns\cf2 (\cf0 3\cf2 )\cf0 .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft\par")
        RTF1.AppendLine("   DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        RTF1.AppendLine("   \cf4 REM SATIR NUMARALARINI G\f1\'dcNCELLEME\par")
        RTF1.AppendLine("\cf0    DGV.TopLeftHeaderCell.Value = \cf3 ""SIRA""\cf0\par")
        RTF1.AppendLine("   DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight\par")
        RTF1.AppendLine("   \cf1 For\cf0  R = 0 \cf1 To\cf0  DGV.Rows.Count - 1\par")
        RTF1.AppendLine("    DGV.Rows\cf2 (\cf0 R\cf2 )\cf0 .HeaderCell.Value = \cf2 (\cf0 R + 1\cf2 )\cf0 .ToString\par")
        RTF1.AppendLine("   \cf1 Next\cf0\par")
        RTF1.AppendLine("   DGV.RowHeadersWidth = 90\par")
        RTF1.AppendLine("   \cf1 If\cf0  DGV.Rows.Count > 0 \cf1 Then\cf0\par")
        RTF1.AppendLine("    DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        RTF1.AppendLine("   \cf1 End If\cf0\par")
        RTF1.AppendLine("  \cf1 End Sub\cf0\par")
        RTF1.AppendLine("\par")
        ' DGV2_SETUP is reproduced here.
        RTF1.AppendLine("  \cf1 Sub\cf0  DGV2_SETUP\cf2 ()\cf0\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  DGV As DataGridView = DataGridView2\par")
        RTF1.AppendLine("   DGV.Columns.Clear\cf2 ()\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""\'d6\f2\u286?RENC\u304? ADI""\cf0 , \cf3 ""\f1\'d6\f2\u286?RENC\u304? ADI""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""TOPLAM KRED\u304?XHARF\f1\'c7ARPANI""\cf0 , \cf3 ""TOPLAM KRED\f2\u304?XHARF\f1\'c7ARPANI""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""TOPLAM KRED\f2\u304?""\cf0 , \cf3 ""TOPLAM KRED\u304?""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.Columns.Add\cf2 (\cf3 ""GENEL ORTALAMA""\cf0 , \cf3 ""GENEL ORTALAMA""\cf2 )\cf0\par")
        RTF1.AppendLine("   DGV.RowTemplate.MinimumHeight = 32\par")
        RTF1.AppendLine("   DGV.Width = Me.Width - DGV.Left - 50\par")
        RTF1.AppendLine("   DGV.Height = Me.Height - DGV.Top - 50\par")
        RTF1.AppendLine("   DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        RTF1.AppendLine("   DGV.AllowUserToAddRows = False\par")
        RTF1.AppendLine("   DGV.Columns\cf2 (\cf0 0\cf2 )\cf0 .Width = 250\par")
        RTF1.AppendLine("   DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        RTF1.AppendLine("   DGV.Columns\cf2 (\cf0 3\cf2 )\cf0 .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft\par")
        RTF1.AppendLine("   DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        RTF1.AppendLine("   \cf4 REM SATIR NUMARALARINI G\f1\'dcNCELLEME\par")
        RTF1.AppendLine("\cf0    DGV.TopLeftHeaderCell.Value = \cf3 ""SIRA""\cf0\par")
        RTF1.AppendLine("   DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight\par")
        RTF1.AppendLine("   \cf1 For\cf0  R = 0 \cf1 To\cf0  DGV.Rows.Count - 1\par")
        RTF1.AppendLine("    DGV.Rows\cf2 (\cf0 R\cf2 )\cf0 .HeaderCell.Value = \cf2 (\cf0 R + 1\cf2 )\cf0 .ToString\par")
        RTF1.AppendLine("   \cf1 Next\cf0\par")
        RTF1.AppendLine("   DGV.RowHeadersWidth = 90\par")
        RTF1.AppendLine("   \cf1 If\cf0  DGV.Rows.Count > 0 \cf1 Then\cf0\par")
        RTF1.AppendLine("    DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        RTF1.AppendLine("   \cf1 End If\cf0\par")
        RTF1.AppendLine("  \cf1 End Sub\cf0\par")
        RTF1.AppendLine("\par")
        ' HARFNOTU_SAYISI is reproduced here, with its grade table.
        RTF1.AppendLine("  \cf1 Function\cf0  HARFNOTU_SAYISI\cf2 (\cf1 ByVal\cf0  harfnotu\cf2 )\cf1  As\cf0  Double\par")
        RTF1.AppendLine("   \cf4 REM HARF NOTLARINI \'c7ARPANLARINA \'c7EV\f2\u304?R\u304?R\par")
        RTF1.AppendLine("\cf0    \cf1 On Error Resume Next\cf0\par")
        RTF1.AppendLine("   harfnotu = UCase\cf2 (\cf0 harfnotu\cf2 )\cf0\par")
        RTF1.AppendLine("   \cf1 Dim\cf0  HARFKATSAYISI As Double = 0\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""AA""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 4\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""AB""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 3.7\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""BA""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 3.3\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""BB""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 3\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""BC""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 2.7\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""CB""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 2.3\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""CC""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 2\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""DC""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 1.5\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""DD""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 1\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""FF""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 0\par")
        RTF1.AppendLine("   \cf1 If\cf0  harfnotu = \cf3 ""YT""\cf0  \cf1 Then\cf0  HARFKATSAYISI = 0\par")
        RTF1.AppendLine("   Return HARFKATSAYISI\par")
        RTF1.AppendLine("  \cf1 End\cf0  \cf1 Function\cf0\par")
        RTF1.AppendLine("\par")
        RTF1.AppendLine("\cf1 End Class\cf0\par")
        RTF1.AppendLine("\f0\lang1055\par")
        ' This brace closes the group opened by {\rtf1 on the first line; without it the RTF text
        ' would not parse.
        RTF1.AppendLine("}")
        ' Assigning Rtf parses the whole string at once, and malformed RTF raises an
        ' ArgumentException here, so every escape and brace above must stay balanced.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = RTF1.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1
        ' The default file name offered for saving is this form's Name followed by ".DOC".
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' Passes this form's Name to the receiving form's FORM_CALL member.
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' KODGÖSTER_KOPYALANIR is reached through its default form instance; Show opens it without
        ' blocking, so this form stays usable while the listing is open.
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
End Class
