' Generates ready-to-paste Excel and Word macro code, worksheet formulas and tab-separated
' templates, shows them with keyword colouring and copies them to the clipboard. Loading the form
' fills the list box, and each change of selection runs the dispatcher. The dispatcher matches the
' selected entry's text against fixed names and calls one generator, and every generator replaces
' the whole text of the rich text box with a StringBuilder result. The dispatcher then recolours
' the text and returns focus to the list, and the selection handler puts the text on the
' clipboard. A right-click menu on the text box removes or reapplies the colouring, copies text,
' or saves it as UTF-8 under a file name built from the entry's name.
Imports System.IO
Imports System.Text
Public Class EXCEL_WORD

    ''' <summary>
    ''' Entries are added in display order, and each string is also the key that KOMUT_ÇALIŞTIR
    ''' compares against. A renamed entry must be renamed there too, or selecting it produces
    ''' nothing.
    ''' </summary>
    Public Sub ListBox1_ITEMS()
        Dim C As New ArrayList
        C.Add("EXCEL_YTLOKU")
        C.Add("EXCEL_GENEL_ORTALAMA_HESAPLA")
        C.Add("EXCEL_RAPOR_SAYFA")
        C.Add("EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI")
        C.Add("EXCEL_ANKETLERİ_OKU")
        C.Add("EXCEL_BAŞLIKLARI_YAZAN_PROGRAM_HAZIRLAMA")
        C.Add("EXCEL_CARİ_TAKİP")
        C.Add("EXCEL_FİLTER_OGR_FILTER_SAVE_FILE")
        C.Add("EXCEL_MAKRO_KÖPRÜ_KOPYALA")
        C.Add("EXCEL_MYSQL_KAYDET")
        C.Add("EXCEL_RESİMLERİ_AL")
        C.Add("EXCEL_SELECT1")
        C.Add("EXCEL_STOK_TAKİP")
        C.Add("EXCEL_STRING_KÜÇÜKTÜR")
        C.Add("EXCEL_LİSTEDE_BULUNAN_SATIRLARI_RENKLENDİR")

        ' The empty entry only separates the Excel group from the Word group. It matches no branch
        ' in KOMUT_ÇALIŞTIR, so selecting it leaves the previously generated text in the box.
        C.Add("")
        C.Add("WORD_MAKRO_KÖPRÜ_KOPYALA")
        C.Add("WORD_RESIM_NO_BOLD")
        C.Add("WORD_TABLO_DONDUR")
        ' Binding an array of strings makes ListBox1.Text equal to the selected string, which is
        ' the value KOMUT_ÇALIŞTIR reads.
        ListBox1.DataSource = C.ToArray


        ' Selecting the first entry at start-up lets SelectedIndexChanged show its code at once.
        ' The count check keeps an empty list from getting an out-of-range index.
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Each selection regenerates the text and then places it on the clipboard as plain text,
    ''' replacing whatever the clipboard held.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        KOMUT_ÇALIŞTIR()
        Clipboard.SetText(RichTextBox1.Text)

    End Sub
    ''' <summary>
    ''' Each If compares the whole selected text with one entry name, and the names are distinct, so
    ''' at most one generator runs. Colouring comes after generation because it works on whatever
    ''' RichTextBox1 holds at that moment.
    ''' </summary>
    Public Sub KOMUT_ÇALIŞTIR()
        If ListBox1.Text = "EXCEL_YTLOKU" Then EXCEL_YTLOKU()
        If ListBox1.Text = "EXCEL_GENEL_ORTALAMA_HESAPLA" Then EXCEL_GENEL_ORTALAMA_HESAPLA()
        If ListBox1.Text = "EXCEL_RAPOR_SAYFA" Then EXCEL_RAPOR_SAYFA()
        If ListBox1.Text = "EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI" Then EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI()
        If ListBox1.Text = "EXCEL_ANKETLERİ_OKU" Then EXCEL_ANKETLERİ_OKU()
        If ListBox1.Text = "EXCEL_BAŞLIKLARI_YAZAN_PROGRAM_HAZIRLAMA" Then EXCEL_BAŞLIKLARI_YAZAN_PROGRAM_HAZIRLAMA()
        If ListBox1.Text = "EXCEL_CARİ_TAKİP" Then EXCEL_CARİ_TAKİP()
        If ListBox1.Text = "EXCEL_FİLTER_OGR_FILTER_SAVE_FILE" Then EXCEL_FİLTER_OGR_FILTER_SAVE_FILE()
        If ListBox1.Text = "EXCEL_MAKRO_KÖPRÜ_KOPYALA" Then EXCEL_MAKRO_KÖPRÜ_KOPYALA()
        If ListBox1.Text = "EXCEL_MYSQL_KAYDET" Then EXCEL_MYSQL_KAYDET()
        If ListBox1.Text = "EXCEL_RESİMLERİ_AL" Then EXCEL_RESİMLERİ_AL()
        If ListBox1.Text = "EXCEL_SELECT1" Then EXCEL_SELECT1()
        If ListBox1.Text = "EXCEL_STOK_TAKİP" Then EXCEL_STOK_TAKİP()
        If ListBox1.Text = "EXCEL_STRING_KÜÇÜKTÜR" Then EXCEL_STRING_KÜÇÜKTÜR()
        If ListBox1.Text = "EXCEL_LİSTEDE_BULUNAN_SATIRLARI_RENKLENDİR" Then EXCEL_LİSTEDE_BULUNAN_SATIRLARI_RENKLENDİR()

        If ListBox1.Text = "WORD_MAKRO_KÖPRÜ_KOPYALA" Then WORD_MAKRO_KÖPRÜ_KOPYALA()
        If ListBox1.Text = "WORD_RESIM_NO_BOLD" Then WORD_RESIM_NO_BOLD()
        If ListBox1.Text = "WORD_TABLO_DONDUR" Then WORD_TABLO_DONDUR()

        RENKLE()
        ' Focus goes back to the list so that the arrow keys keep stepping through the entries.
        ListBox1.Select()
    End Sub

    ''' <summary>
    ''' Emits a macro that compares names in the active sheet with a fixed list and fills the
    ''' matching rows with a colour. Each list entry is followed by vbCrLf and the whole text is
    ''' uppercased, so the list becomes one uppercase line per name.
    ''' </summary>
    Public Sub EXCEL_LİSTEDE_BULUNAN_SATIRLARI_RENKLENDİR()
        Dim T As New StringBuilder
        T.AppendLine("Sub EXCEL_LİSTEDE_BULUNAN_SATIRLARI_RENKLENDİR()")
        T.AppendLine("Dim TXT As String")
        T.AppendLine("TXT = """"")
        T.AppendLine("TXT = TXT & ""AYŞE KAYA"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""MURAT ÇELİK"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""ZEYNEP ARSLAN"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""EMRE KOÇ"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""ELİF AYDIN"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""CAN ŞAHİN"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""DERYA KURT"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""HAKAN ÖZDEMİR"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""SEDA POLAT"" & vbCrLf")
        T.AppendLine("TXT = TXT & ""OĞUZ ERDEM"" & vbCrLf")
        T.AppendLine("TXT = UCase(TXT)")
        T.AppendLine("")
        T.AppendLine("Rem SATIRLARDAN OKU")
        T.AppendLine("Dim c1 As New Collection")
        ' The macro reads rows 2 through UsedRange.Rows.Count + 1. Each name joins column F and
        ' column G with one space, and is stored as an Array of name and row number in a
        ' Collection keyed by that name.
        T.AppendLine("For R = 2 To Excel.ActiveSheet.UsedRange.Rows.Count + 1")
        T.AppendLine("İSİM = Range(""f"" & Trim(R)) & "" "" & Range(""g"" & Trim(R))")
        T.AppendLine("c1.Add Array(İSİM, R), İSİM")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("Rem DİZİDE BULUNANLARI RENKLENDİR")
        T.AppendLine("For Each R In c1")
        T.AppendLine("R(0) = UCase(R(0))")
        ' The search text is vbCrLf & TXT and the needle is wrapped in vbCrLf on both sides, so
        ' only a whole line matches. The leading vbCrLf makes the first name reachable, and a
        ' short name never matches inside a longer one.
        T.AppendLine("If InStr(1, vbCrLf & TXT, vbCrLf & R(0) & vbCrLf) > 0 Then")
        ' Columns A to Q of the matched row get Interior.Color 65535.
        T.AppendLine("Range(""a"" & R(1), ""q"" & R(1)).Interior.Color = 65535")
        T.AppendLine("End If")
        T.AppendLine("Next")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a macro that copies columns A and B of the active sheet into the first sheet of a
    ''' newly added workbook, puts a title in C1 there and autofits the columns.
    ''' </summary>
    Public Sub EXCEL_RAPOR_SAYFA()
        Dim T As New StringBuilder
        T.AppendLine("Sub EXCEL_RAPOR_SAYFA()")
        T.AppendLine("Dim a As Workbook")
        T.AppendLine("Set BEN = Excel.ActiveSheet")
        T.AppendLine("Set YKITAP = Excel.Workbooks.Add")
        T.AppendLine("Set YSAYFA = YKITAP.ActiveSheet")
        T.AppendLine("")
        T.AppendLine("YSAYFA.Cells(1, 3) = ""YENİ SAYFADA RAPOR""")
        ' Rows are copied by number from 1 to the used range's row count, which covers the data
        ' when it begins in row 1.
        T.AppendLine("For R = 1 To BEN.UsedRange.Rows.Count")
        T.AppendLine("YSAYFA.Cells(R, 1) = BEN.Cells(R, 1)")
        T.AppendLine("YSAYFA.Cells(R, 2) = BEN.Cells(R, 2)")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("YSAYFA.Columns().AutoFit")
        T.AppendLine("End Sub")
        T.AppendLine("")
        T.AppendLine("")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a grade-point calculator. HARF_ÇARPAN turns a letter grade into its multiplier, and a
    ''' Worksheet_SelectionChange handler, which has to go in the sheet's own module, recalculates
    ''' each time the selection moves.
    ''' </summary>
    Public Sub EXCEL_GENEL_ORTALAMA_HESAPLA()
        Dim T As New StringBuilder
        T.AppendLine("Function HARF_ÇARPAN(NOTU)")
        T.AppendLine("NOTU = Trim(UCase(NOTU))")
        ' A grade that matches none of the codes after trimming and uppercasing keeps the 0 set
        ' here. Its credits still enter the sums, but with zero points.
        T.AppendLine("HARF_ÇARPAN = 0")
        T.AppendLine("If NOTU = ""AA"" Then HARF_ÇARPAN = 4")
        T.AppendLine("If NOTU = ""AB"" Then HARF_ÇARPAN = 3.7")
        T.AppendLine("If NOTU = ""BA"" Then HARF_ÇARPAN = 3.3")
        T.AppendLine("If NOTU = ""BB"" Then HARF_ÇARPAN = 3")
        T.AppendLine("If NOTU = ""BC"" Then HARF_ÇARPAN = 2.7")
        T.AppendLine("If NOTU = ""CB"" Then HARF_ÇARPAN = 2.3")
        T.AppendLine("If NOTU = ""CC"" Then HARF_ÇARPAN = 2")
        T.AppendLine("If NOTU = ""DC"" Then HARF_ÇARPAN = 1.5")
        T.AppendLine("If NOTU = ""DD"" Then HARF_ÇARPAN = 1")
        T.AppendLine("If NOTU = ""FF"" Then HARF_ÇARPAN = 0")
        T.AppendLine("End Function")
        T.AppendLine("")
        T.AppendLine("Private Sub Worksheet_SelectionChange(ByVal Target As Range)")
        T.AppendLine("On Error Resume Next")
        T.AppendLine("Rem ***YAZAN ERKAN DOĞAN VISUAL BASIC 6.00 PROGRAMLAMA DİLİ***12/02/2013")
        T.AppendLine("Rem ***ÖĞRENCİ NOTLARININ DÖNEM VE GENEL ORTALAMALARINI BULUR ***")
        T.AppendLine("")
        T.AppendLine("Cells(1, 1) = ""DERS KODU""")
        T.AppendLine("Cells(1, 2) = ""DERS ADI""")
        T.AppendLine("Cells(1, 3) = ""KREDİ""")
        T.AppendLine("Cells(1, 4) = ""HARF NOTU""")
        ' Columns E to K are cleared first, so results from an earlier run do not remain when the
        ' terms change.
        T.AppendLine("Range(""E:K"").ClearContents")
        T.AppendLine("")
        ' The variables ending in 1 hold the running term sums and are reset at each term break.
        ' Those ending in 2 hold the overall sums, which are never reset during a run.
        T.AppendLine("KREDI_TOPLAM1 = 0: KREDIXCARPAN_TOPLAM1 = 0")
        T.AppendLine("KREDI_TOPLAM2 = 0: KREDIXCARPAN_TOPLAM2 = 0")
        T.AppendLine("")
        T.AppendLine("For R = 2 To Excel.ActiveSheet.UsedRange.Rows.Count + 1")
        T.AppendLine("")
        ' Only rows that have both a credit and a grade add to the sums.
        T.AppendLine("If Cells(R, 3) <> """" And Cells(R, 4) <> """" Then")
        T.AppendLine("KREDI_TOPLAM1 = KREDI_TOPLAM1 + Cells(R, 3)")
        T.AppendLine("KREDIXCARPAN_TOPLAM1 = KREDIXCARPAN_TOPLAM1 + Cells(R, 3) * HARF_ÇARPAN(Cells(R, 4))")
        T.AppendLine("KREDI_TOPLAM2 = KREDI_TOPLAM2 + Cells(R, 3)")
        T.AppendLine("KREDIXCARPAN_TOPLAM2 = KREDIXCARPAN_TOPLAM2 + Cells(R, 3) * HARF_ÇARPAN(Cells(R, 4))")
        T.AppendLine("End If")
        T.AppendLine("")
        ' A row with both credit and grade blank ends a term, and the results go on the row above
        ' it, the term's last course. Example: 3 credits AA and 2 credits BB give 18/5 = 3.6 for
        ' both the term and the overall average. A next term of 4 credits CC then gives a term
        ' average of 8/4 = 2 and an overall average of 26/9, rounded to 2.89, with a credit total
        ' of 9.
        T.AppendLine("If Cells(R, 3) = """" And Cells(R, 4) = """" And KREDI_TOPLAM1 <> 0 And KREDI_TOPLAM2 <> 0 Then")
        T.AppendLine("Cells(R - 1, 6) = ""DÖNEM ORTALAMA""")
        T.AppendLine("Cells(R - 1, 7) = Round(KREDIXCARPAN_TOPLAM1 / KREDI_TOPLAM1, 2)")
        T.AppendLine("KREDI_TOPLAM1 = 0: KREDIXCARPAN_TOPLAM1 = 0")
        T.AppendLine("Cells(R - 1, 8) = ""GENEL ORTALAMA""")
        T.AppendLine("Cells(R - 1, 9) = Round(KREDIXCARPAN_TOPLAM2 / KREDI_TOPLAM2, 2)")
        T.AppendLine("Cells(R - 1, 10) = ""KREDİ TOPLAM""")
        T.AppendLine("Cells(R - 1, 11) = KREDI_TOPLAM2")
        T.AppendLine("End If")
        T.AppendLine("")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("Columns.AutoFit")
        T.AppendLine("End Sub")
        T.AppendLine("")
        T.AppendLine("")
        T.AppendLine("")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a worksheet function that writes a money amount in Turkish words, with YTL and kuruş
    ''' units. Tables B, O and Y hold the word for each digit in the ones, tens and hundreds places.
    ''' </summary>
    Public Sub EXCEL_YTLOKU()
        Dim T As New StringBuilder
        T.AppendLine("Function EXCEL_YTLOKU(R1 As Double)")
        T.AppendLine("Rem *** YAZAN ERKAN DOĞAN 2007 erkan.dogan@university.example***")
        T.AppendLine("On Error Resume Next")
        T.AppendLine("Dim B(10), O(10), Y(10)")
        T.AppendLine("OKUNAN = """"")
        T.AppendLine("")
        ' KUCUK is never assigned, so as an Empty Variant it equals 0 and the tables are filled on
        ' every call.
        T.AppendLine("If KUCUK = 0 Then")
        T.AppendLine("B(1) = ""bir"": B(2) = ""iki"": B(3) = ""üç"": B(4) = ""dört"": B(5) = ""beş"": B(6) = ""altı""")
        T.AppendLine("B(7) = ""yedi"": B(8) = ""sekiz"": B(9) = ""dokuz""")
        T.AppendLine("O(1) = ""on"": O(2) = ""yirmi"": O(3) = ""otuz"": O(4) = ""kırk"": O(5) = ""elli"": O(6) = ""altmış""")
        T.AppendLine("O(7) = ""yetmiş"": O(8) = ""seksen"": O(9) = ""doksan"":")
        T.AppendLine("Y(1) = ""yüz"": Y(2) = ""ikiyüz"": Y(3) = ""üçyüz"": Y(4) = ""dörtyüz"": Y(5) = ""beşyüz"": Y(6) = ""altıyüz""")
        T.AppendLine("Y(7) = ""yediyüz"": Y(8) = ""sekizyüz"": Y(9) = ""dokuzyüz"": Y(10) = ""bin""")
        T.AppendLine("textmilyar = ""milyar """)
        T.AppendLine("textmilyon = ""milyon """)
        T.AppendLine("textbin = ""bin """)
        T.AppendLine("End If")
        T.AppendLine("")
        ' The amount is rounded to two decimals through Format and CDbl. D2 is the whole part, and
        ' KURUS is the fraction times 100.
        T.AppendLine("D1 = CDbl(Format(R1, ""#.##""))")
        T.AppendLine("D2 = Fix(D1)")
        T.AppendLine("KURUS = (D1 - D2) * 100")
        T.AppendLine("SAYI = CDbl(D2)")
        T.AppendLine("")
        ' Each line peels off one decimal digit of the whole part, from the hundred-billions place
        ' down to the ones, and leaves the rest in kalan, so amounts of up to twelve digits are
        ' covered.
        T.AppendLine("YMILYAR = Fix(SAYI / 10 ^ 11): kalan = SAYI - YMILYAR * 10 ^ 11")
        T.AppendLine("ONMILYAR = Fix(kalan / 10 ^ 10): kalan = kalan - ONMILYAR * 10 ^ 10")
        T.AppendLine("milyar = Fix(kalan / 10 ^ 9): kalan = kalan - milyar * 10 ^ 9")
        T.AppendLine("ymilyon = Fix(kalan / 10 ^ 8): kalan = kalan - ymilyon * 10 ^ 8")
        T.AppendLine("onmilyon = Fix(kalan / 10 ^ 7): kalan = kalan - onmilyon * 10 ^ 7")
        T.AppendLine("milyon = Fix(kalan / 10 ^ 6): kalan = kalan - milyon * 10 ^ 6")
        T.AppendLine("yuzbin = Fix(kalan / 10 ^ 5): kalan = kalan - yuzbin * 10 ^ 5")
        T.AppendLine("onbin = Fix(kalan / 10 ^ 4): kalan = kalan - onbin * 10 ^ 4")
        T.AppendLine("BIN = Fix(kalan / 10 ^ 3): kalan = kalan - BIN * 10 ^ 3")
        T.AppendLine("yuz = Fix(kalan / 10 ^ 2): kalan = kalan - yuz * 10 ^ 2")
        T.AppendLine("ONN = Fix(kalan / 10 ^ 1): kalan = kalan - ONN * 10 ^ 1")
        T.AppendLine("bir = Fix(kalan / 10 ^ 0): kalan = kalan - bir * 10 ^ 0")
        T.AppendLine("")
        ' Each three-digit group is read as hundreds, tens and ones words, followed by the group
        ' word only when one of its digits is non-zero.
        T.AppendLine("If YMILYAR > 0 Then OKUNAN = OKUNAN + Y(YMILYAR)")
        T.AppendLine("If ONMILYAR > 0 Then OKUNAN = OKUNAN + O(ONMILYAR)")
        T.AppendLine("If milyar > 0 Then OKUNAN = OKUNAN + B(milyar)")
        T.AppendLine("If YMILYAR > 0 Or ONMILYAR > 0 Or milyar > 0 Then OKUNAN = OKUNAN + textmilyar")
        T.AppendLine("If ymilyon > 0 Then OKUNAN = OKUNAN + Y(ymilyon)")
        T.AppendLine("If onmilyon > 0 Then OKUNAN = OKUNAN + O(onmilyon)")
        T.AppendLine("If milyon > 0 Then OKUNAN = OKUNAN + B(milyon)")
        T.AppendLine("If ymilyon > 0 Or onmilyon > 0 Or milyon > 0 Then OKUNAN = OKUNAN + textmilyon")
        T.AppendLine("If yuzbin > 0 Then OKUNAN = OKUNAN + Y(yuzbin)")
        T.AppendLine("If onbin > 0 Then OKUNAN = OKUNAN + O(onbin)")
        ' In the thousands, a lone 1 in the thousands place is read as just "bin", while other
        ' cases put the ones word first. Example 1250.75: BIN is 1 with no higher thousand digits,
        ' so OKUNAN becomes "bin ". Adding ikiyüz, elli and the unit then gives "bin ikiyüzelli
        ' YTL ".
        T.AppendLine("If yuzbin > 0 Or onbin > 0 Then OKUNAN = OKUNAN + B(BIN) + textbin + "" """)
        T.AppendLine("If BIN > 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN + B(BIN) & textbin + "" """)
        T.AppendLine("If BIN = 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN + textbin")
        T.AppendLine("")
        T.AppendLine("textytl = OKUNAN + Y(yuz) + O(ONN) + B(bir) + "" YTL """)
        T.AppendLine("")
        T.AppendLine("textkurus = """"")
        ' Continuing that example, KURUS is 75, which gives ONN 7 and bir 5. The kuruş text is
        ' then "yetmişbeş Y.kuruş", and the full result is "bin ikiyüzelli YTL yetmişbeş Y.kuruş".
        T.AppendLine("kalan = Format(KURUS, ""#.##"")")
        T.AppendLine("If IsNumeric(kalan) Then")
        T.AppendLine("ONN = Fix(kalan / 10 ^ 1): kalan = kalan - ONN * 10 ^ 1")
        T.AppendLine("bir = Fix(kalan / 10 ^ 0): kalan = kalan - bir * 10 ^ 0")
        T.AppendLine("textkurus = O(ONN) & B(bir) & "" Y.kuruş""")
        T.AppendLine("End If")
        T.AppendLine("")
        T.AppendLine("EXCEL_YTLOKU= textytl & textkurus")
        T.AppendLine("End Function")
        T.AppendLine("")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a macro that tidies a pasted list of assignment entries in column A, optionally
    ''' shortens the student names, and counts the entries for each name.
    ''' </summary>
    Public Sub EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI")
        T.AppendLine("Sub EXCELDE_ÖDEVSAYIMI_İSİM_KISALTMA_YAZILIMI()")
        T.AppendLine("Rem ÖDEVLER A2 HÜCRESİNE YAPIŞTIRILMALIDIR")
        T.AppendLine("Rem *** YAZAN ERKAN DOĞAN*** 2023-12-27***")
        ' Both replacements run twice. With two spaces before a hyphen, the first pass turns "  -"
        ' into " -" and the second turns it into "-".
        T.AppendLine("For R = 1 To 2")
        T.AppendLine("Range(""A1:D"" & ActiveSheet.UsedRange.Rows.Count).Replace What:="" -"", _")
        T.AppendLine("Replacement:=""-"", LookAt:=xlPart, _")
        T.AppendLine("SearchOrder:=xlByRows, MatchCase:=False, _")
        T.AppendLine("SearchFormat:=False, ReplaceFormat:=False")
        T.AppendLine("")
        T.AppendLine("Range(""A1:D"" & ActiveSheet.UsedRange.Rows.Count).Replace What:=""- "", _")
        T.AppendLine("Replacement:=""-"", LookAt:=xlPart, _")
        T.AppendLine("SearchOrder:=xlByRows, MatchCase:=False, _")
        T.AppendLine("SearchFormat:=False, ReplaceFormat:=False")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("")
        T.AppendLine("")
        ' The list is sorted on column A with row 1 treated as a header, and columns A to D get
        ' continuous borders.
        T.AppendLine("Columns(""A:A"").Sort Key1:=Range(""A1:A"" & ActiveSheet.UsedRange.Rows.Count), _")
        T.AppendLine("Order1:=xlAscending, Header:=xlYes")
        T.AppendLine("Range(""A1:D"" & ActiveSheet.UsedRange.Rows.Count + 1).Borders.LineStyle = xlContinuous")
        T.AppendLine("")
        T.AppendLine("On Error Resume Next")
        T.AppendLine("")
        T.AppendLine("Dim A As Workbook, C1 As New Collection, C2 As New Collection")
        T.AppendLine("Set BEN = Excel.ActiveSheet")
        ' MsgBox returns vbYes (6) or vbNo (7). With Yes each name is shortened; with No the
        ' uppercased entry is kept as it is.
        T.AppendLine("CEVAP = MsgBox(""İSİMLER KISALTILSIN MI?"", vbYesNo, ""UYARI"")")
        T.AppendLine("For R = 2 To BEN.UsedRange.Rows.Count")
        T.AppendLine("METİN = UCase(Trim(BEN.Cells(R, 1)))")
        T.AppendLine("İSİM = Split(METİN, ""-"")(0)")
        T.AppendLine("SATIR = Split(METİN, ""-"")")
        T.AppendLine("ADLAR = Split(Trim(İSİM), "" "")")
        T.AppendLine("")
        T.AppendLine("")
        T.AppendLine("If CEVAP = 6 Then")
        T.AppendLine("KISAISIM = """"")
        ' Every word of the part before the first hyphen, except the last, becomes its first
        ' letter and a dot. The last word stays whole and the other hyphen parts are appended
        ' again, so "AAA BBB CCC-ÖDEV1" becomes "A.B.CCC-ÖDEV1".
        T.AppendLine("For s = 0 To UBound(ADLAR) - 1")
        T.AppendLine("KISAISIM = KISAISIM & Mid(ADLAR(s), 1, 1) & "".""")
        T.AppendLine("Next s")
        T.AppendLine("KISAISIM = KISAISIM & ADLAR(UBound(ADLAR))")
        T.AppendLine("For T = 1 To UBound(SATIR)")
        T.AppendLine("KISAISIM = KISAISIM & ""-"" & SATIR(T)")
        T.AppendLine("Next T")
        T.AppendLine("C1.Add KISAISIM")
        T.AppendLine("ElseIf CEVAP = 7 Then")
        T.AppendLine("C1.Add METİN")
        T.AppendLine("End If")
        T.AppendLine("Next R")
        T.AppendLine("")
        T.AppendLine("Cells(1, 2) = ""ÖDEVLER""")
        T.AppendLine("For R = 1 To C1.Count")
        T.AppendLine("Cells(R + 1, 2) = C1(R)")
        T.AppendLine("Next")
        T.AppendLine("On Error Resume Next")
        ' Grouping relies on On Error Resume Next. Adding a second Collection under an existing
        ' key fails and is skipped, so C2(Key) returns the group created first and the entry joins
        ' it.
        T.AppendLine("For R = 1 To C1.Count")
        T.AppendLine("Key = Trim(Split(C1(R), ""-"")(0))")
        T.AppendLine("C2.Add New Collection, Key")
        T.AppendLine("C2(Key).Add C1(R)")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("RR = 1")
        T.AppendLine("Cells(1, 3) = ""ÖDEVLER""")
        T.AppendLine("Cells(1, 4) = ""TOPLAM""")
        ' The inner loop exits after its first item, so each group writes one row: the name part
        ' of its first entry in column C and the group's size in column D.
        T.AppendLine("For R = 1 To C2.Count")
        T.AppendLine("For s = 1 To C2(R).Count")
        T.AppendLine("RR = RR + 1")
        T.AppendLine("Cells(RR, 3) = Split(C2(R)(s), ""-"")(0)")
        T.AppendLine("Cells(RR, 4) = C2(R).Count")
        T.AppendLine("Exit For")
        T.AppendLine("Next s")
        T.AppendLine("Next R")
        T.AppendLine("Columns().AutoFit")
        ' Column A, which still holds the raw entries, is hidden, and column B is widened for the
        ' processed list.
        T.AppendLine("Range(""A:A"").EntireColumn.Hidden = True")
        T.AppendLine("Columns(""B:B"").ColumnWidth = 60")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a macro that collects survey answers from every Excel file in a chosen folder into a
    ''' new workbook, one row per sheet.
    ''' </summary>
    Public Sub EXCEL_ANKETLERİ_OKU()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_ANKETLERİ_OKU")
        T.AppendLine("Sub EXCEL_ANKETLERİ_OKU()")
        T.AppendLine("Rem *** ANKET DOSYALARININ OLDUĞU DİZİNİN SEÇİMİ ***")
        T.AppendLine("Dim DIZINSEC As FileDialog")
        T.AppendLine("Dim DIZIN As String")
        T.AppendLine("Set DIZINSEC = Application.FileDialog(msoFileDialogFolderPicker)")
        T.AppendLine("")
        T.AppendLine("With DIZINSEC")
        T.AppendLine(".Title = ""Select A Target Folder""")
        T.AppendLine(".AllowMultiSelect = False")
        ' Show returns -1 when a folder is chosen. Any other value means the dialog was cancelled,
        ' and the macro stops.
        T.AppendLine("If .Show <> -1 Then Exit Sub 'İPTAL BUTONUNA BASILDIYSA KAPAT")
        T.AppendLine("DIZIN = .SelectedItems(1) & ""\""")
        T.AppendLine("End With")
        T.AppendLine("")
        T.AppendLine("Rem *** DİZİNDEKİ EXCEL DOSYALARININ LİSTESİNİN ALINMASI (BU DOSYA HARİÇ) ***")
        T.AppendLine("Dim DOSYALAR As New Collection")
        T.AppendLine("")
        T.AppendLine("Set fs = CreateObject(""Scripting.FileSystemObject"")")
        T.AppendLine("Set dc = fs.GETFOLDER(DIZIN)")
        T.AppendLine("For Each D In dc.Files")
        ' Only .xlsx and .xls files are taken, compared after uppercasing the extension. A file
        ' with the same name as the active workbook is left out.
        T.AppendLine("If UCase(fs.GetExtensionName(D)) = ""XLSX"" Or UCase(fs.GetExtensionName(D)) = ""XLS"" Then")
        T.AppendLine("If ActiveWorkbook.Name <> fs.getfilename(D) Then DOSYALAR.Add D")
        T.AppendLine("End If")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("Rem *** TÜM DOSYALARDAN ANKET BİLGİLERİNİN ALINMASI ***")
        T.AppendLine("Dim ANKETSONUCLARI As New Collection, DEGERLER As New Collection")
        T.AppendLine("For D = 1 To DOSYALAR.Count")
        ' The opened file becomes the active workbook, so Excel.Sheets and the later
        ' ActiveWorkbook.Close refer to it. Cells A5 to A20 of each sheet, 16 values, form one
        ' result.
        T.AppendLine("Workbooks.Open DOSYALAR(D)")
        T.AppendLine("For S = 1 To Excel.Sheets.Count")
        T.AppendLine("Set DEGERLER = New Collection")
        T.AppendLine("For R = 5 To 20")
        T.AppendLine("DEGERLER.Add Excel.Sheets.Item(S).Cells(R, 1).Value")
        T.AppendLine("Next R")
        T.AppendLine("ANKETSONUCLARI.Add DEGERLER")
        T.AppendLine("Next S")
        T.AppendLine("ActiveWorkbook.Close")
        T.AppendLine("Next D")
        T.AppendLine("")
        T.AppendLine("Rem *** ANKET BİLGİLERİNİN YENİ BİR EXCEL SAYFASINDA GÖSTERİLMESİ ***")
        T.AppendLine("Dim a As Workbook")
        T.AppendLine("Set YKITAP = Excel.Workbooks.Add")
        T.AppendLine("Set YSAYFA = YKITAP.ActiveSheet")
        T.AppendLine("")
        T.AppendLine("YSAYFA.Cells(1, 3) = ""YENİ SAYFADA RAPOR""")
        T.AppendLine("For R = 1 To ANKETSONUCLARI.Count")
        ' The column count comes from the first result. Every result holds 16 values, so every row
        ' has the same width.
        T.AppendLine("For C = 1 To ANKETSONUCLARI(1).Count")
        T.AppendLine("YSAYFA.Cells(R, C) = ANKETSONUCLARI(R)(C)")
        T.AppendLine("Next C")
        T.AppendLine("Next R")
        T.AppendLine("")
        T.AppendLine("YSAYFA.Columns().AutoFit")
        T.AppendLine("")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits two worksheet formulas that use Turkish function names with semicolon separators;
    ''' ADRES, SATIR, SÜTUN and DOLAYLI are ADDRESS, ROW, COLUMN and INDIRECT. Each writes a VBA
    ''' assignment for a header cell. Entered in B2 with "AD" in B1, the first gives
    ''' RANGE($B$1)="AD". The second reads the cell to the left instead of the one above.
    ''' </summary>
    Public Sub EXCEL_BAŞLIKLARI_YAZAN_PROGRAM_HAZIRLAMA()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_BAŞLIKLARI_YAZAN_PROGRAM_HAZIRLAMA")
        T.AppendLine("REM ***EXCELDE SÜTUN BAŞLIKLARINI YAZAN PROGRAM HAZIRLAMA***")
        T.AppendLine("=""RANGE(""&ADRES(SATIR()-1;SÜTUN())&"")=""""""&DOLAYLI(ADRES(SATIR()-1;SÜTUN()))&""""""""")
        T.AppendLine("")
        T.AppendLine("REM ***EXCELDE SATIR BAŞLIKLARINI YAZAN PROGRAM HAZIRLAMA***")
        T.AppendLine("=""RANGE(""&ADRES(SATIR();SÜTUN()-1)&"")=""""""&DOLAYLI(ADRES(SATIR();SÜTUN()-1))&""""""""")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a tab-separated header and sample row for an account ledger. When pasted into a sheet,
    ''' each tab moves to the next column, and the closing note says to turn the range into a table.
    ''' </summary>
    Public Sub EXCEL_CARİ_TAKİP()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_CARİ_TAKİP")
        T.AppendLine("TARİH" & vbTab & "CARİ ADI" & vbTab & "BORÇ" & vbTab & "ÖDEME" & vbTab & "TOP BORÇ" & vbTab & "TOP ÖDEME" & vbTab & "KALAN" & vbTab & "AÇIKLAMA")
        ' The row starts with a tab, which leaves the date column empty. DOLAYLI with text
        ' addresses keeps each range starting at B2 and ending at the current row wherever the
        ' formula is copied. ETOPLA therefore sums debts (column C) and payments (column D) up to
        ' that row for the account named in the same row. KALAN is the difference, 0 for the
        ' sample of 100 and 100.
        T.AppendLine(vbTab & "MR1" & vbTab & "100" & vbTab & "100" & vbTab & "=ETOPLA(DOLAYLI(""B2""):DOLAYLI(""B""&SATIR());B2;DOLAYLI(""C2""):DOLAYLI(""C""&SATIR()))" & vbTab & "=ETOPLA(DOLAYLI(""B2""):DOLAYLI(""B""&SATIR());B2;DOLAYLI(""D2""):DOLAYLI(""D""&SATIR()))" & vbTab & "=E2-F2" & vbTab)
        T.AppendLine("REM AÇIKLAMA: EXCELE YAPIŞTIR>>>>EKLE>>>TABLO KOMUTUNU UYGULA")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a macro that splits the rows of one survey into a text file per faculty member, under
    ''' a dated folder beside the workbook.
    ''' </summary>
    Public Sub EXCEL_FİLTER_OGR_FILTER_SAVE_FILE()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_FİLTER_OGR_FILTER_SAVE_FILE")
        T.AppendLine("Sub EXCEL_FİLTER_OGR_FILTER_SAVE_FILE()")
        T.AppendLine("Rem ANKET ADLARI LİSTESİ A1(ANKET ADLARI)")
        T.AppendLine("Dim A1 As New Collection")
        T.AppendLine("On Error Resume Next")
        T.AppendLine("For Each R In Excel.ActiveSheet.UsedRange.Rows")
        T.AppendLine("If R.Row <> 1 Then A1.Add R.Cells(1, 9), R.Cells(1, 9)")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("Rem ÖĞR ÜYESİ ADLARI LİSTESİ A2(AD,SOYAD)")
        T.AppendLine("Dim A2 As New Collection, A3 As New Collection")
        T.AppendLine("For Each R In Excel.ActiveSheet.UsedRange.Rows")
        T.AppendLine("If R.Cells(1, 9) = ""Akademik Danışman Memnuniyet Anketi"" Then")
        T.AppendLine("If R.Row <> 1 Then A2.Add Array(R.Cells(1, 6), R.Cells(1, 7), R.Cells(1, 1), R.Cells(1, 2)), R.Cells(1, 6) & R.Cells(1, 7)")
        T.AppendLine("End If")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("Dim DIZIN As String")
        T.AppendLine("DIZIN = """"")
        T.AppendLine("")
        T.AppendLine("For Each R1 In A2")
        ' Three AutoFilter criteria leave only that person's rows of that survey visible.
        T.AppendLine("ActiveSheet.Range(ActiveSheet.UsedRange.Address).AutoFilter Field:=6, Criteria1:=R1(0)")
        T.AppendLine("ActiveSheet.Range(ActiveSheet.UsedRange.Address).AutoFilter Field:=7, Criteria1:=R1(1)")
        T.AppendLine("ActiveSheet.Range(ActiveSheet.UsedRange.Address).AutoFilter Field:=9, Criteria1:=""Akademik Danışman Memnuniyet Anketi""")
        T.AppendLine("DIZIN = ActiveWorkbook.Path & ""\"" & Format(Date, ""yyyy-MM-dd"")")
        ' MkDir on a folder that already exists raises an error, which On Error Resume Next passes
        ' over. The first folder is named after today's date, and the second after columns A and
        ' B, with B in parentheses.
        T.AppendLine("If Dir(DIZIN) = """" Then MkDir DIZIN")
        T.AppendLine("DIZIN = ActiveWorkbook.Path & ""\"" & Format(Date, ""yyyy-MM-dd"") & ""\"" & R1(2) & ""("" & R1(3) & "")"" & ""\""")
        T.AppendLine("If Dir(DIZIN) = """" Then MkDir DIZIN")
        ' The file is named from columns F and G. Each visible data row is written as its cells,
        ' trimmed and tab-separated. The trailing semicolons keep Print on one line, and Print #1,
        ' "" ends the line.
        T.AppendLine("Open DIZIN & R1(0) & ""_"" & R1(1) & "".TXT"" For Output As #1")
        T.AppendLine("For Each R In ActiveSheet.Range(ActiveSheet.UsedRange.Address).Rows")
        T.AppendLine("If R.EntireRow.Hidden = False And R.Row <> 1 Then")
        T.AppendLine("A3.Add (R.Cells)")
        T.AppendLine("For Each C In R.Cells")
        T.AppendLine("If C.Column = 1 Then Print #1, Trim(C.Value);")
        T.AppendLine("If C.Column <> 1 Then Print #1, Chr(9) & Trim(C.Value);")
        T.AppendLine("Next")
        T.AppendLine("Print #1, """"")
        T.AppendLine("End If")
        T.AppendLine("Next R")
        T.AppendLine("Close")
        T.AppendLine("")
        T.AppendLine("Next R1")
        ' Selection.AutoFilter is called to turn the filter off before Explorer opens the
        ' workbook's folder.
        T.AppendLine("Selection.AutoFilter")
        T.AppendLine("Shell ""EXPLORER "" & ActiveWorkbook.Path, 1")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits an Excel macro that gathers the text and address of each hyperlink on the active
    ''' sheet, one tab-separated pair per CRLF-ended line, and puts the result on the clipboard.
    ''' </summary>
    Public Sub EXCEL_MAKRO_KÖPRÜ_KOPYALA()
        Dim T As New StringBuilder
        T.AppendLine("Sub EXCEL_MAKRO_KÖPRÜ_KOPYALA()")
        T.AppendLine("On Error Resume Next")
        T.AppendLine("Dim oLink As Hyperlink")
        T.AppendLine("Set docCurrent = Excel.ActiveSheet")
        T.AppendLine("")
        T.AppendLine("txt = """"")
        T.AppendLine("For Each oLink In docCurrent.Hyperlinks")
        T.AppendLine("txt = txt & oLink.Range.Text & Chr(9) & oLink.Address & Chr(13) & Chr(10)")
        T.AppendLine("Next")
        T.AppendLine("")
        ' The object created from this class identifier receives the text through SetText and
        ' places it on the clipboard with PutInClipboard.
        T.AppendLine("Set clb = CreateObject(""New:{1C3B4210-F441-11CE-B9EA-00AA006B1A69}"")")
        T.AppendLine("clb.SetText txt")
        T.AppendLine("clb.PutInClipboard")
        T.AppendLine("")
        T.AppendLine("Set docNew = Nothing")
        T.AppendLine("Set docCurrent = Nothing")
        T.AppendLine("MsgBox ""LİNKLER KOPYALANDI""")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a macro that writes the active sheet as a MySQL script named after the sheet: a DROP
    ''' and a CREATE TABLE, followed by one multi-row INSERT.
    ''' </summary>
    Public Sub EXCEL_MYSQL_KAYDET()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_MYSQL_KAYDET")
        T.AppendLine("Sub EXCEL_MYSQL_KAYDET()")
        T.AppendLine("On Error Resume Next")
        T.AppendLine("DOSYA = ActiveSheet.Name & "".SQL""")
        T.AppendLine("tablo = ActiveSheet.Name")
        T.AppendLine("Dim SUTUNLAR As New Collection")
        ' Non-blank headers in row 1 become columns. The INSERT and value loops use column numbers
        ' 1 to that count, so the headers are expected to run without gaps from column A.
        T.AppendLine("For C = 1 To Excel.ActiveSheet.UsedRange.Columns.Count")
        T.AppendLine("If Trim(Cells(1, C)) <> """" Then")
        T.AppendLine("SUTUNLAR.Add (Excel.ActiveSheet.Cells(1, C))")
        T.AppendLine("End If")
        T.AppendLine("Next")
        T.AppendLine("")
        ' Open with a bare file name writes into the current directory, which is why the final
        ' Shell builds the path from CurDir.
        T.AppendLine("Open DOSYA For Output As #1")
        T.AppendLine("")
        T.AppendLine("Print #1, ""DROP TABLE IF EXISTS `"" & tablo & ""`;""")
        T.AppendLine("Print #1, ""CREATE TABLE `"" & tablo & ""` (""")
        T.AppendLine("")
        T.AppendLine("For r = 1 To SUTUNLAR.Count")
        ' Every column is VARCHAR(100), and the first header becomes the primary key.
        T.AppendLine("Print #1, ""`"" & SUTUNLAR(r) & ""`"" & "" "" & ""VARCHAR(100),""")
        T.AppendLine("Next")
        T.AppendLine("Print #1, ""PRIMARY KEY (`"" & SUTUNLAR(1) & ""`)""")
        T.AppendLine("")
        T.AppendLine("Print #1, "") ENGINE=myisam DEFAULT CHARSET=utf8;""")
        T.AppendLine("Print #1, ""SET autocommit=1;""")
        T.AppendLine("SUTUNTEXT = ""INSERT INTO "" & ""`"" & tablo & ""`"" & ""(""")
        T.AppendLine("For C = 1 To SUTUNLAR.Count")
        T.AppendLine("If C = 1 Then")
        T.AppendLine("SUTUNTEXT = SUTUNTEXT & ""`"" & Excel.ActiveSheet.Cells(1, C) & ""`""")
        T.AppendLine("Else")
        T.AppendLine("SUTUNTEXT = SUTUNTEXT & "","" & ""`"" & Excel.ActiveSheet.Cells(1, C) & ""`""")
        T.AppendLine("End If")
        T.AppendLine("Next C")
        T.AppendLine("SUTUNTEXT = SUTUNTEXT & "") VALUES""")
        T.AppendLine("Print #1, SUTUNTEXT")
        T.AppendLine("")
        ' Each data row becomes a parenthesised list of double-quoted values, with a comma after
        ' every row but the last. With headers KOD and AD and a row of 1 and Kalem, the row
        ' becomes ("1","Kalem").
        T.AppendLine("For r = 2 To Excel.ActiveSheet.UsedRange.Rows.Count")
        T.AppendLine("")
        T.AppendLine("For C = 1 To SUTUNLAR.Count")
        T.AppendLine("If C <> 1 Then")
        T.AppendLine("SUTUNTEXT = SUTUNTEXT & "","" & """""""" & Excel.ActiveSheet.Cells(r, C) & """"""""")
        T.AppendLine("Else")
        T.AppendLine("SUTUNTEXT = """""""" & Excel.ActiveSheet.Cells(r, C) & """"""""")
        T.AppendLine("End If")
        T.AppendLine("Next C")
        T.AppendLine("If r <> Excel.ActiveSheet.UsedRange.Rows.Count Then")
        T.AppendLine("Print #1, ""("" & SUTUNTEXT & "")"" & "",""")
        T.AppendLine("Else")
        T.AppendLine("Print #1, ""("" & SUTUNTEXT & "")""")
        T.AppendLine("End If")
        T.AppendLine("Next r")
        T.AppendLine("")
        T.AppendLine("Close")
        T.AppendLine("Shell ""EXPLORER "" & CurDir & ""\"" & DOSYA, vbMaximizedFocus")
        T.AppendLine("")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a macro that lets the user pick image files and places them one per row, with the base
    ''' file name in column A and the picture in column B.
    ''' </summary>
    Public Sub EXCEL_RESİMLERİ_AL()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_RESİMLERİ_AL")
        T.AppendLine("Sub EXCEL_RESİMLERİ_AL()")
        T.AppendLine("Dim FSO As Object")
        T.AppendLine("Set FSO = CreateObject(""scripting.filesystemobject"")")
        T.AppendLine("Dim D1 As New Collection")
        T.AppendLine("Dim FD As Office.FileDialog")
        T.AppendLine("Dim file As Variant")
        T.AppendLine("")
        T.AppendLine("Set FD = Application.FileDialog(msoFileDialogFilePicker)")
        T.AppendLine("With FD")
        T.AppendLine(".Title = ""Please select a folder""")
        T.AppendLine(".AllowMultiSelect = True")
        T.AppendLine(".Filters.Clear")
        T.AppendLine(".Filters.Add ""JPG/PNG"", ""*.JPG;*.PNG""")
        T.AppendLine(".Filters.Add ""*.*"", ""*.*""")
        ' Cancelling leaves D1 empty, so the placement loop runs zero times.
        T.AppendLine("If .Show = True Then")
        T.AppendLine("For Each file In .SelectedItems")
        T.AppendLine("D1.Add (file)")
        T.AppendLine("Next")
        T.AppendLine("End If")
        T.AppendLine("End With")
        T.AppendLine("Set FD = Nothing")
        T.AppendLine("")
        T.AppendLine("Dim R As Integer")
        T.AppendLine("Dim res As Picture")
        T.AppendLine("For R = 1 To D1.Count")
        T.AppendLine("Range(""B"" & R).Select")
        T.AppendLine("Range(""A"" & R).Value = FSO.GetBaseName(D1(R))")
        T.AppendLine("With Range(""B"" & R)")
        T.AppendLine("Set res = ActiveSheet.Pictures.Insert(D1(R))")
        ' The row is resized to the picture's height, and the picture is pinned to the top-left of
        ' cell B with xlMoveAndSize, so it moves and resizes with that cell.
        T.AppendLine(".RowHeight = res.Height")
        T.AppendLine("res.Top = .Top")
        T.AppendLine("res.Left = .Left")
        T.AppendLine("res.Placement = xlMoveAndSize")
        T.AppendLine("End With")
        T.AppendLine("")
        T.AppendLine("Next")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a Workbook_SheetSelectionChange handler for the workbook module and the macro it
    ''' calls. Together they rebuild an HTML select list in column E each time the selection moves
    ''' on any sheet.
    ''' </summary>
    Public Sub EXCEL_SELECT1()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_SELECT1")
        T.AppendLine("Private Sub Workbook_SheetSelectionChange(ByVal Sh As Object, ByVal Target As Range)")
        T.AppendLine("EXCEL_SELECT1")
        T.AppendLine("End Sub")
        T.AppendLine("")
        T.AppendLine("Sub EXCEL_SELECT1()")
        T.AppendLine("Excel.Range(""E:E"").ClearContents")
        T.AppendLine("Excel.ActiveSheet.Cells(1, 5) = ""<select name="""""" & Excel.ActiveSheet.Name & """""" style=""""width: 500px"""">""")
        T.AppendLine("For R = 1 To Excel.ActiveSheet.UsedRange.Rows.Count + 1")
        T.AppendLine("V1 = Excel.ActiveSheet.Cells(R, 1)")
        T.AppendLine("V2 = Excel.ActiveSheet.Cells(R, 2)")
        ' Column A supplies the option value and column B its label, which falls back to the value
        ' when B is blank. With 1 and Bir in row 1, 2 and a blank in row 2, and row 3 empty, E1
        ' holds the opening tag, E2 <option value="1">Bir</option>, E3 <option
        ' value="2">2</option> and E4 </select>.
        T.AppendLine("If V2 = """" Then V2 = V1")
        ' The first blank cell in column A ends the list. The bound of Count + 1 makes sure such a
        ' row is reached after data that starts in row 1.
        T.AppendLine("If Excel.ActiveSheet.Cells(R, 1) = """" Then")
        T.AppendLine("Excel.ActiveSheet.Cells(R + 1, 5) = ""</select>""")
        T.AppendLine("Exit For")
        T.AppendLine("End If")
        T.AppendLine("Excel.ActiveSheet.Cells(R + 1, 5) = ""<option value="""""" & V1 & """""">"" & V2 & ""</option>""")
        T.AppendLine("Next")
        T.AppendLine("Range(""A:Z"").ColumnWidth = 8")
        T.AppendLine("Excel.Columns.AutoFit")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    Public Sub EXCEL_STOK_TAKİP()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_STOK_TAKİP")
        T.AppendLine("TARİH" & vbTab & "STOK ADI" & vbTab & "GİRİŞ" & vbTab & "ÇIKIŞ" & vbTab & "TOP GİREN" & vbTab & "TOP ÇIKAN" & vbTab & "KALAN" & vbTab & "AÇIKLAMA")
        T.AppendLine(vbTab & "ST1" & vbTab & "100" & vbTab & "100" & vbTab & "=ETOPLA(DOLAYLI(""B2""):DOLAYLI(""B""&SATIR());B2;DOLAYLI(""C2""):DOLAYLI(""C""&SATIR()))" & vbTab & "=ETOPLA(DOLAYLI(""B2""):DOLAYLI(""B""&SATIR());B2;DOLAYLI(""D2""):DOLAYLI(""D""&SATIR()))" & vbTab & "=E2-F2" & vbTab)
        T.AppendLine("REM AÇIKLAMA: EXCELE YAPIŞTIR>>>>EKLE>>>TABLO KOMUTUNU UYGULA")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a worksheet function that tells whether TEXT1 sorts before TEXT2 in Turkish
    ''' alphabetical order. It turns each character into a four-digit code and compares the code
    ''' strings.
    ''' </summary>
    Public Sub EXCEL_STRING_KÜÇÜKTÜR()
        Dim T As New StringBuilder
        T.AppendLine("REM EXCEL_STRING_KÜÇÜKTÜR")
        T.AppendLine("Function EXCEL_STRING_KÜÇÜKTÜR(TEXT1, TEXT2) As Boolean")
        T.AppendLine("T1 = """"")
        T.AppendLine("For R = 1 To Len(TEXT1)")
        T.AppendLine("H1 = Mid(TEXT1, R, 1)")
        T.AppendLine("If H1 = ""Ğ"" Then")
        ' A plain character becomes its Asc code plus "0", and a Turkish letter becomes its base
        ' letter's code plus "1", padded and cut to four digits. C gives 0670, Ç 0671 and D 0680,
        ' so Ç falls between C and D, and ı (1050) comes before i (1051).
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""G"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""Ü"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""U"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""Ş"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""S"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""İ"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""I"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""Ö"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""O"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""Ç"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""C"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ğ"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""g"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ü"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""u"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ş"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""s"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ı"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""i"") & ""0"", 4)")
        T.AppendLine("ElseIf H1 = ""i"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""i"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ö"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""o"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ç"" Then")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(""c"") & ""1"", 4)")
        T.AppendLine("Else")
        T.AppendLine("T1 = T1 & Right(""0000"" & Asc(H1) & ""0"", 4)")
        T.AppendLine("End If")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("")
        T.AppendLine("")
        T.AppendLine("T2 = """"")
        T.AppendLine("For R = 1 To Len(TEXT2)")
        T.AppendLine("H1 = Mid(TEXT2, R, 1)")
        T.AppendLine("If H1 = ""Ğ"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""G"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""Ü"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""U"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""Ş"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""S"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""İ"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""I"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""Ö"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""O"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""Ç"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""C"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ğ"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""g"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ü"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""u"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ş"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""s"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ı"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""i"") & ""0"", 4)")
        T.AppendLine("ElseIf H1 = ""i"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""i"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ö"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""o"") & ""1"", 4)")
        T.AppendLine("ElseIf H1 = ""ç"" Then")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(""c"") & ""1"", 4)")
        T.AppendLine("Else")
        T.AppendLine("T2 = T2 & Right(""0000"" & Asc(H1) & ""0"", 4)")
        T.AppendLine("End If")
        T.AppendLine("Next")
        ' Both strings are coded the same way, so comparing them as text compares their characters
        ' in order. "ÇA" against "DA" compares 06710650 with 06800650 and returns True.
        T.AppendLine("EXCEL_STRING_KÜÇÜKTÜR = T1 < T2")
        T.AppendLine("End Function")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits the Word version of the hyperlink macro, which reads the hyperlinks of ActiveDocument
    ''' instead of the active sheet.
    ''' </summary>
    Public Sub WORD_MAKRO_KÖPRÜ_KOPYALA()
        Dim T As New StringBuilder
        T.AppendLine("Sub WORD_MAKRO_KÖPRÜ_KOPYALA()")
        T.AppendLine("On Error Resume Next")
        T.AppendLine("Dim oLink As Hyperlink")
        T.AppendLine("Set docCurrent = ActiveDocument")
        T.AppendLine("")
        T.AppendLine("txt = """"")
        T.AppendLine("For Each oLink In docCurrent.Hyperlinks")
        T.AppendLine("txt = txt & oLink.Range.Text & Chr(9) & oLink.Address & Chr(13) & Chr(10)")
        T.AppendLine("Next")
        T.AppendLine("")
        T.AppendLine("Set clb = CreateObject(""New:{1C3B4210-F441-11CE-B9EA-00AA006B1A69}"")")
        T.AppendLine("clb.SetText txt")
        T.AppendLine("clb.PutInClipboard")
        T.AppendLine("")
        T.AppendLine("Set docNew = Nothing")
        T.AppendLine("Set docCurrent = Nothing")
        T.AppendLine("MsgBox ""LİNKLER KOPYALANDI""")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a Word macro that goes through every paragraph with the style named "Resim Yazısı",
    ''' from the start of the document, and bolds the first five words of each.
    ''' </summary>
    Public Sub WORD_RESIM_NO_BOLD()
        Dim T As New StringBuilder
        T.AppendLine("Sub WORD_RESIM_NO_BOLD()")
        T.AppendLine("On Error Resume Next")
        T.AppendLine("Selection.HomeKey Unit:=wdStory")
        T.AppendLine("For R = 1 To 999")
        T.AppendLine("")
        T.AppendLine("Selection.Find.ClearFormatting")
        T.AppendLine("Selection.Find.Style = ActiveDocument.Styles(""Resim Yazısı"")")
        T.AppendLine("")
        T.AppendLine("With Selection.Find")
        ' An empty search text with Format set to True makes Find match by style alone, and
        ' wdFindStop keeps the search from wrapping back to the beginning.
        T.AppendLine(".Text = """"")
        T.AppendLine(".Replacement.Text = """"")
        T.AppendLine(".Forward = True")
        T.AppendLine(".Wrap = wdFindStop")
        T.AppendLine(".Format = True")
        T.AppendLine(".MatchCase = False")
        T.AppendLine(".MatchWholeWord = False")
        T.AppendLine(".MatchWildcards = False")
        T.AppendLine(".MatchSoundsLike = False")
        T.AppendLine(".MatchAllWordForms = False")
        T.AppendLine("End With")
        T.AppendLine("Selection.Find.Execute")
        T.AppendLine("")
        ' On Error Resume Next lets these lines pass when a match has fewer than five words.
        ' Collapsing to the end makes the next search start after the current match.
        T.AppendLine("Selection.Words(1).Bold = True")
        T.AppendLine("Selection.Words(2).Bold = True")
        T.AppendLine("Selection.Words(3).Bold = True")
        T.AppendLine("Selection.Words(4).Bold = True")
        T.AppendLine("Selection.Words(5).Bold = True")
        T.AppendLine("Selection.Collapse wdCollapseEnd")
        ' The loop ends on the first search that finds nothing, or after 999 matches.
        T.AppendLine("If Selection.Find.Found = False Then Exit For")
        T.AppendLine("Next")
        T.AppendLine("End Sub")
        T.AppendLine("")
        T.AppendLine("")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Emits a Word macro that copies each table of the document holding the macro into a new
    ''' document, with rows and columns swapped.
    ''' </summary>
    Public Sub WORD_TABLO_DONDUR()
        Dim T As New StringBuilder
        T.AppendLine("Sub WORD_TABLO_DONDUR()")
        T.AppendLine("Rem WORD TABLOLARINI BULUR SÜTUNLARI SATIRLARA ÇEVİRİR")
        T.AppendLine("Dim b As New Document")
        T.AppendLine("Set b = Documents.Add")
        T.AppendLine("")
        T.AppendLine("")
        T.AppendLine("For t = 1 To ThisDocument.Tables.Count")
        T.AppendLine("")
        T.AppendLine("For C = 1 To ThisDocument.Tables(t).Columns.Count")
        ' Each column becomes one line of tab-separated cells, read from top to bottom. Chr(13) is
        ' removed from each cell's text so a cell does not break the line. Rows a,b,c and d,e,f
        ' give the lines "a<tab>d", "b<tab>e" and "c<tab>f".
        T.AppendLine("For R = 1 To ThisDocument.Tables(t).Rows.Count")
        T.AppendLine("k = ThisDocument.Tables(t).Cell(R, C).Range.Text")
        T.AppendLine("If R = 1 Then b.Range.InsertAfter Replace(k, Chr(13), """")")
        T.AppendLine("If R > 1 Then b.Range.InsertAfter Chr(9) & Replace(k, Chr(13), """")")
        T.AppendLine("Next R")
        T.AppendLine("b.Range.InsertAfter Chr(13)")
        T.AppendLine("Next C")
        T.AppendLine("")
        ' An extra paragraph mark leaves a blank line between tables.
        T.AppendLine("b.Range.InsertAfter Chr(13)")
        T.AppendLine("")
        T.AppendLine("Next t")
        T.AppendLine("End Sub")
        RichTextBox1.Text = T.ToString
    End Sub
    ''' <summary>
    ''' Recolours RichTextBox1 by working on a hidden copy: the copy's text is stripped of
    ''' formatting, the colour groups are applied one after another, and the copy's RTF is moved
    ''' back. Later groups overwrite earlier ones where they overlap, so comments and quoted strings
    ''' win over keywords.
    ''' </summary>
    Private Sub RENKLE()
        On Error Resume Next
        With RichTextBox1
            Dim Line1, Line4 As Integer
            Dim Zoom1 As Double
            Dim Cursor1 As Integer
            Dim rtbClone As RichTextBox = New RichTextBox

            ' The font and RTF are copied to the clone, and the zoom and caret position are saved,
            ' before the clone is reset to plain text.
            rtbClone.Font = RichTextBox1.Font
            rtbClone.Rtf = RichTextBox1.Rtf

            Zoom1 = RichTextBox1.ZoomFactor
            Cursor1 = RichTextBox1.SelectionStart
            rtbClone.Visible = False
            Dim SB As New StringBuilder
            SB.Append(rtbClone.Text)
            ' Clearing and then setting Text drops every earlier colour, so running RENKLE twice
            ' gives the same result as running it once.
            rtbClone.Clear()
            rtbClone.Text = SB.ToString
            'Red
            Dim gray1 As ArrayList = New ArrayList

            ' Brackets, braces and "C:" turn red. With RichTextBoxFinds.None they match anywhere
            ' in the text, including inside words.
            gray1.AddRange({"(", ")", "{", "}", "C:"})
            For Each G1 As String In gray1
                ' Every group uses the same search loop. The first Find gives the start, the Find
                ' inside the loop repeats from that position and selects the match, and Line1 + 1
                ' moves past it. When no further match exists, Find returns -1, the increment
                ' makes it 0, and Exit Do ends the loop.
                Line1 = rtbClone.Find(G1, 0, rtbClone.Text.Length, RichTextBoxFinds.None)
                Do Until Line1 = -1 Or Line1 = rtbClone.Text.Length
                    Line1 = rtbClone.Find(G1, Line1, rtbClone.Text.Length, RichTextBoxFinds.None)
                    rtbClone.SelectionLength = G1.Length
                    rtbClone.SelectionColor = Color.Red
                    Line1 = Line1 + 1
                    If Line1 = 0 Then
                        Exit Do
                    End If
                Loop
            Next
            Dim gray2 As ArrayList = New ArrayList


            ' These terms turn DarkOrchid and must stand as whole words; a semicolon is among
            ' them.
            gray2.AddRange({"static", "pinMode", ";", "Serial", "delay", "delayMicroseconds", "digitalWrite", "digitalRead"})
            For Each G2 As String In gray2
                Line1 = rtbClone.Find(G2, 0, rtbClone.Text.Length, RichTextBoxFinds.WholeWord)
                Do Until Line1 = -1 Or Line1 = rtbClone.Text.Length
                    Line1 = rtbClone.Find(G2, Line1, rtbClone.Text.Length, RichTextBoxFinds.WholeWord)
                    rtbClone.SelectionLength = G2.Length
                    rtbClone.SelectionColor = Color.DarkOrchid
                    Line1 = Line1 + 1
                    If Line1 = 0 Then
                        Exit Do
                    End If
                Loop
            Next
            Dim red As ArrayList = New ArrayList
            ' Keywords are matched as whole words without MatchCase, so "to" also colours "To" in
            ' For loops. Some entries repeat and some start with a space; a repeat simply colours
            ' the same text again.
            red.AddRange({"Public", "Sub", "Dim", "Object", "Set", "Do", "DoCmd", "MsgBox"})
            red.AddRange({"End Sub", "Dim", " As", "New", "Variant", "AddHandler"})
            red.AddRange({"With", "End With", "True", "If", "Then"})
            red.AddRange({"For", "to", "Each", "Next", "End If", "Range"})

            red.AddRange({".Select", ".Count", "Public Class", "Private", " As Object"})
            red.AddRange({"Handles", "ByVal", "End Class", " EventArgs", "On Error Resume Next"})
            red.AddRange({"While", " Not", "Loop", "End If", "Range", "int", "void"})
            red.AddRange({"End", "Function", "Handles", "Else", "Elseif"})
            red.AddRange({"ArrayList", " String", " Integer", " Double", "Exit Do"})
            red.AddRange({"print", "begin"})

            For Each R As String In red
                Line1 = rtbClone.Find(R, 0, rtbClone.Text.Length, RichTextBoxFinds.WholeWord)
                Do Until Line1 = -1 Or Line1 = rtbClone.Text.Length
                    Line1 = rtbClone.Find(R, Line1, rtbClone.Text.Length, RichTextBoxFinds.WholeWord)
                    rtbClone.SelectionLength = R.Length
                    rtbClone.SelectionColor = Color.Blue
                    Line1 = Line1 + 1
                    If Line1 = 0 Then
                        Exit Do
                    End If
                Loop
            Next
            Dim green As ArrayList = New ArrayList
            ' Comment markers are matched anywhere and without regard to case, so "REM" also
            ' catches "Rem". From each marker, the colour runs to the end of its line.
            green.AddRange({"'", "' ", "REM ", "REM", "// ", "//"})
            For Each G3 As String In green
                Line1 = rtbClone.Find(G3, 0, rtbClone.Text.Length, RichTextBoxFinds.None)
                Do Until Line1 = -1 Or Line1 = rtbClone.Text.Length
                    Line1 = rtbClone.Find(G3, Line1, rtbClone.Text.Length, RichTextBoxFinds.None)
                    rtbClone.SelectionLength = G3.Length
                    If Line1 >= 0 Then
                        ' Distance from the marker to the next vbLf. If no vbLf follows, Line4 is
                        ' not positive and only the marker itself, as selected by Find, is
                        ' coloured.
                        Line4 = rtbClone.Text.IndexOf(vbLf, Line1) - Line1
                        If Line4 > 0 Then
                            rtbClone.SelectionStart = Line1
                            ' Math.Min(G3.Length, 1) is 1 for every non-empty marker. The
                            ' selection therefore runs from the marker up to and including the
                            ' line break. With "REM x" and vbLf 5 characters later, Line4 is 5 and
                            ' the length is 6.
                            rtbClone.SelectionLength = Math.Min(G3.Length, 1) + Line4
                        End If
                    End If
                    rtbClone.SelectionColor = Color.Green
                    Line1 = Line1 + 1
                    If Line1 = 0 Then
                        Exit Do
                    End If
                Loop
            Next
            ' Quotes are coloured in pairs. Every double-quote position is recorded first, then
            ' positions 0 and 1, 2 and 3, and so on, bound magenta spans that include both quotes.
            ' In A = "x" & "yz" the quotes sit at 4, 6, 10 and 13, giving spans of 3 and 4
            ' characters. An unpaired last quote stays uncoloured.
            Dim magenta As ArrayList = New ArrayList
            Dim magentaplaces As ArrayList = New ArrayList
            magenta.AddRange({""""})
            For Each M1 As String In magenta
                Line1 = rtbClone.Find(M1, 0, rtbClone.Text.Length, RichTextBoxFinds.None)
                Do Until Line1 = -1 Or Line1 = rtbClone.Text.Length
                    Line1 = rtbClone.Find(M1, Line1, rtbClone.Text.Length, RichTextBoxFinds.None)
                    If Not Line1 = -1 Then
                        magentaplaces.Add(Line1)
                    End If
                    Line1 = Line1 + 1
                    If Line1 = 0 Then
                        Exit Do
                    End If
                Loop

                For i2 As Integer = 0 To magentaplaces.Count - 2 Step 2

                    rtbClone.SelectionStart = magentaplaces.Item(i2)
                    rtbClone.SelectionLength = magentaplaces.Item(i2 + 1) - magentaplaces.Item(i2) + 1
                    rtbClone.SelectionColor = Color.Magenta

                Next

            Next

            ' Only the finished RTF is written back to the visible box, in one assignment. The
            ' zoom is set to 1 and then to the saved value so that the saved zoom is applied
            ' again, and the caret returns to its old position with nothing selected.
            .Rtf = rtbClone.Rtf
            rtbClone.Dispose()
            .ZoomFactor = 1
            .ZoomFactor = Zoom1
            .SelectionStart = Cursor1
            .SelectionLength = 0
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' The form is maximized with a 14-point Arial font and no automatic scaling. The list is then
    ''' filled, which selects the first entry and shows its code.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "EXCEL...WORD..."
        Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None
        Me.Font = New Font("ARIAL", 14)
        Me.WindowState = FormWindowState.Maximized

        ListBox1_ITEMS()



    End Sub

    ''' <summary>
    ''' The menu is emptied and rebuilt on every right-click, so handlers attached to earlier items
    ''' go away with those items instead of piling up.
    ''' </summary>
    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("RENKSİZ")
            ' RENKSİZ, RENKLE and the other targets take no parameters. Visual Basic's relaxed
            ' delegate conversion lets them serve as Click handlers.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKSİZ
            ContextMenuStrip1.Items.Add("RENKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RENKLE

            ContextMenuStrip1.Items.Add("SEÇİLENİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_SEÇİLENİ_KOPYALA

            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB1_TÜMÜNÜ_KOPYALA

            ContextMenuStrip1.Items.Add("KAYDET_TXT_UTF8")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KAYDET_TXT_UTF8
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Builds a file name from a list entry. Characters other than digits, Latin and Turkish
    ''' letters, underscore and space are removed, runs of spaces are shortened, and certain leading
    ''' characters are stripped.
    ''' </summary>
    Function DOSYAADIDUZELT_TÜRKÇE(DOSYAADI As String) As String
        Dim C1() As Char = "0123456789ABCÇDEFGĞHIİJKLMNOÖPQRSŞTUÜVWXYZabcçdefgğhıijklmnoöpqrsştuüvwxyz_ ".ToArray
        For Each C As Char In DOSYAADI.ToArray
            ' Replace removes every occurrence of the rejected character at once, so later visits
            ' to the same character find nothing left to remove.
            If C1.Contains(C) = False Then DOSYAADI = Replace(DOSYAADI, C, "")
        Next
        ' Three passes of replacing two spaces with one shorten any run of up to eight spaces to a
        ' single space; a run of 8 becomes 4, then 2, then 1.
        For RR = 1 To 3
            DOSYAADI = Replace(DOSYAADI, "  ", " ")
        Next
        DOSYAADI = Trim(DOSYAADI)
        ' While the name starts with a space, digit, hyphen or underscore, that character is
        ' dropped, so "12 ab" becomes "2 ab", then " ab", then "ab". A name made only of such
        ' characters ends as an empty string.
        Dim C2() As Char = " 0123456789-_".ToCharArray
        For R = 1 To DOSYAADI.Length
            If C2.Contains(Mid(DOSYAADI, 1, 1)) Then
                If DOSYAADI.ToString.Length = 1 Then DOSYAADI = "" : Return DOSYAADI
                ' Each removal also cuts the name to 64 characters. A name that starts with a
                ' letter is returned at its full length.
                If DOSYAADI.ToString.Length > 1 Then DOSYAADI = Mid(DOSYAADI, 2, DOSYAADI.ToString.Length) : DOSYAADI = Mid(DOSYAADI, 1, 64)
            Else
                Exit For
            End If
        Next
        Return DOSYAADI
    End Function
    ''' <summary>
    ''' The clipboard is cleared first, so an empty selection leaves it empty. RichTextBox text
    ''' separates lines with vbLf only, and the replacement gives the CRLF line ends that Windows
    ''' programs expect.
    ''' </summary>
    Public Sub RTB1_SEÇİLENİ_KOPYALA()
        Clipboard.Clear()
        Dim T As String = Replace(RichTextBox1.SelectedText, vbLf, vbCrLf)
        If T <> "" Then Clipboard.SetText(T)
    End Sub
    ''' <summary>
    ''' SelectAll and Copy put the whole text on the clipboard together with its colours, unlike the
    ''' plain-text copy above, and leave everything selected.
    ''' </summary>
    Public Sub RTB1_TÜMÜNÜ_KOPYALA()
        On Error Resume Next
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()
    End Sub
    ''' <summary>
    ''' Resetting the text through Clear removes all colouring while keeping the characters.
    ''' </summary>
    Public Sub RENKSİZ()
        Dim SB As New StringBuilder
        SB.Append(RichTextBox1.Text)
        RichTextBox1.Clear()
        RichTextBox1.Text = SB.ToString
    End Sub
    ''' <summary>
    ''' The default file name comes from DOSYAADIDUZELT_TÜRKÇE applied to the selected entry. The
    ''' file gets a "REM" line with the entry name, followed by the text. An existing file is
    ''' overwritten, UTF8Encoding(False) writes no byte-order mark, and Explorer then opens the
    ''' saved file.
    ''' </summary>
    Private Sub KAYDET_TXT_UTF8()

        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = DOSYAADIDUZELT_TÜRKÇE(ListBox1.Text)
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Dim SB As New StringBuilder
            SB.AppendLine("REM " & ListBox1.Text)
            SB.Append(RichTextBox1.Text)
            Dim sw As New StreamWriter(SaveFileDialog1.FileName, False, New UTF8Encoding(False))
            sw.Write(SB.ToString)
            sw.Close()
            Shell("EXPLORER " & SaveFileDialog1.FileName, vbMaximizedFocus)
        End If

    End Sub

    ''' <summary>
    ''' The clicked link's text is handed to Process.Start.
    ''' </summary>
    Private Sub RichTextBox1_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub
End Class
