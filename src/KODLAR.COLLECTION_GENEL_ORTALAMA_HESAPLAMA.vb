' Supplies, as data, the source text of a sample Windows Forms program that computes
' credit-weighted grade averages from a grade table. The single function builds a Collection whose
' first item holds the sample's title and whose later items each hold one line of Visual Basic
' text, in order, wrapped in a one-element string array. The generated program loads fixed student
' grades into DataGridView1 and turns each letter grade into a numeric factor. It then shows each
' student's total of credit times factor, total credit and rounded average in DataGridView2,
' either for all students or for the one chosen in ComboBox1.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    Public Function COLLECTION_GENEL_ORTALAMA_HESAPLAMA() As Collection

        ' Items are added in display order, so the order of the Add calls below is the order of
        ' the generated source lines, and an empty string stands for a blank line.
        Dim C As New Collection

        C.Add(New String() {"COLLECTION_GENEL_ORTALAMA_HESAPLAMA"})
        C.Add(New String() {"Public Class Form1"})
        C.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})

        C.Add(New String() {"Me.Text = ""COLLECTION_GENEL_ORTALAMA_HESAPLAMA"""})
        C.Add(New String() {"Me.AutoScaleMode = AutoScaleMode.None"})
        C.Add(New String() {"Me.Font = New Font(""ARIAL"", 14)"})
        C.Add(New String() {"Me.WindowState = FormWindowState.Maximized"})

        C.Add(New String() {""})
        C.Add(New String() {"Button1.Text = ""TÜMÜNÜ HESAPLA"""})
        ' The grade rows must be loaded here, before the calculation further down reads
        ' DataGridView1.
        C.Add(New String() {"NOTLARI_YÜKLE()"})
        C.Add(New String() {""})

        C.Add(New String() {"Dim DGV1 As DataGridView = DataGridView1"})
        ' Width is taken from the form size after it has been set to maximized, leaving a 50-pixel
        ' margin on the right.
        C.Add(New String() {"DGV1.Width = Me.Width - DGV1.Left - 50"})
        C.Add(New String() {"DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        C.Add(New String() {"'DGV1.AllowUserToAddRows = False"})

        C.Add(New String() {"Dim DGV2 As DataGridView = DataGridView2"})
        C.Add(New String() {"DGV2.Width = Me.Width - DGV2.Left - 50"})
        C.Add(New String() {"DGV2.Height = Me.Height - DGV2.Top - 50"})
        C.Add(New String() {"DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        C.Add(New String() {"DGV2.AllowUserToAddRows = False"})
        C.Add(New String() {""})
        ' This order matters: the table is filled first, then column 2 exists for the width
        ' change, and only then can the name list be built from its rows.
        C.Add(New String() {"C1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        C.Add(New String() {"DGV1.Columns(2).Width = 500"})
        C.Add(New String() {"COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        C.Add(New String() {"End Sub"})
        C.Add(New String() {""})

        C.Add(New String() {"Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        ' Each grid row is copied into its own ArrayList so the query below can read a cell by
        ' position, with column 0 holding the name.
        C.Add(New String() {"Dim A1, A2 As New ArrayList"})
        C.Add(New String() {"For Each R As DataGridViewRow In DataGridView1.Rows"})
        C.Add(New String() {"A2 = New ArrayList"})
        C.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        C.Add(New String() {"A2.Add(C.Value)"})
        C.Add(New String() {"Next C"})
        C.Add(New String() {"A1.Add(A2)"})
        C.Add(New String() {"Next R"})
        C.Add(New String() {""})
        ' Grouping by name leaves one entry per student, and the empty-name filter drops blank
        ' rows, such as the new-entry row that DataGridView1 keeps because AllowUserToAddRows
        ' stays on.
        C.Add(New String() {"Dim İSİMLER = From R As ArrayList In A1"})
        C.Add(New String() {"Select İSİM = R(0)"})
        C.Add(New String() {"Where İSİM <> """""})
        C.Add(New String() {"Group By İSİM Into Group"})
        C.Add(New String() {""})

        C.Add(New String() {"REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER"})
        C.Add(New String() {""})
        C.Add(New String() {"ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList"})
        ' DisplayMember names the grouping key property İSİM, so the list shows student names.
        C.Add(New String() {"ComboBox1.DisplayMember = ""İSİM"""})
        ' Binding the list selects its first name, which raises SelectedIndexChanged and so shows
        ' that student's average straight away.
        C.Add(New String() {"ComboBox1.DataSource = İSİMLER.ToList"})
        C.Add(New String() {"End Sub"})
        C.Add(New String() {"Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged"})
        C.Add(New String() {"COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        C.Add(New String() {"End Sub"})

        ' This is the same calculation as the all-students routine, with the extra condition that
        ' the name equals the text shown in ComboBox1.
        C.Add(New String() {"Private Sub COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        C.Add(New String() {"REM DataGridView1 SATIRLARINI |COLLECTION|ARRAYLIST| OLARAK HAZIRLAMA"})
        C.Add(New String() {"Dim C1 As New Collection, A1 As New ArrayList"})
        C.Add(New String() {"For Each R As DataGridViewRow In DataGridView1.Rows"})
        C.Add(New String() {"A1 = New ArrayList"})
        C.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        C.Add(New String() {"A1.Add(C.Value)"})
        C.Add(New String() {"Next C"})
        C.Add(New String() {"C1.Add(A1)"})
        C.Add(New String() {"Next R"})
        C.Add(New String() {""})
        C.Add(New String() {"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        C.Add(New String() {"Dim DT2 = From R As ArrayList In C1"})
        C.Add(New String() {"Select İSİM = R(0),"})
        C.Add(New String() {"AKTS = CDbl(R(3)),"})
        ' Column 3 holds the credit and column 4 the letter grade, so each row contributes credit
        ' times the grade factor. CDbl reads the credit text with the current culture.
        C.Add(New String() {"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        C.Add(New String() {"Where İSİM <> """" And İSİM = ComboBox1.Text"})
        C.Add(New String() {"Group By İSİM Into Group"})
        C.Add(New String() {"Select New With {"})
        C.Add(New String() {"İSİM,"})
        C.Add(New String() {".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        C.Add(New String() {".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ' Example for the first sample student: 2×2.7 + 2×1 + 5×2 = 17.4 and 2+2+5 = 9, so the
        ' average is 17.4/9 rounded to four places, 1.9333. A zero credit total divides Doubles,
        ' which gives NaN or Infinity instead of an error.
        C.Add(New String() {".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        C.Add(New String() {"}"})
        C.Add(New String() {"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        C.Add(New String() {"'DataGridView2.DataSource = DT2.ToList"})
        C.Add(New String() {"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Sorting by average in descending order puts the highest average at the top.
        C.Add(New String() {"DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        C.Add(New String() {"End Sub"})
        C.Add(New String() {"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        ' The button recomputes the table for every student regardless of the ComboBox selection.
        C.Add(New String() {"C1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        C.Add(New String() {"End Sub"})
        C.Add(New String() {""})
        C.Add(New String() {"Private Sub C1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        C.Add(New String() {"REM DataGridView1 SATIRLARINI |COLLECTION|ARRAYLIST| OLARAK HAZIRLAMA"})
        C.Add(New String() {"Dim C1 As New Collection, A1 As New ArrayList"})
        C.Add(New String() {"For Each R As DataGridViewRow In DataGridView1.Rows"})
        C.Add(New String() {"A1 = New ArrayList"})
        C.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        C.Add(New String() {"A1.Add(C.Value)"})
        C.Add(New String() {"Next C"})
        C.Add(New String() {"C1.Add(A1)"})
        C.Add(New String() {"Next R"})
        C.Add(New String() {""})
        C.Add(New String() {"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        ' Same query as the per-student one but without the name condition, so each student gets
        ' one result row.
        C.Add(New String() {"Dim DT2 = From R As ArrayList In C1"})
        C.Add(New String() {"Select İSİM = R(0),"})
        C.Add(New String() {"AKTS = CDbl(R(3)),"})
        C.Add(New String() {"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        C.Add(New String() {"Where İSİM <> """""})
        C.Add(New String() {"Group By İSİM Into Group"})
        C.Add(New String() {"Select New With {"})
        C.Add(New String() {"İSİM,"})
        C.Add(New String() {".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        C.Add(New String() {".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        C.Add(New String() {".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        C.Add(New String() {"}"})
        C.Add(New String() {"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        C.Add(New String() {"'DataGridView2.DataSource = DT2.ToList"})
        C.Add(New String() {"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        C.Add(New String() {"DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        C.Add(New String() {""})
        C.Add(New String() {"End Sub"})
        C.Add(New String() {""})

        ' The five columns are recreated in a fixed order, and the queries depend on that order:
        ' name 0, term 1, course 2, credit 3, letter grade 4.
        C.Add(New String() {"Sub NOTLARI_YÜKLE()"})

        C.Add(New String() {"Dim DGV1 As DataGridView = DataGridView1"})
        C.Add(New String() {"DGV1.Columns.Clear()"})
        C.Add(New String() {"DGV1.Columns.Add(""AD SOYAD"", ""AD SOYAD"")"})
        C.Add(New String() {"DGV1.Columns.Add(""DÖNEM"", ""DÖNEM"")"})
        C.Add(New String() {"DGV1.Columns.Add(""DERS KODU VE ADI"", ""DERS KODU VE ADI"")"})
        C.Add(New String() {"DGV1.Columns.Add(""AKTS"", ""AKTS"")"})
        C.Add(New String() {"DGV1.Columns.Add(""HARF NOTU"", ""HARF NOTU"")"})
        C.Add(New String() {""})

        C.Add(New String() {"Dim C1 As New Collection"})
        ' Each sample row holds name, term, course, credit as text and letter grade, in column
        ' order.
        C.Add(New String() {"C1.Add(New ArrayList({""DENİZ ARSLAN"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BC""}))"})
        C.Add(New String() {"C1.Add(New ArrayList({""DENİZ ARSLAN"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD""}))"})
        C.Add(New String() {"C1.Add(New ArrayList({""DENİZ ARSLAN"", ""1"", ""İST101 İstatistik I"", ""5"", ""CC""}))"})

        C.Add(New String() {"C1.Add(New ArrayList({""EMRE TAŞ"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA""}))"})
        C.Add(New String() {"C1.Add(New ArrayList({""EMRE TAŞ"", ""1"", ""ENG101 İngilizce I"", ""2"", ""AA""}))"})
        ' This credit uses a comma as its decimal mark. Under a culture that reads it as 5.2, the
        ' second student's average is (8 + 8 + 5.2×2.3)/9.2 = 27.96/9.2, which rounds to 3.0391.
        C.Add(New String() {"C1.Add(New ArrayList({""EMRE TAŞ"", ""1"", ""İST101 İstatistik I"", ""5,2"", ""CB""}))"})

        ' Existing rows are cleared so that reloading does not duplicate the sample grades.
        C.Add(New String() {"DGV1.Rows.Clear()"})
        C.Add(New String() {""})
        C.Add(New String() {"For Each R As ArrayList In C1"})
        C.Add(New String() {"DGV1.Rows.Add(R.ToArray)"})
        C.Add(New String() {"Next"})
        C.Add(New String() {""})

        ' These commented lines would add derived columns at positions 5 and 6, after the five
        ' loaded ones.
        C.Add(New String() {"'DGV1.Columns.Add(""HARF ÇARPAN"", ""HARF ÇARPAN"")"})
        C.Add(New String() {"'For Each R As DataGridViewRow In DGV1.Rows"})
        C.Add(New String() {"' R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)"})
        C.Add(New String() {"'Next"})

        C.Add(New String() {"'DGV1.Columns.Add(""AKTS X HARFÇARPANI"", ""AKTS X HARFÇARPANI"")"})
        C.Add(New String() {"'For Each R As DataGridViewRow In DGV1.Rows"})
        C.Add(New String() {"' R.Cells(6).Value = R.Cells(3).Value * HARFNOTU_SAYISI(R.Cells(4).Value)"})
        C.Add(New String() {"'Next"})

        C.Add(New String() {"End Sub"})

        ' The parameter has no type, so it accepts a cell value. Upper-casing lets lowercase
        ' grades match, and any grade not listed keeps the starting factor of 0.
        C.Add(New String() {"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        C.Add(New String() {"On Error Resume Next"})
        C.Add(New String() {"harfnotu = UCase(harfnotu)"})
        C.Add(New String() {"Dim HARFKATSAYISI As Double = 0"})
        C.Add(New String() {"If harfnotu = ""AA"" Then HARFKATSAYISI = 4"})
        C.Add(New String() {"If harfnotu = ""AB"" Then HARFKATSAYISI = 3.7"})
        C.Add(New String() {"If harfnotu = ""BA"" Then HARFKATSAYISI = 3.3"})
        C.Add(New String() {"If harfnotu = ""BB"" Then HARFKATSAYISI = 3"})
        C.Add(New String() {"If harfnotu = ""BC"" Then HARFKATSAYISI = 2.7"})
        C.Add(New String() {"If harfnotu = ""CB"" Then HARFKATSAYISI = 2.3"})
        C.Add(New String() {"If harfnotu = ""CC"" Then HARFKATSAYISI = 2"})
        C.Add(New String() {"If harfnotu = ""DC"" Then HARFKATSAYISI = 1.5"})
        C.Add(New String() {"If harfnotu = ""DD"" Then HARFKATSAYISI = 1"})
        C.Add(New String() {"If harfnotu = ""FF"" Then HARFKATSAYISI = 0"})
        ' YT also maps to 0, so its credit still counts in the total credit and lowers the average
        ' like FF.
        C.Add(New String() {"If harfnotu = ""YT"" Then HARFKATSAYISI = 0"})
        C.Add(New String() {"Return HARFKATSAYISI"})
        C.Add(New String() {"End Function"})


        C.Add(New String() {""})
        C.Add(New String() {"End Class"})

        ' Callers receive the title first and the source lines after it.
        Return C

    End Function

End Class
