' Tab-separated text in RichTextBox3 is the shared input for these routines, and each rebuilds its
' whole result from the current lines on every call. One routine deletes a chosen column in place
' and writes the rows back to RichTextBox3. Two routines turn rows with at least two fields into
' an HTML page of links, show it in RichTextBox4 and copy it to the clipboard; they differ only in
' which field becomes the href. The list routine overwrites RichTextBox3 with a fixed two-column
' name and number table. Removing columns first decides which two fields the page builders read,
' since they look only at the first two.
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each line becomes an ArrayList of its tab-separated fields, one zero-based index is removed
    ''' from every row long enough to have it, and the rows are joined with tabs again.
    ''' </summary>
    Public Sub SÜTUN_SİL()

        Dim DataArray As New ArrayList
        Dim RowArray As New ArrayList
        Dim ustbir As New System.Text.StringBuilder

        For Each myrow In RichTextBox3.Lines
            ' The row is split as it is: the rebuilt text keeps every double quote unchanged.
            Dim uyg As String = myrow
            RowArray = New ArrayList
            RowArray.AddRange(Split(uyg, Chr(9)))
            ' Every row is kept, blank lines and rows without a tab included, so the text comes
            ' back whole apart from the removed column.
            DataArray.Add(RowArray)
        Next

        Dim sutun_no As Integer
        ' Cancel or non-numeric text ends here and leaves the text unchanged. An entry of 0
        ' removes the first column.
        Dim GIRIS As String = InputBox("SİLİNECEK SÜTUN", "BİLGİ GİRİŞİ", 0)
        If Not IsNumeric(GIRIS) Then Exit Sub
        ' The entry is converted implicitly, so a fractional entry is rounded to an Integer rather
        ' than rejected.
        sutun_no = GIRIS

        For i As Integer = 0 To DataArray.Count - 1
            RowArray = DataArray.Item(i)
            ' Rows too short to have the column are kept unchanged, and so is every row on a
            ' negative entry.
            If RowArray.Count > sutun_no And sutun_no >= 0 Then
                ' Example: with entry 1, the row "a<tab>b<tab>c" becomes "a<tab>c", while the
                ' single-field row "a" has Count 1, fails Count > 1 and is left as is.
                RowArray.RemoveAt(sutun_no)
            End If
            DataArray.Item(i) = RowArray
        Next

        For i As Integer = 0 To DataArray.Count - 1
            RowArray = DataArray.Item(i)
            ' The last row gets no line break, so no empty line is added at the end.
            If i <> DataArray.Count - 1 Then
                ustbir.AppendLine(Join(RowArray.ToArray, Chr(9)))
            Else
                ustbir.Append(Join(RowArray.ToArray, Chr(9)))
            End If
        Next
        RichTextBox3.Text = ustbir.ToString
    End Sub
    ''' <summary>
    ''' Builds a page where the first field of each row is the visible text and the second field is
    ''' the href; fields after the second are ignored.
    ''' </summary>
    Public Sub HTML_LİNKLERİNİ_HAZIRLA_TANIM_LINK()

        Dim DataArray As New ArrayList
        Dim RowArray As New ArrayList
        Dim ustbir As New System.Text.StringBuilder

        For Each myrow In RichTextBox3.Lines
            ' Every double quote is doubled before splitting, so a field holding one double quote
            ' reaches the page with two of them.
            Dim uyg As String = Replace(myrow, Chr(34), Chr(34) & Chr(34))
            RowArray = New ArrayList
            RowArray.AddRange(Split(uyg, Chr(9)))
            ' Rows without a tab, blank lines included, are dropped here and never reach the page.
            If RowArray.Count >= 2 Then
                DataArray.Add(RowArray)
            End If
        Next

        ustbir.AppendLine("<!DOCTYPE html>")
        ustbir.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        ' The page only declares windows-1254; the bytes it is saved with are decided wherever the
        ' clipboard text or RichTextBox4 text is written out.
        ustbir.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        ustbir.AppendLine("<body style=background-color:Ivory;>")
        ' The base element sets the default target of every link on the page to a new browsing
        ' context.
        ustbir.AppendLine("<base target=_blank>")
        ustbir.AppendLine("<style>")
        ' With display:block each link takes its own line, so the list needs no br or li elements.
        ustbir.AppendLine("a{color:blue;text-decoration:none;margin-top:0;margin-bottom:0;display:block;font-size:150%;}")
        ustbir.AppendLine("p{color:Black;margin-top:0;margin-bottom:0;display:block;font-size:150%;}")
        ustbir.AppendLine("</style>")
        ustbir.AppendLine("")
        ustbir.AppendLine("<p style=color:red;> KONULAR</P>")

        For Each boy As ArrayList In DataArray
            ' Example: the row "A<tab>B" produces <a href='B'>A</a>, and a row with an empty first
            ' field is skipped even if the second field is filled.
            If boy.Count >= 2 And boy(0) <> "" Then
                ustbir.AppendLine("<a href='" & boy(1) & "'>" & boy(0) & "</a>")
            End If
        Next

        ustbir.AppendLine("")
        ustbir.AppendLine("")
        ustbir.AppendLine("</body>")
        ustbir.AppendLine("</html>")
        ustbir.AppendLine("")
        ' The same text goes to both the clipboard and RichTextBox4, so the page can be pasted
        ' elsewhere or viewed in the form.
        Clipboard.SetText(ustbir.ToString)
        RichTextBox4.Text = ustbir.ToString
    End Sub
    ''' <summary>
    ''' Mirrors the previous routine with the two fields swapped: the first field is the href and
    ''' the second is the visible text.
    ''' </summary>
    Public Sub HTML_LİNKLERİNİ_HAZIRLA_LINK_TANIM()

        Dim DataArray As New ArrayList
        Dim RowArray As New ArrayList
        Dim ustbir As New System.Text.StringBuilder

        For Each myrow In RichTextBox3.Lines
            Dim uyg As String = Replace(myrow, Chr(34), Chr(34) & Chr(34))
            RowArray = New ArrayList
            RowArray.AddRange(Split(uyg, Chr(9)))
            If RowArray.Count >= 2 Then
                DataArray.Add(RowArray)
            End If
        Next

        ustbir.AppendLine("<!DOCTYPE html>")
        ustbir.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        ustbir.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        ustbir.AppendLine("<body style=background-color:Ivory;>")
        ustbir.AppendLine("<base target=_blank>")
        ustbir.AppendLine("<style>")
        ustbir.AppendLine("a{color:blue;text-decoration:none;margin-top:0;margin-bottom:0;display:block;font-size:150%;}")
        ustbir.AppendLine("p{color:Black;margin-top:0;margin-bottom:0;display:block;font-size:150%;}")
        ustbir.AppendLine("</style>")
        ustbir.AppendLine("")
        ustbir.AppendLine("<p style=color:red;> KONULAR</P>")

        For Each boy As ArrayList In DataArray
            ' Here the empty-field check applies to the href column, so a row without a link is
            ' skipped, while a row with a link but no text still gives an anchor with empty text.
            If boy.Count >= 2 And boy(0) <> "" Then
                ' Example: the row "A<tab>B" produces <a href='A'>B</a>.
                ustbir.AppendLine("<a href='" & boy(0) & "'>" & boy(1) & "</a>")
            End If
        Next

        ustbir.AppendLine("")
        ustbir.AppendLine("")
        ustbir.AppendLine("</body>")
        ustbir.AppendLine("</html>")
        ustbir.AppendLine("")
        Clipboard.SetText(ustbir.ToString)
        RichTextBox4.Text = ustbir.ToString
    End Sub
    ''' <summary>
    ''' Fills RichTextBox3 with a two-column table of names and numbers, in the tab-separated shape
    ''' that the other routines read.
    ''' </summary>
    Public Sub İLLER_PLAKALAR()
        Dim yaz As New System.Text.StringBuilder
        ' The header row has two fields, so it is kept by the page builders and becomes a link of
        ' its own unless the first line is removed first.
        yaz.AppendLine("SEÇİNİZ" & vbTab & "SEÇİNİZ")
        ' Each number equals its line index in RichTextBox3, because the header takes index 0 and
        ' the numbers run from 1 to 81 without gaps.
        yaz.AppendLine("ADANA" & vbTab & "1")
        yaz.AppendLine("ADIYAMAN" & vbTab & "2")
        yaz.AppendLine("AFYON" & vbTab & "3")
        yaz.AppendLine("AĞRI" & vbTab & "4")
        yaz.AppendLine("AMASYA" & vbTab & "5")
        yaz.AppendLine("ANKARA" & vbTab & "6")
        yaz.AppendLine("ANTALYA" & vbTab & "7")
        yaz.AppendLine("ARTVİN" & vbTab & "8")
        yaz.AppendLine("AYDIN" & vbTab & "9")
        yaz.AppendLine("BALIKESİR" & vbTab & "10")
        yaz.AppendLine("BİLECİK" & vbTab & "11")
        yaz.AppendLine("BİNGÖL" & vbTab & "12")
        yaz.AppendLine("BİTLİS" & vbTab & "13")
        yaz.AppendLine("BOLU" & vbTab & "14")
        yaz.AppendLine("BURDUR" & vbTab & "15")
        yaz.AppendLine("BURSA" & vbTab & "16")
        yaz.AppendLine("ÇANAKKALE" & vbTab & "17")
        yaz.AppendLine("ÇANKIRI" & vbTab & "18")
        yaz.AppendLine("ÇORUM" & vbTab & "19")
        yaz.AppendLine("DENİZLİ" & vbTab & "20")
        yaz.AppendLine("DİYARBAKIR" & vbTab & "21")
        yaz.AppendLine("EDİRNE" & vbTab & "22")
        yaz.AppendLine("ELAZIĞ" & vbTab & "23")
        yaz.AppendLine("ERZİNCAN" & vbTab & "24")
        yaz.AppendLine("ERZURUM" & vbTab & "25")
        yaz.AppendLine("ESKİŞEHİR" & vbTab & "26")
        yaz.AppendLine("GAZİANTEP" & vbTab & "27")
        yaz.AppendLine("GİRESUN" & vbTab & "28")
        yaz.AppendLine("GÜMÜŞHANE" & vbTab & "29")
        yaz.AppendLine("HAKKARİ" & vbTab & "30")
        yaz.AppendLine("HATAY" & vbTab & "31")
        yaz.AppendLine("ISPARTA" & vbTab & "32")
        yaz.AppendLine("İÇEL" & vbTab & "33")
        yaz.AppendLine("İSTANBUL" & vbTab & "34")
        yaz.AppendLine("İZMİR" & vbTab & "35")
        yaz.AppendLine("KARS" & vbTab & "36")
        yaz.AppendLine("KASTAMONU" & vbTab & "37")
        yaz.AppendLine("KAYSERİ" & vbTab & "38")
        yaz.AppendLine("KIRKLARELİ" & vbTab & "39")
        yaz.AppendLine("KIRŞEHİR" & vbTab & "40")
        yaz.AppendLine("KOCAELİ" & vbTab & "41")
        yaz.AppendLine("KONYA" & vbTab & "42")
        yaz.AppendLine("KÜTAHYA" & vbTab & "43")
        yaz.AppendLine("MALATYA" & vbTab & "44")
        yaz.AppendLine("MANİSA" & vbTab & "45")
        yaz.AppendLine("K.MARAŞ" & vbTab & "46")
        yaz.AppendLine("MARDİN" & vbTab & "47")
        yaz.AppendLine("MUĞLA" & vbTab & "48")
        yaz.AppendLine("MUŞ" & vbTab & "49")
        yaz.AppendLine("NEVŞEHİR" & vbTab & "50")
        yaz.AppendLine("NİĞDE" & vbTab & "51")
        yaz.AppendLine("ORDU" & vbTab & "52")
        yaz.AppendLine("RİZE" & vbTab & "53")
        yaz.AppendLine("SAKARYA" & vbTab & "54")
        yaz.AppendLine("SAMSUN" & vbTab & "55")
        yaz.AppendLine("SİİRT" & vbTab & "56")
        yaz.AppendLine("SİNOP" & vbTab & "57")
        yaz.AppendLine("SİVAS" & vbTab & "58")
        yaz.AppendLine("TEKİRDAĞ" & vbTab & "59")
        yaz.AppendLine("TOKAT" & vbTab & "60")
        yaz.AppendLine("TRABZON" & vbTab & "61")
        yaz.AppendLine("TUNCELİ" & vbTab & "62")
        yaz.AppendLine("ŞANLIURFA" & vbTab & "63")
        yaz.AppendLine("UŞAK" & vbTab & "64")
        yaz.AppendLine("VAN" & vbTab & "65")
        yaz.AppendLine("YOZGAT" & vbTab & "66")
        yaz.AppendLine("ZONGULDAK" & vbTab & "67")
        yaz.AppendLine("AKSARAY" & vbTab & "68")
        yaz.AppendLine("BAYBURT" & vbTab & "69")
        yaz.AppendLine("KARAMAN" & vbTab & "70")
        yaz.AppendLine("KIRIKKALE" & vbTab & "71")
        yaz.AppendLine("BATMAN" & vbTab & "72")
        yaz.AppendLine("ŞIRNAK" & vbTab & "73")
        yaz.AppendLine("BARTIN" & vbTab & "74")
        yaz.AppendLine("ARDAHAN" & vbTab & "75")
        yaz.AppendLine("IĞDIR" & vbTab & "76")
        yaz.AppendLine("YALOVA" & vbTab & "77")
        yaz.AppendLine("KARABÜK" & vbTab & "78")
        yaz.AppendLine("KİLİS" & vbTab & "79")
        yaz.AppendLine("OSMANİYE" & vbTab & "80")
        yaz.AppendLine("DÜZCE" & vbTab & "81")
        ' This overwrites RichTextBox3. Every row has two fields, so the other routines keep all
        ' 82 rows, while the empty line after the final line break is dropped by the two-field
        ' filter of the routines that build pages from it (SÜTUN_SİL keeps it).
        Me.RichTextBox3.Text = yaz.ToString
        ' The clipboard receives the same text, including the trailing line break after the last
        ' row.
        Clipboard.SetText(yaz.ToString)
    End Sub
End Class
