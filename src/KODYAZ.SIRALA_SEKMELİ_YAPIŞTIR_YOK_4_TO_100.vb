' Replaces the whole text of the RTB01_KAYNAK box with the result of one operation. The box's
' lines can be sorted as numbers or as text, and number sequences can be generated from InputBox
' answers: random decimals, random integers or a stepped integer series. Double-quoted fields on
' clipboard lines can be rewritten as tab-separated rows, either keeping the quotes or dropping
' them. Fixed lists can also be written: line-operation labels, month names, day names and a
' two-column number table. The routines share no state other than that box, each one overwrites it
' completely, and none depends on another having run first.
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports MySql.Data.MySqlClient

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

#Region "SIRALA"
    ''' <summary>
    ''' Keeps only the lines that IsNumeric accepts and converts them with CDbl, so text lines and
    ''' blank lines are dropped without notice, and a box with no numeric line ends up empty. Both
    ''' IsNumeric and CDbl follow the current culture's decimal separator.
    ''' </summary>
    Sub SIRALA_SAYI_AZALAN()

        Dim liste As New List(Of Double)


        For Each satir In RTB01_KAYNAK.Lines
            If IsNumeric(satir) Then liste.Add(CDbl(satir))
        Next

        ' Sorting ascending and then reversing gives largest first. For example, 3, 10 and 2.5
        ' become 10, 3, 2.5.
        liste.Sort()
        liste.Reverse()

        Dim sor As New Text.StringBuilder
        For Each sayi In liste
            ' Each Double goes back to text through implicit conversion under the current culture,
            ' so a line written as 2.50 comes back as 2.5 and the original formatting is lost.
            sor.AppendLine(sayi)
        Next


        ' Trim removes the final line break left by AppendLine, so the box does not end with an
        ' empty line.
        RTB01_KAYNAK.Text = sor.ToString.Trim
    End Sub
    ''' <summary>
    ''' Works like the descending routine without the Reverse step: numeric lines only, smallest
    ''' first. For example, 10, -1 and 3 become -1, 3, 10.
    ''' </summary>
    Sub SIRALA_SAYI_ARTAN()

        Dim liste As New List(Of Double)


        For Each satir In RTB01_KAYNAK.Lines
            If IsNumeric(satir) Then liste.Add(CDbl(satir))
        Next

        liste.Sort()


        Dim sor As New Text.StringBuilder
        For Each sayi In liste
            sor.AppendLine(sayi)
        Next


        RTB01_KAYNAK.Text = sor.ToString.Trim
    End Sub
    ''' <summary>
    ''' Sorts every line, blank ones included, with List.Sort's default string comparer, which
    ''' orders by the current culture's rules rather than by raw character codes. Digits are
    ''' compared as text, so 10 sorts before 9.
    ''' </summary>
    Sub SIRALA_METİN_ARTAN()
        Dim liste As New List(Of String)
        liste.AddRange(RTB01_KAYNAK.Lines)
        liste.Sort()

        Dim sor As New StringBuilder()
        For Each l In liste
            sor.AppendLine(l)
        Next

        ' Empty lines sort to the front, so this Trim removes them, together with any leading
        ' spaces of the first remaining line and the trailing line break.
        RTB01_KAYNAK.Text = sor.ToString.Trim
    End Sub
    ''' <summary>
    ''' Same text sort with the result reversed, so empty lines end up last and the final Trim
    ''' strips them there.
    ''' </summary>
    Sub SIRALA_METİN_AZALAN()
        Dim liste As New List(Of String)
        liste.AddRange(RTB01_KAYNAK.Lines)
        liste.Sort()
        liste.Reverse()

        Dim sor As New StringBuilder()
        For Each l In liste
            sor.AppendLine(l)
        Next

        RTB01_KAYNAK.Text = sor.ToString.Trim
    End Sub
    ''' <summary>
    ''' Writes ADET random decimals between EN_KÜÇÜK and EN_BÜYÜK. Each answer must be numeric text;
    ''' an empty (Cancel) or non-numeric answer ends the routine.
    ''' </summary>
    Public Sub RASGELE_ONDALIKLI_SAYILAR()
        Dim EN_KÜÇÜK, EN_BÜYÜK, ADET As Integer
        If Not Integer.TryParse(InputBox("EN KÜÇÜK SAYI", "SAYI DİZİLERİ OLUŞTURMA", "0"), EN_KÜÇÜK) Then Exit Sub
        If Not Integer.TryParse(InputBox("EN BÜYÜK SAYI", "SAYI DİZİLERİ OLUŞTURMA", "100"), EN_BÜYÜK) Then Exit Sub
        If Not Integer.TryParse(InputBox("ADET", "SAYI DİZİLERİ OLUŞTURMA", "10"), ADET) Then Exit Sub

        Dim metin As New StringBuilder

        ' Randomize seeds Rnd from the system timer, so repeated calls give different sequences.
        Randomize()

        ' An ADET of zero or less skips the loop, and the box is left empty.
        For i = 1 To ADET
            ' Rnd returns a Single in [0, 1), so tut lies in [0, EN_BÜYÜK - EN_KÜÇÜK). With 0 and
            ' 100 and an Rnd of 0.25, tut is 25. If the smallest answer is above the largest, the
            ' span is negative.
            Dim tut As Double = Rnd() * (EN_BÜYÜK - EN_KÜÇÜK)

            ' Adding EN_KÜÇÜK shifts the value into [EN_KÜÇÜK, EN_BÜYÜK); with the range 10 to
            ' 110, 25 becomes 35. EN_BÜYÜK itself is never produced, and the value carries single
            ' precision.
            metin.AppendLine(tut + EN_KÜÇÜK)
        Next

        RTB01_KAYNAK.Text = metin.ToString.Trim
    End Sub
    ''' <summary>
    ''' Lists every integer from EN_KÜÇÜK to EN_BÜYÜK and then writes ADET entries picked at random
    ''' positions, repeats allowed. The list holds EN_BÜYÜK - EN_KÜÇÜK + 1 items, so a wide range is
    ''' fully built in memory before any value is drawn.
    ''' </summary>
    Public Sub RASGELE_TAM_SAYILAR()
        Dim EN_KÜÇÜK, EN_BÜYÜK, ADET As Integer
        If Not Integer.TryParse(InputBox("EN KÜÇÜK SAYI", "SAYI DİZİLERİ OLUŞTURMA", "0"), EN_KÜÇÜK) Then Exit Sub
        If Not Integer.TryParse(InputBox("EN BÜYÜK SAYI", "SAYI DİZİLERİ OLUŞTURMA", "100"), EN_BÜYÜK) Then Exit Sub
        If Not Integer.TryParse(InputBox("ADET", "SAYI DİZİLERİ OLUŞTURMA", "10"), ADET) Then Exit Sub

        Dim s As New StringBuilder

        Randomize()

        Dim tut As Integer

        Dim ilk_sayi As Integer = EN_KÜÇÜK
        Dim son_sayi As Integer = EN_BÜYÜK
        Const arti As Integer = 1

        Dim liste As New ArrayList


        ' Fills the list in ascending order, one entry per integer of the range, so the index
        ' chosen below maps directly to EN_KÜÇÜK + index.
        For deger = ilk_sayi To son_sayi Step arti
            liste.Add(deger)
        Next

        For i = 1 To ADET
            ' The product is a Single in [0, Count - 1), and assigning it to the Integer tut
            ' rounds it to the nearest whole number (ties to even), giving an index from 0 to
            ' Count - 1. With 0 to 100 the list has 101 items, and an Rnd of 0.374 gives 37.4,
            ' then index 37, then value 37.
            tut = Rnd() * (liste.Count - 1)
            s.AppendLine(liste(tut))
        Next


        RTB01_KAYNAK.Text = s.ToString.Trim
    End Sub
    ''' <summary>
    ''' Writes an arithmetic sequence from the first number towards the last with the given step.
    ''' For example, 1, 10, 3 gives 1, 4, 7, 10. The last number appears only when the step lands on
    ''' it: 1, 10, 4 gives 1, 5, 9.
    ''' </summary>
    Sub TAM_SAYILAR()
        Dim baslangic, bitis, artis As Integer
        If Not Integer.TryParse(InputBox("İLK SAYI", "SAYI DİZİLERİ OLUŞTURMA", "1"), baslangic) Then Exit Sub
        If Not Integer.TryParse(InputBox("SON SAYI", "SAYI DİZİLERİ OLUŞTURMA", "100"), bitis) Then Exit Sub
        If Not Integer.TryParse(InputBox("ARTIM", "SAYI DİZİLERİ OLUŞTURMA", "1"), artis) Then Exit Sub
        ' A step of zero is refused because a For loop with Step 0 never advances and would not
        ' end.
        If artis = 0 Then Exit Sub

        Dim ss As New Text.StringBuilder

        ' A negative step counts down. A step pointing away from the last number runs no
        ' iteration, and the box is cleared.
        For tut As Integer = baslangic To bitis Step artis
            ss.AppendLine(tut.ToString)
        Next

        RTB01_KAYNAK.Text = ss.ToString.Trim
    End Sub
