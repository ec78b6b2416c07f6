' Holds a library of ready-to-paste Visual Basic snippets for the form. Each public function
' builds a fresh Collection whose first item is the snippet's title. Every later item is one
' source line, wrapped in a one-element String array. Nothing here runs the snippet code; it is
' only returned as text. The snippets cover a string comparison that places Turkish letters beside
' their base letters, saving a PDF through Excel or Word automation, and two LINQ groupings over a
' DataTable shown in grids. The functions share no state, so they can be called in any order.
Imports System.Math
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.Drawing.Drawing2D.HatchStyle
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports System.Text.Encoding
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.ComboBox
Imports Microsoft
Imports MySql.Data.MySqlClient
Imports System.Security
Imports System.Management


Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the source of a less-than test in which each character becomes a four-digit key. The
    ''' key is the Asc code of its base letter followed by 1 for a Turkish accented or dotted letter
    ''' and 0 otherwise, so each such letter sorts right after its base. For example, G gives
    ''' Right("0000" &amp; "71" &amp; "0", 4) = "0710", Ğ gives "0711" and D gives "0680", so Ç
    ''' ("0671") falls between C and D.
    ''' </summary>
    Public Function EXCEL_STRING_KÜÇÜKTÜR() As Collection
        Dim DÖNECEK As New Collection
        ' Item 1 is the title; callers can tell it from the code lines only by its position.
        DÖNECEK.Add({"EXCEL_STRING_KÜÇÜKTÜR"})
        DÖNECEK.Add({"Function EXCEL_STRING_KÜÇÜKTÜR(TEXT1, TEXT2) As Boolean"})
        DÖNECEK.Add({"T1 = """""})
        DÖNECEK.Add({"For R = 1 To Len(TEXT1)"})
        DÖNECEK.Add({"H1 = Mid(TEXT1, R, 1)"})
        DÖNECEK.Add({"If H1 = ""Ğ"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""G"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""Ü"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""U"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""Ş"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""S"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""İ"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""I"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""Ö"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""O"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""Ç"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""C"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ğ"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""g"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ü"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""u"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ş"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""s"") & ""1"", 4)"})
        ' Dotless ı maps to i with a trailing 0 and dotted i to i with 1, so ı sorts before i.
        ' Plain i is caught here, not by the Else branch.
        DÖNECEK.Add({"ElseIf H1 = ""ı"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""i"") & ""0"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""i"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""i"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ö"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""o"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ç"" Then"})
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(""c"") & ""1"", 4)"})
        DÖNECEK.Add({"Else"})
        ' Any other character keeps its own Asc code with a trailing 0, and Right keeps four
        ' digits. Lowercase z gives "1220" and Z gives "0900", so uppercase ASCII letters sort
        ' before lowercase ones.
        DÖNECEK.Add({"T1 = T1 & Right(""0000"" & Asc(H1) & ""0"", 4)"})
        DÖNECEK.Add({"End If"})
        DÖNECEK.Add({"Next"})
        DÖNECEK.Add({""})
        DÖNECEK.Add({""})
        DÖNECEK.Add({""})
        ' The second loop repeats the first for TEXT2, so any change to the mapping must be made
        ' in both copies to keep the two keys comparable.
        DÖNECEK.Add({"T2 = """""})
        DÖNECEK.Add({"For R = 1 To Len(TEXT2)"})
        DÖNECEK.Add({"H1 = Mid(TEXT2, R, 1)"})
        DÖNECEK.Add({"If H1 = ""Ğ"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""G"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""Ü"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""U"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""Ş"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""S"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""İ"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""I"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""Ö"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""O"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""Ç"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""C"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ğ"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""g"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ü"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""u"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ş"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""s"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ı"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""i"") & ""0"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""i"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""i"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ö"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""o"") & ""1"", 4)"})
        DÖNECEK.Add({"ElseIf H1 = ""ç"" Then"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(""c"") & ""1"", 4)"})
        DÖNECEK.Add({"Else"})
        DÖNECEK.Add({"T2 = T2 & Right(""0000"" & Asc(H1) & ""0"", 4)"})
        DÖNECEK.Add({"End If"})
        DÖNECEK.Add({"Next"})
        ' The keys are compared as strings. Because every character contributes exactly four
        ' digits, character positions line up, and a key that is a prefix of the other compares as
        ' smaller.
        DÖNECEK.Add({"EXCEL_STRING_KÜÇÜKTÜR = T1 < T2"})
        DÖNECEK.Add({"End Function"})
        Return DÖNECEK
    End Function

    ''' <summary>
    ''' Returns a snippet that uses Excel through Office interop. It fills a new workbook's first
    ''' sheet with two label/value rows and formats column A's two cells. It then exports the sheet
    ''' as a PDF beside the running program, opens that file, and closes the workbook without
    ''' saving.
    ''' </summary>
    Public Function PDF_KAYDET_BY_EXCEL() As Collection
        Dim DÖNECEK As New Collection
        DÖNECEK.Add({"PDF_KAYDET_BY_EXCEL"})
        DÖNECEK.Add({"Sub PDF_KAYDET_BY_EXCEL()"})
        ' These REM lines travel inside the snippet to tell the user which interop reference and
        ' import the pasted code needs before it compiles.
        DÖNECEK.Add({"REM PROJECT>>>ADD REFERENCE>>>Microsoft Excel 15.0 Object Library 1.8"})
        DÖNECEK.Add({"REM Imports Microsoft.Office.Interop (EN ÜSTTE OLMALIDIR)"})
        DÖNECEK.Add({"Dim xlApp As New Excel.Application"})
        DÖNECEK.Add({"Dim WB As Excel.Workbook = xlApp.Workbooks.Add()"})
        DÖNECEK.Add({"Dim ws1 As Excel.Worksheet = CType(WB.Sheets(1), Excel.Worksheet)"})
        DÖNECEK.Add({"ws1.Visible = True"})
        DÖNECEK.Add({"ws1.Cells(1, 1) = ""ADINIZ"""})
        DÖNECEK.Add({"ws1.Cells(1, 2) = ""VALRITIA"""})
        DÖNECEK.Add({"ws1.Cells(2, 1) = ""SOYADINIZ"""})
        DÖNECEK.Add({"ws1.Cells(2, 2) = ""VELLEDEX"""})
        DÖNECEK.Add({"ws1.Range(""A1:A2"").ColumnWidth = 20"})
        DÖNECEK.Add({"ws1.Range(""A1:A2"").HorizontalAlignment = 4"})
        DÖNECEK.Add({"ws1.Range(""A1:A2"").Borders.LineStyle = 1"})
        DÖNECEK.Add({"ws1.Range(""A1:A2"").Font.Name = ""ARIAL"""})
        DÖNECEK.Add({"ws1.Range(""A1:A2"").Font.Size = 10"})
        DÖNECEK.Add({"ws1.Range(""A1:A2"").Font.Color = Color.Red"})
        DÖNECEK.Add({"Dim DOSYA = Application.StartupPath & ""\EXCEL.PDF"""})
        ' The export comes before WB.Close(False) because the sheet must still be open to be
        ' written. Closing with False leaves no workbook file behind.
        DÖNECEK.Add({"ws1.ExportAsFixedFormat(Excel.XlFixedFormatType.xlTypePDF, DOSYA)"})
        DÖNECEK.Add({"Process.Start(DOSYA, MaximizeBox)"})
        DÖNECEK.Add({"WB.Close(False)"})
        DÖNECEK.Add({"End Sub"})
        Return DÖNECEK
    End Function

    ''' <summary>
    ''' Returns the same task done through Word. The snippet writes one bold, centred paragraph into
    ''' a new document and exports it as a PDF beside the program. It then closes the document
    ''' unsaved and opens the PDF.
    ''' </summary>
    Public Function PDF_KAYDET_BY_WORD() As Collection
        Dim DÖNECEK As New Collection
        DÖNECEK.Add({"PDF_KAYDET_BY_WORD"})
        DÖNECEK.Add({"Sub PDF_KAYDET_BY_WORD()"})
        DÖNECEK.Add({"REM PROJECT>>>ADD REFERENCE>>>Microsoft Word 15.0 Object Library 8.6"})
        DÖNECEK.Add({"REM MUTLAKA EKLENMELİDİR"})
        DÖNECEK.Add({"REM Imports Microsoft.Office.Interop"})
        DÖNECEK.Add({""})
        DÖNECEK.Add({"Dim oWord As New Word.Application"})
        DÖNECEK.Add({"oWord = CreateObject(""Word.Application"")"})
        DÖNECEK.Add({"'oWord.Visible = True"})
        DÖNECEK.Add({"Dim oDoc As Word.Document = oWord.Documents.Add"})
        DÖNECEK.Add({"Dim oPara1 As Word.Paragraph = oDoc.Content.Paragraphs.Add"})
        DÖNECEK.Add({"oPara1.Range.Text = ""VALRITIA VELLEDEX"""})
        DÖNECEK.Add({"oPara1.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter"})
        DÖNECEK.Add({""})
        DÖNECEK.Add({"oPara1.Range.Font.Bold = True"})
        DÖNECEK.Add({"oPara1.Format.SpaceAfter = 24 '24 pt spacing after paragraph."})
        DÖNECEK.Add({"oPara1.Range.InsertParagraphAfter()"})
        DÖNECEK.Add({"Dim DOSYA = Application.StartupPath & ""\WORD.PDF"""})
        ' Only the ExportAsFixedFormat route is live in the snippet; the SaveAs2 route stays
        ' commented out as an alternative.
        DÖNECEK.Add({"'oDoc.SaveAs2(DOSYA, Word.WdSaveFormat.wdFormatPDF)"})
        DÖNECEK.Add({"oDoc.ExportAsFixedFormat(DOSYA, Word.WdExportFormat.wdExportFormatPDF)"})
        DÖNECEK.Add({"oDoc.Close(False)"})
        DÖNECEK.Add({"Process.Start(DOSYA, MaximizeBox)"})
        DÖNECEK.Add({"End Sub"})
        Return DÖNECEK
    End Function

    ''' <summary>
    ''' Returns a snippet that fills a DataTable with per-course rows of name, term, course, credit
    ''' and letter grade, and shows them in DataGridView1. LINQ then computes each person's
    ''' credit-weighted grade average and shows it, highest first, in DataGridView2. The helper
    ''' HARFNOTU_SAYISI belongs to the same snippet and must be pasted with it.
    ''' </summary>
    Public Function LINQ_DT1_GENEL_ORTALAMA() As Collection
        Dim DÖNECEK As New Collection
        DÖNECEK.Add({"LINQ_DT1_GENEL_ORTALAMA"})
        DÖNECEK.Add({"Sub LINQ_DT1_GENEL_ORTALAMA()"})
        DÖNECEK.Add({"REM LINQ_DT1_GENEL_ORTALAMA"})
        DÖNECEK.Add({"REM |ADSOYAD0|DÖNEM1|DERSKODUADI2|AKTS3|HARFNOTU3|"})
        DÖNECEK.Add({""})
        DÖNECEK.Add({"Dim DT As New DataTable"})
        DÖNECEK.Add({"DT.Columns.Add(""ADSOYAD"", GetType(String))"})
        DÖNECEK.Add({"DT.Columns.Add(""DÖNEM"", GetType(String))"})
        DÖNECEK.Add({"DT.Columns.Add(""DERSKODUADI"", GetType(String))"})
        DÖNECEK.Add({"DT.Columns.Add(""AKTS"", GetType(Double))"})
        DÖNECEK.Add({"DT.Columns.Add(""HARFNOTU"", GetType(String))"})
        DÖNECEK.Add({"DT.Rows.Add(""AYLA KORKMAZ"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""AA"")"})
        DÖNECEK.Add({"DT.Rows.Add(""AYLA KORKMAZ"", ""1"", ""ENG101 İngilizce I"", ""2"", ""CC"")"})
        DÖNECEK.Add({"DT.Rows.Add(""EMRE SOLAK"", ""1"", ""ATA101 Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BB"")"})
        DÖNECEK.Add({"DT.Rows.Add(""EMRE SOLAK"", ""1"", ""ENG101 İngilizce I"", ""2"", ""DD"")"})
        DÖNECEK.Add({"DataGridView1.DataSource = DT"})
        DÖNECEK.Add({""})
        DÖNECEK.Add({"REM LINQ GENEL ORTALAMA HESAPLAMA"})
        ' Each row is projected to its name, its credit, and credit times grade points; grouping
        ' by name lets the sums form the weighted average. In the sample, one person has AA (4)
        ' and CC (2) at 2 credits each, giving (8 + 4) / 4 = 3. The other has BB (3) and DD (1),
        ' giving (6 + 2) / 4 = 2.
        DÖNECEK.Add({"Dim DT2 = From R As DataRow In DT.Rows"})
        DÖNECEK.Add({"Select İSİM = R(0),"})
        DÖNECEK.Add({"AKTS = CDbl(R(3)),"})
        DÖNECEK.Add({"TOPLAM_AKTSXHARFÇARPAN = CDbl(R(3)) * HARFNOTU_SAYISI(R(4))"})
        DÖNECEK.Add({"Where İSİM <> """""})
        DÖNECEK.Add({"Group By İSİM Into Group"})
        DÖNECEK.Add({"Select New With {"})
        DÖNECEK.Add({".İSİM = İSİM,"})
        DÖNECEK.Add({".TOPLAM_AKTSXHARFÇARPAN = Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN),"})
        DÖNECEK.Add({".TOPLAM_AKTS = Group.Sum(Function(x) x.AKTS),"})
        ' If a person's credits sum to zero, the Double division yields NaN rather than raising an
        ' error.
        DÖNECEK.Add({".ORTALAMA = Math.Round(Group.Sum(Function(x) x.TOPLAM_AKTSXHARFÇARPAN) / Group.Sum(Function(x) x.AKTS), 4)"})
        DÖNECEK.Add({"}"})
        DÖNECEK.Add({"REM GENEL ORTALAMANIN SIRALANMASI VE GÖSTERİLMESİ"})
        DÖNECEK.Add({"'DataGridView2.DataSource = DT2.ToList"})
        DÖNECEK.Add({"'DataGridView2.DataSource = DT2.OrderBy(Function(x) x.ORTALAMA).ToList"})
        ' Only the descending sort is active, so the average of 3 is listed above 2; the commented
        ' lines are the unsorted and ascending alternatives.
        DÖNECEK.Add({"DataGridView2.DataSource = DT2.OrderByDescending(Function(x) x.ORTALAMA).ToList"})
        DÖNECEK.Add({"End Sub"})
        ' Maps a letter grade to grade points after upper-casing it. FF, YT and any unlisted grade
        ' give 0, so they add credits to the divisor but nothing to the numerator.
        DÖNECEK.Add({"Function HARFNOTU_SAYISI(ByVal harfnotu) As Double"})
        DÖNECEK.Add({"On Error Resume Next"})
        DÖNECEK.Add({"harfnotu = UCase(harfnotu)"})
        DÖNECEK.Add({"If harfnotu = ""AA"" Then Return 4"})
        DÖNECEK.Add({"If harfnotu = ""AB"" Then Return 3.7"})
        DÖNECEK.Add({"If harfnotu = ""BA"" Then Return 3.3"})
        DÖNECEK.Add({"If harfnotu = ""BB"" Then Return 3"})
        DÖNECEK.Add({"If harfnotu = ""BC"" Then Return 2.7"})
        DÖNECEK.Add({"If harfnotu = ""CB"" Then Return 2.3"})
        DÖNECEK.Add({"If harfnotu = ""CC"" Then Return 2"})
        DÖNECEK.Add({"If harfnotu = ""DC"" Then Return 1.5"})
        DÖNECEK.Add({"If harfnotu = ""DD"" Then Return 1"})
        DÖNECEK.Add({"If harfnotu = ""FF"" Then Return 0"})
        DÖNECEK.Add({"If harfnotu = ""YT"" Then Return 0"})
        DÖNECEK.Add({"Return 0"})
        DÖNECEK.Add({"End Function"})
        Return DÖNECEK
    End Function

    ''' <summary>
    ''' Returns a snippet that builds a customer ledger of date, customer, debt and payment, and
    ''' shows it in DataGridView1. It groups the rows by customer to total the debt and the payments
    ''' and to compute the remaining balance.
    ''' </summary>
    Public Function LINQ_DT1_SUM_ORDERBY_MÜŞTERİ_ÖDEMELER() As Collection
        Dim DÖNECEK As New Collection
        DÖNECEK.Add({"LINQ_DT1_SUM_ORDERBY_MÜŞTERİ_ÖDEMELER"})
        DÖNECEK.Add({"REM LINQ_DT1_SUM_ORDERBY_MÜŞTERİ_ÖDEMELER"})
        DÖNECEK.Add({"REM |TARİH0|MÜŞTERİ ADI1|GİRİŞ2|ÇIKIŞ3|"})
        DÖNECEK.Add({"Dim DGV As DataGridView = DataGridView1"})
        DÖNECEK.Add({"Dim DT As New DataTable"})
        DÖNECEK.Add({"DT.Columns.Add(""TARİH"", GetType(String))"})
        DÖNECEK.Add({"DT.Columns.Add(""MÜŞTERİ ADI"", GetType(String))"})
        DÖNECEK.Add({"DT.Columns.Add(""BORÇ"", GetType(String))"})
        DÖNECEK.Add({"DT.Columns.Add(""ÖDEME"", GetType(String))"})
        DÖNECEK.Add({"DT.Rows.Add(""26.01.2024"", ""MÜŞTERİ001"", ""1000"", ""0"")"})
        DÖNECEK.Add({"DT.Rows.Add(""7.07.2017"", ""MÜŞTERİ001"", ""0"", ""300"")"})
        DÖNECEK.Add({"DT.Rows.Add(""30.05.2024"", ""MÜŞTERİ002"", ""3000"", ""0"")"})
        DÖNECEK.Add({"DT.Rows.Add(""18.07.2017"", ""MÜŞTERİ002"", ""0"", ""250"")"})
        DÖNECEK.Add({"DT.Rows.Add(""30.01.2016"", ""MÜŞTERİ001"", ""0"", ""100"")"})
        DÖNECEK.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        DÖNECEK.Add({"DGV.DataSource = DT"})
        DÖNECEK.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        DÖNECEK.Add({"DGV.AllowUserToAddRows = False"})
        DÖNECEK.Add({""})
        ' The grouping reads the table back through the grid's DataSource, so it works on the
        ' DataTable instance bound just above.
        DÖNECEK.Add({"Dim DT1 As DataTable = DGV.DataSource"})
        DÖNECEK.Add({""})
        ' KALAN is debt minus payment per customer. In the sample, the first customer owes 1000
        ' against 300 + 100 paid, leaving 600, and the second owes 3000 − 250 = 2750.
        DÖNECEK.Add({"Dim DT2 = From R As DataRow In DT1.Rows"})
        DÖNECEK.Add({"Select TARİH = R(0), MÜŞTERİADI = R(1),"})
        DÖNECEK.Add({"BORÇ = R(2), ÖDEME = R(3)"})
        DÖNECEK.Add({"Group By MÜŞTERİADI Into Group"})
        DÖNECEK.Add({"Select New With {"})
        DÖNECEK.Add({".MÜŞTERİADI = MÜŞTERİADI,"})
        DÖNECEK.Add({".TOPLAM_BORÇ = Group.Sum(Function(X) X.BORÇ),"})
        DÖNECEK.Add({".TOPLAM_ÖDEME = Group.Sum(Function(X) X.ÖDEME),"})
        DÖNECEK.Add({".KALAN = Group.Sum(Function(X) X.BORÇ) - Group.Sum(Function(X) X.ÖDEME)"})
        DÖNECEK.Add({"}"})
        DÖNECEK.Add({""})
        DÖNECEK.Add({"'DT2 = DT2.ToList REM SIRALAMASIZ"})
        ' The ascending sort is the live choice, so the smaller balance comes first, here 600
        ' before 2750. DT2 is reassigned to the sorted list before it is bound to DataGridView2.
        DÖNECEK.Add({"DT2 = DT2.OrderBy(Function(x) x.KALAN).ToList REM ARTAN SIRALAMA"})
        DÖNECEK.Add({"'DT2 = DT2.OrderByDescending(Function(x) x.KALAN).ToList REM AZALAN SIRALAMA"})
        DÖNECEK.Add({""})
        DÖNECEK.Add({"DataGridView2.DataSource = DT2.ToList"})
        DÖNECEK.Add({"DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        Return DÖNECEK
    End Function

End Class
