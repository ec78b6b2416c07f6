' Builds Visual Basic source text for two DataTable examples and returns each listing as a
' Collection, where every item is a one-element String array holding one source line. Each
' function starts its collection with a title line equal to its own name, then adds a complete
' Form1 class. That Form1 fills a DataTable of student courses, with AKTS credits and letter
' grades, and binds it to DataGridView1. The first listing turns letter grades into numeric
' weights and uses LINQ grouping to compute an AKTS-weighted average per student, both for all
' students and for the one chosen in ComboBox1. The second listing shows the per-student sum,
' count, average, minimum and maximum of the AKTS column. The two functions share no state, and
' each call builds a new collection.
Partial Public Class KODLAR
    Inherits Form

    ''' <summary>
    ''' Items are added in the order the source lines should read, so inserting or moving a K.Add
    ''' call changes the emitted listing at that point. Doubled quotes inside each literal emit a
    ''' single quote character in the listing.
    ''' </summary>
    Function DT1_GENEL_ORTALAMA_HESAPLAMA() As Collection
        Dim K As New Collection

        ' The first item is a title equal to the function name, kept apart from the Form1 code
        ' that follows it.
        K.Add(New String() {"DT1_GENEL_ORTALAMA_HESAPLAMA"})

        K.Add(New String() {"Public Class Form1"})
        ' The emitted HARFNOTU_SAYISI upper-cases its argument and runs every If in turn. A grade
        ' not in the list, such as an empty cell, stays at 0, which is the same weight as FF and
        ' YT.
        K.Add(New String() {"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        K.Add(New String() {"On Error Resume Next"})
        K.Add(New String() {"harfnotu = UCase(harfnotu)"})
        K.Add(New String() {"Dim HARFKATSAYISI As Double = 0"})
        K.Add(New String() {"If harfnotu = ""AA"" Then HARFKATSAYISI = 4"})
        K.Add(New String() {"If harfnotu = ""AB"" Then HARFKATSAYISI = 3.7"})
        K.Add(New String() {"If harfnotu = ""BA"" Then HARFKATSAYISI = 3.3"})
        K.Add(New String() {"If harfnotu = ""BB"" Then HARFKATSAYISI = 3"})
        K.Add(New String() {"If harfnotu = ""BC"" Then HARFKATSAYISI = 2.7"})
        K.Add(New String() {"If harfnotu = ""CB"" Then HARFKATSAYISI = 2.3"})
        K.Add(New String() {"If harfnotu = ""CC"" Then HARFKATSAYISI = 2"})
        K.Add(New String() {"If harfnotu = ""DC"" Then HARFKATSAYISI = 1.5"})
        K.Add(New String() {"If harfnotu = ""DD"" Then HARFKATSAYISI = 1"})
        K.Add(New String() {"If harfnotu = ""FF"" Then HARFKATSAYISI = 0"})
        K.Add(New String() {"If harfnotu = ""YT"" Then HARFKATSAYISI = 0"})
        K.Add(New String() {"Return HARFKATSAYISI"})
        K.Add(New String() {"End Function"})
        K.Add(New String() {""})

        ' In the emitted Load handler the order matters: NOTLARI_YÜKLE binds the table first,
        ' because both the total calculation and the ComboBox fill read DataGridView1.DataSource.
        K.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        K.Add(New String() {"Me.Text = ""DT1_GENEL_ORTALAMA_HESAPLAMA"""})
        K.Add(New String() {"Me.AutoScaleMode = AutoScaleMode.None"})
        K.Add(New String() {"Me.Font = New Font(""ARIAL"", 14)"})
        K.Add(New String() {"Me.WindowState = FormWindowState.Maximized"})
        K.Add(New String() {""})
        K.Add(New String() {"Button1.Text = ""TÜMÜNÜ HESAPLA"""})
        K.Add(New String() {"NOTLARI_YÜKLE()"})
        K.Add(New String() {""})
        K.Add(New String() {"Dim DGV1 As DataGridView = DataGridView1"})
        ' Grid widths are taken from the form size after WindowState is set to Maximized, leaving
        ' a 50-pixel margin on the right, and also below for DataGridView2.
        K.Add(New String() {"DGV1.Width = Me.Width - DGV1.Left - 50"})
        K.Add(New String() {"DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        K.Add(New String() {"'DGV1.AllowUserToAddRows = False"})

        K.Add(New String() {"Dim DGV2 As DataGridView = DataGridView2"})
        K.Add(New String() {"DGV2.Width = Me.Width - DGV2.Left - 50"})
        K.Add(New String() {"DGV2.Height = Me.Height - DGV2.Top - 50"})
        K.Add(New String() {"DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        K.Add(New String() {"DGV2.AllowUserToAddRows = False"})
        K.Add(New String() {""})
        K.Add(New String() {"DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})

        ' Column 2 exists only once NOTLARI_YÜKLE has bound the table, so this width line must
        ' stay after that call.
        K.Add(New String() {"DGV1.Columns(2).Width = 500"})
        K.Add(New String() {"COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        K.Add(New String() {"End Sub"})

        K.Add(New String() {"Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        K.Add(New String() {"Dim DT1 As DataTable = DataGridView1.DataSource"})
        ' Grouping the first column by İSİM yields one item per distinct non-empty name, and
        ' DisplayMember İSİM shows that group key in the list.
        K.Add(New String() {"Dim İSİMLER = From R As DataRow In DT1.Rows"})
        K.Add(New String() {"Select İSİM = R(0)"})
        K.Add(New String() {"Where İSİM <> """""})
        K.Add(New String() {"Group By İSİM Into Group"})
        K.Add(New String() {""})
        K.Add(New String() {"REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER"})
        K.Add(New String() {"ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList"})
        K.Add(New String() {"ComboBox1.DisplayMember = ""İSİM"""})
        ' Assigning the DataSource selects a first entry, which can raise SelectedIndexChanged and
        ' so run the single-student calculation right away.
        K.Add(New String() {"ComboBox1.DataSource = İSİMLER.ToList"})
        K.Add(New String() {"End Sub"})

        K.Add(New String() {"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        K.Add(New String() {"DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        K.Add(New String() {"End Sub"})

        K.Add(New String() {"Sub NOTLARI_YÜKLE()"})
        K.Add(New String() {"Dim DT1 As New DataTable"})
        K.Add(New String() {"DT1.Columns.Clear()"})

        ' Column order matters, because the later queries read the name, AKTS and letter grade by
        ' position as R(0), R(3) and R(4).
        K.Add(New String() {"DT1.Columns.Add(""AD SOYAD"", GetType(String))"})
        K.Add(New String() {"DT1.Columns.Add(""DÖNEM"", GetType(String))"})
        K.Add(New String() {"DT1.Columns.Add(""DERS KODU VE ADI"", GetType(String))"})
        K.Add(New String() {"DT1.Columns.Add(""AKTS"", GetType(Double))"})
        K.Add(New String() {"DT1.Columns.Add(""HARF NOTU"", GetType(String))"})
        K.Add(New String() {""})

        K.Add(New String() {"DT1.Rows.Add(""AYŞE DEMİR"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BC"")"})
        K.Add(New String() {"DT1.Rows.Add(""AYŞE DEMİR"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD"")"})
        K.Add(New String() {"DT1.Rows.Add(""AYŞE DEMİR"", ""1"", ""İST101 İstatistik I"", ""5"", ""CC"")"})

        K.Add(New String() {"DT1.Rows.Add(""MEHMET KAYA"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA"")"})
        K.Add(New String() {"DT1.Rows.Add(""MEHMET KAYA"", ""1"", ""ENG101 İngilizce I"", ""2"", ""AA"")"})
        K.Add(New String() {"DT1.Rows.Add(""MEHMET KAYA"", ""1"", ""İST101 İstatistik I"", ""5,2"", ""CB"")"})

        K.Add(New String() {"DataGridView1.DataSource = DT1"})
        K.Add(New String() {"End Sub"})

        K.Add(New String() {"Private Sub DGV1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        K.Add(New String() {"REM LINQ SQL İLE GENEL ORTALAMA HESAPLAMA"})

        K.Add(New String() {""})
        ' These emitted lines stay as comments. They show the alternative of storing the weight,
        ' and the product of AKTS and weight, as extra table columns at indexes 5 and 6.
        K.Add(New String() {"'DT1.Columns.Add(""HARF ÇARPAN"", GetType(Double))"})
        K.Add(New String() {"'For Each R As DataRow In DT1.Rows"})
        K.Add(New String() {"' R(5) = HARFNOTU_SAYISI(R(4))"})
        K.Add(New String() {"'Next"})
        K.Add(New String() {"'DT1.Columns.Add(""AKTS X HARFÇARPANI"", GetType(Double))"})
        K.Add(New String() {"'For Each R As DataRow In DT1.Rows"})
        K.Add(New String() {"' R(6) = R(3) * HARFNOTU_SAYISI(R(4))"})
        K.Add(New String() {"'Next"})
        K.Add(New String() {""})

        K.Add(New String() {"Dim DT1 As DataTable = DataGridView1.DataSource"})
        K.Add(New String() {"Dim DT2 = From R As DataRow In DT1.Rows"})
        ' Per row, AKTS times the grade weight is summed per name, then divided by the AKTS sum
        ' and rounded to 4 places. For AYŞE DEMİR, 2×2.7 + 2×1 + 5×2 = 17.4 over 9 AKTS gives
        ' 1.9333. A name whose AKTS sum is 0 gets a NaN average from the Double division.
        K.Add(New String() {"Select İSİM = R(0), AKTS = CDbl(R(3)), TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        K.Add(New String() {"Group By İSİM Into Group"})
        K.Add(New String() {"Select New With {"})
        K.Add(New String() {"İSİM,"})
        K.Add(New String() {".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        K.Add(New String() {".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        K.Add(New String() {".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        K.Add(New String() {"}"})
        K.Add(New String() {""})
        K.Add(New String() {"'DataGridView2.DataSource = DT2.ToList"})
        K.Add(New String() {"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Sorting in descending order puts the highest average in the first row. The two commented
        ' lines above emit the unsorted and ascending variants.
        K.Add(New String() {"DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        K.Add(New String() {""})
        K.Add(New String() {"DataGridView1.DataSource = DT1"})
        K.Add(New String() {"End Sub"})

        K.Add(New String() {""})
        ' Choosing a student in the emitted ComboBox1 reruns the calculation restricted to that
        ' name.
        K.Add(New String() {"Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged"})
        K.Add(New String() {"DT1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        K.Add(New String() {"End Sub"})

        K.Add(New String() {"Private Sub DT1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        K.Add(New String() {"REM LINQ SQL İLE GENEL ORTALAMA HESAPLAMA"})
        K.Add(New String() {"Dim DT1 As DataTable = DataGridView1.DataSource"})
        K.Add(New String() {""})
        K.Add(New String() {"Dim DT2 = From R As DataRow In DT1.Rows"})
        K.Add(New String() {"Select İSİM = R(0),"})
        K.Add(New String() {"AKTS = CDbl(R(3)),"})
        K.Add(New String() {"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        ' The Where clause keeps only rows whose name matches ComboBox1.Text, so the grouping
        ' yields at most one row for DataGridView2.
        K.Add(New String() {"Where İSİM <> """" And İSİM = ComboBox1.Text"})
        K.Add(New String() {"Group By İSİM Into Group"})
        K.Add(New String() {"Select New With {"})
        K.Add(New String() {"İSİM,"})
        K.Add(New String() {".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        K.Add(New String() {".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        K.Add(New String() {".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        K.Add(New String() {"}"})
        K.Add(New String() {""})
        K.Add(New String() {"'DataGridView2.DataSource = DT2.ToList"})
        K.Add(New String() {"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        K.Add(New String() {"DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        K.Add(New String() {""})
        K.Add(New String() {"End Sub"})

        K.Add(New String() {"End Class"})

        K.Add(New String() {""})
        K.Add(New String() {""})
        ' The two empty items added just before this return end the first listing with blank
        ' lines.
        Return K
    End Function

    ''' <summary>
    ''' Returns a second, shorter listing built the same way: a title line, then a Form1 class whose
    ''' Load sizes both grids and calls a Sub with the same name as this function.
    ''' </summary>
    Function DT1_SUM_COUNT_AVERAGE_MIN_MAX() As Collection
        Dim K As New Collection

        K.Add(New String() {"DT1_SUM_COUNT_AVERAGE_MIN_MAX"})
        K.Add(New String() {"Public Class Form1"})

        K.Add(New String() {"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        K.Add(New String() {"Me.Text = ""DT1_SUM_COUNT_AVERAGE_MIN_MAX"""})
        K.Add(New String() {"Me.AutoScaleMode = AutoScaleMode.None"})
        K.Add(New String() {"Me.Font = New Font(""ARIAL"", 14)"})
        K.Add(New String() {"Me.WindowState = FormWindowState.Maximized"})
        K.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        K.Add(New String() {"DGV.Width = Me.Width - DGV.Left - 50"})
        K.Add(New String() {"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        K.Add(New String() {"DGV.AllowUserToAddRows = False"})
        ' The emitted code reuses the single DGV variable, pointing it at DataGridView2 for the
        ' second set of size settings.
        K.Add(New String() {"DGV = DataGridView2"})
        K.Add(New String() {"DGV.Width = Me.Width - DGV.Left - 50"})
        K.Add(New String() {"DGV.Height = Me.Height - DGV.Top - 50"})
        K.Add(New String() {"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        K.Add(New String() {"DGV.AllowUserToAddRows = False"})
        K.Add(New String() {""})
        K.Add(New String() {"DT1_SUM_COUNT_AVERAGE_MIN_MAX()"})
        K.Add(New String() {"End Sub"})


        K.Add(New String() {""})
        K.Add(New String() {"Private Sub DT1_SUM_COUNT_AVERAGE_MIN_MAX()"})
        K.Add(New String() {"Dim DT1 As New DataTable"})
        K.Add(New String() {"DT1.Columns.Clear()"})
        K.Add(New String() {"DT1.Columns.Add(""AD SOYAD"", GetType(String))"})
        K.Add(New String() {"DT1.Columns.Add(""DÖNEM"", GetType(String))"})
        K.Add(New String() {"DT1.Columns.Add(""DERS KODU VE ADI"", GetType(String))"})
        K.Add(New String() {"DT1.Columns.Add(""AKTS"", GetType(Double))"})
        K.Add(New String() {"DT1.Columns.Add(""HARF NOTU"", GetType(String))"})
        K.Add(New String() {"DT1.Rows.Add(""AYŞE DEMİR"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BC"")"})
        K.Add(New String() {"DT1.Rows.Add(""AYŞE DEMİR"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD"")"})
        K.Add(New String() {"DT1.Rows.Add(""AYŞE DEMİR"", ""1"", ""İST101 İstatistik I"", ""5"", ""CC"")"})

        K.Add(New String() {"DT1.Rows.Add(""MEHMET KAYA"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA"")"})
        K.Add(New String() {"DT1.Rows.Add(""MEHMET KAYA"", ""1"", ""ENG101 İngilizce I"", ""2"", ""AA"")"})
        K.Add(New String() {"DT1.Rows.Add(""MEHMET KAYA"", ""1"", ""İST101 İstatistik I"", ""5"", ""CB"")"})

        K.Add(New String() {""})
        ' S3 holds the AKTS value as a Double, and grouping by AD_SOYAD gives per-student
        ' aggregates. For example, AYŞE DEMİR's 2, 2 and 5 give TOPLAM 9, ORTALAMA 3, MIN 2 and
        ' MAX 5.
        K.Add(New String() {"Dim dt2 = From R As DataRow In DT1.Rows"})
        K.Add(New String() {"Select AD_SOYAD = R(0), S2 = R(2), S3 = CDbl(R(3))"})
        K.Add(New String() {"Group By AD_SOYAD Into Group"})
        K.Add(New String() {"Select New With {"})
        K.Add(New String() {"AD_SOYAD,"})
        K.Add(New String() {".TOPLAM = Group.Sum(Function(x) x.S3),"})
        K.Add(New String() {".ADET = Group.Count(Function(x) x.S3),"})
        K.Add(New String() {".ORTALAMA = Group.Average(Function(x) x.S3),"})
        K.Add(New String() {".MIN = Group.Min(Function(x) x.S3),"})
        K.Add(New String() {".MAX = Group.Max(Function(x) x.S3)"})
        K.Add(New String() {"}"})
        ' The summary goes to DataGridView2 as a list of the anonymous objects, while the raw
        ' course rows go to DataGridView1.
        K.Add(New String() {"DataGridView2.DataSource = dt2.ToList"})
        K.Add(New String() {"DataGridView1.DataSource = DT1"})
        K.Add(New String() {"End Sub"})

        K.Add(New String() {"End Class"})
        Return K
    End Function

End Class
