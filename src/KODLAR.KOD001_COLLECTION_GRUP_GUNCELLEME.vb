' Holds sample programs as data: each function fills a VB Collection with one-element string
' arrays, and each array holds one line of Visual Basic source text. The first entry of each
' collection is a title, and the entries after it are the code lines in order. Blank strings stand
' for empty lines. Doubled quotes inside a literal become a single quote character in the stored
' text. KOD001 returns a typed Collection. COLLECTION_GRUP_GUNCELLEME_LISTELEME declares no return
' type but also returns one.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning to the function name creates the collection that the function returns. No explicit
    ''' Return is needed because each Add works on that same variable.
    ''' </summary>
    Function KOD001() As Collection
        KOD001 = New Collection
        ' Wrapping each line in {…} makes every item a String array of length one rather than a
        ' bare string, so a caller reads item(i)(0) for the text.
        KOD001.Add({"KOD001"})
        KOD001.Add({"Public Class Form1"})
        KOD001.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        KOD001.Add({"Me.Text = ""ARRAYLIST_GENEL_ORTALAMA_HESAPLAMA"""})
        KOD001.Add({"Me.AutoScaleMode = AutoScaleMode.None"})
        KOD001.Add({"Me.Font = New Font(""ARIAL"", 14)"})
        KOD001.Add({"Me.WindowState = FormWindowState.Maximized"})
        KOD001.Add({""})
        KOD001.Add({"Button1.Text = ""TÜMÜNÜ HESAPLA"""})
        ' In the stored sample, the grades are loaded before the grids are read on the later
        ' lines, so the average and the combo box both see the filled rows.
        KOD001.Add({"NOTLARI_YÜKLE()"})
        KOD001.Add({""})
        KOD001.Add({"Dim DGV1 As DataGridView = DataGridView1"})
        KOD001.Add({"DGV1.Width = Me.Width - DGV1.Left - 50"})
        KOD001.Add({"DGV1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        KOD001.Add({"'DGV1.AllowUserToAddRows = False"})
        KOD001.Add({"Dim DGV2 As DataGridView = DataGridView2"})
        KOD001.Add({"DGV2.Width = Me.Width - DGV2.Left - 50"})
        KOD001.Add({"DGV2.Height = Me.Height - DGV2.Top - 50"})
        KOD001.Add({"DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        KOD001.Add({"DGV2.AllowUserToAddRows = False"})
        KOD001.Add({""})
        KOD001.Add({"A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        KOD001.Add({"DGV1.Columns(2).Width = 500"})
        KOD001.Add({"COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        KOD001.Add({"End Sub"})
        KOD001.Add({""})
        KOD001.Add({"Private Sub COMBOBOX1_BENZERSİZ_ÖĞRENCİ_ADLARI()"})
        ' The stored routine copies each grid row into its own ArrayList of cell values. A2 is
        ' re-created for every row, so A1 holds separate row lists and not one shared list.
        KOD001.Add({"Dim A1, A2 As New ArrayList"})
        KOD001.Add({"For Each R As DataGridViewRow In DataGridView1.Rows"})
        KOD001.Add({"A2 = New ArrayList"})
        KOD001.Add({"For Each C As DataGridViewCell In R.Cells"})
        KOD001.Add({"A2.Add(C.Value)"})
        KOD001.Add({"Next C"})
        KOD001.Add({"A1.Add(A2)"})
        KOD001.Add({"Next R"})
        KOD001.Add({""})
        ' Grouping by the first cell gives one entry per distinct student name. Rows whose name
        ' cell is empty are left out, so the combo box lists each student once.
        KOD001.Add({"Dim İSİMLER = From R As ArrayList In A1"})
        KOD001.Add({"Select İSİM = R(0)"})
        KOD001.Add({"Where İSİM <> """""})
        KOD001.Add({"Group By İSİM Into Group"})
        KOD001.Add({""})
        KOD001.Add({"REM KAYITLARI AD_SOYAD İLE SEÇEREK GÖSTER"})
        KOD001.Add({""})
        KOD001.Add({"ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList"})
        KOD001.Add({"ComboBox1.DisplayMember = ""İSİM"""})
        KOD001.Add({"ComboBox1.DataSource = İSİMLER.ToList"})
        KOD001.Add({"End Sub"})
        KOD001.Add({"Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged"})
        KOD001.Add({"COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        KOD001.Add({"End Sub"})
        KOD001.Add({"Private Sub COMBOBOX1_GENEL_ORTALAMA_ÖĞRENCİ_BAZLI_HESAPLAMA()"})
        KOD001.Add({"REM DataGridView1 SATIRLARINI |COLLECTION|ARRAYLIST| OLARAK HAZIRLAMA"})
        ' This is the same row-to-ArrayList copy, but into a 1-based Collection, which the LINQ
        ' query below reads as R(0)…R(4) by column position.
        KOD001.Add({"Dim C1 As New Collection, A1 As New ArrayList"})
        KOD001.Add({"For Each R As DataGridViewRow In DataGridView1.Rows"})
        KOD001.Add({"A1 = New ArrayList"})
        KOD001.Add({"For Each C As DataGridViewCell In R.Cells"})
        KOD001.Add({"A1.Add(C.Value)"})
        KOD001.Add({"Next C"})
        KOD001.Add({"C1.Add(A1)"})
        KOD001.Add({"Next R"})
        KOD001.Add({""})
        KOD001.Add({"REM LINQ GENEL ORTALAMA HESAPLAMA"})

        KOD001.Add({"Dim DT2 = From R As ArrayList In C1"})
        KOD001.Add({"Select İSİM = R(0),"})
        ' Column 3 is the credit (AKTS) and column 4 is the letter grade. Each course contributes
        ' credit times the grade factor from HARFNOTU_SAYISI.
        KOD001.Add({"AKTS = CDbl(R(3)),"})
        KOD001.Add({"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        ' Adding the ComboBox1.Text test limits the query to the selected student, so the grouped
        ' result has at most one row.
        KOD001.Add({"Where İSİM <> """" And İSİM = ComboBox1.Text"})
        KOD001.Add({"Group By İSİM Into Group"})
        KOD001.Add({"Select New With {"})

        KOD001.Add({"İSİM,"})
        KOD001.Add({".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        KOD001.Add({".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ' Average = sum of credit×factor ÷ sum of credits, rounded to 4 places. For ELİF DEMİR:
        ' 2×2.7 + 2×1 + 5×2 = 17.4 over 2+2+5 = 9 credits, which gives 1.9333.
        KOD001.Add({".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        KOD001.Add({"}"})
        KOD001.Add({"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        KOD001.Add({"'DataGridView2.DataSource = DT2.ToList"})
        KOD001.Add({"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Descending order puts the highest average first. ToList materialises the anonymous
        ' objects so the grid can bind to their properties as columns.
        KOD001.Add({"DataGridView2.DataSource = dt2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        KOD001.Add({"End Sub"})
        KOD001.Add({"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        KOD001.Add({"A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        KOD001.Add({"End Sub"})
        KOD001.Add({""})
        KOD001.Add({"Private Sub A1_GENEL_ORTALAMA_TÜMÜNÜ_HESAPLAMA()"})
        KOD001.Add({"REM DataGridView1 SATIRLARINI |COLLECTION|ARRAYLIST| OLARAK HAZIRLAMA"})
        KOD001.Add({"Dim C1 As New Collection, A1 As New ArrayList"})
        KOD001.Add({"For Each R As DataGridViewRow In DataGridView1.Rows"})
        KOD001.Add({"A1 = New ArrayList"})
        KOD001.Add({"For Each C As DataGridViewCell In R.Cells"})
        KOD001.Add({"A1.Add(C.Value)"})
        KOD001.Add({"Next C"})
        KOD001.Add({"C1.Add(A1)"})
        KOD001.Add({"Next R"})
        KOD001.Add({""})
        KOD001.Add({"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        ' This query repeats the per-student one without the ComboBox filter, so every named
        ' student gets a row in DataGridView2.
        KOD001.Add({"Dim DT2 = From R As ArrayList In C1"})
        KOD001.Add({"Select İSİM = R(0),"})
        KOD001.Add({"AKTS = CDbl(R(3)),"})
        KOD001.Add({"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        KOD001.Add({"Where İSİM <> """""})
        KOD001.Add({"Group By İSİM Into Group"})
        KOD001.Add({"Select New With {"})

        KOD001.Add({"İSİM,"})
        KOD001.Add({".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        KOD001.Add({".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        KOD001.Add({".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        KOD001.Add({"}"})

        KOD001.Add({"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        KOD001.Add({"'DataGridView2.DataSource = DT2.ToList"})
        KOD001.Add({"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        KOD001.Add({"DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        KOD001.Add({""})
        KOD001.Add({"End Sub"})
        KOD001.Add({""})
        KOD001.Add({"Sub NOTLARI_YÜKLE()"})
        KOD001.Add({"Dim DGV1 As DataGridView = DataGridView1"})
        ' The columns are cleared and re-added in a fixed order because the queries address cells
        ' by position: 0 name, 3 credit, 4 letter grade.
        KOD001.Add({"DGV1.Columns.Clear()"})
        KOD001.Add({"DGV1.Columns.Add(""AD SOYAD"", ""AD SOYAD"")"})
        KOD001.Add({"DGV1.Columns.Add(""DÖNEM"", ""DÖNEM"")"})
        KOD001.Add({"DGV1.Columns.Add(""DERS KODU VE ADI"", ""DERS KODU VE ADI"")"})
        KOD001.Add({"DGV1.Columns.Add(""AKTS"", ""AKTS"")"})
        KOD001.Add({"DGV1.Columns.Add(""HARF NOTU"", ""HARF NOTU"")"})
        KOD001.Add({""})
        KOD001.Add({"Dim A1 As New ArrayList"})

        KOD001.Add({"A1.Add(New ArrayList({""ELİF DEMİR"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BC""}))"})
        KOD001.Add({"A1.Add(New ArrayList({""ELİF DEMİR"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD""}))"})
        KOD001.Add({"A1.Add(New ArrayList({""ELİF DEMİR"", ""1"", ""İST101 İstatistik I"", ""5"", ""CC""}))"})
        KOD001.Add({"A1.Add(New ArrayList({""MURAT KAYA"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA""}))"})
        KOD001.Add({"A1.Add(New ArrayList({""MURAT KAYA"", ""1"", ""ENG101 İngilizce I"", ""2"", ""AA""}))"})
        KOD001.Add({"A1.Add(New ArrayList({""MURAT KAYA"", ""1"", ""İST101 İstatistik I"", ""5,2"", ""CB""}))"})
        KOD001.Add({"DGV1.Rows.Clear()"})
        KOD001.Add({""})
        KOD001.Add({"For Each R As ArrayList In A1"})
        ' ToArray turns each row list into an Object array, which Rows.Add takes as one value per
        ' column in order.
        KOD001.Add({"DGV1.Rows.Add(R.ToArray)"})
        KOD001.Add({"Next"})
        KOD001.Add({""})
        KOD001.Add({"'DGV1.Columns.Add(""HARF ÇARPAN"", ""HARF ÇARPAN"")"})
        KOD001.Add({"'For Each R As DataGridViewRow In DGV1.Rows"})
        KOD001.Add({"' R.Cells(5).Value = HARFNOTU_SAYISI(R.Cells(4).Value)"})
        KOD001.Add({"'Next"})
        KOD001.Add({"'DGV1.Columns.Add(""AKTS X HARFÇARPANI"", ""AKTS X HARFÇARPANI"")"})
        KOD001.Add({"'For Each R As DataGridViewRow In DGV1.Rows"})
        KOD001.Add({"' R.Cells(6).Value = R.Cells(3).Value * HARFNOTU_SAYISI(R.Cells(4).Value)"})
        KOD001.Add({"'Next"})
        KOD001.Add({"End Sub"})
        ' The stored function maps a letter grade to its numeric factor. UCase makes the match
        ' case-insensitive, and any grade not listed keeps the starting value 0.
        KOD001.Add({"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        KOD001.Add({"On Error Resume Next"})
        KOD001.Add({"harfnotu = UCase(harfnotu)"})
        KOD001.Add({"Dim HARFKATSAYISI As Double = 0"})
        KOD001.Add({"If harfnotu = ""AA"" Then HARFKATSAYISI = 4"})
        KOD001.Add({"If harfnotu = ""AB"" Then HARFKATSAYISI = 3.7"})
        KOD001.Add({"If harfnotu = ""BA"" Then HARFKATSAYISI = 3.3"})
        KOD001.Add({"If harfnotu = ""BB"" Then HARFKATSAYISI = 3"})
        KOD001.Add({"If harfnotu = ""BC"" Then HARFKATSAYISI = 2.7"})
        KOD001.Add({"If harfnotu = ""CB"" Then HARFKATSAYISI = 2.3"})
        KOD001.Add({"If harfnotu = ""CC"" Then HARFKATSAYISI = 2"})
        KOD001.Add({"If harfnotu = ""DC"" Then HARFKATSAYISI = 1.5"})
        KOD001.Add({"If harfnotu = ""DD"" Then HARFKATSAYISI = 1"})
        ' FF and YT both give 0. The credits of such a course still count in the divisor, so they
        ' lower the average.
        KOD001.Add({"If harfnotu = ""FF"" Then HARFKATSAYISI = 0"})
        KOD001.Add({"If harfnotu = ""YT"" Then HARFKATSAYISI = 0"})

        KOD001.Add({"Return HARFKATSAYISI"})
        KOD001.Add({"End Function"})
        KOD001.Add({""})
        KOD001.Add({"End Class"})
        KOD001.Add({""})
        KOD001.Add({""})
        KOD001.Add({""})

    End Function
    ''' <summary>
    ''' Returns the lines of a second sample. That sample stores grouped label/value pairs in nested
    ''' Collections, prints them to a grid, changes some values and prints again.
    ''' </summary>
    Function COLLECTION_GRUP_GUNCELLEME_LISTELEME()
        Dim KOD As New Collection
        KOD.Add({"COLLECTION_GRUP_GUNCELLEME_LISTELEME"})
        KOD.Add({"Dim d1 As New Collection"})
        KOD.Add({""})
        ' Each group is a new inner Collection added to d1. Then d1(d1.Count) refers to the group
        ' just added, because Collection indexes start at 1.
        KOD.Add({"d1.Add(New Collection)"})
        ' Every item in a group is a two-element array {label, value}. The first pair of each
        ' group serves as its heading row.
        KOD.Add({"d1(d1.Count).add({""MÜŞTERİ"", ""BİLGİLERİ""})"})
        KOD.Add({"d1(d1.Count).add({""AD"", ""KEMAL""})"})
        KOD.Add({"d1(d1.Count).add({""SOYAD"", ""ÖZDEMİR""})"})
        KOD.Add({"d1(d1.Count).add({""TELEFON"", ""123456""})"})
        KOD.Add({""})
        KOD.Add({"d1.Add(New Collection)"})
        KOD.Add({"d1(d1.Count).add({""STOK"", ""BİLGİLERİ""})"})
        KOD.Add({"d1(d1.Count).add({""AD"", ""DEFTER""})"})
        KOD.Add({"d1(d1.Count).add({""ALIŞ FİYATI(TL)"", 10})"})
        KOD.Add({"d1(d1.Count).add({""SATIŞ FİYATI(TL)"", 15})"})
        KOD.Add({""})
        KOD.Add({"For R = 1 To d1(1).COUNT"})
        ' Join with a tab and Split on a tab turns the pair into a String array, so Rows.Add fills
        ' the first two columns. Numeric values such as 10 come out as text.
        KOD.Add({"DataGridView1.Rows.Add(Split(Join(d1(1)(R), Chr(9)), Chr(9)))"})
        KOD.Add({"Next"})
        KOD.Add({""})
        ' A row holding only asterisks separates the printed groups in the grid.
        KOD.Add({"DataGridView1.Rows.Add(""*****"")"})
        KOD.Add({"For R = 1 To d1(2).COUNT"})
        KOD.Add({"DataGridView1.Rows.Add(Split(Join(d1(2)(R), Chr(9)), Chr(9)))"})
        KOD.Add({"Next"})
        KOD.Add({""})
        KOD.Add({"DataGridView1.Rows.Add(""*****"")"})

        KOD.Add({"REM FİYAT GÜNCELLEME-YALNIZ VB NET"})
        ' d1(2)(2) is the second pair of the stock group ({"AD","DEFTER"}), and (1) is the value
        ' slot of that 0-based array. The three lines therefore replace the name and both prices
        ' in place.
        KOD.Add({"d1(2)(2)(1) = ""KİTAP"""})
        KOD.Add({"d1(2)(3)(1) = ""18"""})
        KOD.Add({"d1(2)(4)(1) = ""23"""})
        KOD.Add({""})
        ' The stock group is printed again after the update, so the grid shows the old and new
        ' values one after the other.
        KOD.Add({"For R = 1 To d1(2).COUNT"})
        KOD.Add({"DataGridView1.Rows.Add(Split(Join(d1(2)(R), Chr(9)), Chr(9)))"})
        KOD.Add({"Next"})
        KOD.Add({""})
        KOD.Add({""})
        Return KOD
    End Function
End Class
