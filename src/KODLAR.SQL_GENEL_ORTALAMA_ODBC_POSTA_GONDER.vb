' Builds, on demand, the text of several stored teaching snippets for the KODLAR form. Each
' function returns a new Microsoft.VisualBasic.Collection, and every item in it is a one-element
' String array holding one display line. Item 1 (the collection is one-based) is a title. The
' later items are instructions, tab-separated sample rows, SQL scripts or Visual Basic source,
' with empty strings standing in for blank lines. Nothing here runs the SQL or code it carries,
' and the functions share no state, so they can be called in any order and each call yields an
' independent collection.
Partial Public Class KODLAR
    Inherits Form


#Region "SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO"
    ''' <summary>
    ''' Returns the server-side walkthrough: import steps, table definitions, sample grade rows, and
    ''' a T-SQL script that turns letter grades into a credit-weighted average per student.
    ''' </summary>
    Function SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO() As Collection
        ' Assigning to the function name sets the return value, so every following Add appends to
        ' the collection the caller receives; without this line the return variable is Nothing and
        ' the first Add would throw.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO = New Collection
        ' Item 1 is the title, here the function name verbatim; the actual content begins at item
        ' 2.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AŞAĞIDAKİ TABLOLARI Microsoft Excel 9-2003.xls formatında ayrı sayfalara yapıştırınız..."})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        ' This and the following instruction lines describe importing the spreadsheet sheets into
        ' the okul_db database, with each >>> separator marking the next dialog step.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"Tabloları excel dosyasından Sql Server Managment 2014 studio ortamına almak için"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"Sql Server Managment 2014 studio veritabanları grubunda bulunan"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"okul_db adlı veri tabanı üzerinde fare sağ tuşa basınız..."})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {">>>Tasks>>>Import data>>>Next>>>Microsoft Excel 9-2003.xls>>>Excel dosyası seçimi>>>Next"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {">>>SQL server Native Client 11.0>>>PC00>>>Use windows Authentication>>>okul_db"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {">>>Copy data from one or more tables or views>>>tabloları işaretleme>>>next>>>finish"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"Böylece tablolar server ortamında oluşturuldu. Tablo adlarını düzeltmeyi unutmayınız..."})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        ' HKAT is the letter-to-coefficient lookup the script joins on. Its grade column is
        ' fixed-length nchar(10) while NOTLAR stores the grade as nvarchar(255); SQL Server
        ' ignores trailing padding when comparing strings with =, so the join still matches.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"CREATE TABLE [HKAT]("})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {vbTab & "[HARF NOTU] [nchar](10) NULL,"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {vbTab & "[KATSAYI] [float] NULL"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {")"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        ' Each TABLO ADI line starts a sheet's sample data: one header row, then data rows whose
        ' columns are separated by vbTab so they paste into separate cells.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"TABLO ADI: HKAT"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"HARF NOTU" & vbTab & "KATSAYI"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AA" & vbTab & "4"})
        ' Decimals in the sample rows are written with a comma, so whether they become numbers on
        ' paste depends on the spreadsheet's locale settings.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AB" & vbTab & "3,7"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"BA" & vbTab & "3,3"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"BB" & vbTab & "3"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"BC" & vbTab & "2,7"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"CB" & vbTab & "2,3"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"CC" & vbTab & "2"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"DC" & vbTab & "1,5"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"DD" & vbTab & "1"})
        ' FF and YT both map to 0, so those courses still add their AKTS to the denominator while
        ' adding nothing to the numerator.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"FF" & vbTab & "0"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"YT" & vbTab & "0"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        ' NOTLAR holds one row per student and course; AKTS is the credit weight and HARF NOTU is
        ' the key looked up in HKAT.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"CREATE TABLE [NOTLAR]("})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {vbTab & "[AD SOYAD] [nvarchar](255) NULL,"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {vbTab & "[DÖNEM] [float] NULL,"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {vbTab & "[DERS KODU VE ADI] [nvarchar](255) NULL,"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {vbTab & "[AKTS] [float] NULL,"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {vbTab & "[HARF NOTU] [nvarchar](255) NULL"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {")"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"TABLO ADI: NOTLAR"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AD SOYAD" & vbTab & "DÖNEM" & vbTab & "DERS KODU VE ADI" & vbTab & "AKTS" & vbTab & "HARF NOTU"})
        ' Each student block has eight courses whose AKTS sum to 30 (2+2+5+5+4+7+2+3), which keeps
        ' the resulting averages easy to check by hand.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I" & vbTab & "2" & vbTab & "CB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "ENG101 İngilizce I" & vbTab & "2" & vbTab & "DC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "İST101 İstatistik I" & vbTab & "5" & vbTab & "DD"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "İST103 Olasılık I" & vbTab & "5" & vbTab & "AB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "İST105 Bilgisayar Bilimlerine Giriş" & vbTab & "4" & vbTab & "CB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "MAT101 Analiz I" & vbTab & "7" & vbTab & "CB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "TRK101 Türk Dili I" & vbTab & "2" & vbTab & "DC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "SEÇ101 SEÇMELİ DERS" & vbTab & "3" & vbTab & "FF"})
        ' For this second block the weighted products are 2, 6, 10, 20, 10.8, 7, 3 and 6.9,
        ' totalling 65.7, so the script yields ORTALAMA = 65.7 / 30 = 2.19.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I" & vbTab & "2" & vbTab & "DD"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "ENG101 İngilizce I" & vbTab & "2" & vbTab & "BB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "İST101 İstatistik I" & vbTab & "5" & vbTab & "CC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "İST103 Olasılık I" & vbTab & "5" & vbTab & "AA"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "İST105 Bilgisayar Bilimlerine Giriş" & vbTab & "4" & vbTab & "BC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "MAT101 Analiz I" & vbTab & "7" & vbTab & "DD"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "TRK101 Türk Dili I" & vbTab & "2" & vbTab & "DC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "SEÇ101 SEÇMELİ DERS" & vbTab & "3" & vbTab & "CB"})

        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        ' The script drops TT, TT2 and ORTALAMA first because SELECT ... INTO fails when its
        ' target table already exists; without these checks a second run would stop at the first
        ' SELECT.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"--SQL SERVER UYUMLU SQL YAZILIMI"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"-- HESAPLAMA TABLOLARI VARSA SİLİNMESİ"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"IF OBJECT_ID('[TT]') IS NOT NULL DROP TABLE [TT]"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"IF OBJECT_ID('[TT2]') IS NOT NULL DROP TABLE [TT2]"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"IF OBJECT_ID('[ORTALAMA]') IS NOT NULL DROP TABLE ORTALAMA"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"-- HARF NOTU ÇARPANLI TT TABLOSUNUN OLUŞTURULMASI"})
        ' Step one copies each grade row into TT with its coefficient and AKTS*KATSAYI as ÇARPIM.
        ' The LEFT JOIN keeps rows whose grade has no HKAT match, leaving KATSAYI and ÇARPIM NULL;
        ' SUM later skips those NULL products but still counts that row's AKTS.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"SELECT DBO.NOTLAR.[AD SOYAD], DBO.NOTLAR.[DERS KODU VE ADI], DBO.NOTLAR.AKTS,"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"DBO.NOTLAR.[HARF NOTU],DBO.HKAT.[KATSAYI],NOTLAR.AKTS*HKAT.[KATSAYI] AS ÇARPIM"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"INTO TT FROM NOTLAR"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"LEFT JOIN DBO.HKAT ON DBO.NOTLAR.[HARF NOTU] = DBO.HKAT.[HARF NOTU];"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"-- TOPLAM ÇARPIMLARIN VE TOPLAM KREDİLERİN TT2 TABLOSUNDA OLUŞTURULMASI"})
        ' Step two groups TT by student into TT2, so it can only run after TT exists. A separate
        ' table is used because T-SQL cannot reference the ToplaÇARPIM and ToplaAKTS aliases
        ' inside the same SELECT that defines them.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"SELECT TT.[AD SOYAD], Sum(TT.ÇARPIM) AS ToplaÇARPIM, Sum(TT.AKTS) AS ToplaAKTS"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"INTO TT2 FROM TT"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"GROUP BY TT.[AD SOYAD];"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"--TOPLAMÇARPIM / TOPLAMKREDİ İLE ORTALAMA TABLOSUNUN OLUŞTURULMASI"})
        ' Step three divides the totals and rounds to four decimals. For the first student block
        ' the products are 4.6+3+5+18.5+9.2+16.1+3+0 = 59.4, and over 30 AKTS that gives ORTALAMA
        ' 1.98.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"SELECT [AD SOYAD],ToplaÇARPIM,ToplaAKTS, Round(ToplaÇARPIM/[ToplaAKTS],4) AS ORTALAMA"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"INTO ORTALAMA FROM TT2"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"-- YARDIMCI TABLOLARIN SİLİNMESİ"})
        ' Only the helper tables are dropped at the end, which leaves ORTALAMA as the script's
        ' single output table.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"IF OBJECT_ID('[TT]') IS NOT NULL DROP TABLE [TT]"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {"IF OBJECT_ID('[TT2]') IS NOT NULL DROP TABLE [TT2]"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_SQL_SERVER_MANAGMENT_2014_STUDİO.Add(New String() {""})
    End Function
