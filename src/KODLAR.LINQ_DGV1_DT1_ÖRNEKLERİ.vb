' Holds ready-made LINQ example snippets, each function returning a
' Microsoft.VisualBasic.Collection whose items are one-element String arrays, each carrying one
' line of VB source text. The first item of every collection is the snippet's name, and the items
' after it are the code lines in reading order, so walking the collection from index 1 yields the
' title and then the code. Every snippet fills DataGridView1 with sample rows, groups them with a
' LINQ query, aggregates per group and binds the sorted result to DataGridView2. No state is
' shared between the functions, and each call builds a new collection.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Snippet that keeps its sample rows in a DataTable bound to DataGridView1 and reads them back
    ''' through DataSource, so the query indexes DataRow fields by ordinal instead of grid cells.
    ''' </summary>
    Function LINQ_DT1_SUM_ORDERBY_STOK_TAKİP() As Collection
        Dim RETURN1 As New Collection

        ' The first entry is the snippet title rather than code, and every function in this class
        ' starts its collection the same way.
        RETURN1.Add({"LINQ_DT1_SUM_ORDERBY_STOK_TAKİP"})
        RETURN1.Add({"REM LINQ_DT1_SUM_ORDERBY_STOK_TAKİP"})
        RETURN1.Add({"REM |TARİH0|STOK ADI1|GİRİŞ2|ÇIKIŞ3|"})
        RETURN1.Add({"Dim DGV As DataGridView = DataGridView1"})
        RETURN1.Add({"Dim DT As New DataTable"})
        ' Doubled quotes inside the literal become single quotes in the emitted line, giving
        ' DT.Columns.Add("TARİH", GetType(String)); every column is typed String, so the amounts
        ' stay text until the query sums them.
        RETURN1.Add({"DT.Columns.Add(""TARİH"", GetType(String))"})
        RETURN1.Add({"DT.Columns.Add(""STOKAD"", GetType(String))"})
        RETURN1.Add({"DT.Columns.Add(""GIREN"", GetType(String))"})
        RETURN1.Add({"DT.Columns.Add(""ÇIKAN"", GetType(String))"})
        RETURN1.Add({"DT.Rows.Add(""23.06.2023"", ""STOK001"", ""0"", ""100"")"})
        RETURN1.Add({"DT.Rows.Add(""17.09.2010"", ""STOK001"", ""500"", ""0"")"})
        RETURN1.Add({"DT.Rows.Add(""28.12.2017"", ""STOK002"", ""1000"", ""0"")"})
        RETURN1.Add({"DT.Rows.Add(""6.12.2013"", ""STOK002"", ""0"", ""300"")"})
        RETURN1.Add({"DT.Rows.Add(""13.02.2023"", ""STOK001"", ""0"", ""100"")"})
        RETURN1.Add({"DGV.DataSource = DT"})
        RETURN1.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        RETURN1.Add({"DGV.AllowUserToAddRows = False"})
        RETURN1.Add({""})
        ' Reading the table back through DataSource means the query works on whatever table is
        ' bound to the grid at that moment, not on the local DT variable.
        RETURN1.Add({"Dim DT1 As DataTable = DGV.DataSource"})
        RETURN1.Add({""})
        ' Ordinals 0 to 3 follow the order the columns were added above; reordering those Add
        ' lines would shift which field becomes TARİH, STOKAD, GIREN and ÇIKAN.
        RETURN1.Add({"Dim DT2 = From R As DataRow In DT1.Rows"})
        RETURN1.Add({"Select TARİH = R(0), STOKAD = R(1),"})
        RETURN1.Add({"GIREN = R(2), ÇIKAN = R(3)"})
        RETURN1.Add({"Group By STOKAD Into Group"})
        RETURN1.Add({"Select New With {"})
        RETURN1.Add({".STOKADI = STOKAD,"})
        RETURN1.Add({".TOPLAM_GİREN = Group.Sum(Function(X) X.GIREN),"})
        RETURN1.Add({".TOPLAM_ÇIKAN = Group.Sum(Function(X) X.ÇIKAN),"})
        ' With the sample rows STOK001 has 500 in and 100+100=200 out, so KALAN is 300; STOK002
        ' has 1000 in and 300 out, so KALAN is 700.
        RETURN1.Add({".KALAN = Group.Sum(Function(X) X.GIREN) - Group.Sum(Function(X) X.ÇIKAN)"})
        RETURN1.Add({"}"})
        RETURN1.Add({""})
        ' Only one of the three ordering lines is left uncommented; ascending KALAN puts STOK001
        ' (300) before STOK002 (700).
        RETURN1.Add({"'DT2 = DT2.ToList REM SIRALAMASIZ"})
        RETURN1.Add({"DT2 = DT2.OrderBy(Function(x) x.KALAN).ToList REM ARTAN SIRALAMA"})
        RETURN1.Add({"'DT2 = DT2.OrderByDescending(Function(x) x.KALAN).ToList REM AZALAN SIRALAMA"})
        RETURN1.Add({"DataGridView2.DataSource = DT2.ToList"})
        RETURN1.Add({"DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})

        Return RETURN1
    End Function
    ''' <summary>
    ''' Snippet with two members emitted as text, a Sub that computes each student's credit-weighted
    ''' grade average and a helper Function that maps letter grades to points; the Sub's query calls
    ''' the helper for every row, so both belong together.
    ''' </summary>
    Function LINQ_DGV1_GENEL_ORTALAMA() As Collection
        Dim RETURN1 As New Collection

        RETURN1.Add({"LINQ_DGV1_GENEL_ORTALAMA"})
        RETURN1.Add({"Sub LINQ_DGV1_GENEL_ORTALAMA()"})
        RETURN1.Add({"REM LINQ_DGV1_GENEL_ORTALAMA"})
        RETURN1.Add({"REM |ADSOYAD0|DÖNEM1|DERSKODUADI2|AKTS3|HARFNOTU3|"})
        RETURN1.Add({""})
        RETURN1.Add({"Dim DGV As DataGridView = DataGridView1"})
        ' Clearing first lets the snippet be re-run on the same grid without stacking duplicate
        ' columns.
        RETURN1.Add({"DGV.Columns.Clear()"})
        RETURN1.Add({"DGV.Columns.Add(""ADSOYAD0"", ""ADSOYAD0"")"})
        RETURN1.Add({"DGV.Columns.Add(""DÖNEM1"", ""DÖNEM1"")"})
        RETURN1.Add({"DGV.Columns.Add(""DERSKODUADI2"", ""DERSKODUADI2"")"})
        RETURN1.Add({"DGV.Columns.Add(""AKTS3"", ""AKTS3"")"})
        RETURN1.Add({"DGV.Columns.Add(""HARFNOTU3"", ""HARFNOTU3"")"})
        RETURN1.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        RETURN1.Add({"DGV.Rows.Add(""ZUHAL TUĞRUL"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA"")"})
        RETURN1.Add({"DGV.Rows.Add(""ZUHAL TUĞRUL"", ""1"", ""ENG101 İngilizce I"", ""2"", ""CC"")"})
        RETURN1.Add({"DGV.Rows.Add(""HALİL YALMAN"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BB"")"})
        RETURN1.Add({"DGV.Rows.Add(""HALİL YALMAN"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD"")"})
        RETURN1.Add({""})
        RETURN1.Add({"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        ' This snippet never sets AllowUserToAddRows to False, so DGV.Rows still includes the
        ' empty new-row placeholder; the Where İSİM <> "" clause below drops it, because a Nothing
        ' cell value compares equal to an empty string in VB.
        RETURN1.Add({"Dim DT2 = From R As DataGridViewRow In DGV.Rows"})
        RETURN1.Add({"Select İSİM = R.Cells(0).Value,"})
        RETURN1.Add({"AKTS = CDbl(R.Cells(3).Value),"})
        ' Each row contributes AKTS times grade points, for example ENG101 with AKTS 2 and CC
        ' gives 2 × 2 = 4.
        RETURN1.Add({"TOPLAM_AKTSXHARFÇARPAN = CDbl(R.Cells(3).Value) * HARFNOTU_SAYISI(R.Cells(4).Value)"})
        RETURN1.Add({"Where İSİM <> """""})
        RETURN1.Add({"Group By İSİM Into Group"})
        RETURN1.Add({"Select New With {"})
        RETURN1.Add({"İSİM,"})
        RETURN1.Add({".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        RETURN1.Add({".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ' The average is the sum of AKTS×points divided by the sum of AKTS, rounded to 4 decimals:
        ' ZUHAL TUĞRUL gets (2×4 + 2×2) / 4 = 3 and HALİL YALMAN gets (2×3 + 2×1) / 4 = 2.
        RETURN1.Add({".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        RETURN1.Add({"}"})
        RETURN1.Add({"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        RETURN1.Add({"'DataGridView2.DataSource = DT2.ToList"})
        RETURN1.Add({"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Descending order puts the highest average first, so ZUHAL TUĞRUL (3) lists above HALİL
        ' YALMAN (2).
        RETURN1.Add({"DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        RETURN1.Add({"End Sub"})
        RETURN1.Add({"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        RETURN1.Add({"On Error Resume Next"})
        ' Upper-casing first lets lower-case grades such as "bb" match; a grade not in the list,
        ' as well as FF and YT, yields 0 points while its AKTS still counts in the divisor.
        RETURN1.Add({"harfnotu = UCase(harfnotu)"})
        RETURN1.Add({"If harfnotu = ""AA"" Then Return 4"})
        RETURN1.Add({"If harfnotu = ""AB"" Then Return 3.7"})
        RETURN1.Add({"If harfnotu = ""BA"" Then Return 3.3"})
        RETURN1.Add({"If harfnotu = ""BB"" Then Return 3"})
        RETURN1.Add({"If harfnotu = ""BC"" Then Return 2.7"})
        RETURN1.Add({"If harfnotu = ""CB"" Then Return 2.3"})
        RETURN1.Add({"If harfnotu = ""CC"" Then Return 2"})
        RETURN1.Add({"If harfnotu = ""DC"" Then Return 1.5"})
        RETURN1.Add({"If harfnotu = ""DD"" Then Return 1"})
        RETURN1.Add({"If harfnotu = ""FF"" Then Return 0"})
        RETURN1.Add({"If harfnotu = ""YT"" Then Return 0"})
        RETURN1.Add({"Return 0"})
        RETURN1.Add({"End Function"})

        Return RETURN1
    End Function
    ''' <summary>
    ''' Same grouping pattern as the stock snippets, applied to customer debts and payments read
    ''' straight from grid cells.
    ''' </summary>
    Function LINQ_DGV1_SUM_ORDERBY_MÜŞTERİ_ÖDEMELER() As Collection
        Dim RETURN1 As New Collection

        RETURN1.Add({"LINQ_DGV1_SUM_ORDERBY_MÜŞTERİ_ÖDEMELER"})
        RETURN1.Add({"REM LINQ_DGV1_SUM_ORDERBY_MÜŞTERİ_ÖDEMELER"})
        RETURN1.Add({"REM |TARİH0|MÜŞTERİ ADI1|GİRİŞ2|ÇIKIŞ3|"})
        RETURN1.Add({"Dim DGV As DataGridView = DataGridView1"})
        RETURN1.Add({"DGV.Columns.Clear()"})
        RETURN1.Add({"DGV.Columns.Add(""TARİH"", ""TARİH"")"})
        RETURN1.Add({"DGV.Columns.Add(""MÜŞTERİ ADI"", ""MÜŞTERİ ADI"")"})
        RETURN1.Add({"DGV.Columns.Add(""BORÇ"", ""BORÇ"")"})
        RETURN1.Add({"DGV.Columns.Add(""ÖDEME"", ""ÖDEME"")"})
        RETURN1.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        RETURN1.Add({"DGV.Rows.Add(""26.01.2024"", ""MÜŞTERİ001"", ""500"", ""0"")"})
        RETURN1.Add({"DGV.Rows.Add(""7.07.2017"", ""MÜŞTERİ001"", ""200"", ""0"")"})
        RETURN1.Add({"DGV.Rows.Add(""30.05.2024"", ""MÜŞTERİ002"", ""0"", ""300"")"})
        RETURN1.Add({"DGV.Rows.Add(""18.07.2017"", ""MÜŞTERİ002"", ""500"", ""0"")"})
        RETURN1.Add({"DGV.Rows.Add(""30.01.2016"", ""MÜŞTERİ001"", ""0"", ""250"")"})
        RETURN1.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        ' Turning off the new-row placeholder before the query means DGV.Rows holds only the five
        ' sample rows; otherwise the blank row would form a group of its own.
        RETURN1.Add({"DGV.AllowUserToAddRows = False"})
        RETURN1.Add({""})
        RETURN1.Add({"Dim DT2 = From R As DataGridViewRow In DGV.Rows"})
        RETURN1.Add({"Select TARİH = R.Cells(0).Value, MÜŞTERİADI = R.Cells(1).Value,"})
        RETURN1.Add({"BORÇ = R.Cells(2).Value, ÖDEME = R.Cells(3).Value"})
        RETURN1.Add({"Group By MÜŞTERİADI Into Group"})
        RETURN1.Add({"Select New With {"})
        RETURN1.Add({".MÜŞTERİADI = MÜŞTERİADI,"})
        RETURN1.Add({".TOPLAM_BORÇ = Group.Sum(Function(X) X.BORÇ),"})
        RETURN1.Add({".TOPLAM_ÖDEME = Group.Sum(Function(X) X.ÖDEME),"})
        ' Sample totals: MÜŞTERİ001 owes 500+200=700 and paid 250, so KALAN is 450; MÜŞTERİ002
        ' owes 500 and paid 300, so KALAN is 200.
        RETURN1.Add({".KALAN = Group.Sum(Function(X) X.BORÇ) - Group.Sum(Function(X) X.ÖDEME)"})
        RETURN1.Add({"}"})
        RETURN1.Add({""})
        RETURN1.Add({"'DT2 = DT2.ToList REM SIRALAMASIZ"})
        ' Ascending KALAN lists MÜŞTERİ002 (200) before MÜŞTERİ001 (450).
        RETURN1.Add({"DT2 = DT2.OrderBy(Function(x) x.KALAN).ToList REM ARTAN SIRALAMA"})
        RETURN1.Add({"'DT2 = DT2.OrderByDescending(Function(x) x.KALAN).ToList REM AZALAN SIRALAMA"})
        RETURN1.Add({""})
        RETURN1.Add({"DataGridView2.DataSource = DT2.ToList"})
        RETURN1.Add({"DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})

        Return RETURN1
    End Function
    ''' <summary>
    ''' Grid-cell version of the DataTable stock snippet, with the same sample rows and grouping,
    ''' but columns and rows are added directly to DataGridView1 and the query reads
    ''' R.Cells(i).Value.
    ''' </summary>
    Function LINQ_DGV1_SUM_ORDERBY_STOK_TAKİP() As Collection
        Dim RETURN1 As New Collection

        RETURN1.Add({"LINQ_DGV1_SUM_ORDERBY_STOK_TAKİP"})
        RETURN1.Add({"REM LINQ_DGV1_SUM_ORDERBY_STOK_TAKİP"})
        RETURN1.Add({"REM |TARİH0|STOK ADI1|GİRİŞ2|ÇIKIŞ3|"})
        RETURN1.Add({"Dim DGV As DataGridView = DataGridView1"})
        RETURN1.Add({"DGV.Columns.Clear()"})
        RETURN1.Add({"DGV.Columns.Add(""TARİH"", ""TARİH"")"})
        RETURN1.Add({"DGV.Columns.Add(""STOKAD"", ""STOKAD"")"})
        RETURN1.Add({"DGV.Columns.Add(""GIREN"", ""GIREN"")"})
        RETURN1.Add({"DGV.Columns.Add(""ÇIKAN"", ""ÇIKAN"")"})
        RETURN1.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        RETURN1.Add({"DGV.Rows.Add(""23.06.2023"", ""STOK001"", ""0"", ""100"")"})
        RETURN1.Add({"DGV.Rows.Add(""17.09.2010"", ""STOK001"", ""500"", ""0"")"})
        RETURN1.Add({"DGV.Rows.Add(""28.12.2017"", ""STOK002"", ""1000"", ""0"")"})
        RETURN1.Add({"DGV.Rows.Add(""6.12.2013"", ""STOK002"", ""0"", ""300"")"})
        RETURN1.Add({"DGV.Rows.Add(""13.02.2023"", ""STOK001"", ""0"", ""100"")"})
        RETURN1.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        RETURN1.Add({"DGV.AllowUserToAddRows = False"})
        RETURN1.Add({""})
        ' The query walks DGV.Rows, which is why AllowUserToAddRows is turned off just above; the
        ' placeholder row would otherwise enter the grouping.
        RETURN1.Add({"Dim DT1 = From R As DataGridViewRow In DGV.Rows"})
        RETURN1.Add({"Select TARİH = R.Cells(0).Value, STOKAD = R.Cells(1).Value,"})
        RETURN1.Add({"GIREN = R.Cells(2).Value, ÇIKAN = R.Cells(3).Value"})
        RETURN1.Add({"Group By STOKAD Into Group"})
        RETURN1.Add({"Select New With {"})
        RETURN1.Add({".STOKADI = STOKAD,"})
        RETURN1.Add({".TOPLAM_GİREN = Group.Sum(Function(X) X.GIREN),"})
        RETURN1.Add({".TOPLAM_ÇIKAN = Group.Sum(Function(X) X.ÇIKAN),"})
        RETURN1.Add({".KALAN = Group.Sum(Function(X) X.GIREN) - Group.Sum(Function(X) X.ÇIKAN)"})
        RETURN1.Add({"}"})
        RETURN1.Add({""})
        RETURN1.Add({"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        ' Gives the same order as the DataTable version: STOK001 (300) before STOK002 (700).
        RETURN1.Add({"DT1 = DT1.OrderBy(Function(x) x.KALAN).ToList REM ARTAN SIRALAMA"})
        RETURN1.Add({"'DT1 = DT1.OrderByDescending(Function(x) x.KALAN).ToList REM AZALAN SIRALAMA"})
        RETURN1.Add({"DataGridView2.DataSource = DT1.ToList"})
        RETURN1.Add({"DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})

        Return RETURN1
    End Function
    ''' <summary>
    ''' Snippet that groups people by city and reports per-city count, youngest and oldest age,
    ''' average age and total salary, sorted by total salary.
    ''' </summary>
    Function LINQ_DGV1_COUNT_MIN_MAX_AVERAGE_SUM() As Collection
        Dim RETURN1 As New Collection

        RETURN1.Add({"LINQ_DGV1_COUNT_MIN_MAX_AVERAGE_SUM"})
        RETURN1.Add({"REM LINQ_DGV1_COUNT_MIN_MAX_AVERAGE_SUM"})
        RETURN1.Add({"REM |ADSOYAD0|ŞEHİR1|TELEFON2|YAŞ3|MAAŞ4|GİRİŞ5|"})
        RETURN1.Add({"Dim DGV As DataGridView = DataGridView1"})
        RETURN1.Add({"DGV.Columns.Clear()"})
        RETURN1.Add({"DGV.Columns.Add(""ADSOYAD"", ""ADSOYAD"")"})
        RETURN1.Add({"DGV.Columns.Add(""ŞEHİR"", ""ŞEHİR"")"})
        RETURN1.Add({"DGV.Columns.Add(""TELEFON"", ""TELEFON"")"})
        RETURN1.Add({"DGV.Columns.Add(""YAŞ"", ""YAŞ"")"})
        RETURN1.Add({"DGV.Columns.Add(""MAAŞ"", ""MAAŞ"")"})
        RETURN1.Add({"DGV.Columns.Add(""GİRİŞ"", ""GİRİŞ"")"})
        RETURN1.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        RETURN1.Add({"DGV.Rows.Add(""BURCU ÇAYIR"", ""ZONGULDAK"", ""212 03 43"", ""16"", ""8448"", ""9.01.2022"")"})
        RETURN1.Add({"DGV.Rows.Add(""ERSİN ALP"", ""ZONGULDAK"", ""212 21 17"", ""35"", ""1148"", ""27.05.2024"")"})
        RETURN1.Add({"DGV.Rows.Add(""RAMAZAN BURGAZ"", ""BİLECİK"", ""212 32 40"", ""32"", ""4677"", ""26.05.2010"")"})
        RETURN1.Add({"DGV.Rows.Add(""NİHAT ULUER"", ""BİLECİK"", ""212 38 85"", ""18"", ""7467"", ""25.04.2015"")"})
        RETURN1.Add({"DGV.Rows.Add(""NAZLI ERDİL"", ""ZONGULDAK"", ""212 53 70"", ""35"", ""1115"", ""17.09.2023"")"})
        RETURN1.Add({"DGV.Rows.Add(""NİHAT EREL"", ""ZONGULDAK"", ""212 56 50"", ""25"", ""6833"", ""25.07.2022"")"})
        RETURN1.Add({"DGV.Rows.Add(""YAVUZ HORUZ"", ""BİLECİK"", ""212 56 57"", ""12"", ""7322"", ""19.06.2014"")"})
        RETURN1.Add({"DGV.Rows.Add(""UĞUR ÖRS"", ""BİLECİK"", ""212 57 60"", ""16"", ""6559"", ""3.04.2023"")"})
        RETURN1.Add({"DGV.Rows.Add(""AYTAÇ EKER"", ""BİLECİK"", ""212 64 30"", ""30"", ""3087"", ""19.04.2018"")"})
        RETURN1.Add({"DGV.Rows.Add(""ÇİĞDEM OVALI"", ""ZONGULDAK"", ""212 83 14"", ""33"", ""10077"", ""15.07.2016"")"})
        RETURN1.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        RETURN1.Add({"DGV.AllowUserToAddRows = False"})
        RETURN1.Add({""})
        ' Six cells per row map to six fields; the aggregates use only ŞEHİR, YAŞ and MAAŞ, and
        ' the other fields simply travel inside each group.
        RETURN1.Add({"Dim DT1 = From R As DataGridViewRow In DGV.Rows"})
        RETURN1.Add({"Select ADSOYAD = R.Cells(0).Value, ŞEHİR = R.Cells(1).Value, TELEFON = R.Cells(2).Value,"})
        RETURN1.Add({"YAŞ = R.Cells(3).Value, MAAŞ = R.Cells(4).Value, GİRİŞ = R.Cells(5).Value"})
        RETURN1.Add({"Group By ŞEHİR Into Group"})
        RETURN1.Add({"Select New With {"})
        RETURN1.Add({".ŞEHİR = ŞEHİR,"})
        RETURN1.Add({".NÜFUS = Group.Count(Function(X) X.YAŞ),"})
        RETURN1.Add({".ENKÜÇÜKYAŞ = Group.Min(Function(X) X.YAŞ),"})
        RETURN1.Add({".ENBÜYÜKYAŞ = Group.Max(Function(X) X.YAŞ),"})
        RETURN1.Add({".ORTALAMAKYAŞ = Group.Average(Function(X) X.YAŞ),"})
        ' Sample salary totals: BİLECİK 4677+7467+7322+6559+3087 = 29112 and ZONGULDAK
        ' 8448+1148+1115+6833+10077 = 27621.
        RETURN1.Add({".TOPLAMMAAŞ = Group.Sum(Function(X) X.MAAŞ)"})
        RETURN1.Add({"}"})
        RETURN1.Add({""})
        RETURN1.Add({"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        RETURN1.Add({"'DT1 = DT1.OrderBy(Function(x) x.TOPLAMMAAŞ).ToList REM ARTAN SIRALAMA"})
        ' Descending by TOPLAMMAAŞ puts BİLECİK (29112) above ZONGULDAK (27621).
        RETURN1.Add({"DT1 = DT1.OrderByDescending(Function(x) x.TOPLAMMAAŞ).ToList REM AZALAN SIRALAMA"})
        RETURN1.Add({""})
        ' Each of the three ordering choices ends in ToList, so DT1 is already a list here and is
        ' bound without another ToList.
        RETURN1.Add({"DataGridView2.DataSource = DT1"})
        ' Sizes columns to their visible contents instead of filling the grid width as the other
        ' snippets do.
        RETURN1.Add({"DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells"})
        RETURN1.Add({"DataGridView2.AllowUserToAddRows = False"})

        Return RETURN1
    End Function

End Class
