' Holds a library of code snippets as data, one function per snippet, and none of them runs the
' code it holds. Each function builds a new Collection and adds one single-element String array
' per item. Item 1 holds the snippet's name, and the later items hold its source lines in order,
' with blank strings kept as empty lines. Joining items 2 onward with line breaks therefore
' rebuilds the source. The snippets cover several environments: spreadsheet and Word macros, and
' .NET helpers for text encoding, the clipboard and the file system.
Partial Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a macro that spells out a money amount in Turkish words, with a lira part followed
    ''' by a kuruş part.
    ''' </summary>
    Function YTLOKU_EXCEL()
        Dim V As New Collection
        V.Add({"YTLOKU_EXCEL"})
        V.Add({"Function YTLOKU_EXCEL(R1 As Double)"})
        V.Add({"Rem *** YAZAN KEMAL DEMIR 2007 kemal.demir@mail.example***"})
        V.Add({"On Error Resume Next"})
        ' Index 0 of each word table is never filled and so stays empty. A zero digit therefore
        ' adds no word when used as an index.
        V.Add({"Dim B(10), O(10), Y(10)"})
        V.Add({"OKUNAN = """""})
        V.Add({""})
        V.Add({"If KUCUK = 0 Then"})
        V.Add({"B(1) = ""bir"": B(2) = ""iki"": B(3) = ""üç"": B(4) = ""dört"": B(5) = ""beş"": B(6) = ""altı"""})
        V.Add({"B(7) = ""yedi"": B(8) = ""sekiz"": B(9) = ""dokuz"""})
        V.Add({"O(1) = ""on"": O(2) = ""yirmi"": O(3) = ""otuz"": O(4) = ""kırk"": O(5) = ""elli"": O(6) = ""altmış"""})
        V.Add({"O(7) = ""yetmiş"": O(8) = ""seksen"": O(9) = ""doksan"":"})
        V.Add({"Y(1) = ""yüz"": Y(2) = ""ikiyüz"": Y(3) = ""üçyüz"": Y(4) = ""dörtyüz"": Y(5) = ""beşyüz"": Y(6) = ""altıyüz"""})
        V.Add({"Y(7) = ""yediyüz"": Y(8) = ""sekizyüz"": Y(9) = ""dokuzyüz"": Y(10) = ""bin"""})
        V.Add({"textmilyar = ""milyar """})
        V.Add({"textmilyon = ""milyon """})
        V.Add({"textbin = ""bin """})
        V.Add({"End If"})
        V.Add({""})
        ' The Format call rounds to two decimals before the whole part and the cents are split.
        ' For example, 1234.5 gives D1 = 1234.5, D2 = 1234 and KURUS = 50.
        V.Add({"D1 = CDbl(Format(R1, ""#.##""))"})
        V.Add({"D2 = Fix(D1)"})
        V.Add({"KURUS = (D1 - D2) * 100"})
        V.Add({"SAYI = CDbl(D2)"})
        V.Add({""})
        ' Each line takes one decimal digit with Fix, starting at 10^11 and ending at 10^0, then
        ' subtracts it from kalan. This yields twelve digits, from hundreds of billions down to
        ' units. For 1234, BIN = 1, yuz = 2, ONN = 3 and bir = 4, and every higher digit is 0.
        V.Add({"YMILYAR = Fix(SAYI / 10 ^ 11): kalan = SAYI - YMILYAR * 10 ^ 11"})
        V.Add({"ONMILYAR = Fix(kalan / 10 ^ 10): kalan = kalan - ONMILYAR * 10 ^ 10"})
        V.Add({"milyar = Fix(kalan / 10 ^ 9): kalan = kalan - milyar * 10 ^ 9"})
        V.Add({"ymilyon = Fix(kalan / 10 ^ 8): kalan = kalan - ymilyon * 10 ^ 8"})
        V.Add({"onmilyon = Fix(kalan / 10 ^ 7): kalan = kalan - onmilyon * 10 ^ 7"})
        V.Add({"milyon = Fix(kalan / 10 ^ 6): kalan = kalan - milyon * 10 ^ 6"})
        V.Add({"yuzbin = Fix(kalan / 10 ^ 5): kalan = kalan - yuzbin * 10 ^ 5"})
        V.Add({"onbin = Fix(kalan / 10 ^ 4): kalan = kalan - onbin * 10 ^ 4"})
        V.Add({"BIN = Fix(kalan / 10 ^ 3): kalan = kalan - BIN * 10 ^ 3"})
        V.Add({"yuz = Fix(kalan / 10 ^ 2): kalan = kalan - yuz * 10 ^ 2"})
        V.Add({"ONN = Fix(kalan / 10 ^ 1): kalan = kalan - ONN * 10 ^ 1"})
        V.Add({"bir = Fix(kalan / 10 ^ 0): kalan = kalan - bir * 10 ^ 0"})
        V.Add({""})
        ' Billions and millions are each spoken as a hundreds word, then a tens word, then a units
        ' word. The scale word is added only when at least one digit of that group is nonzero.
        V.Add({"If YMILYAR > 0 Then OKUNAN = OKUNAN + Y(YMILYAR)"})
        V.Add({"If ONMILYAR > 0 Then OKUNAN = OKUNAN + O(ONMILYAR)"})
        V.Add({"If milyar > 0 Then OKUNAN = OKUNAN + B(milyar)"})
        V.Add({"If YMILYAR > 0 Or ONMILYAR > 0 Or milyar > 0 Then OKUNAN = OKUNAN + textmilyar"})
        V.Add({"If ymilyon > 0 Then OKUNAN = OKUNAN + Y(ymilyon)"})
        V.Add({"If onmilyon > 0 Then OKUNAN = OKUNAN + O(onmilyon)"})
        V.Add({"If milyon > 0 Then OKUNAN = OKUNAN + B(milyon)"})
        V.Add({"If ymilyon > 0 Or onmilyon > 0 Or milyon > 0 Then OKUNAN = OKUNAN + textmilyon"})
        V.Add({"If yuzbin > 0 Then OKUNAN = OKUNAN + Y(yuzbin)"})
        V.Add({"If onbin > 0 Then OKUNAN = OKUNAN + O(onbin)"})
        ' The thousands group is handled differently. The units word comes before "bin" when the
        ' group has hundreds or tens, or when its digit is above 1. A lone digit 1 gives plain
        ' "bin" without "bir".
        V.Add({"If yuzbin > 0 Or onbin > 0 Then OKUNAN = OKUNAN + B(BIN) + textbin + "" """})
        V.Add({"If BIN > 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN + B(BIN) & textbin + "" """})
        V.Add({"If BIN = 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN + textbin"})
        V.Add({""})
        ' Continuing 1234.5, the lira text becomes "bin " + "ikiyüz" + "otuz" + "dört" + " YTL ".
        V.Add({"textytl = OKUNAN + Y(yuz) + O(ONN) + B(bir) + "" YTL """})
        V.Add({""})
        V.Add({"textkurus = """""})
        ' The cents are formatted again and split into tens and units. For 50 this gives ONN = 5
        ' and bir = 0, so the kuruş text is "elli Y.kuruş". The IsNumeric check skips the kuruş
        ' text when the formatted value is not numeric.
        V.Add({"kalan = Format(KURUS, ""#.##"")"})
        V.Add({"If IsNumeric(kalan) Then"})
        V.Add({"ONN = Fix(kalan / 10 ^ 1): kalan = kalan - ONN * 10 ^ 1"})
        V.Add({"bir = Fix(kalan / 10 ^ 0): kalan = kalan - bir * 10 ^ 0"})
        V.Add({"textkurus = O(ONN) & B(bir) & "" Y.kuruş"""})
        V.Add({"End If"})
        V.Add({""})
        V.Add({"YTLOKU_EXCEL = textytl & textkurus"})
        V.Add({"End Function"})
        Return V
    End Function
    ''' <summary>
    ''' Returns a Word macro that writes the tables of the current document into a new document,
    ''' with columns turned into rows. For each column it puts the row cells on one paragraph,
    ''' separated by tabs. Each table ends with an extra empty paragraph.
    ''' </summary>
    Function WORD_TABLO_DONDUR()
        Dim V As New Collection
        V.Add({"WORD_TABLO_DONDUR"})
        V.Add({"Sub WORD_TABLO_DONDUR()"})
        V.Add({"Rem WORD TABLOLARINI BULUR SÜTUNLARI SATIRLARA ÇEVİRİR"})
        V.Add({"Dim b As New Document"})
        V.Add({"Set b = Documents.Add"})
        V.Add({""})
        V.Add({""})
        V.Add({"For t = 1 To ThisDocument.Tables.Count"})
        V.Add({""})
        V.Add({"For C = 1 To ThisDocument.Tables(t).Columns.Count"})
        V.Add({"For R = 1 To ThisDocument.Tables(t).Rows.Count"})
        V.Add({"k = ThisDocument.Tables(t).Cell(R, C).Range.Text"})
        ' Chr(13) is removed from each cell's text so that a cell cannot split the output row. The
        ' first row is written without a leading tab.
        V.Add({"If R = 1 Then b.Range.InsertAfter Replace(k, Chr(13), """")"})
        V.Add({"If R > 1 Then b.Range.InsertAfter Chr(9) & Replace(k, Chr(13), """")"})
        V.Add({"Next R"})
        V.Add({"b.Range.InsertAfter Chr(13)"})
        V.Add({"Next C"})
        V.Add({""})
        V.Add({"b.Range.InsertAfter Chr(13)"})
        V.Add({""})
        V.Add({"Next t"})
        V.Add({"End Sub"})
        Return V
    End Function
    ''' <summary>
    ''' Returns an Excel macro that copies columns 1 and 2 of the active sheet's used rows into a
    ''' new workbook, then autofits its columns. The title goes into column 3, so the copy loop,
    ''' which writes only columns 1 and 2, does not overwrite it.
    ''' </summary>
    Function EXCEL_RAPOR_SAYFA()
        Dim V As New Collection
        V.Add({"EXCEL_RAPOR_SAYFA"})
        V.Add({"Sub EXCEL_RAPOR_SAYFA()"})
        V.Add({"Dim a As Workbook"})
        V.Add({"Set BEN = Excel.ActiveSheet"})
        V.Add({"Set YKITAP = Excel.Workbooks.Add"})
        V.Add({"Set YSAYFA = YKITAP.ActiveSheet"})
        V.Add({""})
        V.Add({"YSAYFA.Cells(1, 3) = ""YENİ SAYFADA RAPOR"""})
        V.Add({"For R = 1 To BEN.UsedRange.Rows.Count"})
        V.Add({"YSAYFA.Cells(R, 1) = BEN.Cells(R, 1)"})
        V.Add({"YSAYFA.Cells(R, 2) = BEN.Cells(R, 2)"})
        V.Add({"Next"})
        V.Add({""})
        V.Add({"YSAYFA.Columns().AutoFit"})
        V.Add({"End Sub"})
        V.Add({""})
        Return V
    End Function
    ''' <summary>
    ''' Returns two .NET functions that reinterpret bytes between UTF-8 and the system default code
    ''' page. utf8_decode takes a string's UTF-8 bytes and reads them with the default encoding.
    ''' utf8_encode does the reverse.
    ''' </summary>
    Function UTF8_ASCII()
        Dim v As New Collection
        v.Add({"UTF8_ASCII"})
        v.Add({"Public Function utf8_decode(ByVal indata As String) As String"})
        v.Add({"Dim buffer() As Byte = Encoding.UTF8.GetBytes(indata)"})
        v.Add({"Return Encoding.Default.GetString(buffer)"})
        v.Add({"End Function"})
        v.Add({""})
        v.Add({"Public Function utf8_encode(ByVal indata As String) As String"})
        v.Add({"Dim buffer() As Byte = Encoding.Default.GetBytes(indata)"})
        v.Add({"Return Encoding.UTF8.GetString(buffer)"})
        v.Add({"End Function"})
        Return v
    End Function
    ''' <summary>
    ''' Returns a function that turns each two-character sequence beginning with Chr(195) into one
    ''' Turkish letter. It first removes a fixed three-character prefix.
    ''' </summary>
    Function UTF8_TURKCE()
        Dim V As New Collection
        V.Add({"UTF8_TURKCE"})
        V.Add({"Function UTF8_TURKCE(METIN)"})
        V.Add({"METIN = Replace(METIN, ""ï»¿"", """")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(144), ""Ğ"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(158), ""Ş"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(157), ""İ"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(176), ""ğ"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(190), ""ş"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(189), ""ı"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(135), ""Ç"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(150), ""Ö"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(156), ""Ü"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(188), ""ü"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(182), ""ö"")"})
        V.Add({"METIN = Replace(METIN, Chr(195) & Chr(167), ""ç"")"})
        V.Add({"Return METIN"})
        V.Add({"End Function"})
        Return V
    End Function
    ''' <summary>
    ''' Mirrors the previous snippet, using the same pairs and the same letters with the direction
    ''' reversed. Applying this function and then UTF8_TURKCE gives back the Turkish letters of the
    ''' input.
    ''' </summary>
    Function TURKCE_UTF8()
        Dim V As New Collection
        V.Add({"TURKCE_UTF8"})
        V.Add({"Function TURKCE_UTF8(METIN)"})
        V.Add({"METIN = Replace(METIN, ""ï»¿"", """")"})
        V.Add({"METIN = Replace(METIN, ""Ğ"", Chr(195) & Chr(144))"})
        V.Add({"METIN = Replace(METIN, ""Ş"", Chr(195) & Chr(158))"})
        V.Add({"METIN = Replace(METIN, ""İ"", Chr(195) & Chr(157))"})
        V.Add({"METIN = Replace(METIN, ""ğ"", Chr(195) & Chr(176))"})
        V.Add({"METIN = Replace(METIN, ""ş"", Chr(195) & Chr(190))"})
        V.Add({"METIN = Replace(METIN, ""ı"", Chr(195) & Chr(189))"})
        V.Add({"METIN = Replace(METIN, ""Ç"", Chr(195) & Chr(135))"})
        V.Add({"METIN = Replace(METIN, ""Ö"", Chr(195) & Chr(150))"})
        V.Add({"METIN = Replace(METIN, ""Ü"", Chr(195) & Chr(156))"})
        V.Add({"METIN = Replace(METIN, ""ü"", Chr(195) & Chr(188))"})
        V.Add({"METIN = Replace(METIN, ""ö"", Chr(195) & Chr(182))"})
        V.Add({"METIN = Replace(METIN, ""ç"", Chr(195) & Chr(167))"})
        V.Add({"Return METIN"})
        V.Add({"End Function"})
        Return V

    End Function
    ''' <summary>
    ''' Returns a subroutine that clears the clipboard and places RTF text on it. The text has three
    ''' paragraphs, aligned left (\ql), centered (\qc) and right (\qr). Within them, \b and \i
    ''' switch bold and italic on, and \b0 and \i0 switch them off.
    ''' </summary>
    Function KOPYALA_RTF()
        Dim V As New Collection
        V.Add({"KOPYALA_RTF"})
        V.Add({"Private Sub KOPYALA_RTF()"})
        V.Add({"REM http://www.biblioscape.com/rtf15_spec.htm"})
        V.Add({"Clipboard.Clear()"})
        V.Add({"Dim t1 = """""})
        V.Add({"t1 = ""\pard\ql \b BU \b0 YAZI \i I want \i0 KOYU.\b0\par"""})
        V.Add({"t1 = t1 & ""\pard\qc \b BU \b0 YAZI \i I want \i0 KOYU.\b0\par"""})
        V.Add({"t1 = t1 & ""\pard\qr \b BU \b0 YAZI \i I want \i0 \b KOYU.\b0\par"""})
        V.Add({"Clipboard.SetText(t1, TextDataFormat.Rtf)"})
        V.Add({"End Sub"})
        Return V
    End Function

    ''' <summary>
    ''' Returns a subroutine that opens Explorer, maximized and focused, on a folder. An empty or
    ''' omitted folder falls back to the application's startup path.
    ''' </summary>
    Function DIZIN_GOZAT()
        Dim V As New Collection
        V.Add({"DIZIN_GOZAT"})
        V.Add({"Sub DIZIN_GOZAT(Optional ByVal DIZIN = """")"})
        V.Add({"If DIZIN = """" Then DIZIN = Application.StartupPath"})
        V.Add({"Shell(""EXPLORER "" & DIZIN, AppWinStyle.MaximizedFocus)"})
        V.Add({"End Sub"})
        Return V
    End Function

    ''' <summary>
    ''' Returns a function that reads every file matching the pattern in the top level of a folder.
    ''' The result holds one inner Collection per file, and each line of a file is stored as an
    ''' array of its tab-separated fields. D1(D1.Count) is the collection just added for the current
    ''' file. Err is cleared for each file, so a read error ends only that file's loop. File number
    ''' 1 is reused and closed after each file. With no matching files, UBound is -1, the loop is
    ''' skipped and an empty collection is returned.
    ''' </summary>
    Function DOSYALAR_TO_COLLECTION()
        Dim V = New Collection
        V.Add({"DOSYALAR_TO_COLLECTION"})
        V.Add({"Function DOSYALAR_TO_COLLECTION(DIZIN As String, Optional TUR As String = ""*.*"")"})
        V.Add({"On Error Resume Next"})
        V.Add({"Dim D1 As New Collection"})
        V.Add({"Dim DOSYALAR = Directory.GetFiles(DIZIN, TUR, SearchOption.TopDirectoryOnly)"})
        V.Add({""})
        V.Add({"For D = 0 To UBound(DOSYALAR)"})
        V.Add({"D1.Add(New Collection)"})
        V.Add({"Err.Clear()"})
        V.Add({"FileOpen(1, DOSYALAR(D), OpenMode.Input)"})
        V.Add({"Do While Not EOF(1)"})
        V.Add({"D1(D1.Count).add(Split(LineInput(1), Chr(9)))"})
        V.Add({"If Err.Number <> 0 Then Exit Do"})
        V.Add({"Loop"})
        V.Add({"FileClose()"})
        V.Add({"Next"})
        V.Add({""})
        V.Add({"Return D1"})
        V.Add({"End Function"})
        Return V
    End Function

    ''' <summary>
    ''' Returns helpers inside a Form1 class that starts with Imports System.IO. DIZINLER lists
    ''' every subfolder recursively, while DOSYALAR lists only the files directly in the given
    ''' folder.
    ''' </summary>
    Function DIZINLER_DOSYALAR()
        Dim V As New Collection
        V.Add({"DIZINLER_DOSYALAR"})
        V.Add({"Imports System.IO"})
        V.Add({"Public Class Form1"})
        V.Add({""})

        V.Add({"Function DIZINLER(DIZIN As String)"})
        V.Add({"Return Directory.GetDirectories(DIZIN, ""*.*"", SearchOption.AllDirectories)"})
        V.Add({"End Function"})
        V.Add({""})

        V.Add({"Function DOSYALAR(DIZIN As String)"})
        V.Add({"Return Directory.GetFiles(DIZIN, ""*.*"", SearchOption.TopDirectoryOnly)"})
        V.Add({"End Function"})
        Return V
    End Function

End Class