#End Region

#Region "SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI"
    ''' <summary>
    ''' Returns the same exercise for the desktop database: the two sample tables followed by two
    ''' saved queries, without import steps or CREATE TABLE text.
    ''' </summary>
    Function SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI() As Collection
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI = New Collection
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI"})
        ' The sample data is identical to the server walkthrough, so both versions produce the
        ' same averages: 1.98 and 2.19 for the two student blocks.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"TABLO ADI: HKAT"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"HARF NOTU" & vbTab & "KATSAYI"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AA" & vbTab & "4"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AB" & vbTab & "3,7"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"BA" & vbTab & "3,3"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"BB" & vbTab & "3"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"BC" & vbTab & "2,7"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"CB" & vbTab & "2,3"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"CC" & vbTab & "2"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"DC" & vbTab & "1,5"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"DD" & vbTab & "1"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"FF" & vbTab & "0"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"YT" & vbTab & "0"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {""})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"TABLO ADI: NOTLAR"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AD SOYAD" & vbTab & "DÖNEM" & vbTab & "DERS KODU VE ADI" & vbTab & "AKTS" & vbTab & "HARF NOTU"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I" & vbTab & "2" & vbTab & "CB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "ENG101 İngilizce I" & vbTab & "2" & vbTab & "DC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "İST101 İstatistik I" & vbTab & "5" & vbTab & "DD"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "İST103 Olasılık I" & vbTab & "5" & vbTab & "AB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "İST105 Bilgisayar Bilimlerine Giriş" & vbTab & "4" & vbTab & "CB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "MAT101 Analiz I" & vbTab & "7" & vbTab & "CB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "TRK101 Türk Dili I" & vbTab & "2" & vbTab & "DC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"ALİ VELİ" & vbTab & "1" & vbTab & "SEÇ101 SEÇMELİ DERS" & vbTab & "3" & vbTab & "FF"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "ATA101 Atatürk İlkeleri ve İnkılap Tarihi I" & vbTab & "2" & vbTab & "DD"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "ENG101 İngilizce I" & vbTab & "2" & vbTab & "BB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "İST101 İstatistik I" & vbTab & "5" & vbTab & "CC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "İST103 Olasılık I" & vbTab & "5" & vbTab & "AA"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "İST105 Bilgisayar Bilimlerine Giriş" & vbTab & "4" & vbTab & "BC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "MAT101 Analiz I" & vbTab & "7" & vbTab & "DD"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "TRK101 Türk Dili I" & vbTab & "2" & vbTab & "DC"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"AYŞE KAYA" & vbTab & "1" & vbTab & "SEÇ101 SEÇMELİ DERS" & vbTab & "3" & vbTab & "CB"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {""})
        ' Each SORGU ADI line names a saved query, and the SQL text below it belongs to that
        ' query. This first query must run before the second because it creates TT with SELECT ...
        ' INTO.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"SORGU ADI: HARF NOTLARININ KATSAYILARININ EKLENMESİ VE ÇARPIMLARIN BULUNMASI"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"SELECT NOTLAR.[AD SOYAD], NOTLAR.[DERS KODU VE ADI], NOTLAR.AKTS, NOTLAR.[HARF NOTU], HKAT.KATSAYI, NOTLAR.AKTS*HKAT.[KATSAYI] AS ÇARPIM INTO TT"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"FROM NOTLAR LEFT JOIN HKAT ON NOTLAR.[HARF NOTU] = HKAT.[HARF NOTU];"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {""})
        ' Unlike the server script, this query reuses the ToplaÇARPIM and ToplaAKTS aliases inside
        ' Round within the same SELECT, which the Access query engine accepts, so no TT2 step is
        ' needed. The averages come back as a result set rather than being stored in a table.
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"SORGU ADI: TÜM ÖĞRENCİLERİN GENEL ORTALAMALARININ BULUNMASI"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"SELECT TT.[AD SOYAD], Sum(TT.ÇARPIM) AS ToplaÇARPIM, Sum(TT.AKTS) AS ToplaAKTS, Round([ToplaÇARPIM]/[ToplaAKTS],4) AS ORTALAMA"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"FROM TT"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {"GROUP BY TT.[AD SOYAD];"})
        SQL_İLE_GENEL_ORTALAMA_HESAPLAMA_ACCESS_PROGRAMI.Add(New String() {""})
    End Function
