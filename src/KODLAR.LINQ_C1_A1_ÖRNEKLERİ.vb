' Builds sample Visual Basic listings that show LINQ grouping and aggregation over Collection and
' ArrayList data, and one that copies grid rows into ArrayLists. Each function creates a new
' Collection, adds one single-element String array per source line, and returns it, so calls share
' no state and can run in any order. The first entry of every listing repeats the function's own
' name, and the remaining entries are the listing's lines in order. The code inside the strings is
' only text here and never runs, so a mistake in it only shows up wherever the listing is later
' used.
Partial Public Class KODLAR
    Inherits Form

    ''' <summary>
    ''' Returns a listing that computes a credit-weighted grade average per student from four sample
    ''' rows, plus the helper that turns letter grades into points.
    ''' </summary>
    Function LINQ_C1_GENEL_ORTALAMA() As Collection
        Dim KODLAR2 As New Collection

        ' The bare name comes first, ahead of the code lines, in every listing in this class.
        KODLAR2.Add(New String() {"LINQ_C1_GENEL_ORTALAMA"})
        KODLAR2.Add(New String() {"Sub LINQ_C1_GENEL_ORTALAMA()"})
        KODLAR2.Add(New String() {"REM LINQ_C1_GENEL_ORTALAMA"})
        ' This header names the column order of each sample row, and the query below reads R(0),
        ' R(3) and R(4) by that order, so the rows and the query indexes must change together.
        KODLAR2.Add(New String() {"REM |İSİM0|DÖNEM1|DERSKODUADI2|AKTS3|HARFNOTU4|"})
        KODLAR2.Add(New String() {"Dim C1 As New Collection"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""ELİF DEMİR"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""ELİF DEMİR"", ""1"", ""ENG101 İngilizce I"", ""2"", ""CC""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""MURAT ÇELİK"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BB""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""MURAT ÇELİK"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD""}))"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        ' Doubled quotes inside these strings become single quotes in the listing text, which is
        ' how the sample rows keep their quoted values.
        KODLAR2.Add(New String() {"Dim DT2 = From R As ArrayList In C1"})
        KODLAR2.Add(New String() {"Select İSİM = R(0),"})
        KODLAR2.Add(New String() {"AKTS = CDbl(R(3)),"})
        ' Each row contributes credits times grade points, so a later division by the summed
        ' credits gives a weighted average, not a plain mean of the grades.
        KODLAR2.Add(New String() {"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        ' Rows with an empty name are dropped before grouping, so they never form a nameless
        ' group.
        KODLAR2.Add(New String() {"Where İSİM <> """""})
        KODLAR2.Add(New String() {"Group By İSİM Into Group"})
        KODLAR2.Add(New String() {"Select New With {"})
        KODLAR2.Add(New String() {"İSİM,"})
        KODLAR2.Add(New String() {".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        KODLAR2.Add(New String() {".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ' With the sample data the first student has 2 credits of AA (2 x 4 = 8) and 2 of CC (2 x
        ' 2 = 4), giving 12 / 4 = 3; the second has BB and DD, giving (6 + 2) / 4 = 2; the result
        ' is rounded to four decimals, and if a group's credits sum to zero, dividing 0.0 by 0.0
        ' yields NaN.
        KODLAR2.Add(New String() {".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        KODLAR2.Add(New String() {"}"})
        KODLAR2.Add(New String() {"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        ' The two commented lines are alternatives, unsorted and ascending, kept beside the active
        ' descending line.
        KODLAR2.Add(New String() {"'DataGridView2.DataSource = DT2.ToList"})
        KODLAR2.Add(New String() {"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Descending on the average puts the 3.0 student above the 2.0 student in the grid.
        KODLAR2.Add(New String() {"DataGridView1.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        KODLAR2.Add(New String() {"End Sub"})
        ' The helper maps each letter grade to points by a chain of single-line Ifs, returning at
        ' the first match.
        KODLAR2.Add(New String() {"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        KODLAR2.Add(New String() {"On Error Resume Next"})
        ' Upper-casing first lets lowercase grades such as "bb" match the uppercase comparisons.
        KODLAR2.Add(New String() {"harfnotu = UCase(harfnotu)"})
        KODLAR2.Add(New String() {"If harfnotu = ""AA"" Then Return 4"})
        KODLAR2.Add(New String() {"If harfnotu = ""AB"" Then Return 3.7"})
        KODLAR2.Add(New String() {"If harfnotu = ""BA"" Then Return 3.3"})
        KODLAR2.Add(New String() {"If harfnotu = ""BB"" Then Return 3"})
        KODLAR2.Add(New String() {"If harfnotu = ""BC"" Then Return 2.7"})
        KODLAR2.Add(New String() {"If harfnotu = ""CB"" Then Return 2.3"})
        KODLAR2.Add(New String() {"If harfnotu = ""CC"" Then Return 2"})
        KODLAR2.Add(New String() {"If harfnotu = ""DC"" Then Return 1.5"})
        KODLAR2.Add(New String() {"If harfnotu = ""DD"" Then Return 1"})
        ' FF and YT both score 0, the same as the final fallback, so an unknown grade also counts
        ' as zero points, not as an error.
        KODLAR2.Add(New String() {"If harfnotu = ""FF"" Then Return 0"})
        KODLAR2.Add(New String() {"If harfnotu = ""YT"" Then Return 0"})
        KODLAR2.Add(New String() {"Return 0"})
        KODLAR2.Add(New String() {"End Function"})
        Return KODLAR2
    End Function

    ''' <summary>
    ''' Returns a listing that totals debts and payments per customer and sorts by the remaining
    ''' balance.
    ''' </summary>
    Function LINQ_C1_SUM_ORDERBY_ÖDEME_TAKİP() As Collection
        Dim KODLAR2 As New Collection

        KODLAR2.Add(New String() {"LINQ_C1_SUM_ORDERBY_ÖDEME_TAKİP"})
        KODLAR2.Add(New String() {"REM LINQ_C1_SUM_ORDERBY_ÖDEME_TAKİP"})
        ' The listing's header describes columns 0 to 3, and the query below binds them to the
        ' names STOKAD, GIREN and ÇIKAN, which it shares with the stock listing that follows.
        KODLAR2.Add(New String() {"REM |TARİH0|MÜŞTERİ ADI1|BORÇ2|ÖDEME3|"})
        KODLAR2.Add(New String() {"Dim C1 As New Collection"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""23.06.2023"", ""TELAT"", ""0"", ""100""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""17.09.2010"", ""FATMA"", ""500"", ""0""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""28.12.2017"", ""TELAT"", ""1000"", ""0""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""6.12.2013"", ""FATMA"", ""0"", ""300""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""13.02.2023"", ""ALİ"", ""0"", ""100""}))"})
        KODLAR2.Add(New String() {""})
        ' Grouping on column 1 collects every row of the same customer; the date in column 0 is
        ' selected but not used afterwards.
        KODLAR2.Add(New String() {"Dim DT1 = From R In C1"})
        KODLAR2.Add(New String() {"Select TARİH = R(0), STOKAD = R(1), GIREN = R(2), ÇIKAN = R(3)"})
        KODLAR2.Add(New String() {"Group By STOKAD Into Group"})
        KODLAR2.Add(New String() {"Select New With {"})
        KODLAR2.Add(New String() {".MÜŞTERİ = STOKAD,"})
        KODLAR2.Add(New String() {".TOPLAM_BORÇ = Group.Sum(Function(X) X.GIREN),"})
        KODLAR2.Add(New String() {".TOPLAM_ÖDEME = Group.Sum(Function(X) X.ÇIKAN),"})
        ' Worked through the sample rows: one customer has 1000 debt and 100 paid, leaving 900;
        ' another 500 and 300, leaving 200; a third 0 and 100, leaving -100.
        KODLAR2.Add(New String() {".KALAN = Group.Sum(Function(X) X.GIREN) - Group.Sum(Function(X) X.ÇIKAN)"})
        KODLAR2.Add(New String() {"}"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        ' Ascending order on KALAN lists those balances as -100, 200, 900, so a negative balance,
        ' where more was paid than owed, comes first.
        KODLAR2.Add(New String() {"DT1 = DT1.OrderBy(Function(x) x.KALAN).ToList REM ARTAN SIRALAMA"})
        KODLAR2.Add(New String() {"'DT1 = DT1.OrderByDescending(Function(x) x.KALAN).ToList REM AZALAN SIRALAMA"})
        KODLAR2.Add(New String() {"DataGridView1.DataSource = DT1"})
        KODLAR2.Add(New String() {"DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells"})
        Return KODLAR2
    End Function

    ''' <summary>
    ''' Returns a listing with the same query shape as the payment one, but the output fields are
    ''' named for stock received, issued and remaining.
    ''' </summary>
    Function LINQ_C1_SUM_ORDERBY_STOK_TAKİP() As Collection
        Dim KODLAR2 As New Collection

        KODLAR2.Add(New String() {"LINQ_C1_SUM_ORDERBY_STOK_TAKİP"})
        KODLAR2.Add(New String() {"REM LINQ_C1_SUM_ORDERBY_STOK_TAKİP"})
        KODLAR2.Add(New String() {"REM |TARİH0|STOK ADI1|GİRİŞ2|ÇIKIŞ3|"})
        KODLAR2.Add(New String() {"Dim C1 As New Collection"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""23.06.2023"", ""STOK001"", ""0"", ""100""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""17.09.2010"", ""STOK001"", ""500"", ""0""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""28.12.2017"", ""STOK002"", ""1000"", ""0""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""6.12.2013"", ""STOK002"", ""0"", ""300""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""13.02.2023"", ""STOK001"", ""0"", ""100""}))"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"Dim DT1 = From R In C1"})
        KODLAR2.Add(New String() {"Select TARİH = R(0), STOKAD = R(1), GIREN = R(2), ÇIKAN = R(3)"})
        KODLAR2.Add(New String() {"Group By STOKAD Into Group"})
        KODLAR2.Add(New String() {"Select New With {"})
        KODLAR2.Add(New String() {".STOKADI = STOKAD,"})
        KODLAR2.Add(New String() {".TOPLAM_GİREN = Group.Sum(Function(X) X.GIREN),"})
        KODLAR2.Add(New String() {".TOPLAM_ÇIKAN = Group.Sum(Function(X) X.ÇIKAN),"})
        ' With the sample rows STOK001 receives 500 and issues 100 + 100 = 200, leaving 300, while
        ' STOK002 receives 1000 and issues 300, leaving 700.
        KODLAR2.Add(New String() {".KALAN = Group.Sum(Function(X) X.GIREN) - Group.Sum(Function(X) X.ÇIKAN)"})
        KODLAR2.Add(New String() {"}"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        ' Ascending on KALAN therefore shows STOK001 (300) above STOK002 (700).
        KODLAR2.Add(New String() {"DT1 = DT1.OrderBy(Function(x) x.KALAN).ToList REM ARTAN SIRALAMA"})
        KODLAR2.Add(New String() {"'DT1 = DT1.OrderByDescending(Function(x) x.KALAN).ToList REM AZALAN SIRALAMA"})
        KODLAR2.Add(New String() {"DataGridView1.DataSource = DT1"})
        KODLAR2.Add(New String() {"DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells"})
        Return KODLAR2


    End Function

    ''' <summary>
    ''' Returns a listing that groups ten sample people by city and computes count, minimum, maximum
    ''' and average age plus total salary per city.
    ''' </summary>
    Function LINQ_C1_COUNT_MIN_MAX_AVERAGE_SUM() As Collection
        Dim KODLAR2 As New Collection

        KODLAR2.Add(New String() {"LINQ_C1_COUNT_MIN_MAX_AVERAGE_SUM"})
        KODLAR2.Add(New String() {"REM LINQ_C1_COUNT_MIN_MAX_AVERAGE_SUM"})
        ' Column 3 is age and column 4 is salary; the aggregates below read those two through the
        ' names YAŞ and MAAŞ.
        KODLAR2.Add(New String() {"REM |ADSOYAD0|ŞEHİR1|TELEFON2|YAŞ3|MAAŞ4|GİRİŞ5|"})
        KODLAR2.Add(New String() {"Dim C1 As New Collection"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""DENİZ KAYA"", ""ZONGULDAK"", ""555 00 01"", ""16"", ""8448"", ""9.01.2022""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""MERT AKSOY"", ""ZONGULDAK"", ""555 00 02"", ""35"", ""1148"", ""27.05.2024""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""KEMAL DURSUN"", ""BİLECİK"", ""555 00 03"", ""32"", ""4677"", ""26.05.2010""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""SELİM TAN"", ""BİLECİK"", ""555 00 04"", ""18"", ""7467"", ""25.04.2015""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""EDA KORKMAZ"", ""ZONGULDAK"", ""555 00 05"", ""35"", ""1115"", ""17.09.2023""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""SELİM ORHAN"", ""ZONGULDAK"", ""555 00 06"", ""25"", ""6833"", ""25.07.2022""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""BARIŞ GÜNEŞ"", ""BİLECİK"", ""555 00 07"", ""12"", ""7322"", ""19.06.2014""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""ONUR ŞAHİN"", ""BİLECİK"", ""555 00 08"", ""16"", ""6559"", ""3.04.2023""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""CEM ARSLAN"", ""BİLECİK"", ""555 00 09"", ""30"", ""3087"", ""19.04.2018""}))"})
        KODLAR2.Add(New String() {"C1.Add(New ArrayList({""GÜL ÖZKAN"", ""ZONGULDAK"", ""555 00 10"", ""33"", ""10077"", ""15.07.2016""}))"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"Dim DT1 = From R In C1"})
        KODLAR2.Add(New String() {"Select ADSOYAD = R(0), ŞEHİR = R(1), TELEFON = R(2),"})
        KODLAR2.Add(New String() {"YAŞ = R(3), MAAŞ = R(4), GİRİŞ = R(5)"})
        ' The sample data holds two cities with five rows each, so the grid shows two summary
        ' rows.
        KODLAR2.Add(New String() {"Group By ŞEHİR Into Group"})
        KODLAR2.Add(New String() {"Select New With {"})
        KODLAR2.Add(New String() {".ŞEHİR = ŞEHİR,"})
        KODLAR2.Add(New String() {".NÜFUS = Group.Count(Function(X) X.YAŞ),"})
        KODLAR2.Add(New String() {".ENKÜÇÜKYAŞ = Group.Min(Function(X) X.YAŞ),"})
        KODLAR2.Add(New String() {".ENBÜYÜKYAŞ = Group.Max(Function(X) X.YAŞ),"})
        KODLAR2.Add(New String() {".ORTALAMAKYAŞ = Group.Average(Function(X) X.YAŞ),"})
        ' Taken as numbers, the salaries total 29112 for BİLECİK and 27621 for ZONGULDAK.
        KODLAR2.Add(New String() {".TOPLAMMAAŞ = Group.Sum(Function(X) X.MAAŞ)"})
        KODLAR2.Add(New String() {"}"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        KODLAR2.Add(New String() {"'DT1 = DT1.OrderBy(Function(x) x.TOPLAMMAAŞ).ToList REM ARTAN SIRALAMA"})
        ' Descending on TOPLAMMAAŞ therefore lists BİLECİK first when the sums are numeric.
        KODLAR2.Add(New String() {"DT1 = DT1.OrderByDescending(Function(x) x.TOPLAMMAAŞ).ToList REM AZALAN SIRALAMA"})
        KODLAR2.Add(New String() {"DataGridView1.DataSource = DT1"})
        KODLAR2.Add(New String() {"DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells"})
        Return KODLAR2
    End Function

    ''' <summary>
    ''' Returns a listing that counts how often each value occurs in a Collection, so the most
    ''' frequent value, the mode, sorts to the top.
    ''' </summary>
    Function LINQ_C1_GROUP_COUNT_ORDERBY_MOD_HESAPLAMA() As Collection
        Dim KODLAR2 As New Collection

        KODLAR2.Add(New String() {"LINQ_C1_GROUP_COUNT_ORDERBY_MOD_HESAPLAMA"})
        KODLAR2.Add(New String() {"REM LINQ_C1_GROUP_COUNT_ORDERBY_MOD_HESAPLAMA"})

        KODLAR2.Add(New String() {"Dim C1 As New Collection"})
        ' The ten sample values give counts of 2 for 1, 4 for 2, 3 for 3 and 1 for 4.
        KODLAR2.Add(New String() {"C1.Add(1)"})
        KODLAR2.Add(New String() {"C1.Add(2)"})
        KODLAR2.Add(New String() {"C1.Add(3)"})
        KODLAR2.Add(New String() {"C1.Add(2)"})
        KODLAR2.Add(New String() {"C1.Add(3)"})
        KODLAR2.Add(New String() {"C1.Add(3)"})
        KODLAR2.Add(New String() {"C1.Add(4)"})
        KODLAR2.Add(New String() {"C1.Add(2)"})
        KODLAR2.Add(New String() {"C1.Add(1)"})
        KODLAR2.Add(New String() {"C1.Add(2)"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"REM LINQ ELEMAN ADETLERİNİ SAYMA"})
        ' Typing the range variable as Double converts each Collection item as it is read, so
        ' equal values fall into the same group.
        KODLAR2.Add(New String() {"Dim DT1 = From R As Double In C1"})
        KODLAR2.Add(New String() {"Select SAYI = R"})
        KODLAR2.Add(New String() {"Group By SAYI Into Group"})
        KODLAR2.Add(New String() {"Select New With {"})
        KODLAR2.Add(New String() {".SAYI = SAYI,"})
        ' Count with no predicate counts every member of the group, which is the number of times
        ' that value occurs.
        KODLAR2.Add(New String() {".ADET = Group.Count()"})
        KODLAR2.Add(New String() {"}"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        KODLAR2.Add(New String() {"'DT1 = DT1.OrderBy(Function(x) x.ORTALAMA).ToList REM ARTAN SIRALAMA"})
        ' Descending on ADET orders the sample as 2, 3, 1, 4, putting the mode 2 (four
        ' occurrences) first.
        KODLAR2.Add(New String() {"DT1 = DT1.OrderByDescending(Function(x) x.ADET).ToList REM AZALAN SIRALAMA"})
        KODLAR2.Add(New String() {"DataGridView1.DataSource = DT1"})


        Return KODLAR2
    End Function

    ''' <summary>
    ''' Returns the same counting listing as the Collection version, with an ArrayList named A1 as
    ''' the source; the query and the expected ordering are the same.
    ''' </summary>
    Function LINQ_A1_GROUP_COUNT_ORDERBY_MOD_HESAPLAMA() As Collection
        Dim KODLAR2 As New Collection

        KODLAR2.Add(New String() {"LINQ_A1_GROUP_COUNT_ORDERBY_MOD_HESAPLAMA"})
        KODLAR2.Add(New String() {"REM LINQ_A1_GROUP_COUNT_ORDERBY_MOD_HESAPLAMA"})

        ' ArrayList and Collection both enumerate in insertion order, so the query text needs no
        ' change apart from the source name.
        KODLAR2.Add(New String() {"Dim A1 As New ArrayList"})
        KODLAR2.Add(New String() {"A1.Add(1)"})
        KODLAR2.Add(New String() {"A1.Add(2)"})
        KODLAR2.Add(New String() {"A1.Add(3)"})
        KODLAR2.Add(New String() {"A1.Add(2)"})
        KODLAR2.Add(New String() {"A1.Add(3)"})
        KODLAR2.Add(New String() {"A1.Add(3)"})
        KODLAR2.Add(New String() {"A1.Add(4)"})
        KODLAR2.Add(New String() {"A1.Add(2)"})
        KODLAR2.Add(New String() {"A1.Add(1)"})
        KODLAR2.Add(New String() {"A1.Add(2)"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"REM LINQ ELEMAN ADETLERİNİ SAYMA"})
        KODLAR2.Add(New String() {"Dim DT1 = From R As Double In A1"})
        KODLAR2.Add(New String() {"Select SAYI = R"})
        KODLAR2.Add(New String() {"Group By SAYI Into Group"})
        KODLAR2.Add(New String() {"Select New With {"})
        KODLAR2.Add(New String() {".SAYI = SAYI,"})
        KODLAR2.Add(New String() {".ADET = Group.Count()"})
        KODLAR2.Add(New String() {"}"})
        KODLAR2.Add(New String() {""})
        KODLAR2.Add(New String() {"'DT1 = DT1.ToList REM SIRALAMASIZ"})
        KODLAR2.Add(New String() {"'DT1 = DT1.OrderBy(Function(x) x.ORTALAMA).ToList REM ARTAN SIRALAMA"})
        KODLAR2.Add(New String() {"DT1 = DT1.OrderByDescending(Function(x) x.ADET).ToList REM AZALAN SIRALAMA"})
        KODLAR2.Add(New String() {"DataGridView1.DataSource = DT1"})


        Return KODLAR2
    End Function

    ''' <summary>
    ''' Returns a listing that copies DataGridView1 into an ArrayList of ArrayLists, with the column
    ''' headers as the first inner list and then one inner list per grid row.
    ''' </summary>
    Function ARRAYLIST_FROM_DGV1() As Collection
        Dim KODLAR2 As New Collection

        KODLAR2.Add(New String() {"ARRAYLIST_FROM_DGV1"})

        ' Declaring both names with As New gives each its own empty ArrayList, so A2 starts out
        ' ready to hold the headers.
        KODLAR2.Add(New String() {"Dim A1, A2 As New ArrayList"})
        KODLAR2.Add(New String() {"For Each C As DataGridViewColumn In DataGridView1.Columns"})
        KODLAR2.Add(New String() {"A2.Add(C.HeaderText)"})
        KODLAR2.Add(New String() {"Next C"})

        ' The header list is added before the loop reassigns A2, so it stays as element 0 and the
        ' row lists start at index 1.
        KODLAR2.Add(New String() {"A1.Add(A2)"})
        KODLAR2.Add(New String() {"REM DataGridView1 SATIRLARINI ARRAYLIST OLARAK HAZIRLAMA"})
        KODLAR2.Add(New String() {"For Each R As DataGridViewRow In DataGridView1.Rows"})
        ' A fresh ArrayList for each row keeps the rows separate; reusing one list would make
        ' every entry of A1 point to the same cells.
        KODLAR2.Add(New String() {"A2 = New ArrayList"})
        KODLAR2.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        ' Cell values are stored as they are, without converting to strings, so numbers and empty
        ' cells keep their original types.
        KODLAR2.Add(New String() {"A2.Add(C.Value)"})
        KODLAR2.Add(New String() {"Next C"})
        KODLAR2.Add(New String() {"A1.Add(A2)"})
        KODLAR2.Add(New String() {"Next R"})
        Return KODLAR2
    End Function

End Class
