''' <summary>
''' Keeps a total of the grid's first column and shows it both as currency and as Turkish words, and
''' can display a colour-highlighted code listing in another form. When a cell is entered, the
''' CellEnter handler sums column 0, rewrites numeric cells as Double and passes the total to
''' YTLOKU. YTLOKU splits the total into decimal digit places and joins words from its three digit
''' tables. The two row buttons change the grid without recalculating anything themselves; the
''' totals are refreshed only by CellEnter. Button3 loads fixed RTF text into the RichTextBox of
''' KOD_GÖSTER_RTF and shows that form.
''' </summary>
Public Class OPT18_TOPLAOKU
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Any error from the removal is ignored, for example when there is no current row, so the
        ' click then does nothing.
        On Error Resume Next
        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Inserts one empty row at the current row's index, pushing the current row down; with no
        ' current row the error is swallowed and nothing is inserted.
        On Error Resume Next
        DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)
    End Sub


    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    Private Sub DataGridView1_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Dim topla As Double
        ' The last grid row is left out of both loops, which cover rows 0 to Count-2.
        For r = 0 To DataGridView1.Rows.Count - 2
            ' Value is Object, so the addition is late-bound; only numeric values are added, so an
            ' empty cell or non-numeric text counts as zero.
            If IsNumeric(DataGridView1(0, r).Value) Then topla += DataGridView1(0, r).Value
        Next
        ' This second pass runs after the sum, so it does not change the total; it stores each
        ' numeric cell value as a Double in place of the text that was typed.
        For r = 0 To DataGridView1.Rows.Count - 2
            If IsNumeric(DataGridView1(0, r).Value) Then DataGridView1(0, r).Value = CDbl(DataGridView1(0, r).Value)
        Next
        ' FormatCurrency uses the current culture's currency symbol and separators, with two
        ' decimals.
        TextBox1.Text = FormatCurrency(topla, 2)

        TextBox2.Text = YTLOKU(topla)
    End Sub
    ''' <summary>
    ''' R1 is late-bound; the caller passes a Double total. The result is lira words, then " TL ",
    ''' then optional kuruş words, for example 1234567.45 gives "birmilyon ikiyüzotuzdörtbin
    ''' beşyüzaltmışyedi TL kırkbeş kuruş".
    ''' </summary>
    Function YTLOKU(ByVal R1)
        On Error Resume Next
        ' Only twelve digit places are read, up to hundreds of billions, so 10^12 and above return
        ' this fixed text instead of words.
        If R1 >= 10 ^ 12 Then YTLOKU = "ÖZÜR DİLERİM BUNU OKUYAMAM!" : Exit Function
        ' Negative amounts are read as their absolute value with "-" prefixed, so -5 gives "-beş
        ' TL ".
        If R1 < 0 Then YTLOKU = "-" & YTLOKU(-R1) : Exit Function
        Dim OKUNAN As String = ""
        Dim BIRLER() As String = {"", "bir", "iki", "üç", "dört", "beş", "altı", "yedi", "sekiz", "dokuz"}
        Dim ONLAR() As String = {"", "on", "yirmi", "otuz", "kırk", "elli", "altmış", "yetmiş", "seksen", "doksan"}
        Dim YUZLER() As String = {"", "yüz", "ikiyüz", "üçyüz", "dörtyüz", "beşyüz", "altıyüz", "yediyüz", "sekizyüz", "dokuzyüz", "bin"}
        Dim milyartext = "milyar "
        Dim milyontext = "milyon "
        Dim bintext = "bin "
        Dim D1 = R1
        ' Fix truncates toward zero, so D2 is the whole lira and D1 - D2 is the fraction.
        Dim D2 = Fix(D1)
        ' Assigning to Int16 rounds the fraction's hundredths to the nearest whole number, for
        ' example 12.5 gives 50 kuruş.
        Dim KURUS As Int16 = (D1 - D2) * 100
        ' Rounding can reach 100: 1.999 gives 99.9, which rounds to 100, so this carries to 2 lira
        ' and 0 kuruş before the digits are split.
        If KURUS = 100 Then D2 = D2 + 1 : KURUS = 0
        Dim SAYI = CDbl(D2)
        ' Each line takes one decimal digit with Fix and subtracts it from kalan before the next,
        ' lower place; 1234567 gives milyon=1, yuzbin=2, onbin=3, bin=4, yuz=5, ONN=6, bir=7, and
        ' 0 for every higher place.
        Dim YMILYAR = Fix(SAYI / 10 ^ 11) : Dim kalan = SAYI - YMILYAR * 10 ^ 11
        Dim ONMILYAR = Fix(kalan / 10 ^ 10) : kalan = kalan - ONMILYAR * 10 ^ 10
        Dim milyar = Fix(kalan / 10 ^ 9) : kalan = kalan - milyar * 10 ^ 9
        Dim ymilyon = Fix(kalan / 10 ^ 8) : kalan = kalan - ymilyon * 10 ^ 8
        Dim onmilyon = Fix(kalan / 10 ^ 7) : kalan = kalan - onmilyon * 10 ^ 7
        Dim milyon = Fix(kalan / 10 ^ 6) : kalan = kalan - milyon * 10 ^ 6
        Dim yuzbin = Fix(kalan / 10 ^ 5) : kalan = kalan - yuzbin * 10 ^ 5
        Dim onbin = Fix(kalan / 10 ^ 4) : kalan = kalan - onbin * 10 ^ 4
        Dim bin = Fix(kalan / 10 ^ 3) : kalan = kalan - bin * 10 ^ 3
        Dim yuz = Fix(kalan / 10 ^ 2) : kalan = kalan - yuz * 10 ^ 2
        Dim ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1
        Dim bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0
        ' The billions and millions groups are each read as hundreds, tens and units words,
        ' followed by one scale word if any digit in the group is non-zero; a group of all zeros
        ' adds nothing.
        If YMILYAR > 0 Then OKUNAN += OKUNAN & YUZLER(YMILYAR)
        If ONMILYAR > 0 Then OKUNAN = OKUNAN & ONLAR(ONMILYAR)
        If milyar > 0 Then OKUNAN = OKUNAN & BIRLER(milyar)
        If YMILYAR > 0 Or ONMILYAR > 0 Or milyar > 0 Then OKUNAN = OKUNAN & milyartext
        If ymilyon > 0 Then OKUNAN = OKUNAN & YUZLER(ymilyon)
        If onmilyon > 0 Then OKUNAN = OKUNAN & ONLAR(onmilyon)
        If milyon > 0 Then OKUNAN = OKUNAN & BIRLER(milyon)
        If ymilyon > 0 Or onmilyon > 0 Or milyon > 0 Then OKUNAN = OKUNAN & milyontext
        If yuzbin > 0 Then OKUNAN = OKUNAN & YUZLER(yuzbin)
        If onbin > 0 Then OKUNAN = OKUNAN & ONLAR(onbin)

        ' When the thousands group has a hundreds or tens digit, the units word is always added;
        ' BIRLER(0) is empty, so 20000 reads "yirmibin".
        If yuzbin > 0 Or onbin > 0 Then OKUNAN = OKUNAN & BIRLER(bin) & bintext & " "

        ' With only a thousands digit, 2 to 9 take their units word, for example 5000 gives
        ' "beşbin".
        If bin > 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN & BIRLER(bin) & bintext & " "
        ' A lone thousands digit of 1 gives just "bin", so 1000 reads "bin" and not "birbin".
        If bin = 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN & bintext
        ' The words are joined without spaces and only the scale words carry trailing spaces; an
        ' amount of 0 gives just " TL ".
        Dim textytl = OKUNAN & YUZLER(yuz) & ONLAR(ONN) & BIRLER(bir) & " TL "
        Dim textkurus = ""
        kalan = KURUS

        ' Kuruş are read as tens and units, for example 45 gives "kırk" and "beş"; when kuruş are
        ' 0 the text ends after "TL ".
        If kalan <> 0 Then
            ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1
            bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0
            textkurus = ONLAR(ONN) & BIRLER(bir) & " kuruş"
        End If

        YTLOKU = textytl & textkurus

    End Function

    ''' <summary>
    ''' Builds the listing as RTF text and shows it in KOD_GÖSTER_RTF. The text is a fixed literal,
    ''' so changes to the handlers above are not reflected in it.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim DotNetAsRTF = New System.Text.StringBuilder()
        ' The header declares the code page and font table. Non-ASCII characters later in the
        ' listing appear as RTF escape sequences that switch between these fonts.
        DotNetAsRTF.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' In the lines below, \cfN selects colour-table entry N: 1 is used for keywords, 4 for
        ' type names, 5 for string literals and 3 for other text.
        DotNetAsRTF.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' Each AppendLine adds one listing line ending in \par, the RTF paragraph break.
        DotNetAsRTF.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT18_TOPLAOKU\cf3\par")
        DotNetAsRTF.AppendLine("\par")
        DotNetAsRTF.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        DotNetAsRTF.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        DotNetAsRTF.AppendLine("  DataGridView1.Rows.Remove(DataGridView1.CurrentRow)\par")
        DotNetAsRTF.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        DotNetAsRTF.AppendLine("\par")
        DotNetAsRTF.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        DotNetAsRTF.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        DotNetAsRTF.AppendLine("  DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)\par")
        DotNetAsRTF.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        DotNetAsRTF.AppendLine("\par")
        DotNetAsRTF.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CellContentClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CellContentClick\par")
        DotNetAsRTF.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        DotNetAsRTF.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CellEnter(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 DataGridViewCellEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CellEnter\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  topla \cf1 As\cf3  \cf1 Double\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 For\cf3  r = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        DotNetAsRTF.AppendLine("   topla += DataGridView1(0, r).Value\par")
        DotNetAsRTF.AppendLine("  \cf1 Next\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 For\cf3  r = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        DotNetAsRTF.AppendLine("   \cf1 If\cf3  IsNumeric(DataGridView1(0, r).Value) \cf1 Then\cf3  DataGridView1(0, r).Value = \cf1 CDbl\cf3 (DataGridView1(0, r).Value)\par")
        DotNetAsRTF.AppendLine("  \cf1 Next\cf3\par")
        DotNetAsRTF.AppendLine("  TextBox1.Text = FormatCurrency(topla, 2)\par")
        DotNetAsRTF.AppendLine("  TextBox2.Text = YTLOKU(topla)\par")
        DotNetAsRTF.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        DotNetAsRTF.AppendLine("\par")
        DotNetAsRTF.AppendLine(" \cf1 Function\cf3  YTLOKU(\cf1 ByVal\cf3  R1)\par")
        DotNetAsRTF.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        ' Doubled quotes inside the VB string literal become single quotes in the RTF, so the
        ' string literals appear quoted in the listing.
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  R1 >= 10 ^ 12 \cf1 Then\cf3  YTLOKU = \cf5 ""\f1\'d6\f0 Z\f1\'dc\f0 R D\f2\u304?\f0 LER\f2\u304?\f0 M BUNU OKUYAMAM!""\cf3  : \cf1 Exit Function\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  OKUNAN \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  BIRLER() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 """"\cf3 , \cf5 ""bir""\cf3 , \cf5 ""iki""\cf3 , \cf5 ""\f1\'fc\'e7\f0 ""\cf3 , \cf5 ""d\f1\'f6\f0 rt""\cf3 , \cf5 ""be\f2\'ba\f0 ""\cf3 , \cf5 ""alt\f2\u305?\f0 ""\cf3 , \cf5 ""yedi""\cf3 , \cf5 ""sekiz""\cf3 , \cf5 ""dokuz""\cf3\}\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  ONLAR() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 """"\cf3 , \cf5 ""on""\cf3 , \cf5 ""yirmi""\cf3 , \cf5 ""otuz""\cf3 , \cf5 ""k\f2\u305?\f0 rk""\cf3 , \cf5 ""elli""\cf3 , \cf5 ""altm\f2\u305?\'ba\f0 ""\cf3 , \cf5 ""yetmi\f2\'ba\f0 ""\cf3 , \cf5 ""seksen""\cf3 , \cf5 ""doksan""\cf3\}\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  YUZLER() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 """"\cf3 , \cf5 ""y\f1\'fc\f0 z""\cf3 , \cf5 ""ikiy\f1\'fc\f0 z""\cf3 , \cf5 ""\f1\'fc\'e7\f0 y\f1\'fc\f0 z""\cf3 , \cf5 ""d\f1\'f6\f0 rty\f1\'fc\f0 z""\cf3 , \cf5 ""be\f2\'ba\f0 y\f1\'fc\f0 z""\cf3 , \cf5 ""alt\f2\u305?\f0 y\f1\'fc\f0 z""\cf3 , \cf5 ""yediy\f1\'fc\f0 z""\cf3 , \cf5 ""sekizy\f1\'fc\f0 z""\cf3 , \cf5 ""dokuzy\f1\'fc\f0 z""\cf3 , \cf5 ""bin""\cf3\}\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  milyartext = \cf5 ""milyar ""\cf3  : \cf1 Dim\cf3  milyontext = \cf5 ""milyon ""\cf3  : \cf1 Dim\cf3  bintext = \cf5 ""bin ""\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  D1 = R1\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  D2 = Fix(D1)\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  KURUS \cf1 As\cf3  \cf4 Int16\cf3  = (D1 - D2) * 100\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  SAYI = \cf1 CDbl\cf3 (D2)\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  YMILYAR = Fix(SAYI / 10 ^ 11) : \cf1 Dim\cf3  kalan = SAYI - YMILYAR * 10 ^ 11\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  ONMILYAR = Fix(kalan / 10 ^ 10) : kalan = kalan - ONMILYAR * 10 ^ 10\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  milyar = Fix(kalan / 10 ^ 9) : kalan = kalan - milyar * 10 ^ 9\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  ymilyon = Fix(kalan / 10 ^ 8) : kalan = kalan - ymilyon * 10 ^ 8\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  onmilyon = Fix(kalan / 10 ^ 7) : kalan = kalan - onmilyon * 10 ^ 7\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  milyon = Fix(kalan / 10 ^ 6) : kalan = kalan - milyon * 10 ^ 6\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  yuzbin = Fix(kalan / 10 ^ 5) : kalan = kalan - yuzbin * 10 ^ 5\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  onbin = Fix(kalan / 10 ^ 4) : kalan = kalan - onbin * 10 ^ 4\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  bin = Fix(kalan / 10 ^ 3) : kalan = kalan - bin * 10 ^ 3\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  yuz = Fix(kalan / 10 ^ 2) : kalan = kalan - yuz * 10 ^ 2\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  YMILYAR > 0 \cf1 Then\cf3  OKUNAN += OKUNAN & YUZLER(YMILYAR)\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  ONMILYAR > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & ONLAR(ONMILYAR)\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  milyar > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & BIRLER(milyar)\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  YMILYAR > 0 \cf1 Or\cf3  ONMILYAR > 0 \cf1 Or\cf3  milyar > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & milyartext\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  ymilyon > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & YUZLER(ymilyon)\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  onmilyon > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & ONLAR(onmilyon)\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  milyon > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & BIRLER(milyon)\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  ymilyon > 0 \cf1 Or\cf3  onmilyon > 0 \cf1 Or\cf3  milyon > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & milyontext\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  yuzbin > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & YUZLER(yuzbin)\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  onbin > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & ONLAR(onbin)\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  yuzbin > 0 \cf1 Or\cf3  onbin > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & BIRLER(bin) & bintext & \cf5 "" ""\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  bin > 1 \cf1 And\cf3  yuzbin < 1 \cf1 And\cf3  onbin < 1 \cf1 Then\cf3  OKUNAN = OKUNAN & BIRLER(bin) & bintext & \cf5 "" ""\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  bin = 1 \cf1 And\cf3  yuzbin < 1 \cf1 And\cf3  onbin < 1 \cf1 Then\cf3  OKUNAN = OKUNAN & bintext\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  textytl = OKUNAN & YUZLER(yuz) & ONLAR(ONN) & BIRLER(bir) & \cf5 "" TL ""\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 Dim\cf3  textkurus = \cf5 """"\cf3\par")
        DotNetAsRTF.AppendLine("  kalan = KURUS\par")
        DotNetAsRTF.AppendLine("  \cf1 If\cf3  kalan <> 0 \cf1 Then\cf3\par")
        DotNetAsRTF.AppendLine("   ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1\par")
        DotNetAsRTF.AppendLine("   bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0\par")
        DotNetAsRTF.AppendLine("   textkurus = ONLAR(ONN) & BIRLER(bir) & \cf5 "" kuru\f2\'ba\f0 ""\cf3\par")
        DotNetAsRTF.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        DotNetAsRTF.AppendLine("  YTLOKU = textytl & textkurus\par")
        DotNetAsRTF.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        DotNetAsRTF.AppendLine("\par")
        DotNetAsRTF.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Ends the listing's colour and highlight and closes the final paragraph before the
        ' closing brace of the RTF group.
        DotNetAsRTF.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        DotNetAsRTF.AppendLine("}")
        DotNetAsRTF.AppendLine("")

        ' Setting Rtf makes the RichTextBox parse the markup; the form is reached through its
        ' default instance.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = DotNetAsRTF.ToString()
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        ' Sets the file name offered when the listing is saved.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "BAŞARI (Datagridview).DOC"
        ' Sets FORM_CALL to this form's name before the listing form is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name : KOD_GÖSTER_RTF.Show()

    End Sub
End Class