#End Region


#Region "ODBC_İLE_VERİ_TABANLARININ_KULLANIMI"
    ''' <summary>
    ''' Returns the source of a sample form that lists and inserts rows through ODBC, preceded by
    ''' notes on the one-time data-source setup.
    ''' </summary>
    Function ODBC_İLE_VERİ_TABANLARININ_KULLANIMI() As Collection
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI = New Collection
        ' The lines are stored without indentation, so the snippet's structure shows only through
        ' keywords such as Function and End Sub.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"ODBC İLE VERİ TABANLARININ KULLANIMI"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Imports System.Data.Odbc"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {""})
        ' The REM lines are Visual Basic comments describing setup outside the code. A system DSN
        ' must be registered in the ODBC administrator, with the same bitness as the running
        ' process, before the connection string below can resolve.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"REM C:\Windows\system32\odbcad32.exe ÇALIŞTIRILIR"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"REM ODBC VERİ KAYNAKLARI (64BIT)>>>SYSTEMDNS>>>fabrika.accdb"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"REM ""fabrika.accdb"" ADLI VERİ TABANI TANIMI YAPILIR"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Public Class Form1"})
        ' VT returns a DSN-only connection string, so the driver, file path and any credentials
        ' all come from the registered data source rather than from the code.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Function VT() As String"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Return ""Dsn=fabrika.accdb"""})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"End Function"})
        ' TABLO supplies the table name only to the listing query, while the insert text spells
        ' ELEMANLAR directly, so renaming the table means changing both places.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Function TABLO() As String"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Return ""ELEMANLAR"""})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"End Function"})
        ' The listing routine wraps the table name in brackets so names containing spaces or
        ' reserved words still parse. The connection is never opened explicitly because the
        ' adapter's Fill opens and closes it itself.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Private Sub KAYIT_LİSTELEME()"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim SQL As New System.Text.StringBuilder"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"SQL.AppendLine(""SELECT * FROM ["" & TABLO() & ""]"")"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim dt As New DataTable"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim cn As New OdbcConnection(VT)"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim cmd As New OdbcCommand(SQL.ToString, cn)"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim da As New Odbc.OdbcDataAdapter(cmd)"})
        ' Fill creates the columns of dt from the result set, so the grid's columns follow
        ' whatever SELECT * returns.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"da.Fill(dt)"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"DataGridView1.DataSource = dt"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"End Sub"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {""})
        ' The insert routine builds a fixed single-row INSERT, and its date literal uses the #...#
        ' delimiters of the Access SQL dialect behind the DSN.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Private Sub KAYIT_EKLEME()"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim SQL As New System.Text.StringBuilder"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"SQL.AppendLine(""INSERT INTO [ELEMANLAR] "")"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"SQL.AppendLine(""([ADSOYAD],[SEHIR],[TELEFON],[YAS],[MAAS],[GIRIS]) VALUES"")"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"SQL.AppendLine(""('MEHMET DEMİR','ZONGULDAK','555 00 00',59,10000,#20/7/1992#)"")"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim dt As New DataTable"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim cn As New OdbcConnection(VT)"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim cmd As New OdbcCommand(SQL.ToString, cn)"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Dim da As New Odbc.OdbcDataAdapter(cmd)"})
        ' The INSERT is executed through Fill, which runs the command. Because the statement
        ' returns no rows, the grid is bound to an empty table afterwards, and the new row appears
        ' only after listing again.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"da.Fill(dt)"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"DataGridView1.DataSource = dt"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"End Sub"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {""})
        ' Button1 and Button2 are the only entry points into the snippet's routines; this handler
        ' just lists the table.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"KAYIT_LİSTELEME()"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"End Sub"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {""})
        ' Each Button2 click adds one more identical row, because the statement carries the same
        ' values every time.
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"KAYIT_EKLEME()"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"End Sub"})
        ODBC_İLE_VERİ_TABANLARININ_KULLANIMI.Add(New String() {"End Class"})
    End Function
