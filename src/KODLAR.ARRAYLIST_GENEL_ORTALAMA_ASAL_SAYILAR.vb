' Holds sample Windows Forms programs as text. Each function builds a
' Microsoft.VisualBasic.Collection whose items are one-element string arrays, one item per source
' line, with the sample's title as the first item. Nothing in the stored text is compiled or run
' here; a caller reads the items in order, starting at index 1, to get the title and then the
' lines. The first sample computes weighted grade averages per student from a grid and shows them
' sorted, and the second lists the numbers up to 1000 that pass a trial-division prime test, in
' descending order. The two functions share no state and can be called in any order.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the result in the function-name variable, which VB returns implicitly at End
    ''' Function, so every Add below goes straight into the returned collection.
    ''' </summary>
    Function ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA() As Microsoft.VisualBasic.Collection
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA = New Microsoft.VisualBasic.Collection
        ' The first item is the sample's title rather than code; the stored source lines start at
        ' item 2 of this 1-based collection.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Public Class Form1"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Me.Text = ""ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA"""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Me.AutoScaleMode = AutoScaleMode.None"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Me.Font = New Font(""ARIAL"", 14)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Me.WindowState = FormWindowState.Maximized"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Button1.Text = ""TÜMÜNÜ HESAPLA"""})
        ' Order matters in the stored Form_Load: NOTLARI_YÜKLE must fill DataGridView1 before the
        ' average and combo box routines read its rows, because both read the grid and not the
        ' data list.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"NOTLARI_YÜKLE()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim DGV1 As DataGridView = DataGridView1"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Width = Me.Width - DGV1.Left - 50"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        ' This line is kept commented out in the stored text, so DataGridView1 still shows its
        ' empty new-row line; that row's cells are Nothing and are filtered out later by the İSİM
        ' <> "" test, since VB treats Nothing as equal to an empty string.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'DGV1.AllowUserToAddRows = False"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim DGV2 As DataGridView = DataGridView2"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV2.Width = Me.Width - DGV2.Left - 50"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV2.Height = Me.Height - DGV2.Top - 50"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV2.AllowUserToAddRows = False"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Columns(2).Width = 500"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Sub"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        ' Each grid row is copied into its own ArrayList of cell values, giving index access
        ' R(0)..R(4) in column order: name, term, course, AKTS, letter grade.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim A1, A2 As New ArrayList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"For Each R As DataGridViewRow In DataGridView1.Rows"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A2 = New ArrayList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A2.Add(C.Value)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Next C"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(A2)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Next R"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ' Grouping by name collapses repeated rows, so each student appears once in the combo box;
        ' DisplayMember "İSİM" shows the key of each group.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim İSİMLER = From R As ArrayList In A1"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Select İSİM = R(0)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Where İSİM <> """""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Group By İSİM Into Group"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"ComboBox1.DisplayMember = ""İSİM"""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"ComboBox1.DataSource = İSİMLER.ToList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Sub"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Sub"})
        ' Same pipeline as the all-students routine further down, but with an extra filter on
        ' ComboBox1.Text, so the result grid holds at most one row for the selected student.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Private Sub COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"REM DataGridView1 SATIRLARINI ARRAYLIST OLARAK HAZIRLAMA"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim A1, A2 As New ArrayList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"For Each R As DataGridViewRow In DataGridView1.Rows"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A2 = New ArrayList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A2.Add(C.Value)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Next C"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(A2)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Next R"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim dt2 = From R As ArrayList In A1"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Select İSİM = R(0),"})
        ' AKTS is parsed with CDbl, which follows the current culture; a value such as "5,2" reads
        ' as 5.2 only where the comma is the decimal separator.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"AKTS = CDbl(R(3)),"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Where İSİM <> """" And İSİM = ComboBox1.Text"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Group By İSİM Into Group"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Select New With {"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"İSİM,"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ' Weighted average = sum of AKTS times grade factor, divided by sum of AKTS, rounded to 4
        ' places. For AYŞE YILMAZ: (2*2.7 + 2*1 + 5*2) / (2+2+5) = 17.4/9 = 1.9333.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"}"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'DataGridView2.DataSource = DT2.ToList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Sorting descending by ORTALAMA puts the highest average first; ToList turns the query
        ' into a list the grid can bind to.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Sub"})
        ' The button reruns the full calculation over the current grid contents, so edits made in
        ' DataGridView1 show up in DataGridView2.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Sub"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ' Builds one row per student over every non-empty name, with the totals and the average.
        ' With the sample data, if "5,2" reads as 5.2, MEHMET DEMİR gets (2*4 + 2*4 + 5.2*2.3) /
        ' 9.2 = 27.96/9.2 = 3.0391, ahead of AYŞE YILMAZ at 1.9333.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Private Sub A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"REM DataGridView1 SATIRLARINI ARRAYLIST OLARAK HAZIRLAMA"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim A1, A2 As New ArrayList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"For Each R As DataGridViewRow In DataGridView1.Rows"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A2 = New ArrayList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A2.Add(C.Value)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Next C"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(A2)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Next R"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim dt2 = From R As ArrayList In A1"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Select İSİM = R(0),"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"AKTS = CDbl(R(3)),"})
        ' Select runs before Where, so these casts also run for the empty new-row line; CDbl of
        ' Nothing gives 0 and the grade lookup returns 0, so that row does not stop the query
        ' before it is filtered out.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Where İSİM <> """""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Group By İSİM Into Group"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Select New With {"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"İSİM,"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"}"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'DataGridView2.DataSource = DT2.ToList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Sub"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ' Rebuilds the five grid columns and reloads the fixed rows; clearing the columns first
        ' keeps repeated calls from adding duplicates.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Sub NOTLARI_YÜKLE()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim DGV1 As DataGridView = DataGridView1"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Columns.Clear()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Columns.Add(""AD SOYAD"", ""AD SOYAD"")"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Columns.Add(""DÖNEM"", ""DÖNEM"")"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Columns.Add(""DERS KODU VE ADI"", ""DERS KODU VE ADI"")"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Columns.Add(""AKTS"", ""AKTS"")"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Columns.Add(""HARF NOTU"", ""HARF NOTU"")"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim A1 As New ArrayList"})
        ' Each row lists its values in the same order as the columns added above, since Rows.Add
        ' places array items by position.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(New ArrayList({""AYŞE YILMAZ"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BC""}))"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(New ArrayList({""AYŞE YILMAZ"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD""}))"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(New ArrayList({""AYŞE YILMAZ"", ""1"", ""İST101 İstatistik I"", ""5"", ""CC""}))"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(New ArrayList({""MEHMET DEMİR"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA""}))"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(New ArrayList({""MEHMET DEMİR"", ""1"", ""ENG101 İngilizce I"", ""2"", ""AA""}))"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"A1.Add(New ArrayList({""MEHMET DEMİR"", ""1"", ""İST101 İstatistik I"", ""5,2"", ""CB""}))"})
        ' Rows are cleared before adding, so the grid only holds this fixed list after each call.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Rows.Clear()"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"For Each R As ArrayList In A1"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"DGV1.Rows.Add(R.ToArray)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Next"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ' This commented-out block would add factor and product columns at indexes 5 and 6, right
        ' after the five columns above.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'DGV1.Columns.Add(""HARF ÇARPAN"", ""HARF ÇARPAN"")"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'For Each R As DataGridViewRow In DGV1.Rows"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"' R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'Next"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'DGV1.Columns.Add(""AKTS X HARFÇARPANI"", ""AKTS X HARFÇARPANI"")"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'For Each R As DataGridViewRow In DGV1.Rows"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"' R.Cells(6).Value = R.Cells(3).Value * HARFNOTU_SAYISI(R.Cells(4).Value)"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"'Next"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Sub"})
        ' Maps a two-letter grade to its factor on a 4-point scale. The input is upper-cased
        ' first, so "bc" gives 2.7 as "BC" does. Any text not in the list, including "FF" and
        ' "YT", gives 0, and its AKTS still counts in the sum the average is divided by.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"On Error Resume Next"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"harfnotu = UCase(harfnotu)"})
        ' Starts at 0 so an unmatched grade falls through every If and returns 0.
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Dim HARFKATSAYISI As Double = 0"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""AA"" Then HARFKATSAYISI = 4"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""AB"" Then HARFKATSAYISI = 3.7"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""BA"" Then HARFKATSAYISI = 3.3"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""BB"" Then HARFKATSAYISI = 3"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""BC"" Then HARFKATSAYISI = 2.7"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""CB"" Then HARFKATSAYISI = 2.3"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""CC"" Then HARFKATSAYISI = 2"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""DC"" Then HARFKATSAYISI = 1.5"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""DD"" Then HARFKATSAYISI = 1"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""FF"" Then HARFKATSAYISI = 0"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"If harfnotu = ""YT"" Then HARFKATSAYISI = 0"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"Return HARFKATSAYISI"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Function"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {"End Class"})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
        ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA.Add(New String() {""})
    End Function
    ''' <summary>
    ''' Returns the collection as Object, so a caller must cast it to Collection to read the items
    ''' by index.
    ''' </summary>
    Function ASAL_SAYILAR_VE_SIRALAMA() As Object
        Dim e As New Microsoft.VisualBasic.Collection
        ' As in the first function, item 1 is the title and the stored code lines start at item 2.
        e.Add(New String() {"ASAL_SAYILAR_VE_SIRALAMA"})
        e.Add(New String() {"Public Class Form1"})
        e.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        e.Add(New String() {"REM ASAL SAYILAR"})
        e.Add(New String() {"Dim A1 As New ArrayList"})
        e.Add(New String() {"Dim ASALMI As Boolean = True"})
        ' 1 is added by hand before the loop, so the stored list contains 1 even though the loop
        ' only tests numbers from 2.
        e.Add(New String() {"A1.Add(1)"})
        e.Add(New String() {"For L = 2 To 1000"})
        e.Add(New String() {"ASALMI = True"})
        ' Tries every divisor from L-1 down to 2. For L = 2 the range 1 To 2 Step -1 is empty, so
        ' 2 stays marked prime. For L = 9, M = 3 divides it and the flag turns False.
        e.Add(New String() {"For M = L - 1 To 2 Step -1"})
        ' The loop does not stop at the first divisor, so each L costs about L-2 divisions; the
        ' flag just stays False once set.
        e.Add(New String() {"If L Mod M = 0 Then"})
        e.Add(New String() {"ASALMI = False"})
        e.Add(New String() {"End If"})
        e.Add(New String() {"Next M"})
        e.Add(New String() {"If ASALMI = True Then A1.Add(L)"})
        e.Add(New String() {"Next L"})
        ' The values are added in ascending order already; Sort followed by Reverse leaves them
        ' largest first, from 997 down to 1.
        e.Add(New String() {"A1.Sort()"})
        e.Add(New String() {"A1.Reverse()"})
        ' ToArray gives the ListBox a fixed array copy of the values, so later changes to A1 do
        ' not reach the list.
        e.Add(New String() {"ListBox1.DataSource = A1.ToArray"})
        e.Add(New String() {"End Sub"})
        e.Add(New String() {"End Class"})
        Return e
    End Function
End Class