#End Region

#Region "TIRNAKLI_SEKMELİ_YAPIŞTIR"
    ''' <summary>
    ''' Reads the clipboard, pulls double-quoted fields out of each line and writes them back quoted
    ''' and separated by tabs, one output row per kept line. Doubled quotes inside a field are kept
    ''' as they are, so the output is still valid quoted text.
    ''' </summary>
    Sub TIRNAKLI_SEKMELİ_YAPIŞTIR()
        Dim tum As New ArrayList
        Dim satir_ayikla As New ArrayList
        Dim sutun_ayikla As New ArrayList
        Dim tirnak1, tirnak2 As Integer
        Dim veri As String
        Dim bas As Integer = 1
        ' Lines are split only on CR LF pairs, so text that uses bare LF separators stays a single
        ' line.
        tum.AddRange(Strings.Split(Clipboard.GetText, vbCrLf))

        ' Runs backwards so that RemoveAt does not shift lines still waiting to be checked. A line
        ' without any double quote is discarded because no field can be found in it.
        For i As Integer = tum.Count - 1 To 0 Step -1
            If InStr(tum(i), """") <= 0 Then
                tum.RemoveAt(i)
            End If
        Next

        For i As Integer = 0 To tum.Count - 1
            ' bas is the 1-based position where the search for the next opening quote starts. It
            ' resets for each line, and each line gets a fresh column list.
            bas = 1
            sutun_ayikla = New ArrayList
            ' At most ten fields are read from a line; anything after the tenth closing quote is
            ' ignored.
            For j As Integer = 1 To 10
                veri = ""
                tirnak1 = InStr(bas, tum(i), """")
                ' tirnak2 starts as the first quote after the opening one; for "a" tirnak1 is 1
                ' and tirnak2 is 3.
                tirnak2 = InStr(tirnak1 + 1, tum(i), """")
                ' A doubled quote inside a field belongs to the field and does not close it.
                Do While tirnak1 > 0 AndAlso tirnak2 > 0 AndAlso Mid(tum(i), tirnak2 + 1, 1) = """"
                    ' For the field "b ""x""" the closing search goes to 4, sees a quote at 5 and
                    ' jumps to 7, sees one at 8 and jumps to 9, then stops because position 10 is
                    ' past the end.
                    tirnak2 = InStr(tirnak2 + 2, tum(i), """")
                Loop
                ' Scanning of a line ends once no further opening or closing quote is found. Text
                ' outside quotes, including the tabs between fields, is never read.
                If (tirnak1 = 0 Or tirnak2 = 0) Then Exit For
                ' The cut includes both enclosing quotes; in the example above it is positions 1
                ' to 9.
                veri = Mid(tum(i), tirnak1, tirnak2 - tirnak1 + 1)

                ' Only the enclosing quotes are removed; doubled quotes inside stay doubled for
                ' the quoted output.
                veri = Mid(veri, 2, Len(veri) - 2)
                ' The next field's search starts just after this closing quote, so the quotes of
                ' one field are never reused as the opening of the next.
                bas = tirnak2 + 1
                ' Empty or whitespace-only fields are dropped rather than kept as empty columns,
                ' so any later fields on that line move one column to the left.
                If Trim(veri) <> "" Then
                    sutun_ayikla.Add(veri)
                End If
            Next
            ' The row is added even when no field survived; Join then yields an empty string, and
            ' the output line holds just two quote characters.
            satir_ayikla.Add(sutun_ayikla)
        Next
        Dim s As New Text.StringBuilder


        For Each liste As ArrayList In satir_ayikla

            ' Fields are joined with quote-tab-quote and wrapped in outer quotes. For example, the
            ' fields a and b ""x"" become "a", a tab, and then "b ""x""".
            s.AppendLine("""" & Join(liste.ToArray, """" & vbTab & """") & """")
        Next

        ' Not trimmed, so the box ends with a line break after the last row.
        RTB01_KAYNAK.Text = s.ToString


    End Sub
#End Region

#Region "TIRNAKSIZ_SEKMELİ_YAPIŞTIR"
    ''' <summary>
    ''' Same field scan as the quoted version, but it writes plain values: enclosing quotes are
    ''' removed, doubled quotes are collapsed and fields are joined with tabs.
    ''' </summary>
    Sub TIRNAKSIZ_SEKMELİ_YAPIŞTIR()
        Dim tum As New ArrayList
        Dim satir_ayikla As New ArrayList
        Dim sutun_ayikla As New ArrayList
        Dim tirnak1, tirnak2 As Integer
        Dim veri As String
        Dim bas As Integer = 1
        tum.AddRange(Strings.Split(Clipboard.GetText, vbCrLf))

        For i As Integer = tum.Count - 1 To 0 Step -1
            If InStr(tum(i), """") <= 0 Then
                tum.RemoveAt(i)
            End If
        Next

        For i As Integer = 0 To tum.Count - 1
            bas = 1
            sutun_ayikla = New ArrayList
            For j As Integer = 1 To 10
                veri = ""
                tirnak1 = InStr(bas, tum(i), """")
                tirnak2 = InStr(tirnak1 + 1, tum(i), """")
                Do While tirnak1 > 0 AndAlso tirnak2 > 0 AndAlso Mid(tum(i), tirnak2 + 1, 1) = """"
                    tirnak2 = InStr(tirnak2 + 2, tum(i), """")
                Loop
                If (tirnak1 = 0 Or tirnak2 = 0) Then Exit For
                veri = Mid(tum(i), tirnak1, tirnak2 - tirnak1 + 1)

                ' Replace turns each doubled quote into a single one after the enclosing pair is
                ' cut off, so b ""x"" becomes b "x".
                veri = Replace(Mid(veri, 2, Len(veri) - 2), """""", """")
                bas = tirnak2 + 1
                ' Blank fields are dropped here too, shifting later fields one column left.
                If Trim(veri) <> "" Then
                    sutun_ayikla.Add(veri)
                End If
            Next
            satir_ayikla.Add(sutun_ayikla)
        Next

        Dim s As New Text.StringBuilder

        For Each liste As ArrayList In satir_ayikla

            ' Fields are joined with bare tabs, so a tab inside a quoted field is written as is
            ' and reads as an extra column break. A row with no fields becomes an empty line.
            s.AppendLine(Join(liste.ToArray, vbTab))
        Next

        RTB01_KAYNAK.Text = s.ToString
    End Sub
#End Region

#Region "SATIR_İŞLEMLERİ"
    ''' <summary>
    ''' Writes twelve fixed labels into the box, one per line, replacing its text. Unlike the month
    ''' and day lists, the last label also gets a line break.
    ''' </summary>
    Function SATIR_İŞLEMLERİ() As String
        Dim s As New Text.StringBuilder
        s.AppendLine("DOSYA AÇ")
        s.AppendLine("DOSYA KAYDET")
        s.AppendLine("KOPYALA")
        s.AppendLine("YAPIŞTIR")
        s.AppendLine("FONT SEÇİMİ")
        s.AppendLine("RENK")
        s.AppendLine("SATIR EKLE-ÖNCE")
        s.AppendLine("SATIR EKLE-SONRA")
        s.AppendLine("SATIR SİL")
        s.AppendLine("SATIRLARI SİL")
        s.AppendLine("SATIRLARI SIRALA")
        s.AppendLine("SEÇİLEN SATIRLARI SİL")

        RTB01_KAYNAK.Text = s.ToString


    End Function
#End Region

#Region "AYLAR"
    ''' <summary>
    ''' Writes a header line and then the twelve month names. The last name uses Append, so the text
    ''' has no trailing line break.
    ''' </summary>
    Function AYLAR() As String
        Dim s As New Text.StringBuilder
        s.AppendLine("AY ADI")
        s.AppendLine("OCAK")
        s.AppendLine("ŞUBAT")
        s.AppendLine("MART")
        s.AppendLine("NİSAN")
        s.AppendLine("MAYIS")
        s.AppendLine("HAZİRAN")
        s.AppendLine("TEMMUZ")
        s.AppendLine("AĞUSTOS")
        s.AppendLine("EYLÜL")
        s.AppendLine("EKİM")
        s.AppendLine("KASIM")
        s.Append("ARALIK")

        RTB01_KAYNAK.Text = s.ToString


    End Function
#End Region

#Region "AYLAR_NO"
    ''' <summary>
    ''' Writes two tab-separated columns, a header and then each month name with its number from 1
    ''' to 12. The last row has no trailing line break.
    ''' </summary>
    Function AYLAR_NO() As String
        Dim s As New Text.StringBuilder
        s.AppendLine("AY ADI" + vbTab + "SIRA NO")
        s.AppendLine("OCAK" + vbTab + "1")
        s.AppendLine("ŞUBAT" + vbTab + "2")
        s.AppendLine("MART" + vbTab + "3")
        s.AppendLine("NİSAN" + vbTab + "4")
        s.AppendLine("MAYIS" + vbTab + "5")
        s.AppendLine("HAZİRAN" + vbTab + "6")
        s.AppendLine("TEMMUZ" + vbTab + "7")
        s.AppendLine("AĞUSTOS" + vbTab + "8")
        s.AppendLine("EYLÜL" + vbTab + "9")
        s.AppendLine("EKİM" + vbTab + "10")
        s.AppendLine("KASIM" + vbTab + "11")
        s.Append("ARALIK" + vbTab + "12")

        RTB01_KAYNAK.Text = s.ToString


    End Function
#End Region


#Region "GÜNLER"
    ''' <summary>
    ''' Writes a header line and then seven day names starting with PAZARTESİ. The final Append
    ''' leaves no trailing line break.
    ''' </summary>
    Function GÜNLER() As String
        Dim s As New Text.StringBuilder
        s.AppendLine("GÜN ADI")
        s.AppendLine("PAZARTESİ")
        s.AppendLine("SALI")
        s.AppendLine("ÇARŞAMBA")
        s.AppendLine("PERŞEMBE")
        s.AppendLine("CUMA")
        s.AppendLine("CUMARTESİ")
        s.Append("PAZAR")


        RTB01_KAYNAK.Text = s.ToString


    End Function
#End Region


#Region "GÜNLER_NO"
    ''' <summary>
    ''' Writes the same seven day names as a tab-separated table, numbered 1 to 7 after a header
    ''' row, with no trailing line break.
    ''' </summary>
    Function GÜNLER_NO() As String
        Dim s As New Text.StringBuilder
        s.AppendLine("GÜN ADI" + vbTab + "SIRA NO")
        s.AppendLine("PAZARTESİ" + vbTab + "1")
        s.AppendLine("SALI" + vbTab + "2")
        s.AppendLine("ÇARŞAMBA" + vbTab + "3")
        s.AppendLine("PERŞEMBE" + vbTab + "4")
        s.AppendLine("CUMA" + vbTab + "5")
        s.AppendLine("CUMARTESİ" + vbTab + "6")
        s.Append("PAZAR" + vbTab + "7")


        RTB01_KAYNAK.Text = s.ToString


    End Function
#End Region

#Region "YOK_4_TO_100"
    ''' <summary>
    ''' Writes a fixed tab-separated table: a header, then 301 rows whose first column falls from 4
    ''' to 1 in steps of 0.01 while the second falls from 100 to 30. Each second value equals 30 +
    ''' (first - 1) × 70 / 3, cut to two decimals rather than rounded: 3.99 gives 99.766…, written
    ''' as 99.76, 2.5 gives 65, and 2 gives 53.33.
    ''' </summary>
    Function YOK_4_TO_100() As String
        Dim s As New Text.StringBuilder
        s.AppendLine("DÖRTLÜK" + vbTab + "YÜZLÜK")
        ' The numbers are literal text with a dot as decimal separator and trailing zeros dropped
        ' (3.9, not 3.90), so they do not follow the current culture's format.
        s.AppendLine("4" + vbTab + "100")
        s.AppendLine("3.99" + vbTab + "99.76")
        s.AppendLine("3.98" + vbTab + "99.53")
        s.AppendLine("3.97" + vbTab + "99.3")
        s.AppendLine("3.96" + vbTab + "99.06")
        s.AppendLine("3.95" + vbTab + "98.83")
        s.AppendLine("3.94" + vbTab + "98.6")
        s.AppendLine("3.93" + vbTab + "98.36")
        s.AppendLine("3.92" + vbTab + "98.13")
        s.AppendLine("3.91" + vbTab + "97.9")
        s.AppendLine("3.9" + vbTab + "97.66")
        s.AppendLine("3.89" + vbTab + "97.43")
        s.AppendLine("3.88" + vbTab + "97.2")
        s.AppendLine("3.87" + vbTab + "96.96")
        s.AppendLine("3.86" + vbTab + "96.73")
        s.AppendLine("3.85" + vbTab + "96.5")
        s.AppendLine("3.84" + vbTab + "96.26")
        s.AppendLine("3.83" + vbTab + "96.03")
        s.AppendLine("3.82" + vbTab + "95.8")
        s.AppendLine("3.81" + vbTab + "95.56")
        s.AppendLine("3.8" + vbTab + "95.33")
        s.AppendLine("3.79" + vbTab + "95.1")
        s.AppendLine("3.78" + vbTab + "94.86")
        s.AppendLine("3.77" + vbTab + "94.63")
        s.AppendLine("3.76" + vbTab + "94.4")
        s.AppendLine("3.75" + vbTab + "94.16")
        s.AppendLine("3.74" + vbTab + "93.93")
        s.AppendLine("3.73" + vbTab + "93.7")
        s.AppendLine("3.72" + vbTab + "93.46")
        s.AppendLine("3.71" + vbTab + "93.23")
        s.AppendLine("3.7" + vbTab + "93")
        s.AppendLine("3.69" + vbTab + "92.76")
        s.AppendLine("3.68" + vbTab + "92.53")
        s.AppendLine("3.67" + vbTab + "92.3")
        s.AppendLine("3.66" + vbTab + "92.06")
        s.AppendLine("3.65" + vbTab + "91.83")
        s.AppendLine("3.64" + vbTab + "91.6")
        s.AppendLine("3.63" + vbTab + "91.36")
        s.AppendLine("3.62" + vbTab + "91.13")
        s.AppendLine("3.61" + vbTab + "90.9")
        s.AppendLine("3.6" + vbTab + "90.66")
        s.AppendLine("3.59" + vbTab + "90.43")
        s.AppendLine("3.58" + vbTab + "90.2")
        s.AppendLine("3.57" + vbTab + "89.96")
        s.AppendLine("3.56" + vbTab + "89.73")
        s.AppendLine("3.55" + vbTab + "89.5")
        s.AppendLine("3.54" + vbTab + "89.26")
        s.AppendLine("3.53" + vbTab + "89.03")
        s.AppendLine("3.52" + vbTab + "88.8")
        s.AppendLine("3.51" + vbTab + "88.56")
        s.AppendLine("3.5" + vbTab + "88.33")
        s.AppendLine("3.49" + vbTab + "88.1")
        s.AppendLine("3.48" + vbTab + "87.86")
        s.AppendLine("3.47" + vbTab + "87.63")
        s.AppendLine("3.46" + vbTab + "87.4")
        s.AppendLine("3.45" + vbTab + "87.16")
        s.AppendLine("3.44" + vbTab + "86.93")
        s.AppendLine("3.43" + vbTab + "86.7")
        s.AppendLine("3.42" + vbTab + "86.46")
        s.AppendLine("3.41" + vbTab + "86.23")
        s.AppendLine("3.4" + vbTab + "86")
        s.AppendLine("3.39" + vbTab + "85.76")
        s.AppendLine("3.38" + vbTab + "85.53")
        s.AppendLine("3.37" + vbTab + "85.3")
        s.AppendLine("3.36" + vbTab + "85.06")
        s.AppendLine("3.35" + vbTab + "84.83")
        s.AppendLine("3.34" + vbTab + "84.6")
        s.AppendLine("3.33" + vbTab + "84.36")
        s.AppendLine("3.32" + vbTab + "84.13")
        s.AppendLine("3.31" + vbTab + "83.9")
        s.AppendLine("3.3" + vbTab + "83.66")
        s.AppendLine("3.29" + vbTab + "83.43")
        s.AppendLine("3.28" + vbTab + "83.2")
        s.AppendLine("3.27" + vbTab + "82.96")
        s.AppendLine("3.26" + vbTab + "82.73")
        s.AppendLine("3.25" + vbTab + "82.5")
        s.AppendLine("3.24" + vbTab + "82.26")
        s.AppendLine("3.23" + vbTab + "82.03")
        s.AppendLine("3.22" + vbTab + "81.8")
        s.AppendLine("3.21" + vbTab + "81.56")
        s.AppendLine("3.2" + vbTab + "81.33")
        s.AppendLine("3.19" + vbTab + "81.1")
        s.AppendLine("3.18" + vbTab + "80.86")
        s.AppendLine("3.17" + vbTab + "80.63")
        s.AppendLine("3.16" + vbTab + "80.4")
        s.AppendLine("3.15" + vbTab + "80.16")
        s.AppendLine("3.14" + vbTab + "79.93")
        s.AppendLine("3.13" + vbTab + "79.7")
        s.AppendLine("3.12" + vbTab + "79.46")
        s.AppendLine("3.11" + vbTab + "79.23")
        s.AppendLine("3.1" + vbTab + "79")
        s.AppendLine("3.09" + vbTab + "78.76")
        s.AppendLine("3.08" + vbTab + "78.53")
        s.AppendLine("3.07" + vbTab + "78.3")
        s.AppendLine("3.06" + vbTab + "78.06")
        s.AppendLine("3.05" + vbTab + "77.83")
        s.AppendLine("3.04" + vbTab + "77.6")
        s.AppendLine("3.03" + vbTab + "77.36")
        s.AppendLine("3.02" + vbTab + "77.13")
        s.AppendLine("3.01" + vbTab + "76.9")
        s.AppendLine("3" + vbTab + "76.66")
        s.AppendLine("2.99" + vbTab + "76.43")
        s.AppendLine("2.98" + vbTab + "76.2")
        s.AppendLine("2.97" + vbTab + "75.96")
        s.AppendLine("2.96" + vbTab + "75.73")
        s.AppendLine("2.95" + vbTab + "75.5")
        s.AppendLine("2.94" + vbTab + "75.26")
        s.AppendLine("2.93" + vbTab + "75.03")
        s.AppendLine("2.92" + vbTab + "74.8")
        s.AppendLine("2.91" + vbTab + "74.56")
        s.AppendLine("2.9" + vbTab + "74.33")
        s.AppendLine("2.89" + vbTab + "74.1")
        s.AppendLine("2.88" + vbTab + "73.86")
        s.AppendLine("2.87" + vbTab + "73.63")
        s.AppendLine("2.86" + vbTab + "73.4")
        s.AppendLine("2.85" + vbTab + "73.16")
        s.AppendLine("2.84" + vbTab + "72.93")
        s.AppendLine("2.83" + vbTab + "72.7")
        s.AppendLine("2.82" + vbTab + "72.46")
        s.AppendLine("2.81" + vbTab + "72.23")
        s.AppendLine("2.8" + vbTab + "72")
        s.AppendLine("2.79" + vbTab + "71.76")
        s.AppendLine("2.78" + vbTab + "71.53")
        s.AppendLine("2.77" + vbTab + "71.3")
        s.AppendLine("2.76" + vbTab + "71.06")
        s.AppendLine("2.75" + vbTab + "70.83")
        s.AppendLine("2.74" + vbTab + "70.6")
        s.AppendLine("2.73" + vbTab + "70.36")
        s.AppendLine("2.72" + vbTab + "70.13")
        s.AppendLine("2.71" + vbTab + "69.9")
        s.AppendLine("2.7" + vbTab + "69.66")
        s.AppendLine("2.69" + vbTab + "69.43")
        s.AppendLine("2.68" + vbTab + "69.2")
        s.AppendLine("2.67" + vbTab + "68.96")
        s.AppendLine("2.66" + vbTab + "68.73")
        s.AppendLine("2.65" + vbTab + "68.5")
        s.AppendLine("2.64" + vbTab + "68.26")
        s.AppendLine("2.63" + vbTab + "68.03")
        s.AppendLine("2.62" + vbTab + "67.8")
        s.AppendLine("2.61" + vbTab + "67.56")
        s.AppendLine("2.6" + vbTab + "67.33")
        s.AppendLine("2.59" + vbTab + "67.1")
        s.AppendLine("2.58" + vbTab + "66.86")
        s.AppendLine("2.57" + vbTab + "66.63")
        s.AppendLine("2.56" + vbTab + "66.4")
        s.AppendLine("2.55" + vbTab + "66.16")
        s.AppendLine("2.54" + vbTab + "65.93")
        s.AppendLine("2.53" + vbTab + "65.7")
        s.AppendLine("2.52" + vbTab + "65.46")
        s.AppendLine("2.51" + vbTab + "65.23")
        s.AppendLine("2.5" + vbTab + "65")
        s.AppendLine("2.49" + vbTab + "64.76")
        s.AppendLine("2.48" + vbTab + "64.53")
        s.AppendLine("2.47" + vbTab + "64.3")
        s.AppendLine("2.46" + vbTab + "64.06")
        s.AppendLine("2.45" + vbTab + "63.83")
        s.AppendLine("2.44" + vbTab + "63.6")
        s.AppendLine("2.43" + vbTab + "63.36")
        s.AppendLine("2.42" + vbTab + "63.13")
        s.AppendLine("2.41" + vbTab + "62.9")
        s.AppendLine("2.4" + vbTab + "62.66")
        s.AppendLine("2.39" + vbTab + "62.43")
        s.AppendLine("2.38" + vbTab + "62.2")
        s.AppendLine("2.37" + vbTab + "61.96")
        s.AppendLine("2.36" + vbTab + "61.73")
        s.AppendLine("2.35" + vbTab + "61.5")
        s.AppendLine("2.34" + vbTab + "61.26")
        s.AppendLine("2.33" + vbTab + "61.03")
        s.AppendLine("2.32" + vbTab + "60.8")
        s.AppendLine("2.31" + vbTab + "60.56")
        s.AppendLine("2.3" + vbTab + "60.33")
        s.AppendLine("2.29" + vbTab + "60.1")
        s.AppendLine("2.28" + vbTab + "59.86")
        s.AppendLine("2.27" + vbTab + "59.63")
        s.AppendLine("2.26" + vbTab + "59.4")
        s.AppendLine("2.25" + vbTab + "59.16")
        s.AppendLine("2.24" + vbTab + "58.93")
        s.AppendLine("2.23" + vbTab + "58.7")
        s.AppendLine("2.22" + vbTab + "58.46")
        s.AppendLine("2.21" + vbTab + "58.23")
        s.AppendLine("2.2" + vbTab + "58")
        s.AppendLine("2.19" + vbTab + "57.76")
        s.AppendLine("2.18" + vbTab + "57.53")
        s.AppendLine("2.17" + vbTab + "57.3")
        s.AppendLine("2.16" + vbTab + "57.06")
        s.AppendLine("2.15" + vbTab + "56.83")
        s.AppendLine("2.14" + vbTab + "56.6")
        s.AppendLine("2.13" + vbTab + "56.36")
        s.AppendLine("2.12" + vbTab + "56.13")
        s.AppendLine("2.11" + vbTab + "55.9")
        s.AppendLine("2.1" + vbTab + "55.66")
        s.AppendLine("2.09" + vbTab + "55.43")
        s.AppendLine("2.08" + vbTab + "55.2")
        s.AppendLine("2.07" + vbTab + "54.96")
        s.AppendLine("2.06" + vbTab + "54.73")
        s.AppendLine("2.05" + vbTab + "54.5")
        s.AppendLine("2.04" + vbTab + "54.26")
        s.AppendLine("2.03" + vbTab + "54.03")
        s.AppendLine("2.02" + vbTab + "53.8")
        s.AppendLine("2.01" + vbTab + "53.56")
        s.AppendLine("2" + vbTab + "53.33")
        s.AppendLine("1.99" + vbTab + "53.1")
        s.AppendLine("1.98" + vbTab + "52.86")
        s.AppendLine("1.97" + vbTab + "52.63")
        s.AppendLine("1.96" + vbTab + "52.4")
        s.AppendLine("1.95" + vbTab + "52.16")
        s.AppendLine("1.94" + vbTab + "51.93")
        s.AppendLine("1.93" + vbTab + "51.7")
        s.AppendLine("1.92" + vbTab + "51.46")
        s.AppendLine("1.91" + vbTab + "51.23")
        s.AppendLine("1.9" + vbTab + "51")
        s.AppendLine("1.89" + vbTab + "50.76")
        s.AppendLine("1.88" + vbTab + "50.53")
        s.AppendLine("1.87" + vbTab + "50.3")
        s.AppendLine("1.86" + vbTab + "50.06")
        s.AppendLine("1.85" + vbTab + "49.83")
        s.AppendLine("1.84" + vbTab + "49.6")
        s.AppendLine("1.83" + vbTab + "49.36")
        s.AppendLine("1.82" + vbTab + "49.13")
        s.AppendLine("1.81" + vbTab + "48.9")
        s.AppendLine("1.8" + vbTab + "48.66")
        s.AppendLine("1.79" + vbTab + "48.43")
        s.AppendLine("1.78" + vbTab + "48.2")
        s.AppendLine("1.77" + vbTab + "47.96")
        s.AppendLine("1.76" + vbTab + "47.73")
        s.AppendLine("1.75" + vbTab + "47.5")
        s.AppendLine("1.74" + vbTab + "47.26")
        s.AppendLine("1.73" + vbTab + "47.03")
        s.AppendLine("1.72" + vbTab + "46.8")
        s.AppendLine("1.71" + vbTab + "46.56")
        s.AppendLine("1.7" + vbTab + "46.33")
        s.AppendLine("1.69" + vbTab + "46.1")
        s.AppendLine("1.68" + vbTab + "45.86")
        s.AppendLine("1.67" + vbTab + "45.63")
        s.AppendLine("1.66" + vbTab + "45.4")
        s.AppendLine("1.65" + vbTab + "45.16")
        s.AppendLine("1.64" + vbTab + "44.93")
        s.AppendLine("1.63" + vbTab + "44.7")
        s.AppendLine("1.62" + vbTab + "44.46")
        s.AppendLine("1.61" + vbTab + "44.23")
        s.AppendLine("1.6" + vbTab + "44")
        s.AppendLine("1.59" + vbTab + "43.76")
        s.AppendLine("1.58" + vbTab + "43.53")
        s.AppendLine("1.57" + vbTab + "43.3")
        s.AppendLine("1.56" + vbTab + "43.06")
        s.AppendLine("1.55" + vbTab + "42.83")
        s.AppendLine("1.54" + vbTab + "42.6")
        s.AppendLine("1.53" + vbTab + "42.36")
        s.AppendLine("1.52" + vbTab + "42.13")
        s.AppendLine("1.51" + vbTab + "41.9")
        s.AppendLine("1.5" + vbTab + "41.66")
        s.AppendLine("1.49" + vbTab + "41.43")
        s.AppendLine("1.48" + vbTab + "41.2")
        s.AppendLine("1.47" + vbTab + "40.96")
        s.AppendLine("1.46" + vbTab + "40.73")
        s.AppendLine("1.45" + vbTab + "40.5")
        s.AppendLine("1.44" + vbTab + "40.26")
        s.AppendLine("1.43" + vbTab + "40.03")
        s.AppendLine("1.42" + vbTab + "39.8")
        s.AppendLine("1.41" + vbTab + "39.56")
        s.AppendLine("1.4" + vbTab + "39.33")
        s.AppendLine("1.39" + vbTab + "39.1")
        s.AppendLine("1.38" + vbTab + "38.86")
        s.AppendLine("1.37" + vbTab + "38.63")
        s.AppendLine("1.36" + vbTab + "38.4")
        s.AppendLine("1.35" + vbTab + "38.16")
        s.AppendLine("1.34" + vbTab + "37.93")
        s.AppendLine("1.33" + vbTab + "37.7")
        s.AppendLine("1.32" + vbTab + "37.46")
        s.AppendLine("1.31" + vbTab + "37.23")
        s.AppendLine("1.3" + vbTab + "37")
        s.AppendLine("1.29" + vbTab + "36.76")
        s.AppendLine("1.28" + vbTab + "36.53")
        s.AppendLine("1.27" + vbTab + "36.3")
        s.AppendLine("1.26" + vbTab + "36.06")
        s.AppendLine("1.25" + vbTab + "35.83")
        s.AppendLine("1.24" + vbTab + "35.6")
        s.AppendLine("1.23" + vbTab + "35.36")
        s.AppendLine("1.22" + vbTab + "35.13")
        s.AppendLine("1.21" + vbTab + "34.9")
        s.AppendLine("1.2" + vbTab + "34.66")
        s.AppendLine("1.19" + vbTab + "34.43")
        s.AppendLine("1.18" + vbTab + "34.2")
        s.AppendLine("1.17" + vbTab + "33.96")
        s.AppendLine("1.16" + vbTab + "33.73")
        s.AppendLine("1.15" + vbTab + "33.5")
        s.AppendLine("1.14" + vbTab + "33.26")
        s.AppendLine("1.13" + vbTab + "33.03")
        s.AppendLine("1.12" + vbTab + "32.8")
        s.AppendLine("1.11" + vbTab + "32.56")
        s.AppendLine("1.1" + vbTab + "32.33")
        s.AppendLine("1.09" + vbTab + "32.1")
        s.AppendLine("1.08" + vbTab + "31.86")
        s.AppendLine("1.07" + vbTab + "31.63")
        s.AppendLine("1.06" + vbTab + "31.4")
        s.AppendLine("1.05" + vbTab + "31.16")
        s.AppendLine("1.04" + vbTab + "30.93")
        s.AppendLine("1.03" + vbTab + "30.7")
        s.AppendLine("1.02" + vbTab + "30.46")
        s.AppendLine("1.01" + vbTab + "30.23")
        ' The final row uses Append, so the table ends without a line break.
        s.Append("1" + vbTab + "30")

        ' The whole table replaces whatever the box held before.
        RTB01_KAYNAK.Text = s.ToString


    End Function
#End Region

End Class