#End Region

#Region "POSTA_GONDER"
    ''' <summary>
    ''' Returns the source of a mail-sending function that reports its outcome as a two-item
    ''' ArrayList instead of throwing.
    ''' </summary>
    Function POSTA_GONDER() As Collection
        POSTA_GONDER = New Collection
        POSTA_GONDER.Add(New String() {"POSTA_GONDER"})
        ' All parameters are Optional with placeholder defaults, so a caller normally passes at
        ' least the sender, recipient and password. EKDOSYA defaults to an empty string, which
        ' fails the File.Exists test, so by default no attachment is sent.
        POSTA_GONDER.Add(New String() {"Function POSTA_GONDER("})
        POSTA_GONDER.Add(New String() {"Optional EPOSTA_FROM As String = ""abc@okul.example"","})
        POSTA_GONDER.Add(New String() {"Optional EPOSTA_TO As String = ""abc@okul.example"","})
        POSTA_GONDER.Add(New String() {"Optional EPOSTA_PASSWORD As String = ""<PAROLA>"","})
        POSTA_GONDER.Add(New String() {"Optional EPOSTA_SUBJECT As String = ""KONU"","})
        POSTA_GONDER.Add(New String() {"Optional EPOSTA_HTML As String = ""<html><b>ÖRNEK ÜNİVERSİTESİ</b></html>"","})
        POSTA_GONDER.Add(New String() {"Optional EKDOSYA As String = """""})
        POSTA_GONDER.Add(New String() {") As ArrayList"})
        POSTA_GONDER.Add(New String() {""})
        ' dosya is declared before Try so that the Finally block can still see it and dispose it
        ' on both the success path and the failure path.
        POSTA_GONDER.Add(New String() {"Dim dosya As Attachment = Nothing"})
        POSTA_GONDER.Add(New String() {""})
        POSTA_GONDER.Add(New String() {"Try"})
        POSTA_GONDER.Add(New String() {"Dim Smtp_Server As New SmtpClient"})
        POSTA_GONDER.Add(New String() {"Dim e_mail As New MailMessage()"})
        ' The attachment is created only when the path names an existing file; a missing or
        ' invalid path yields a mail without an attachment rather than an error.
        POSTA_GONDER.Add(New String() {"If IO.File.Exists(EKDOSYA) = True Then"})
        POSTA_GONDER.Add(New String() {"dosya = New System.Net.Mail.Attachment(EKDOSYA)"})
        POSTA_GONDER.Add(New String() {"End If"})
        POSTA_GONDER.Add(New String() {""})
        ' Explicit credentials replace the default Windows ones. Port 587 with EnableSsl makes
        ' SmtpClient upgrade the plain connection through STARTTLS before it authenticates.
        POSTA_GONDER.Add(New String() {"Smtp_Server.UseDefaultCredentials = False"})
        POSTA_GONDER.Add(New String() {"Smtp_Server.Credentials = New Net.NetworkCredential(EPOSTA_FROM, EPOSTA_PASSWORD)"})
        POSTA_GONDER.Add(New String() {"Smtp_Server.Port = 587"})
        POSTA_GONDER.Add(New String() {"Smtp_Server.EnableSsl = True"})
        POSTA_GONDER.Add(New String() {"Smtp_Server.Host = ""posta.okul.example"""})
        POSTA_GONDER.Add(New String() {""})
        ' The message is addressed, given its subject and marked as HTML, so the body string is
        ' rendered rather than shown as markup. To.Add accepts a comma-separated list, but the
        ' result still reports that whole string as the recipient.
        POSTA_GONDER.Add(New String() {"e_mail = New MailMessage()"})
        POSTA_GONDER.Add(New String() {"e_mail.From = New MailAddress(EPOSTA_FROM)"})
        POSTA_GONDER.Add(New String() {"e_mail.To.Add(EPOSTA_TO)"})
        POSTA_GONDER.Add(New String() {"e_mail.Subject = EPOSTA_SUBJECT"})
        POSTA_GONDER.Add(New String() {"e_mail.IsBodyHtml = True"})
        POSTA_GONDER.Add(New String() {"e_mail.Body = EPOSTA_HTML"})
        POSTA_GONDER.Add(New String() {""})
        POSTA_GONDER.Add(New String() {""})
        ' The existence check is repeated, so dosya is added only when it was actually created
        ' above.
        POSTA_GONDER.Add(New String() {"If IO.File.Exists(EKDOSYA) = True Then"})
        POSTA_GONDER.Add(New String() {"e_mail.Attachments.Add(dosya)"})
        POSTA_GONDER.Add(New String() {"End If"})
        POSTA_GONDER.Add(New String() {""})
        ' Send blocks until the server accepts the message; any failure while building,
        ' authenticating or sending jumps to the Catch.
        POSTA_GONDER.Add(New String() {"Smtp_Server.Send(e_mail)"})
        POSTA_GONDER.Add(New String() {""})
        ' The exception is swallowed, with its display left disabled by the REM, and the caller
        ' gets {EPOSTA_TO, False}. Finally still runs before this Return takes effect.
        POSTA_GONDER.Add(New String() {"Catch error_t As Exception"})
        POSTA_GONDER.Add(New String() {"REM MsgBox(error_t.ToString)"})
        POSTA_GONDER.Add(New String() {"Return New ArrayList({EPOSTA_TO, False})"})
        ' Disposing the attachment releases the file handle it holds, so the file can be moved or
        ' deleted after the call.
        POSTA_GONDER.Add(New String() {"Finally"})
        POSTA_GONDER.Add(New String() {"If dosya IsNot Nothing Then dosya.Dispose()"})
        POSTA_GONDER.Add(New String() {"End Try"})
        ' This line is reached only when Send did not throw: item 0 is the recipient string and
        ' item 1 is True.
        POSTA_GONDER.Add(New String() {"Return New ArrayList({EPOSTA_TO, True})"})
        POSTA_GONDER.Add(New String() {"End Function"})
    End Function

#End Region
End Class
