' Each function builds and returns a Collection of one-element string arrays that together hold
' the source text of a small sample program; the program itself is never run here. The first
' element is always the sample's title and the rest are its code lines in order, with doubled
' quotes inside the literals becoming single quotes in the stored text. The two grid samples load
' student course rows (name, term, course, AKTS credit, letter grade) into DataGridView1. They
' then use LINQ grouping by student name to show per-student results in DataGridView2.
' HARFNOTU_SAYISI and STRING_REVERSE_JOIN hold a grade-to-coefficient helper and a string reversal
' example.
Partial Public Class KODLAR
    Inherits Form

    ''' <summary>
    ''' The stored sample fills six rows and groups them by name over the AKTS column, so each of
    ''' the two students gets TOPLAM 9 (2+2+5), ORTALAMA 3, MIN 2 and MAX 5.
    ''' </summary>
    Function DGV1_SUM_COUNT_AVERAGE_MIN_MAX() As Collection
        Dim KOD As New Collection
        ' The title comes first, so a reader of the Collection can take item 1 as the label and
        ' the remaining items as the code lines.
        KOD.Add({"DGV1_SUM_COUNT_AVERAGE_MIN_MAX"})
        KOD.Add({"Public Class Form1"})
        KOD.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        KOD.Add({"Me.Text = ""DGV1_SUM_COUNT_AVERAGE_MIN_MAX"""})
        KOD.Add({"Me.AutoScaleMode = AutoScaleMode.None"})
        KOD.Add({"Me.Font = New Font(""ARIAL"", 14)"})
        KOD.Add({"Me.WindowState = FormWindowState.Maximized"})
        KOD.Add({"Dim DGV As DataGridView = DataGridView1"})
        KOD.Add({"DGV.Width = Me.Width - DGV.Left - 50"})
        KOD.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        KOD.Add({"DGV.AllowUserToAddRows = False"})
        ' One variable is reused for both grids: the first block sizes DataGridView1, and after
        ' this reassignment the same lines size DataGridView2, which also gets a height.
        KOD.Add({"DGV = DataGridView2"})
        KOD.Add({"DGV.Width = Me.Width - DGV.Left - 50"})
        KOD.Add({"DGV.Height = Me.Height - DGV.Top - 50"})
        KOD.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        KOD.Add({"DGV.AllowUserToAddRows = False"})
        KOD.Add({""})
        KOD.Add({"DGV1_SUM_COUNT_AVERAGE_MIN_MAX()"})
        KOD.Add({"End Sub"})
        KOD.Add({"Private Sub DGV1_SUM_COUNT_AVERAGE_MIN_MAX()"})
        KOD.Add({"Dim DGV As DataGridView = DataGridView1"})
        KOD.Add({"DGV.Columns.Clear()"})
        KOD.Add({"DGV.Columns.Add(""AD SOYAD"", ""AD SOYAD"")"})
        KOD.Add({"DGV.Columns.Add(""DÖNEM"", ""DÖNEM"")"})
        KOD.Add({"DGV.Columns.Add(""DERS KODU VE ADI"", ""DERS KODU VE ADI"")"})
        KOD.Add({"DGV.Columns.Add(""AKTS"", ""AKTS"")"})
        KOD.Add({"DGV.Columns.Add(""HARF NOTU"", ""HARF NOTU"")"})
        KOD.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        KOD.Add({"DGV.Rows.Add(""AYŞE DEMİR"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BC"")"})
        KOD.Add({"DGV.Rows.Add(""AYŞE DEMİR"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD"")"})
        KOD.Add({"DGV.Rows.Add(""AYŞE DEMİR"", ""1"", ""İST101 İstatistik I"", ""5"", ""CC"")"})
        KOD.Add({"DGV.Rows.Add(""MEHMET YILDIZ"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA"")"})
        KOD.Add({"DGV.Rows.Add(""MEHMET YILDIZ"", ""1"", ""ENG101 İngilizce I"", ""2"", ""AA"")"})
        KOD.Add({"DGV.Rows.Add(""MEHMET YILDIZ"", ""1"", ""İST101 İstatistik I"", ""5"", ""CB"")"})
        KOD.Add({""})
        ' Cell 3 holds text such as "2", so CDbl turns it into a number before the aggregates run.
        KOD.Add({"Dim dt2 = From R As DataGridViewRow In DataGridView1.Rows"})
        KOD.Add({"Select AD_SOYAD = R.Cells(0).Value, S2 = R.Cells(2).Value, S3 = CDbl(R.Cells(3).Value)"})
        KOD.Add({"Group By AD_SOYAD Into Group"})
        KOD.Add({"Select New With {"})
        KOD.Add({"AD_SOYAD,"})
        KOD.Add({".TOPLAM = Group.Sum(Function(x) x.S3),"})
        ' In the predicate form of Count, each S3 is treated as a Boolean, so only rows with a
        ' nonzero AKTS are counted; all six sample values are nonzero, giving 3 per student.
        KOD.Add({".ADET = Group.Count(Function(x) x.S3),"})
        KOD.Add({".ORTALAMA = Group.Average(Function(x) x.S3),"})
        KOD.Add({".MIN = Group.Min(Function(x) x.S3),"})
        KOD.Add({".MAX = Group.Max(Function(x) x.S3)"})
        KOD.Add({"}"})
        KOD.Add({"DataGridView2.Columns.Clear()"})
        ' The anonymous-type list is bound directly, and the grid creates one column per property
        ' (AD_SOYAD, TOPLAM, ADET, ORTALAMA, MIN, MAX).
        KOD.Add({"DataGridView2.DataSource = dt2.ToList"})
        KOD.Add({""})
        KOD.Add({"End Sub"})
        KOD.Add({"End Class"})
        Return KOD
    End Function
    ''' <summary>
    ''' In the stored sample, Form1_Load must call NOTLARI_YÜKLE first, because the average query,
    ''' the Columns(2) width and the ComboBox name list all read rows and columns that NOTLARI_YÜKLE
    ''' creates.
    ''' </summary>
    Function DGV1_GENEL_ORTALAMA_HESAPLAMA() As Collection
        Dim KOD As New Collection
        KOD.Add({"DGV1_GENEL_ORTALAMA_HESAPLAMA"})
        KOD.Add({"Public Class Form1"})
        KOD.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        KOD.Add({"Me.Text = ""DGV1_GENEL_ORTALAMA_HESAPLAMA"""})
        KOD.Add({"Me.AutoScaleMode = AutoScaleMode.None"})
        KOD.Add({"Me.Font = New Font(""ARIAL"", 14)"})
        KOD.Add({"Me.WindowState = FormWindowState.Maximized"})
        KOD.Add({""})
        KOD.Add({"Button1.Text = ""TÜMÜNÜ HESAPLA"""})
        KOD.Add({"NOTLARI_YÜKLE()"})
        KOD.Add({""})
        KOD.Add({"Dim DGV1 As DataGridView = DataGridView1"})
        KOD.Add({"DGV1.Width = Me.Width - DGV1.Left - 50"})
        KOD.Add({"DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        ' Left commented out in the stored text, so DataGridView1 keeps its empty new-row line.
        ' The queries below drop that line through their Where İSİM <> "" test, since an empty
        ' cell compares equal to "".
        KOD.Add({"'DGV1.AllowUserToAddRows = False"})
        KOD.Add({"Dim DGV2 As DataGridView = DataGridView2"})
        KOD.Add({"DGV2.Width = Me.Width - DGV2.Left - 50"})
        KOD.Add({"DGV2.Height = Me.Height - DGV2.Top - 50"})
        KOD.Add({"DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        KOD.Add({"DGV2.AllowUserToAddRows = False"})
        KOD.Add({""})
        KOD.Add({"DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        KOD.Add({"DGV1.Columns(2).Width = 500"})
        KOD.Add({"COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        KOD.Add({"End Sub"})
        KOD.Add({"Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        KOD.Add({""})
        ' Grouping by name yields one item per distinct student. Binding it with DisplayMember
        ' "İSİM" shows each name once in the drop-down.
        KOD.Add({"Dim İSİMLER = From R As DataGridViewRow In DataGridView1.Rows"})
        KOD.Add({"Select İSİM = R.Cells(0).Value"})
        KOD.Add({"Where İSİM <> """""})
        KOD.Add({"Group By İSİM Into Group"})
        KOD.Add({""})
        KOD.Add({"REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER"})
        KOD.Add({"ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList"})
        KOD.Add({"ComboBox1.DisplayMember = ""İSİM"""})
        KOD.Add({"ComboBox1.DataSource = İSİMLER.ToList"})
        KOD.Add({"End Sub"})
        KOD.Add({""})
        KOD.Add({"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        KOD.Add({"DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        KOD.Add({"End Sub"})
        KOD.Add({""})
        KOD.Add({"Private Sub DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        KOD.Add({"REM LINQ SQL İLE GENEL ORTALAMA HESAPLAMA"})
        KOD.Add({""})
        KOD.Add({"Dim dt2 = From R As DataGridViewRow In DataGridView1.Rows"})
        KOD.Add({"Select İSİM = R.Cells(0).Value,"})
        KOD.Add({"AKTS = CDbl(R.Cells(3).Value),"})
        ' Each row contributes AKTS times the grade coefficient. For AYŞE DEMİR that is 2×2.7 +
        ' 2×1 + 5×2 = 17.4 over 9 credits.
        KOD.Add({"TOPLAM_AKTSXHARFÇARPAN = CDbl(R.Cells(3).Value) * HARFNOTU_SAYISI(R.Cells(4).Value)"})
        KOD.Add({"Where İSİM <> """""})
        KOD.Add({"Group By İSİM Into Group"})
        KOD.Add({"Select New With {"})
        KOD.Add({"İSİM,"})
        KOD.Add({".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        KOD.Add({".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ' The weighted average is the sum of credit×coefficient divided by total credits, rounded
        ' to 4 places. For MEHMET YILDIZ, 8 + 8 + 5.2×2.3 = 27.96 over 9.2 credits gives 3.0391,
        ' and AYŞE DEMİR gets 17.4/9 = 1.9333.
        KOD.Add({".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        KOD.Add({"}"})
        KOD.Add({""})
        KOD.Add({"'DataGridView2.DataSource = DT2.ToList"})
        KOD.Add({"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Sorting descending puts the highest average first, so MEHMET YILDIZ (3.0391) appears
        ' above AYŞE DEMİR (1.9333).
        KOD.Add({"DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        KOD.Add({""})
        KOD.Add({"End Sub"})
        KOD.Add({""})
        KOD.Add({"Sub NOTLARI_YÜKLE()"})
        KOD.Add({"Dim DGV1 As DataGridView = DataGridView1"})
        KOD.Add({"DGV1.Columns.Clear()"})
        KOD.Add({"DGV1.Columns.Add(""AD SOYAD"", ""AD SOYAD"")"})
        KOD.Add({"DGV1.Columns.Add(""DÖNEM"", ""DÖNEM"")"})
        KOD.Add({"DGV1.Columns.Add(""DERS KODU VE ADI"", ""DERS KODU VE ADI"")"})
        KOD.Add({"DGV1.Columns.Add(""AKTS"", ""AKTS"")"})
        KOD.Add({"DGV1.Columns.Add(""HARF NOTU"", ""HARF NOTU"")"})
        KOD.Add({""})
        KOD.Add({"DGV1.Rows.Add(""AYŞE DEMİR"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BC"")"})
        KOD.Add({"DGV1.Rows.Add(""AYŞE DEMİR"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD"")"})
        KOD.Add({"DGV1.Rows.Add(""AYŞE DEMİR"", ""1"", ""İST101 İstatistik I"", ""5"", ""CC"")"})
        KOD.Add({"DGV1.Rows.Add(""MEHMET YILDIZ"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA"")"})
        KOD.Add({"DGV1.Rows.Add(""MEHMET YILDIZ"", ""1"", ""ENG101 İngilizce I"", ""2"", ""AA"")"})
        ' The value "5,2" is converted by CDbl with the current culture's number format. It is
        ' therefore read as 5.2 only where the comma is the decimal separator, and that changes
        ' MEHMET YILDIZ's average.
        KOD.Add({"DGV1.Rows.Add(""MEHMET YILDIZ"", ""1"", ""İST101 İstatistik I"", ""5,2"", ""CB"")"})
        KOD.Add({""})
        KOD.Add({"'DGV1.Columns.Add(""HARF ÇARPAN"", ""HARF ÇARPAN"")"})
        KOD.Add({"'For Each R As DataGridViewRow In DGV1.Rows"})
        KOD.Add({"' R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)"})
        KOD.Add({"'Next"})
        KOD.Add({"'DGV1.Columns.Add(""AKTS X HARFÇARPANI"", ""AKTS X HARFÇARPANI"")"})
        KOD.Add({"'For Each R As DataGridViewRow In DGV1.Rows"})
        KOD.Add({"' R.Cells(6).Value = R.Cells(3).Value * HARFNOTU_SAYISI(R.Cells(4).Value)"})
        KOD.Add({"'Next"})
        KOD.Add({"End Sub"})
        KOD.Add({"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        ' Each If below is tested on its own rather than through ElseIf. A grade that matches none
        ' of them, including an empty cell, leaves the coefficient at 0.
        KOD.Add({"On Error Resume Next"})
        ' Upper-casing lets a lower-case entry such as "bc" match the "BC" test and get 2.7.
        KOD.Add({"harfnotu = UCase(harfnotu)"})
        KOD.Add({"Dim HARFKATSAYISI As Double = 0"})
        KOD.Add({"If harfnotu = ""AA"" Then HARFKATSAYISI = 4"})
        KOD.Add({"If harfnotu = ""AB"" Then HARFKATSAYISI = 3.7"})
        KOD.Add({"If harfnotu = ""BA"" Then HARFKATSAYISI = 3.3"})
        KOD.Add({"If harfnotu = ""BB"" Then HARFKATSAYISI = 3"})
        KOD.Add({"If harfnotu = ""BC"" Then HARFKATSAYISI = 2.7"})
        KOD.Add({"If harfnotu = ""CB"" Then HARFKATSAYISI = 2.3"})
        KOD.Add({"If harfnotu = ""CC"" Then HARFKATSAYISI = 2"})
        KOD.Add({"If harfnotu = ""DC"" Then HARFKATSAYISI = 1.5"})
        KOD.Add({"If harfnotu = ""DD"" Then HARFKATSAYISI = 1"})
        KOD.Add({"If harfnotu = ""FF"" Then HARFKATSAYISI = 0"})
        KOD.Add({"If harfnotu = ""YT"" Then HARFKATSAYISI = 0"})
        KOD.Add({"Return HARFKATSAYISI"})
        KOD.Add({"End Function"})
        KOD.Add({""})
        KOD.Add({"Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged"})
        KOD.Add({"DGV1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        KOD.Add({"End Sub"})
        KOD.Add({"Private Sub DGV1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        KOD.Add({"REM LINQ SQL İLE GENEL ORTALAMA HESAPLAMA"})
        KOD.Add({""})
        KOD.Add({"Dim dt2 = From R As DataGridViewRow In DataGridView1.Rows"})
        KOD.Add({"Select İSİM = R.Cells(0).Value,"})
        KOD.Add({"AKTS = CDbl(R.Cells(3).Value),"})
        KOD.Add({"TOPLAM_AKTSXHARFÇARPAN = CDbl(R.Cells(3).Value) * HARFNOTU_SAYISI(R.Cells(4).Value)"})
        ' This per-student version adds a filter on the name shown in ComboBox1, so DataGridView2
        ' is replaced with a single row for the chosen student each time the selection changes.
        KOD.Add({"Where İSİM <> """" And İSİM = ComboBox1.Text"})
        KOD.Add({"Group By İSİM Into Group"})
        KOD.Add({"Select New With {"})
        KOD.Add({"İSİM,"})
        KOD.Add({".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        KOD.Add({".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        KOD.Add({".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        KOD.Add({"}"})
        KOD.Add({""})
        KOD.Add({"'DataGridView2.DataSource = DT2.ToList"})
        KOD.Add({"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        KOD.Add({"DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        KOD.Add({""})
        KOD.Add({"End Sub"})
        KOD.Add({"End Class"})
        Return KOD
    End Function
    ''' <summary>
    ''' This holds the same grade-to-coefficient function text that is embedded in
    ''' DGV1_GENEL_ORTALAMA_HESAPLAMA, stored here on its own under its own title.
    ''' </summary>
    Function HARFNOTU_SAYISI() As Collection
        Dim KOD As New Collection
        KOD.Add({"HARFNOTU_SAYISI"})
        KOD.Add({"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        KOD.Add({"On Error Resume Next"})
        KOD.Add({"harfnotu = UCase(harfnotu)"})
        KOD.Add({"Dim HARFKATSAYISI As Double = 0"})
        KOD.Add({"If harfnotu = ""AA"" Then HARFKATSAYISI = 4"})
        KOD.Add({"If harfnotu = ""AB"" Then HARFKATSAYISI = 3.7"})
        KOD.Add({"If harfnotu = ""BA"" Then HARFKATSAYISI = 3.3"})
        KOD.Add({"If harfnotu = ""BB"" Then HARFKATSAYISI = 3"})
        KOD.Add({"If harfnotu = ""BC"" Then HARFKATSAYISI = 2.7"})
        KOD.Add({"If harfnotu = ""CB"" Then HARFKATSAYISI = 2.3"})
        KOD.Add({"If harfnotu = ""CC"" Then HARFKATSAYISI = 2"})
        KOD.Add({"If harfnotu = ""DC"" Then HARFKATSAYISI = 1.5"})
        KOD.Add({"If harfnotu = ""DD"" Then HARFKATSAYISI = 1"})
        KOD.Add({"If harfnotu = ""FF"" Then HARFKATSAYISI = 0"})
        KOD.Add({"If harfnotu = ""YT"" Then HARFKATSAYISI = 0"})
        KOD.Add({"Return HARFKATSAYISI"})
        KOD.Add({"End Function"})
        Return KOD
    End Function
    ''' <summary>
    ''' The stored snippet turns a word into a Char array, reverses it with LINQ, compares the two
    ''' as strings to test whether the word reads the same both ways, and joins the letters with
    ''' "|".
    ''' </summary>
    Function STRING_REVERSE_JOIN() As Collection
        Dim KOD As New Collection
        KOD.Add({"STRING_REVERSE_JOIN"})
        KOD.Add({"REM METİN HARFLERİNDEN DİZİ OLUŞTURMA"})
        ' Assigning a String to a Char array declaration splits it into its letters: K, A, B, A,
        ' K.
        KOD.Add({"Dim metin() As Char = ""KABAK"""})
        KOD.Add({"REM METİN HARLERİ DİZİSİNİ TERSİNE ÇEVİRME (LINQ)"})
        KOD.Add({"Dim metinters = metin.Reverse"})
        KOD.Add({"REM METİN TERSTENDE AYNI ÇIKIYOR MU? (TRUE/FALSE)"})
        ' Both sequences are rebuilt as strings before comparing. For "KABAK" the reversed text is
        ' also "KABAK", so TERSTENAYNI is True.
        KOD.Add({"Dim TERSTENAYNI As Boolean = New String(metin.ToArray) = New String(metinters.ToArray)"})
        KOD.Add({""})
        KOD.Add({"REM HARF DİZİLERİNİ YENİDEN METİNLERE ÇEVİRME"})
        ' Joining the reversed letters gives "K|A|B|A|K", and the line below gives the same text
        ' from the original order because the word is a palindrome.
        KOD.Add({"Dim METIN1 As String = String.Join(""|"", metinters)"})
        KOD.Add({"Dim METIN2 As String = String.Join(Of Char)(""|"", metin)"})
        Return KOD
    End Function
End Class
