' Builds a library of ready-to-paste Visual Basic snippets. Each public function fills a new
' Collection and returns it: the first item is a one-element string array holding the snippet's
' title, and every later item is a one-element array holding one source line. None of the stored
' text runs here, and doubled quotes inside the literals become single quotes in the stored line.
' The snippets read an amount as Turkish words, split a folder path into growing parts, swap
' Turkish letters for single character codes and back, list the .EXE files of a chosen folder,
' sort a grid, draw rotated text and fill a rich text box. The functions share no state and can be
' called in any order.
Imports System.IO
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    Public Function YTLOKU_VBNET()
        Dim S As New Collection
        S.Add({"YTLOKU_VBNET"})
        S.Add({"Function YTLOKU(ByVal R1)"})
        S.Add({"On Error Resume Next"})
        ' Amounts of 10^12 or more return an apology string at once, because the digit split below
        ' has places only up to hundreds of billions.
        S.Add({"If R1 >= 10 ^ 12 Then YTLOKU = ""ÖZÜR DİLERİM BUNU OKUYAMAM!"" : Exit Function"})

        S.Add({"Dim OKUNAN As String = """""})
        S.Add({"Dim BIRLER() As String = {"""", ""bir"", ""iki"", ""üç"", ""dört"", ""beş"", ""altı"", ""yedi"", ""sekiz"", ""dokuz""}"})
        S.Add({"Dim ONLAR() As String = {"""", ""on"", ""yirmi"", ""otuz"", ""kırk"", ""elli"", ""altmış"", ""yetmiş"", ""seksen"", ""doksan""}"})
        S.Add({"Dim YUZLER() As String = {"""", ""yüz"", ""ikiyüz"", ""üçyüz"", ""dörtyüz"", ""beşyüz"", ""altıyüz"", ""yediyüz"", ""sekizyüz"", ""dokuzyüz"", ""bin""}"})
        S.Add({"Dim milyartext = ""milyar "" : Dim milyontext = ""milyon "" : Dim bintext = ""bin """})

        S.Add({"Dim D1 = R1"})
        S.Add({"Dim D2 = Fix(D1)"})
        ' The fraction times 100 is assigned to an Int16, so it is rounded to whole kuruş: for
        ' 1234.56 the fraction is about 0.5599999, times 100 about 55.99999, stored as 56.
        S.Add({"Dim KURUS As Int16 = (D1 - D2) * 100"})

        S.Add({"Dim SAYI = CDbl(D2)"})
        ' Each line from here peels off one decimal place from the highest down, with Fix taking
        ' the digit and kalan keeping the rest; for 1234 this gives bin=1, yuz=2, ONN=3, bir=4 and
        ' zero in every other place.
        S.Add({"Dim YMILYAR = Fix(SAYI / 10 ^ 11) : Dim kalan = SAYI - YMILYAR * 10 ^ 11"})
        S.Add({"Dim ONMILYAR = Fix(kalan / 10 ^ 10) : kalan = kalan - ONMILYAR * 10 ^ 10"})
        S.Add({"Dim milyar = Fix(kalan / 10 ^ 9) : kalan = kalan - milyar * 10 ^ 9"})
        S.Add({"Dim ymilyon = Fix(kalan / 10 ^ 8) : kalan = kalan - ymilyon * 10 ^ 8"})
        S.Add({"Dim onmilyon = Fix(kalan / 10 ^ 7) : kalan = kalan - onmilyon * 10 ^ 7"})
        S.Add({"Dim milyon = Fix(kalan / 10 ^ 6) : kalan = kalan - milyon * 10 ^ 6"})
        S.Add({"Dim yuzbin = Fix(kalan / 10 ^ 5) : kalan = kalan - yuzbin * 10 ^ 5"})
        S.Add({"Dim onbin = Fix(kalan / 10 ^ 4) : kalan = kalan - onbin * 10 ^ 4"})
        S.Add({"Dim bin = Fix(kalan / 10 ^ 3) : kalan = kalan - bin * 10 ^ 3"})
        S.Add({"Dim yuz = Fix(kalan / 10 ^ 2) : kalan = kalan - yuz * 10 ^ 2"})
        S.Add({"Dim ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1"})
        S.Add({"Dim bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0"})

        ' Each group adds its hundreds, tens and ones words in that order, and the group word
        ' milyar or milyon is added only when at least one of the group's three digits is nonzero.
        S.Add({"If YMILYAR > 0 Then OKUNAN += OKUNAN & YUZLER(YMILYAR)"})
        S.Add({"If ONMILYAR > 0 Then OKUNAN = OKUNAN & ONLAR(ONMILYAR)"})
        S.Add({"If milyar > 0 Then OKUNAN = OKUNAN & BIRLER(milyar)"})

        S.Add({"If YMILYAR > 0 Or ONMILYAR > 0 Or milyar > 0 Then OKUNAN = OKUNAN & milyartext"})

        S.Add({"If ymilyon > 0 Then OKUNAN = OKUNAN & YUZLER(ymilyon)"})
        S.Add({"If onmilyon > 0 Then OKUNAN = OKUNAN & ONLAR(onmilyon)"})
        S.Add({"If milyon > 0 Then OKUNAN = OKUNAN & BIRLER(milyon)"})

        S.Add({"If ymilyon > 0 Or onmilyon > 0 Or milyon > 0 Then OKUNAN = OKUNAN & milyontext"})

        S.Add({"If yuzbin > 0 Then OKUNAN = OKUNAN & YUZLER(yuzbin)"})
        S.Add({"If onbin > 0 Then OKUNAN = OKUNAN & ONLAR(onbin)"})

        ' The thousands word has three cases. With a hundred- or ten-thousands digit, the ones
        ' word and bin are both added. With only a ones-thousands digit above 1, the same happens.
        ' With exactly 1 alone, only bin is written, so 1234 reads bin rather than birbin.
        S.Add({"If yuzbin > 0 Or onbin > 0 Then OKUNAN = OKUNAN & BIRLER(bin) & bintext & "" """})
        S.Add({"If bin > 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN & BIRLER(bin) & bintext & "" """})
        S.Add({"If bin = 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN & bintext"})

        ' Words inside the number are joined with no spaces, and the empty first entry of each
        ' table adds nothing for a zero digit, so 1234 gives bin ikiyüzotuzdört TL.
        S.Add({"Dim textytl = OKUNAN & YUZLER(yuz) & ONLAR(ONN) & BIRLER(bir) & "" TL """})
        S.Add({"Dim textkurus = """""})
        ' The kuruş part reuses kalan, ONN and bir for the two cent digits and is skipped entirely
        ' when it is zero; 56 gives ellialtı kuruş.
        S.Add({"kalan = KURUS"})
        S.Add({"If kalan <> 0 Then"})

        S.Add({"ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1"})
        S.Add({"bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0"})
        S.Add({"textkurus = ONLAR(ONN) & BIRLER(bir) & "" kuruş"""})
        S.Add({"End If"})
        ' The lira text is followed directly by the kuruş text, giving bin ikiyüzotuzdört TL
        ' ellialtı kuruş for 1234.56.
        S.Add({"YTLOKU = textytl & textkurus"})
        S.Add({"End Function"})

        Return S
    End Function
    Public Function DIZIN_EXPLODE()
        Dim S As New Collection
        S.Add({"DIZIN_EXPLODE"})
        S.Add({"Function DIZIN_EXPLODE(DIZIN As String)"})
        S.Add({"Dim C1 As New Collection"})
        ' The path is split on backslashes. The first piece is added as it is, then each nonempty
        ' later piece extends a running path that starts empty, so the first piece is not
        ' repeated: C:\a\\b gives C:, \a and \a\b, and the empty piece from the double backslash
        ' is skipped.
        S.Add({"Dim F1 = Split(DIZIN, ""\"")"})
        S.Add({"Dim F2 As String"})
        S.Add({"C1.Clear()"})
        S.Add({"C1.Add(F1(0))"})
        S.Add({"For L = 1 To UBound(F1)"})
        S.Add({"If F1(L) <> """" Then"})
        S.Add({"F2 = F2 & ""\"" & F1(L)"})
        S.Add({"C1.Add(F2)"})
        S.Add({"End If"})
        S.Add({"Next"})
        S.Add({"Return C1"})
        S.Add({"End Function"})
        Return S
    End Function
    Public Function TEXT_WINTODOS()
        Dim S As New Collection
        S.Add({"TEXT_WINTODOS"})
        S.Add({"Function TEXT_WINTODOS(METIN)"})
        S.Add({"REM Bu fonksiyon DOS metinlerini WİNDOWS metinlerine çevirir..."})
        S.Add({"Dim YENIMETIN = """", HARF = """""})
        ' Walks the text one character at a time, replacing each of the twelve Turkish letters
        ' listed with a fixed Chr code and copying any other character unchanged; an empty input
        ' gives an empty result.
        S.Add({"For i = 1 To Len(METIN)"})
        S.Add({"HARF = Mid$(METIN, i, 1)"})
        S.Add({"If HARF = ""Ğ"" Then HARF = Chr(166)"})
        S.Add({"If HARF = ""Ü"" Then HARF = Chr(154)"})
        S.Add({"If HARF = ""Ş"" Then HARF = Chr(158)"})
        S.Add({"If HARF = ""İ"" Then HARF = Chr(152)"})
        S.Add({"If HARF = ""Ö"" Then HARF = Chr(153)"})
        S.Add({"If HARF = ""Ç"" Then HARF = Chr(128)"})
        S.Add({"If HARF = ""ğ"" Then HARF = Chr(167)"})
        S.Add({"If HARF = ""ü"" Then HARF = Chr(129)"})
        S.Add({"If HARF = ""ş"" Then HARF = Chr(159)"})
        S.Add({"If HARF = ""ı"" Then HARF = Chr(141)"})
        S.Add({"If HARF = ""ö"" Then HARF = Chr(148)"})
        S.Add({"If HARF = ""ç"" Then HARF = Chr(135)"})
        S.Add({"YENIMETIN = YENIMETIN + HARF"})
        S.Add({"Next"})
        S.Add({"TEXT_WINTODOS = YENIMETIN"})
        S.Add({"End Function"})
        Return S
    End Function
    Public Function TEXT_DOSTOWIN()
        Dim S As New Collection
        S.Add({"TEXT_DOSTOWIN"})
        S.Add({"Function TEXT_DOSTOWIN(METIN)"})
        S.Add({"REM Bu fonksiyon windows metinlerini dos metinlerine çevirir..."})
        S.Add({"Dim YENIMETIN = """", HARF = """""})
        ' Uses the same twelve pairs in reverse, turning each listed Chr code back into the
        ' Turkish letter paired with it in the other snippet.
        S.Add({"For i = 1 To Len(METIN)"})
        S.Add({"HARF = Mid$(METIN, i, 1)"})
        S.Add({"If HARF = Chr(166) Then HARF = ""Ğ"""})
        S.Add({"If HARF = Chr(154) Then HARF = ""Ü"""})
        S.Add({"If HARF = Chr(158) Then HARF = ""Ş"""})
        S.Add({"If HARF = Chr(152) Then HARF = ""İ"""})
        S.Add({"If HARF = Chr(153) Then HARF = ""Ö"""})
        S.Add({"If HARF = Chr(128) Then HARF = ""Ç"""})
        S.Add({"If HARF = Chr(167) Then HARF = ""ğ"""})
        S.Add({"If HARF = Chr(129) Then HARF = ""ü"""})
        S.Add({"If HARF = Chr(159) Then HARF = ""ş"""})
        S.Add({"If HARF = Chr(141) Then HARF = ""ı"""})
        S.Add({"If HARF = Chr(148) Then HARF = ""ö"""})
        S.Add({"If HARF = Chr(135) Then HARF = ""ç"""})
        S.Add({"YENIMETIN = YENIMETIN + HARF"})
        S.Add({"Next"})
        S.Add({"TEXT_DOSTOWIN = YENIMETIN"})
        S.Add({"End Function"})
        Return S
    End Function
    Public Function DOSYALAR_FROM_DIZIN()
        Dim S As New Collection
        S.Add({"DOSYALAR_FROM_DIZIN"})
        S.Add({"Function DOSYALAR_FROM_DIZIN()"})
        S.Add({"REM Imports System.IO"})
        ' Turning off the name and file-exists checks lets the user accept the placeholder file
        ' name in any folder, so the dialog acts as a folder picker; GetDirectoryName then keeps
        ' only the folder part.
        S.Add({"OpenFileDialog1.ValidateNames = False"})
        S.Add({"OpenFileDialog1.CheckFileExists = False"})
        S.Add({"OpenFileDialog1.CheckPathExists = True"})
        S.Add({"OpenFileDialog1.FileName = "" DİZİN SEÇİNİZ..."""})
        S.Add({"OpenFileDialog1.Title = "" DİZİN SEÇİNİZ..."""})
        ' Cancelling the dialog returns an empty collection, and no folder is read.
        S.Add({"If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return New Collection"})
        S.Add({"Dim DIZIN = Path.GetDirectoryName(OpenFileDialog1.FileName)"})
        S.Add({""})
        S.Add({"Dim DOSYALAR As New Collection"})
        S.Add({"For Each D As String In Directory.GetFiles(DIZIN)"})
        ' UCase makes the extension test case-insensitive, and each match is stored as a
        ' one-element array like the snippet lines; Directory.GetFiles with only a path does not
        ' look into subfolders.
        S.Add({"If UCase(Path.GetExtension(D)) = "".EXE"" Then DOSYALAR.Add({D})"})
        S.Add({"Next"})
        S.Add({"Return DOSYALAR"})
        S.Add({"End Function"})

        Return S
    End Function
    Public Function DATAGRIDVIEW1_SIRALA()
        Dim S As New Collection
        S.Add({"DATAGRIDVIEW1_SIRALA"})
        ' Sorts the grid ascending by its second column, index 1; the trailing underscore is kept
        ' in the stored text as a line continuation.
        S.Add({"DataGridView1.Sort(DataGridView1.Columns(1), _"})
        S.Add({"System.ComponentModel.ListSortDirection.Ascending)"})
        Return S
    End Function
    Public Function CIZ_DRAWSTRING()
        Dim S As New Collection
        S.Add({"CIZ_DRAWSTRING"})
        S.Add({"Sub CIZ_DRAWSTRING(CIZ As Graphics, Optional METIN As String = ""DENEME"", _"})
        S.Add({"Optional X1 As Long = 0, Optional Y1 As Long = 0, _"})
        S.Add({"Optional ACI As Long = 0, _"})
        S.Add({"Optional RENK As Brush = Nothing, _"})
        S.Add({"Optional FONT1 As Font = Nothing, _"})
        S.Add({"Optional M1 As StringAlignment = StringAlignment.Center, _"})
        S.Add({"Optional SATIR As StringAlignment = StringAlignment.Center)"})
        S.Add({""})
        S.Add({"REM CIZ_DRAWSTRING(CIZ, ""ORTALI"",0, 0, 90, Brushes.Red, New Font(""ARIAL"", 24), StringAlignment.Center)"})

        ' A missing brush becomes black, and the Static default font is created on the first call
        ' and reused by every later call rather than built each time.
        S.Add({"If RENK Is Nothing Then RENK = Brushes.Black"})
        S.Add({"Static VARSAYILANFONT As New Font(""ARIAL"", 16, FontStyle.Regular)"})
        S.Add({"If FONT1 Is Nothing Then FONT1 = VARSAYILANFONT"})

        S.Add({""})
        S.Add({"Using MJ As New StringFormat"})
        S.Add({"MJ.LineAlignment = SATIR"})
        S.Add({"MJ.Alignment = M1"})
        S.Add({""})

        ' The origin moves to (X1, Y1) and is rotated by -ACI, so the text is drawn at (0, 0)
        ' around that point; since y points down, a positive ACI turns the text counterclockwise,
        ' and 90 makes it read upward.
        S.Add({"CIZ.TranslateTransform(X1, Y1)"})
        S.Add({"CIZ.RotateTransform(-ACI)"})
        S.Add({""})
        S.Add({"CIZ.DrawString(METIN, FONT1, RENK, 0, 0, MJ)"})
        S.Add({"End Using"})

        S.Add({""})
        ' The rotation is undone before the translation, the reverse of the order applied, which
        ' leaves the Graphics transform as it was for later drawing.
        S.Add({"CIZ.RotateTransform(ACI)"})
        S.Add({"CIZ.TranslateTransform(-X1, -Y1)"})

        S.Add({""})
        S.Add({"End Sub"})
        Return S
    End Function
    Public Function RichTextBox1_BMP_EKLE()
        Dim S As New Collection
        S.Add({"RichTextBox1_BMP_EKLE"})
        ' Writes a centered red bold title line, then a right-aligned X2+Y2 line and a
        ' left-aligned blue italic A2+B2 line. Before each 2 is appended, the character offset is
        ' set to 3 to raise it or -3 to lower it, and it is reset to 0 before the plus sign.
        S.Add({"RichTextBox1.SelectionAlignment = HorizontalAlignment.Center"})
        S.Add({"RichTextBox1.SelectionColor = Color.Red"})
        S.Add({"RichTextBox1.SelectionFont = New Font(""Arial"", 16, FontStyle.Bold)"})
        S.Add({"RichTextBox1.AppendText(""BİLECİK"" & Chr(10))"})
        S.Add({""})
        S.Add({"RichTextBox1.SelectionFont = New Font(""Arial"", 16, FontStyle.Bold)"})
        S.Add({"RichTextBox1.SelectionAlignment = HorizontalAlignment.Right"})
        S.Add({""})
        S.Add({"RichTextBox1.SelectedText = ""X"""})
        S.Add({"RichTextBox1.SelectionCharOffset = 3"})
        S.Add({"RichTextBox1.AppendText(""2"")"})
        S.Add({""})
        S.Add({"RichTextBox1.SelectionCharOffset = 0"})
        S.Add({"RichTextBox1.SelectedText = ""+"""})
        S.Add({""})
        S.Add({"RichTextBox1.SelectedText = ""Y"""})
        S.Add({"RichTextBox1.SelectionCharOffset = 3"})
        S.Add({"RichTextBox1.AppendText(""2"")"})
        S.Add({"RichTextBox1.SelectionAlignment = HorizontalAlignment.Right"})
        S.Add({"RichTextBox1.AppendText(Chr(10))"})
        S.Add({""})
        S.Add({"RichTextBox1.SelectionFont = New Font(""Arial"", 16, FontStyle.Italic)"})
        S.Add({"RichTextBox1.SelectionAlignment = HorizontalAlignment.Left"})
        S.Add({"RichTextBox1.SelectionColor = Color.Blue"})
        S.Add({"RichTextBox1.SelectedText = ""A"""})
        S.Add({"RichTextBox1.SelectionCharOffset = -3"})
        S.Add({"RichTextBox1.AppendText(""2"")"})
        S.Add({""})
        S.Add({"RichTextBox1.SelectionCharOffset = 0"})
        S.Add({"RichTextBox1.SelectedText = ""+"""})
        S.Add({""})
        S.Add({"RichTextBox1.SelectedText = ""B"""})
        S.Add({"RichTextBox1.SelectionCharOffset = -3"})
        S.Add({"RichTextBox1.AppendText(""2"")"})
        S.Add({"RichTextBox1.SelectionAlignment = HorizontalAlignment.Left"})
        S.Add({"RichTextBox1.AppendText(Chr(10))"})
        S.Add({""})

        S.Add({"RichTextBox1.SelectionAlignment = HorizontalAlignment.Center"})
        ' The border rectangle at (1, 1) with size 200 by 100 ends at pixel 201, the last column
        ' of the 202-wide bitmap; the ellipse and the diagonal use the same area.
        S.Add({"Dim RESIM As New Bitmap(202, 102)"})
        S.Add({"Dim CIZ As Graphics = Graphics.FromImage(RESIM)"})
        S.Add({"CIZ.Clear(Color.White)"})

        S.Add({"Using KIRMIZIKALEM As New Pen(Brushes.Red, 4), MAVIKALEM As New Pen(Brushes.Blue, 4)"})
        S.Add({"CIZ.DrawEllipse(KIRMIZIKALEM, 2, 2, 198, 98)"})
        S.Add({"CIZ.DrawLine(MAVIKALEM, 0, 0, 200, 100)"})
        S.Add({"CIZ.DrawRectangle(MAVIKALEM, 1, 1, 200, 100)"})
        S.Add({"End Using"})
        S.Add({"CIZ.Dispose()"})

        ' The picture reaches the rich text box by copying it to the clipboard and pasting, which
        ' replaces whatever the clipboard held before.
        S.Add({"Clipboard.SetImage(RESIM)"})
        S.Add({"RichTextBox1.Paste()"})
        Return S
    End Function
End Class
