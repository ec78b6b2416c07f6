' Supplies ready-made LINQ example programs as text: each function fills a Collection with
' one-element String arrays and returns it without running any of the code it holds. The first
' item is the example's name and every later item is one source line, with an empty string
' standing for a blank line and doubled quotes yielding literal quote marks inside the text. The
' examples share a pattern: sample rows go into a DataTable, ArrayList or Collection, are
' projected with Select, grouped with Group By, aggregated into an anonymous type, sorted and
' bound to a grid. The functions keep no shared state and can be called in any order.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a query that counts how many rows of a two-column table share each value of column
    ''' B; the sample rows give A three rows, C and D two each, and B one.
    ''' </summary>
    Function LINQ_DT1_GROUP_COUNT_ORDERBY() As Collection
        Dim TX As New Collection
        ' The title item repeats the function name, and the REM line after it carries the same
        ' name inside the example text.
        TX.Add({"LINQ_DT1_GROUP_COUNT_ORDERBY"})
        TX.Add({"REM LINQ_DT1_GROUP_COUNT_ORDERBY"})
        TX.Add({"REM İKİ SÜTUNLU TABLODA GRUPLAYARAK SAYMA YAPMA"})
        TX.Add({"Dim DT1 As New DataTable"})
        TX.Add({"DT1.Columns.Add(""A"")"})
        TX.Add({"DT1.Columns.Add(""B"")"})
        TX.Add({"DT1.Rows.Add(""1"", ""A"")"})
        TX.Add({"DT1.Rows.Add(""2"", ""B"")"})
        TX.Add({"DT1.Rows.Add(""3"", ""A"")"})
        TX.Add({"DT1.Rows.Add(""4"", ""A"")"})
        TX.Add({"DT1.Rows.Add(""5"", ""C"")"})
        TX.Add({"DT1.Rows.Add(""6"", ""C"")"})
        TX.Add({"DT1.Rows.Add(""11"", ""D"")"})
        TX.Add({"DT1.Rows.Add(""12"", ""D"")"})
        TX.Add({""})
        ' Inside the example, R(1) and R(0) pick columns by position, so the projected fields B
        ' and A follow the column order set up above.
        TX.Add({"Dim A1 = From R As DataRow In DT1.Rows"})
        TX.Add({"Select B = R(1), A = R(0)"})
        ' Group By B Into Group gathers each distinct B value with its rows, and the following
        ' Select reaches those rows through the name Group.
        TX.Add({"Group By B Into Group"})
        TX.Add({"Select New With {"})
        TX.Add({".GRUP = B,"})
        TX.Add({".ADET = Group.Count(Function(X) X.A)"})
        TX.Add({"}"})
        ' Only one of the three ordering lines is live in the text; the other two stay as quoted
        ' comment lines so a reader can switch by moving the apostrophe. With descending order the
        ' A group, count 3, comes first.
        TX.Add({"'A1 = A1.ToList REM SIRALAMASIZ"})
        TX.Add({"'A1 = A1.OrderBy(Function(x) x.ADET).ToList REM ARTAN SIRALAMA"})
        TX.Add({"A1 = A1.OrderByDescending(Function(X) X.ADET).ToList REM AZALAN SIRALAMA"})
        TX.Add({""})
        TX.Add({"DataGridView1.DataSource = A1"})

        Return TX
    End Function


    ''' <summary>
    ''' Returns an example that fills a typed DataTable, shows it in DataGridView1, reads it back
    ''' from the grid's DataSource and summarises ages and salaries per city into DataGridView2.
    ''' </summary>
    Function LINQ_DT1_COUNT_MIN_MAX_AVERAGE_SUM() As Collection
        Dim TX As New Collection
        TX.Add({"LINQ_DT1_COUNT_MIN_MAX_AVERAGE_SUM"})
        TX.Add({"REM LINQ_DT1_COUNT_MIN_MAX_AVERAGE_SUM"})
        ' The REM header lists each column with its index, matching the R(0) to R(5) positions
        ' used in the query.
        TX.Add({"REM |ADSOYAD0|ŞEHİR1|TELEFON2|YAŞ3|MAAŞ4|GİRİŞ5|"})
        TX.Add({"Dim DGV As DataGridView = DataGridView1"})
        TX.Add({"Dim DT As New DataTable"})
        TX.Add({"DT.Columns.Add(""ADSOYAD"", GetType(String))"})
        TX.Add({"DT.Columns.Add(""ŞEHİR"", GetType(String))"})
        TX.Add({"DT.Columns.Add(""TELEFON"", GetType(String))"})
        ' YAŞ and MAAŞ are declared as Double, so the strings passed to Rows.Add are stored as
        ' numbers and Min, Max, Average and Sum work on numbers rather than text.
        TX.Add({"DT.Columns.Add(""YAŞ"", GetType(Double))"})
        TX.Add({"DT.Columns.Add(""MAAŞ"", GetType(Double))"})
        TX.Add({"DT.Columns.Add(""GİRİŞ"", GetType(String))"})
        TX.Add({"DT.Rows.Add(""BURCU ÇAYIR"", ""ZONGULDAK"", ""212 03 43"", ""16"", ""8448"", ""9.01.2022"")"})
        TX.Add({"DT.Rows.Add(""ERSİN ALP"", ""ZONGULDAK"", ""212 21 17"", ""35"", ""1148"", ""27.05.2024"")"})
        TX.Add({"DT.Rows.Add(""RAMAZAN BURGAZ"", ""BİLECİK"", ""212 32 40"", ""32"", ""4677"", ""26.05.2010"")"})
        TX.Add({"DT.Rows.Add(""NİHAT ULUER"", ""BİLECİK"", ""212 38 85"", ""18"", ""7467"", ""25.04.2015"")"})
        TX.Add({"DT.Rows.Add(""NAZLI ERDİL"", ""ZONGULDAK"", ""212 53 70"", ""35"", ""1115"", ""17.09.2023"")"})
        TX.Add({"DT.Rows.Add(""NİHAT EREL"", ""ZONGULDAK"", ""212 56 50"", ""25"", ""6833"", ""25.07.2022"")"})
        TX.Add({"DT.Rows.Add(""YAVUZ HORUZ"", ""BİLECİK"", ""212 56 57"", ""12"", ""7322"", ""19.06.2014"")"})
        TX.Add({"DT.Rows.Add(""UĞUR ÖRS"", ""BİLECİK"", ""212 57 60"", ""16"", ""6559"", ""3.04.2023"")"})
        TX.Add({"DT.Rows.Add(""AYTAÇ EKER"", ""BİLECİK"", ""212 64 30"", ""30"", ""3087"", ""19.04.2018"")"})
        TX.Add({"DT.Rows.Add(""ÇİĞDEM OVALI"", ""ZONGULDAK"", ""212 83 14"", ""33"", ""10077"", ""15.07.2016"")"})
        TX.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        TX.Add({"DGV.DataSource = DT"})
        TX.Add({""})
        TX.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        TX.Add({"DGV.AllowUserToAddRows = False"})
        TX.Add({""})
        ' Reading the table back from DGV.DataSource shows the query starting from whatever table
        ' a grid is bound to; the example has assigned DT just before this line.
        TX.Add({"Dim DT1 As DataTable = DGV.DataSource"})
        TX.Add({""})
        TX.Add({"Dim DT2 = From R As DataRow In DT1.Rows"})
        TX.Add({"Select ADSOYAD = R(0), ŞEHİR = R(1), TELEFON = R(2),"})
        TX.Add({"YAŞ = R(3), MAAŞ = R(4), GİRİŞ = R(5)"})
        ' Traced through the sample rows, ZONGULDAK gets ages 16, 35, 35, 25 and 33, giving NÜFUS
        ' 5, minimum 16, maximum 35 and average 28.8, with salaries summing to 27621; BİLECİK gets
        ' ages 32, 18, 12, 16 and 30, average 21.6, salaries 29112.
        TX.Add({"Group By ŞEHİR Into Group"})
        TX.Add({"Select New With {"})
        TX.Add({".ŞEHİR = ŞEHİR,"})
        TX.Add({".NÜFUS = Group.Count(Function(X) X.YAŞ),"})
        TX.Add({".ENKÜÇÜKYAŞ = Group.Min(Function(X) X.YAŞ),"})
        TX.Add({".ENBÜYÜKYAŞ = Group.Max(Function(X) X.YAŞ),"})
        TX.Add({".ORTALAMAKYAŞ = Group.Average(Function(X) X.YAŞ),"})
        TX.Add({".TOPLAMMAAŞ = Group.Sum(Function(X) X.MAAŞ)"})
        TX.Add({"}"})
        TX.Add({""})
        TX.Add({"'DT2 = DT2.ToList REM SIRALAMASIZ"})
        TX.Add({"'DT2 = DT2.OrderBy(Function(x) x.TOPLAMMAAŞ).ToList REM ARTAN SIRALAMA"})
        ' Descending by TOPLAMMAAŞ puts BİLECİK (29112) above ZONGULDAK (27621); ToList runs the
        ' query so the grid binds to a finished list.
        TX.Add({"DT2 = DT2.OrderByDescending(Function(x) x.TOPLAMMAAŞ).ToList REM AZALAN SIRALAMA"})
        TX.Add({""})
        TX.Add({"DataGridView2.DataSource = DT2"})
        TX.Add({"DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells"})
        TX.Add({"DataGridView2.AllowUserToAddRows = False"})

        Return TX
    End Function

    ''' <summary>
    ''' Returns the same per-city summary as the DataTable example, but each row is an inner
    ''' ArrayList inside an outer ArrayList, so there are no column types and every field is the
    ''' string written in the sample line.
    ''' </summary>
    Function LINQ_A1_COUNT_MIN_MAX_AVERAGE_SUM() As Collection
        Dim TX As New Collection
        TX.Add({"LINQ_A1_COUNT_MIN_MAX_AVERAGE_SUM"})
        TX.Add({"REM LINQ_A1_COUNT_MIN_MAX_AVERAGE_SUM"})
        TX.Add({"REM |ADSOYAD0|ŞEHİR1|TELEFON2|YAŞ3|MAAŞ4|GİRİŞ5|"})
        TX.Add({"Dim A1 As New ArrayList"})
        TX.Add({"A1.Add(New ArrayList({""BURCU ÇAYIR"", ""ZONGULDAK"", ""212 03 43"", ""16"", ""8448"", ""9.01.2022""}))"})
        TX.Add({"A1.Add(New ArrayList({""ERSİN ALP"", ""ZONGULDAK"", ""212 21 17"", ""35"", ""1148"", ""27.05.2024""}))"})
        TX.Add({"A1.Add(New ArrayList({""RAMAZAN BURGAZ"", ""BİLECİK"", ""212 32 40"", ""32"", ""4677"", ""26.05.2010""}))"})
        TX.Add({"A1.Add(New ArrayList({""NİHAT ULUER"", ""BİLECİK"", ""212 38 85"", ""18"", ""7467"", ""25.04.2015""}))"})
        TX.Add({"A1.Add(New ArrayList({""NAZLI ERDİL"", ""ZONGULDAK"", ""212 53 70"", ""35"", ""1115"", ""17.09.2023""}))"})
        TX.Add({"A1.Add(New ArrayList({""NİHAT EREL"", ""ZONGULDAK"", ""212 56 50"", ""25"", ""6833"", ""25.07.2022""}))"})
        TX.Add({"A1.Add(New ArrayList({""YAVUZ HORUZ"", ""BİLECİK"", ""212 56 57"", ""12"", ""7322"", ""19.06.2014""}))"})
        TX.Add({"A1.Add(New ArrayList({""UĞUR ÖRS"", ""BİLECİK"", ""212 57 60"", ""16"", ""6559"", ""3.04.2023""}))"})
        TX.Add({"A1.Add(New ArrayList({""AYTAÇ EKER"", ""BİLECİK"", ""212 64 30"", ""30"", ""3087"", ""19.04.2018""}))"})
        TX.Add({"A1.Add(New ArrayList({""ÇİĞDEM OVALI"", ""ZONGULDAK"", ""212 83 14"", ""33"", ""10077"", ""15.07.2016""}))"})
        TX.Add({""})
        ' A non-generic ArrayList yields Object items, so R(0) to R(5) are resolved by index at
        ' run time rather than checked at compile time.
        TX.Add({"Dim DT1 = From R In A1"})
        TX.Add({"Select ADSOYAD = R(0), ŞEHİR = R(1), TELEFON = R(2),"})
        TX.Add({"YAŞ = R(3), MAAŞ = R(4), GİRİŞ = R(5)"})
        TX.Add({"Group By ŞEHİR Into Group"})
        TX.Add({"Select New With {"})
        TX.Add({".ŞEHİR = ŞEHİR,"})
        TX.Add({".NÜFUS = Group.Count(Function(X) X.YAŞ),"})
        TX.Add({".ENKÜÇÜKYAŞ = Group.Min(Function(X) X.YAŞ),"})
        TX.Add({".ENBÜYÜKYAŞ = Group.Max(Function(X) X.YAŞ),"})
        TX.Add({".ORTALAMAKYAŞ = Group.Average(Function(X) X.YAŞ),"})
        TX.Add({".TOPLAMMAAŞ = Group.Sum(Function(X) X.MAAŞ)"})
        TX.Add({"}"})
        TX.Add({""})
        TX.Add({"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        TX.Add({"'DT1 = DT1.OrderBy(Function(x) x.TOPLAMMAAŞ).ToList REM ARTAN SIRALAMA"})
        TX.Add({"DT1 = DT1.OrderByDescending(Function(x) x.TOPLAMMAAŞ).ToList REM AZALAN SIRALAMA"})
        TX.Add({"DataGridView1.DataSource = DT1"})
        TX.Add({"DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells"})

        Return TX
    End Function


    ''' <summary>
    ''' Returns an example made of a complete Sub plus a helper Function, computing a
    ''' credit-weighted grade average per student from rows of name, term, course, credits and
    ''' letter grade.
    ''' </summary>
    Function LINQ_A1_GENEL_ORTALAMA() As Collection
        Dim TX As New Collection
        TX.Add({"LINQ_A1_GENEL_ORTALAMA"})
        TX.Add({"SUB LINQ_A1_GENEL_ORTALAMA()"})
        TX.Add({"REM LINQ_A1_GENEL_ORTALAMA"})
        TX.Add({"REM |ADSOYAD0|ŞEHİR1|TELEFON2|YAŞ3|MAAŞ4|GİRİŞ5|"})
        TX.Add({"Dim A1 As New Collection"})
        TX.Add({"A1.Add(New ArrayList({""ZUHAL TUĞRUL"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA""}))"})
        TX.Add({"A1.Add(New ArrayList({""ZUHAL TUĞRUL"", ""1"", ""ENG101 İngilizce I"", ""2"", ""CC""}))"})
        TX.Add({"A1.Add(New ArrayList({""HALİL YALMAN"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BB""}))"})
        TX.Add({"A1.Add(New ArrayList({""HALİL YALMAN"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD""}))"})
        TX.Add({""})
        TX.Add({"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        ' The rows sit in a VB Collection, and declaring R As ArrayList casts each item before
        ' R(…) indexes it.
        TX.Add({"Dim DT2 = From R As ArrayList In A1"})
        TX.Add({"Select İSİM = R(0),"})
        TX.Add({"AKTS = CDbl(R(3)),"})
        ' Each row contributes its credits multiplied by the point value that the example's own
        ' HARFNOTU_SAYISI function returns for the letter grade.
        TX.Add({"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        ' Rows with an empty name are dropped before grouping, so blank entries do not form a
        ' group of their own.
        TX.Add({"Where İSİM <> """""})
        TX.Add({"Group By İSİM Into Group"})
        TX.Add({"Select New With {"})
        TX.Add({".İSİM = İSİM,"})
        TX.Add({".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        TX.Add({".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ' ORTALAMA divides summed weighted points by summed credits and rounds to four decimals:
        ' AA and CC at 2 credits each give (8 + 4) / 4 = 3, while BB and DD give (6 + 2) / 4 = 2.
        ' Because the division is in Double, a student whose credits sum to zero gets NaN rather
        ' than an exception.
        TX.Add({".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        TX.Add({"}"})
        TX.Add({"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        TX.Add({"'DataGridView2.DataSource = DT2.ToList"})
        TX.Add({"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Descending order lists the student averaging 3 before the one averaging 2.
        TX.Add({"DataGridView1.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        TX.Add({"End Sub"})
        ' The helper upper-cases its argument so lower-case grades match, returns the fixed point
        ' value for each listed two-letter grade, and returns 0 for FF, YT and any grade it does
        ' not recognise.
        TX.Add({"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        TX.Add({"On Error Resume Next"})
        TX.Add({"harfnotu = UCase(harfnotu)"})
        TX.Add({"If harfnotu = ""AA"" Then Return 4"})
        TX.Add({"If harfnotu = ""AB"" Then Return 3.7"})
        TX.Add({"If harfnotu = ""BA"" Then Return 3.3"})
        TX.Add({"If harfnotu = ""BB"" Then Return 3"})
        TX.Add({"If harfnotu = ""BC"" Then Return 2.7"})
        TX.Add({"If harfnotu = ""CB"" Then Return 2.3"})
        TX.Add({"If harfnotu = ""CC"" Then Return 2"})
        TX.Add({"If harfnotu = ""DC"" Then Return 1.5"})
        TX.Add({"If harfnotu = ""DD"" Then Return 1"})
        TX.Add({"If harfnotu = ""FF"" Then Return 0"})
        TX.Add({"If harfnotu = ""YT"" Then Return 0"})
        TX.Add({"Return 0"})
        TX.Add({"End Function"})

        Return TX
    End Function

    ''' <summary>
    ''' Returns a payment-tracking example that totals debt and payments per customer from rows of
    ''' date, customer name, debt and payment, then subtracts one from the other.
    ''' </summary>
    Function LINQ_A1_SUM_ORDERBY_ÖDEME_TAKİP() As Collection
        Dim TX As New Collection
        TX.Add({"LINQ_A1_SUM_ORDERBY_ÖDEME_TAKİP"})
        TX.Add({"REM LINQ_A1_SUM_ORDERBY_ÖDEME_TAKİP"})
        TX.Add({"REM |TARİH0|MÜŞTERİ ADI1|BORÇ2|ÖDEME3|"})
        TX.Add({"Dim A1 As New ArrayList"})
        TX.Add({"A1.Add(New ArrayList({""23.06.2023"", ""TELAT"", ""0"", ""100""}))"})
        TX.Add({"A1.Add(New ArrayList({""17.09.2010"", ""FATMA"", ""500"", ""0""}))"})
        TX.Add({"A1.Add(New ArrayList({""28.12.2017"", ""TELAT"", ""1000"", ""0""}))"})
        TX.Add({"A1.Add(New ArrayList({""6.12.2013"", ""FATMA"", ""0"", ""300""}))"})
        TX.Add({"A1.Add(New ArrayList({""13.02.2023"", ""ALİ"", ""0"", ""100""}))"})
        TX.Add({""})
        TX.Add({"Dim DT1 = From R In A1"})
        ' The projected names STOKAD, GIREN and ÇIKAN match the stock example; here they hold the
        ' customer name, the debt and the payment.
        TX.Add({"Select TARİH = R(0), STOKAD = R(1), GIREN = R(2), ÇIKAN = R(3)"})
        TX.Add({"Group By STOKAD Into Group"})
        TX.Add({"Select New With {"})
        TX.Add({".MÜŞTERİI = STOKAD,"})
        TX.Add({".TOPLAM_BORÇ = Group.Sum(Function(X) X.GIREN),"})
        TX.Add({".TOPLAM_ÖDEME = Group.Sum(Function(X) X.ÇIKAN),"})
        ' Worked through the sample rows, debt of 1000 against a payment of 100 leaves 900, 500
        ' against 300 leaves 200, and a customer with no debt and one payment of 100 ends at -100.
        TX.Add({".KALAN = Group.Sum(Function(X) X.GIREN) - Group.Sum(Function(X) X.ÇIKAN)"})
        TX.Add({"}"})
        TX.Add({""})
        TX.Add({"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        ' Ascending order on KALAN lists the negative balance first and the largest balance, 900,
        ' last.
        TX.Add({"DT1 = DT1.OrderBy(Function(x) x.KALAN).ToList REM ARTAN SIRALAMA"})
        TX.Add({"'DT1 = DT1.OrderByDescending(Function(x) x.KALAN).ToList REM AZALAN SIRALAMA"})
        TX.Add({"DataGridView1.DataSource = DT1"})
        TX.Add({"DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells"})

        Return TX
    End Function
    ''' <summary>
    ''' Returns a stock-tracking example with the same query shape as the payment example: for each
    ''' stock name it sums incoming and outgoing quantities and reports what remains.
    ''' </summary>
    Function LINQ_A1_SUM_ORDERBY_STOK_TAKİP() As Collection
        Dim TX As New Collection
        TX.Add({"LINQ_A1_SUM_ORDERBY_STOK_TAKİP"})
        TX.Add({"REM LINQ_A1_SUM_ORDERBY_STOK_TAKİP"})
        TX.Add({"REM |TARİH0|STOK ADI1|GİRİŞ2|ÇIKIŞ3|"})
        TX.Add({"Dim A1 As New ArrayList"})
        TX.Add({"A1.Add(New ArrayList({""23.06.2023"", ""STOK001"", ""0"", ""100""}))"})
        TX.Add({"A1.Add(New ArrayList({""17.09.2010"", ""STOK001"", ""500"", ""0""}))"})
        TX.Add({"A1.Add(New ArrayList({""28.12.2017"", ""STOK002"", ""1000"", ""0""}))"})
        TX.Add({"A1.Add(New ArrayList({""6.12.2013"", ""STOK002"", ""0"", ""300""}))"})
        TX.Add({"A1.Add(New ArrayList({""13.02.2023"", ""STOK001"", ""0"", ""100""}))"})
        TX.Add({""})
        TX.Add({"Dim DT1 = From R In A1"})
        TX.Add({"Select TARİH = R(0), STOKAD = R(1), GIREN = R(2), ÇIKAN = R(3)"})
        TX.Add({"Group By STOKAD Into Group"})
        TX.Add({"Select New With {"})
        TX.Add({".STOKADI = STOKAD,"})
        TX.Add({".TOPLAM_GİREN = Group.Sum(Function(X) X.GIREN),"})
        TX.Add({".TOPLAM_ÇIKAN = Group.Sum(Function(X) X.ÇIKAN),"})
        ' For the sample rows, STOK001 takes in 500 and sends out 100 twice, leaving 300, while
        ' STOK002 takes in 1000 and sends out 300, leaving 700.
        TX.Add({".KALAN = Group.Sum(Function(X) X.GIREN) - Group.Sum(Function(X) X.ÇIKAN)"})
        TX.Add({"}"})
        TX.Add({""})
        TX.Add({"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        ' Ascending on KALAN puts STOK001 (300) before STOK002 (700).
        TX.Add({"DT1 = DT1.OrderBy(Function(x) x.KALAN).ToList REM ARTAN SIRALAMA"})
        TX.Add({"'DT1 = DT1.OrderByDescending(Function(x) x.KALAN).ToList REM AZALAN SIRALAMA"})
        TX.Add({"DataGridView1.DataSource = DT1"})
        TX.Add({"DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells"})

        Return TX
    End Function
End Class
