' Holds two functions that each return a Collection of code snippet text, one snippet per
' function, for the form to use. In each Collection, the first item is a one-element string array
' holding the snippet's name, and every later item holds one line of Visual Basic source, with
' empty strings standing for blank lines. The first snippet is a whole form that builds a random
' number list and shows its statistics: sum, average, max, min, count, median, mode, variance and
' standard deviation. The second snippet is a routine that writes a DataGridView out as an HTML
' table file.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

#Region "NOTLAR"
    ''' <summary>
    ''' Builds the statistics snippet line by line; nothing in the stored text runs here, it is only
    ''' returned as data for the caller to read.
    ''' </summary>
    Function İSTATİSTİK_MOD_MEDYAN_VARYANS()
        Dim A1 As New Collection
        A1.Add(New String() {"İSTATİSTİK_MOD_MEDYAN_VARYANS"})
        A1.Add({"Public Class Form1"})
        A1.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        A1.Add({"Me.Text = ""İSTATİSTİK (MOD, MEDYAN, VARYANS, STANDARD SAPMA"""})
        A1.Add({"Button1.Text = ""DİZİ OLUŞTUR"""})
        A1.Add({"Button2.Text = ""HESAPLA"""})
        A1.Add({"TextBox1.Clear()"})
        A1.Add({"TextBox2.Clear()"})
        A1.Add({"TextBox3.Clear()"})
        A1.Add({"TextBox4.Clear()"})
        A1.Add({"TextBox5.Clear()"})
        A1.Add({"TextBox6.Clear()"})
        A1.Add({"TextBox7.Clear()"})
        A1.Add({"TextBox8.Clear()"})
        A1.Add({"TextBox9.Clear()"})
        A1.Add({"ListBox1.Items.Clear()"})
        ' In the snippet, the list box grows to fill the form height below its top edge, leaving a
        ' 50-pixel margin at the bottom.
        A1.Add({"ListBox1.Height = Me.Height - ListBox1.Top - 50"})
        A1.Add({"DataGridView1.DataSource = Nothing"})
        A1.Add({"DataGridView1.Height = Me.Height - DataGridView1.Top - 50"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        A1.Add({"Dim A1 As List(Of Double)"})
        A1.Add({"A1 = RASTGELE_ARADA_INTEGER()"})
        ' The generated list is bound directly, so the list box's DataSource stays the List(Of
        ' Double) that HESAPLA later reads back.
        A1.Add({"ListBox1.DataSource = A1"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click"})
        A1.Add({"HESAPLA()"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub HESAPLA()"})
        ' The stored HESAPLA returns early when no numbers have been generated, so the aggregates
        ' below never see an empty list.
        A1.Add({"If ListBox1.Items.Count = 0 Then Exit Sub"})
        A1.Add({"Dim A1 As New List(Of Double)"})
        ' Copying from DataSource relies on Button1 having bound a List(Of Double); the copy is
        ' then sorted and rebound so the list box shows ascending order.
        A1.Add({"A1.AddRange(ListBox1.DataSource)"})
        A1.Add({"A1.Sort()"})
        A1.Add({"ListBox1.DataSource = A1"})
        A1.Add({"REM SIRALAMA ARTAN"})
        A1.Add({"A1.Sort()"})
        A1.Add({""})
        A1.Add({"REM SIRALAMA AZALAN"})
        A1.Add({"A1.Sort()"})
        ' These demonstration sorts change the same list in place, so it ends in descending order;
        ' the sum, max and similar values don't depend on order, and MEDYAN sorts again itself.
        A1.Add({"A1.Reverse()"})
        A1.Add({""})
        A1.Add({"REM TOPLAM"})
        A1.Add({"Dim TOPLAM = A1.Sum"})
        A1.Add({""})
        A1.Add({"REM ORTALAMA"})
        A1.Add({"Dim ORTALAMA = A1.Average"})
        A1.Add({""})
        A1.Add({"REM EN BÜYÜK"})
        A1.Add({"Dim ENBÜYÜK = A1.Max"})
        A1.Add({""})
        A1.Add({"REM EN KÜÇÜK"})
        A1.Add({"Dim ENKÜÇÜKK = A1.Min"})
        A1.Add({""})
        A1.Add({"REM ADET"})
        A1.Add({"Dim ADET = A1.Count"})
        A1.Add({""})
        ' The numeric results are assigned to Text through Visual Basic's implicit conversion to
        ' string.
        A1.Add({"TextBox1.Text = A1.Sum"})
        A1.Add({"TextBox2.Text = A1.Average"})
        A1.Add({"TextBox3.Text = A1.Max"})
        A1.Add({"TextBox4.Text = A1.Min"})
        A1.Add({"TextBox5.Text = A1.Count"})
        A1.Add({"TextBox6.Text = MEDYAN(A1)"})
        A1.Add({"TextBox7.Text = MOD_DT(A1)"})
        A1.Add({"TextBox8.Text = VARYANS(A1)"})
        A1.Add({"TextBox9.Text = STANDARD_SAPMA(A1)"})
        A1.Add({"End Sub"})
        A1.Add({""})
        ' The stored MOD_DT loads the values into a one-column DataTable, counts each distinct
        ' value with LINQ Group By, and sorts the counts in descending order; for {1,2,2,3} the
        ' top row is 2 with count 2, so it returns "2=2 adet".
        A1.Add({"Function MOD_DT(A1 As List(Of Double))"})
        A1.Add({"REM ELEMANLARI DATATABLE NESNESİNE AKTAR"})
        A1.Add({"Dim Dt1 As New DataTable"})
        A1.Add({"Dt1.Columns.Add(""S1"", GetType(Double))"})
        A1.Add({"For Each R In A1"})
        A1.Add({"Dt1.Rows.Add(R)"})
        A1.Add({"Next"})
        A1.Add({""})
        A1.Add({"REM GRUPLANAN SÜTÜNDA SAYMA YAP"})
        A1.Add({"Dim RR = From row In Dt1.Rows"})
        A1.Add({"Group row By S1 = CType(row(""S1""), Double)"})
        A1.Add({"Into Count()"})
        A1.Add({""})
        A1.Add({"REM RR GRUPLU ADET VERİLERİNİ DATATABLE NESNESİNE AKTAR"})
        A1.Add({"Dim Dt2 As New DataTable"})
        A1.Add({"Dt2.Columns.Add(""S1"", GetType(Double))"})
        A1.Add({"Dt2.Columns.Add(""S2"", GetType(Double))"})
        A1.Add({"For Each R In RR.ToArray"})
        A1.Add({"Dt2.Rows.Add(R.S1, R.Count)"})
        A1.Add({"Next"})
        A1.Add({""})
        A1.Add({"REM ADET BAZLI AZALAN SIRALAMA YAP"})
        A1.Add({"Dt2.DefaultView.Sort = ""S2 DESC"""})
        ' Setting DefaultView.Sort only orders the view; ToTable copies the rows in that order
        ' into a new table, so Rows(0) then holds the highest count.
        A1.Add({"Dt2 = Dt2.DefaultView.ToTable"})
        A1.Add({"DataGridView1.DataSource = Dt2"})
        A1.Add({""})
        A1.Add({"REM DEĞERLENDİRİLEN SONUCU BİLDİR"})
        ' When the two highest counts are equal there is no single most frequent value, so the
        ' snippet reports the mode as undeterminable.
        A1.Add({"If Dt2.Rows(0)(1) = Dt2.Rows(1)(1) Then"})
        A1.Add({"Return ""MOD BELİRLENEMEZ"""})
        A1.Add({"ElseIf Dt2.Rows(0)(1) <> Dt2.Rows(1)(1) Then"})
        A1.Add({"Return Dt2.Rows(0)(0) & ""="" & Dt2.Rows(0)(1) & "" adet"""})
        A1.Add({"End If"})
        A1.Add({"Return """""})
        A1.Add({"End Function"})
        A1.Add({""})
        ' The stored MOD_C1 counts occurrences in a Collection keyed by each value's ToString
        ' text; each entry is an ArrayList of {text, count} that starts at count 0.
        A1.Add({"Function MOD_C1(A1 As List(Of Double))"})
        A1.Add({"REM ***MOD DEĞERİNİ COLLECTION İLE HESAPLAMA***"})
        A1.Add({"REM ELEMAN ADETLERİNİ SAYMA TABLOSU"})
        A1.Add({"Dim C1 As New Collection"})
        A1.Add({"For Each R In A1"})
        A1.Add({"If C1.Contains(R) = False Then"})
        A1.Add({"C1.Add(New ArrayList({R.ToString, 0}), R.ToString)"})
        A1.Add({"End If"})
        ' On the first sighting the entry is added with count 0 and then incremented to 1 here;
        ' repeat sightings only increment.
        A1.Add({"C1(R.ToString)(1) = C1(R.ToString)(1) + 1"})
        A1.Add({"Next"})
        A1.Add({""})
        A1.Add({"REM COLLECTION AZALAN SIRALAMA S1 ve S2 SIRALAMA SÜTUNLARI"})
        ' ST1 and ST2 are both 1, so both comparisons in the loop look at the count slot of each
        ' entry.
        A1.Add({"Dim ST1 As Integer = 1, ST2 As Integer = 1, R1 As Object, S1 As Object"})
        ' Collection indexes start at 1, so the outer loop runs from the first to the next-to-last
        ' entry, and the inner loop compares each entry with every later one.
        A1.Add({"For R = 1 To C1.Count - 1"})
        A1.Add({"For S = R + 1 To C1.Count"})
        A1.Add({"If C1(S)(ST1) > C1(R)(ST1) Then"})
        A1.Add({"If C1(S)(ST2) > C1(R)(ST2) Then"})
        A1.Add({"R1 = C1(R) : S1 = C1(S)"})
        A1.Add({"C1.Add(S1, , , R) : C1.Remove(R)"})
        A1.Add({"C1.Add(R1, , , S) : C1.Remove(S)"})
        A1.Add({"End If"})
        A1.Add({"End If"})
        A1.Add({"Next S"})
        A1.Add({"Next R"})
        A1.Add({""})
        A1.Add({"REM C1 COLLECTION DEĞERLERİNİ TABLODA GÖSTER"})
        A1.Add({"Dim DT1 As New DataTable"})
        A1.Add({"DT1.Columns.Add(""S1"", GetType(Double))"})
        A1.Add({"DT1.Columns.Add(""S2"", GetType(Double))"})
        A1.Add({"For Each R As ArrayList In C1"})
        ' ToArray turns each {text, count} pair into one row; the DataTable converts the text and
        ' count into its two Double columns.
        A1.Add({"DT1.Rows.Add(R.ToArray)"})
        A1.Add({"Next"})
        A1.Add({"DataGridView1.DataSource = DT1"})
        A1.Add({""})
        A1.Add({"REM SONUÇ BİLDİRME"})
        ' Entries 1 and 2 are meant to hold the two highest counts after the sort; equal counts
        ' give the same undeterminable message as MOD_DT.
        A1.Add({"If C1(1)(1) = C1(2)(1) Then"})
        A1.Add({"Return ""MOD BELİRLENEMEZ"""})
        A1.Add({"ElseIf C1(1)(1) <> C1(2)(1) Then"})
        A1.Add({"Return C1(1)(0) & ""="" & C1(1)(1) & "" adet"""})
        A1.Add({"End If"})
        A1.Add({"Return """""})
        A1.Add({"End Function"})
        A1.Add({""})
        ' The stored MEDYAN sorts first and then picks the middle value; for 5 items it returns
        ' index 5\2 = 2, and for {1,2,3,4} it averages indexes 2 and 1, giving (3+2)/2 = 2.5.
        A1.Add({"Function MEDYAN(A1 As List(Of Double))"})
        A1.Add({"REM DİZİNİN SIRALANMASI"})
        A1.Add({"A1.Sort()"})
        A1.Add({"If A1.Count Mod 2 <> 0 Then"})
        A1.Add({"REM ELEMAN SAYISI TEKSE"})
        A1.Add({"Return A1(A1.Count \ 2)"})
        A1.Add({"Else"})
        A1.Add({"Return (A1(A1.Count \ 2) + A1(A1.Count \ 2 - 1)) / 2"})
        A1.Add({"End If"})
        A1.Add({"End Function"})
        A1.Add({""})
        ' The stored VARYANS sums the squared distances from the mean and divides by Count-1 below
        ' 30 items, otherwise by Count; for {2,4,6} the mean is 4, the sum is 4+0+4 = 8, and 8/2 =
        ' 4.
        A1.Add({"Function VARYANS(A1 As List(Of Double))"})
        A1.Add({"Dim FARK_KARE_TOPLAM As New Double"})
        A1.Add({"For Each R In A1"})
        A1.Add({"FARK_KARE_TOPLAM += (R - A1.Average) ^ 2"})
        A1.Add({"Next"})
        A1.Add({"If A1.Count < 30 Then"})
        A1.Add({"Return FARK_KARE_TOPLAM / (A1.Count - 1)"})
        A1.Add({"Else"})
        A1.Add({"Return FARK_KARE_TOPLAM / (A1.Count)"})
        A1.Add({"End If"})
        A1.Add({"End Function"})
        ' Same sum of squares and the same 30-item rule as VARYANS, followed by a square root, so
        ' {2,4,6} gives √4 = 2.
        A1.Add({"Function STANDARD_SAPMA(A1 As List(Of Double))"})
        A1.Add({"Dim FARK_KARE_TOPLAM As New Double"})
        A1.Add({"For Each R In A1"})
        A1.Add({"FARK_KARE_TOPLAM += (R - A1.Average) ^ 2"})
        A1.Add({"Next"})
        A1.Add({"If A1.Count < 30 Then"})
        A1.Add({"Return Math.Sqrt(FARK_KARE_TOPLAM / (A1.Count - 1))"})
        A1.Add({"Else"})
        A1.Add({"Return Math.Sqrt(FARK_KARE_TOPLAM / (A1.Count))"})
        A1.Add({"End If"})
        A1.Add({"End Function"})
        A1.Add({""})
        A1.Add({"Function RASTGELE_ARADA_DOUBLE() As List(Of Double)"})
        ' InputBox returns text that is converted to Integer on assignment; the suggested defaults
        ' are 20 numbers between 0 and 10.
        A1.Add({"Dim ADET As Integer = InputBox(""SAYI ADEDİ?"", ""BİLGİ GİRİŞİ"", 20)"})
        A1.Add({"Dim ENKÜÇÜK As Integer = InputBox(""ENKÜÇÜK SAYI?"", ""BİLGİ GİRİŞİ"", 0)"})
        A1.Add({"Dim ENBÜYÜK As Integer = InputBox(""ENBÜYÜK SAYI?"", ""BİLGİ GİRİŞİ"", 10)"})
        A1.Add({"Dim A1 As New List(Of Double)"})
        A1.Add({"For R = 1 To ADET"})
        ' Rnd() lies in [0,1), so each value falls in [min, max) before rounding; this version
        ' keeps 4 decimal places.
        A1.Add({"A1.Add(Math.Round((Rnd() * (ENBÜYÜK - ENKÜÇÜK) + ENKÜÇÜK), 4))"})
        A1.Add({"Next"})
        A1.Add({"Return A1"})
        A1.Add({"End Function"})
        A1.Add({"Function RASTGELE_ARADA_INTEGER() As List(Of Double)"})
        A1.Add({"Dim ADET As Integer = InputBox(""SAYI ADEDİ?"", ""BİLGİ GİRİŞİ"", 20)"})
        A1.Add({"Dim ENKÜÇÜK As Integer = InputBox(""ENKÜÇÜK SAYI?"", ""BİLGİ GİRİŞİ"", 0)"})
        A1.Add({"Dim ENBÜYÜK As Integer = InputBox(""ENBÜYÜK SAYI?"", ""BİLGİ GİRİŞİ"", 10)"})
        A1.Add({"Dim A1 As New List(Of Double)"})
        A1.Add({"For R = 1 To ADET"})
        ' Rounding with no digit count gives whole numbers, still stored as Double; with 0 and 10,
        ' a draw of 9.6 becomes 10, so max itself can appear.
        A1.Add({"A1.Add(Math.Round((Rnd() * (ENBÜYÜK - ENKÜÇÜK) + ENKÜÇÜK)))"})
        A1.Add({"Next"})
        A1.Add({"Return A1"})
        A1.Add({"End Function"})
        A1.Add({""})
        A1.Add({"End Class"})
        A1.Add({""})
        Return A1
    End Function

#End Region

#Region "DATAGRIDVIEW KAYDET HTML"
    ''' <summary>
    ''' Builds the HTML export snippet line by line, in the same layout of name first and then code
    ''' lines.
    ''' </summary>
    Function DATAGRIDVIEW_KAYDET_HTML()
        Dim A1 As New Collection
        A1.Add(New String() {"DATAGRIDVIEW_KAYDET_HTML"})
        A1.Add(New String() {"Private Sub DATAGRIDVIEW_KAYDET_HTML()"})
        A1.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        A1.Add(New String() {"SaveFileDialog1.FileName = ""TABLO"""})
        A1.Add(New String() {"SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)"})
        A1.Add(New String() {"SaveFileDialog1.Filter = ""HTML|*.HTML|*.*|*.*"""})
        ' Cancelling the save dialog ends the routine before any HTML is built or written.
        A1.Add(New String() {"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        A1.Add(New String() {""})
        A1.Add(New String() {"Dim HTML As New System.Text.StringBuilder"})
        A1.Add(New String() {"HTML.AppendLine(""<HTML>"")"})
        A1.Add(New String() {"HTML.AppendLine(""<meta http-equiv='Content-Language' content='tr'>"")"})
        ' The meta tags declare Turkish content and the windows-1254 character set for the
        ' browser.
        A1.Add(New String() {"HTML.AppendLine(""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>"")"})
        A1.Add(New String() {""})
        A1.Add(New String() {"HTML.AppendLine(""<table border='2' width='100%' cellspacing='0'bordercolor='0'>"")"})
        A1.Add(New String() {""})
        A1.Add(New String() {"HTML.Append(""<tr>"")"})
        ' The header row comes from each column's HeaderText, which is appended without HTML
        ' encoding, unlike the cell values.
        A1.Add(New String() {"For Each C As DataGridViewColumn In DGV.Columns"})
        A1.Add(New String() {"HTML.Append(""<td>"")"})
        A1.Add(New String() {"HTML.Append(C.HeaderText)"})
        A1.Add(New String() {"HTML.Append(""</td>"")"})
        A1.Add(New String() {"Next C"})
        A1.Add(New String() {""})
        A1.Add(New String() {"HTML.AppendLine(""</tr>"")"})
        A1.Add(New String() {"For Each R As DataGridViewRow In DGV.Rows"})
        A1.Add(New String() {"HTML.Append(""<tr>"")"})
        A1.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        A1.Add(New String() {"HTML.Append(""<td>"")"})
        ' Cell values pass through Convert.ToString, which turns Nothing into an empty string, and
        ' then through HtmlEncode so characters like < and & show as text.
        A1.Add(New String() {"HTML.Append(System.Net.WebUtility.HtmlEncode(Convert.ToString(C.Value)))"})
        A1.Add(New String() {"HTML.Append(""</td>"")"})
        A1.Add(New String() {"Next C"})
        A1.Add(New String() {"HTML.AppendLine(""</tr>"")"})
        A1.Add(New String() {"Next R"})
        A1.Add(New String() {"HTML.AppendLine(""</table>"")"})
        A1.Add(New String() {""})
        ' Append is False, so an existing file is overwritten; it is written with
        ' Encoding.Default, the system's ANSI code page.
        A1.Add(New String() {"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)"})
        A1.Add(New String() {"writer.Write(HTML.ToString)"})
        A1.Add(New String() {"writer.Close()"})
        A1.Add(New String() {""})
        ' Opens the saved file with the program registered for its extension once writing is done.
        A1.Add(New String() {"Process.Start(SaveFileDialog1.FileName, MaximizeBox)"})
        A1.Add(New String() {"End Sub"})

        ' The caller reads the first item as the snippet's name and the rest as its lines.
        Return A1
    End Function
#End Region


End Class
