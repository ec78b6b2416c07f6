' Generates complete HTML pages with embedded client-side scripts for small calculators and puts
' the markup as text into RichTextBox1. The calculators cover a retaken-course grade average,
' quadratic roots, a right-triangle hypotenuse, plain and weighted exam averages, and years
' elapsed since the epoch. Each public method builds its page on its own in a local StringBuilder,
' one line of HTML or script per AppendLine call, and ends by assigning the whole string to
' RichTextBox1.Text. The methods share no state except that box, so they can be called in any
' order and the last call decides what is shown. Nothing is rendered or run here: a page's script
' runs only after the text is opened in a browser, where a button handler reads named form inputs
' and writes results into other inputs.
Imports System.Text
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Management
Imports VB = Microsoft.VisualBasic
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the course-average page. The user enters total credits and total credit-times-grade,
    ''' then up to three retaken courses, each with an old and an expected new letter grade. The
    ''' script B11 recomputes the term average by removing each course's old credit×grade product
    ''' and adding the new one.
    ''' </summary>
    Public Sub JAVASCRIPT_3_ders_hesaplama()
        ' A fresh StringBuilder on every call means the page is rebuilt in full each time, and
        ' nothing from an earlier call carries over.
        Dim HTML_OLUSTURMA As New StringBuilder()
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<html>")
        'DERS ORTALAMA HESAPLAMA
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<head>")
        HTML_OLUSTURMA.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">") 'TÜRKÇE KARAKER İÇİN
        HTML_OLUSTURMA.AppendLine("<meta name=""GENERATOR"" content=""Microsoft FrontPage 5.0"">")
        HTML_OLUSTURMA.AppendLine("<meta name=""ProgId"" content=""FrontPage.Editor.Document"">")
        HTML_OLUSTURMA.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">") 'TÜRKÇE KARAKER İÇİN
        HTML_OLUSTURMA.AppendLine("<title>Genel</title>")
        HTML_OLUSTURMA.AppendLine("</head>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<body>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<SCRIPT LANGUAGE=""javascript"">") 'JAVASCRIPT
        ' B11 is the handler that the calculate button's onclick calls further down. It reaches
        ' the form directly by its name ek and each input by its name, so renaming a field in the
        ' markup means renaming it in the script as well.
        HTML_OLUSTURMA.AppendLine("function B11()")
        HTML_OLUSTURMA.AppendLine("{")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("kredixnot_toplam=parseFloat(ek.T2.value);")
        ' kredi_toplam is also the divisor for the projected average at the end, so both averages
        ' use the same total credits from T1.
        HTML_OLUSTURMA.AppendLine("kredi_toplam=parseFloat(ek.T1.value);")
        ' T3 gets the current average before any change: the credit×grade total divided by total
        ' credits, rounded by toFixed to a two-decimal string. With the defaults T2=120 and T1=73
        ' this is 120/73=1.6438…, shown as 1.64.
        HTML_OLUSTURMA.AppendLine("ek.T3.value=(kredixnot_toplam/kredi_toplam).toFixed(2);")
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("if (isFinite(ek.T4.value) && isFinite(ek.E1.value.replace("","","".""))) ")
        ' Grade values in the selects use a comma as decimal separator, for example 3,7. isFinite
        ' would reject that text and parseFloat would stop at the comma and return 3, so the comma
        ' is replaced by a dot before both the check and the parse.
        HTML_OLUSTURMA.AppendLine("{")
        ' eskinot starts as credit×old grade of the first course, and the next two blocks add to
        ' it with +=, so this plain assignment has to come first. Example: credit 3 with CC (2)
        ' gives 6.
        HTML_OLUSTURMA.AppendLine("eskinot=parseFloat(ek.T4.value)*parseFloat(ek.E1.value.replace("","","".""))")
        HTML_OLUSTURMA.AppendLine("}")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("if (isFinite(ek.T5.value) && isFinite(ek.E2.value.replace("","","".""))) ")
        ' An empty credit field passes isFinite, because the empty string converts to 0, but
        ' parseFloat of it gives NaN, so the product and every total built on it become NaN.
        HTML_OLUSTURMA.AppendLine("{")
        HTML_OLUSTURMA.AppendLine("eskinot+=parseFloat(ek.T5.value)*parseFloat(ek.E2.value.replace("","",""."")) ")
        HTML_OLUSTURMA.AppendLine("}")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("if (isFinite(ek.T6.value) && isFinite(ek.E3.value.replace("","","".""))) ")
        HTML_OLUSTURMA.AppendLine("{")
        ' After the third course eskinot is the sum of the three old products. With the defaults
        ' (credit 0, grade FF=0) it is 0. The next statement subtracts it from the total, for
        ' example 120-6=114.
        HTML_OLUSTURMA.AppendLine("eskinot+=parseFloat(ek.T6.value)*parseFloat(ek.E3.value.replace("","",""."")); ")
        HTML_OLUSTURMA.AppendLine("}")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("kredixnot_kalan=kredixnot_toplam-eskinot;")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------

        HTML_OLUSTURMA.AppendLine("if (isFinite(ek.T4.value) && isFinite(ek.Y1.value.replace("","","".""))) ")
        HTML_OLUSTURMA.AppendLine("{")
        ' yeninot repeats the eskinot steps with the expected new grades from Y1..Y3, reusing the
        ' same credits T4..T6. Each course's credit therefore counts once on the removal side and
        ' once on the addition side.
        HTML_OLUSTURMA.AppendLine("yeninot=parseFloat(ek.T4.value)*parseFloat(ek.Y1.value.replace("","",""."")) ")
        HTML_OLUSTURMA.AppendLine("}")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("if (isFinite(ek.T5.value) && isFinite(ek.Y2.value.replace("","","".""))) ")
        HTML_OLUSTURMA.AppendLine("{")
        ' The second course's new product is added to the same running yeninot.
        HTML_OLUSTURMA.AppendLine("yeninot+=parseFloat(ek.T5.value)*parseFloat(ek.Y2.value.replace("","",""."")) ")
        HTML_OLUSTURMA.AppendLine("}")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("if (isFinite(ek.T6.value) && isFinite(ek.Y3.value.replace("","","".""))) ")
        HTML_OLUSTURMA.AppendLine("{")
        HTML_OLUSTURMA.AppendLine("yeninot+=parseFloat(ek.T6.value)*parseFloat(ek.Y3.value.replace("","",""."")); ")
        HTML_OLUSTURMA.AppendLine("}")
        ' Adding the new products back gives the projected credit×grade total, which the next
        ' statement divides by the unchanged T1 total into T7. Example: 114+3×4 (AA)=126, and
        ' 126/73=1.726…, shown as 1.73. With all defaults both sums are 0 and T7 equals T3.
        HTML_OLUSTURMA.AppendLine("kredixnot_kalan=kredixnot_kalan+yeninot;")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("ek.T7.value=(kredixnot_kalan/kredi_toplam).toFixed(2);")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("alert(""HESAPLAMA TAMAMLANDI"");")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("}")
        ' The script closes before the form is written. B11 runs only when clicked, after the
        ' whole page has loaded, so the fields it names already exist.
        HTML_OLUSTURMA.AppendLine("</SCRIPT>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<form name=ek action=""--WEBBOT-SELF--"" method=""POST"" >")
        ' The form's action and this webbot comment mean something only to a server extension that
        ' reads them; a browser ignores the comment. The calculate button is type button, not
        ' submit, so computing never posts the form.
        HTML_OLUSTURMA.AppendLine(" <!--webbot bot=""SaveResults"" u-file=""D:\aa\programl\html\_private\form_results.csv"" s-format=""TEXT/CSV"" s-label-fields=""TRUE"" --><p align=""center"">")
        HTML_OLUSTURMA.AppendLine(" 3 DERS SINAVI ORTALAMA HESAPLAMA PROGRAMI YAZAN (AHMET YILDIZ 19/09/2007)</p>")
        HTML_OLUSTURMA.AppendLine(" <table border=""0"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"">")
        HTML_OLUSTURMA.AppendLine(" <tr>")
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">")
        HTML_OLUSTURMA.AppendLine(" <p align=""center"">Alınan Toplam Kredi</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center"">Kredi x Not Toplamı</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center"">Dönem Ortalaması</td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        HTML_OLUSTURMA.AppendLine(" <tr>")
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">")
        ' The defaults 73 and 120 fill the totals so the button works without typing. T3 starts
        ' empty and is filled by the script.
        HTML_OLUSTURMA.AppendLine(" <input type=""text"" name=""T1"" size=""28"" value=""73""></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center"">")
        HTML_OLUSTURMA.AppendLine(" <input type=""text"" name=""T2"" size=""20"" value=""120""></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center""><input type=""text"" name=""T3"" size=""20""></td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        HTML_OLUSTURMA.AppendLine(" <tr>")
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">&nbsp;</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center"">&nbsp;</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center"">&nbsp;</td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        HTML_OLUSTURMA.AppendLine(" </table>")
        HTML_OLUSTURMA.AppendLine(" <p align=""center"">Seçilen Dersler</p>")
        HTML_OLUSTURMA.AppendLine(" <table border=""0"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""100%"">")
        HTML_OLUSTURMA.AppendLine(" <tr>")
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">Seçilen Dersin Kredisi</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center"">Seçilen Dersin Eski Harf Notu</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center"">Tahmin Edilen Yeni Harf Notu</td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        HTML_OLUSTURMA.AppendLine(" <tr>")
        ' Each course row pairs a credit input, default 0, with two selects. A row left untouched
        ' therefore adds 0 on both sides. The option values are the grade points the script
        ' multiplies by the credit, from AA=4 down to FF=0.
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">1-<input type=""text"" name=""T4"" size=""28"" value=""0""></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center""><select size=""1"" name=""E1"">")
        HTML_OLUSTURMA.AppendLine(" <option value=""4"">AA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,7"">AB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,3"">BA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3"">BB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,7"">BC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,3"" >CB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2"">CC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,7"">CD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,3"">DC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1"">DD</option>")
        ' The old-grade select starts on FF (0) and the new-grade select on AA (4). With credit 0
        ' both products are 0 whichever grade is selected.
        HTML_OLUSTURMA.AppendLine(" <option value=""0""selected>FF</option>")
        HTML_OLUSTURMA.AppendLine(" </select></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center""><select size=""1"" name=""Y1"">")
        HTML_OLUSTURMA.AppendLine(" <option value=""4""selected>AA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,7"">AB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,3"">BA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3"">BB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,7"">BC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,3"" >CB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2"">CC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,7"">CD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,3"">DC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1"">DD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""0"">FF</option>")
        HTML_OLUSTURMA.AppendLine(" </select></td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine(" <tr>")
        ' Row 2 uses T5, E2 and Y2. The script pairs the fields by these exact names, so the
        ' number suffixes have to match across the three.
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">2-<input type=""text"" name=""T5"" size=""28"" value=""0""></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center""><select size=""1"" name=""E2"">")
        HTML_OLUSTURMA.AppendLine(" <option value=""4"">AA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,7"">AB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,3"">BA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3"">BB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,7"">BC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,3"" >CB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2"">CC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,7"">CD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,3"">DC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1"">DD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""0""selected>FF</option>")
        HTML_OLUSTURMA.AppendLine(" </select></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center""><select size=""1"" name=""Y2"">")
        HTML_OLUSTURMA.AppendLine(" <option value=""4""selected>AA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,7"">AB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,3"">BA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3"">BB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,7"">BC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,3"" >CB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2"">CC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,7"">CD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,3"">DC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1"">DD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""0"">FF</option>")
        HTML_OLUSTURMA.AppendLine(" </select></td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine(" <tr>")
        ' Row 3 likewise uses T6, E3 and Y3. There is no fourth row, and the script handles
        ' exactly these three.
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">3-<input type=""text"" name=""T6"" size=""28"" value=""0""></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center""><select size=""1"" name=""E3"">")
        HTML_OLUSTURMA.AppendLine(" <option value=""4"">AA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,7"">AB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,3"">BA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3"">BB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,7"">BC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,3"" >CB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2"">CC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,7"">CD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,3"">DC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1"">DD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""0""selected>FF</option>")
        HTML_OLUSTURMA.AppendLine(" </select></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center""><select size=""1"" name=""Y3"">")
        HTML_OLUSTURMA.AppendLine(" <option value=""4""selected>AA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,7"">AB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3,3"">BA</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""3"">BB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,7"">BC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2,3"" >CB</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""2"">CC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,7"">CD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1,3"">DC</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""1"">DD</option>")
        HTML_OLUSTURMA.AppendLine(" <option value=""0"">FF</option>")
        HTML_OLUSTURMA.AppendLine(" </select></td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine(" <tr>")
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">&nbsp;</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center"">&nbsp;</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center"">&nbsp;</td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine(" <tr>")
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">")
        ' Reset puts every field back to the values written in this markup (73, 120, the zero
        ' credits and the preselected grades), not to empty.
        HTML_OLUSTURMA.AppendLine(" <input type=""reset"" value=""Sıfırla"" name=""B2""></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center"">")
        ' This plain button is the only caller of B11.
        HTML_OLUSTURMA.AppendLine(" <input type=""button"" value=""YENİ ORTALAMAYI HESAPLA"" name=""B1"" onclick=""B11()"" ></td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center"">")
        HTML_OLUSTURMA.AppendLine(" <p align=""left"">&nbsp;</td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine(" <tr>")
        HTML_OLUSTURMA.AppendLine(" <td width=""25%"" align=""center"">&nbsp;</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""30%"" align=""center"">")
        HTML_OLUSTURMA.AppendLine(" <p align=""right"">Bulunan Genel Ortalama=</td>")
        HTML_OLUSTURMA.AppendLine(" <td width=""45%"" align=""center"">")
        ' T7 has no type attribute, so the browser treats it as a text input. It receives the
        ' projected average.
        HTML_OLUSTURMA.AppendLine(" <input name=""T7"" size=""28"" style=""float: left""></td>")
        HTML_OLUSTURMA.AppendLine(" </tr>")
        HTML_OLUSTURMA.AppendLine(" </table>")
        HTML_OLUSTURMA.AppendLine("</form>")
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<p>UYARILAR:</p>")
        ' This note about a year-long course using credit 4 is only displayed text. The script
        ' does not apply it, so the user has to enter that credit by hand.
        HTML_OLUSTURMA.AppendLine("<p>* TAR255 İÇİN YILLIK OLDUĞUNDAN KREDİ DEĞERİ 4 KULLANILIR</p>")
        HTML_OLUSTURMA.AppendLine("<p>*</p>")
        HTML_OLUSTURMA.AppendLine("<p><a href=""http://home.example/~ayildiz/"">HAZIRLAYAN AHMET ")
        HTML_OLUSTURMA.AppendLine("YILDIZ</a> (19/09/2007)</p>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("</body>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("</html>")
        ' Assigning Text replaces whatever the box held, so only the page from the most recent
        ' generator call stays visible.
        RichTextBox1.Text = HTML_OLUSTURMA.ToString()
    End Sub

    '----------------------------------
    Public Sub JAVASCRIPT_denklem_2_hesaplama()
        ' Builds the quadratic-equation page. B11 reads a, b and c, shows the discriminant, and
        ' fills the roots and a message according to its sign.
        Dim HTML_OLUSTURMA As New StringBuilder()
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<html>")
        '##denklem 2 hesaplama##
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<head>")
        HTML_OLUSTURMA.AppendLine("<title>IKINCI DERECE DENKLEMLER</title>")
        HTML_OLUSTURMA.AppendLine("</head>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        ' The script sits between head and body. It only defines B11, which runs on click after
        ' the form exists.
        HTML_OLUSTURMA.AppendLine(" <SCRIPT language=""javascript"">")
        HTML_OLUSTURMA.AppendLine(" function B11()")
        HTML_OLUSTURMA.AppendLine(" {")
        ' The empty-field check comes first, so missing input stops with a prompt and no
        ' calculation. It compares with the empty string only, so input made of spaces goes on to
        ' the next test.
        HTML_OLUSTURMA.AppendLine(" 		 if (ucgen.T1.value=="""" || ucgen.T2.value=="""" || ucgen.T3.value=="""" )")
        HTML_OLUSTURMA.AppendLine("	 {")
        HTML_OLUSTURMA.AppendLine(" 	 alert (""BILGILERI TAMAMLAYINIZ"");")
        HTML_OLUSTURMA.AppendLine(" 	 return;")
        HTML_OLUSTURMA.AppendLine(" 	 }")
        HTML_OLUSTURMA.AppendLine("")
        ' isFinite converts each string to a number, so text such as letters skips the whole
        ' calculation. The completion alert is outside this block and still appears.
        HTML_OLUSTURMA.AppendLine(" if (isFinite(ucgen.T1.value) && isFinite(ucgen.T2.value) && isFinite(ucgen.T3.value) )")
        HTML_OLUSTURMA.AppendLine(" {")
        HTML_OLUSTURMA.AppendLine(" ")
        HTML_OLUSTURMA.AppendLine(" 		a=parseFloat(ucgen.T1.value);")
        HTML_OLUSTURMA.AppendLine(" 		b=parseFloat(ucgen.T2.value);")
        HTML_OLUSTURMA.AppendLine("					c=parseFloat(ucgen.T3.value);")
        ' The discriminant b²−4ac is written to T4 before branching, so it is shown in every case.
        ' Example a=1, b=-3, c=2: 9-8=1.
        HTML_OLUSTURMA.AppendLine("					delta=b*b-4*a*c;")
        HTML_OLUSTURMA.AppendLine(" 		ucgen.T4.value=delta;")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine(" 		if (delta>0)")
        HTML_OLUSTURMA.AppendLine(" 		{")
        ' Two real roots, (−b−√delta)/(2a) into T5 and (−b+√delta)/(2a) into T6. For the example
        ' they are (3-1)/2=1 and (3+1)/2=2.
        HTML_OLUSTURMA.AppendLine("					ucgen.T5.value=(-1*b-Math.sqrt(delta))/(2*a);")
        HTML_OLUSTURMA.AppendLine("					ucgen.T6.value=(-1*b+Math.sqrt(delta))/(2*a);")
        HTML_OLUSTURMA.AppendLine("					ucgen.T7.value=""IKI ADET KOK VARDIR"";")
        HTML_OLUSTURMA.AppendLine("					}")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("					if (delta==0)")
        HTML_OLUSTURMA.AppendLine("					{")
        ' With delta 0 the square root is 0 too, so adding or subtracting delta itself gives the
        ' same −b/(2a) in both fields. Example a=1, b=2, c=1 gives -1 twice.
        HTML_OLUSTURMA.AppendLine("					ucgen.T5.value=(-1*b-delta)/(2*a);")
        HTML_OLUSTURMA.AppendLine("					ucgen.T6.value=(-1*b+delta)/(2*a);")
        HTML_OLUSTURMA.AppendLine("					ucgen.T7.value=""BIR ADET KOK VARDIR"";")
        HTML_OLUSTURMA.AppendLine("					}")
        HTML_OLUSTURMA.AppendLine("					")
        HTML_OLUSTURMA.AppendLine("					if (delta<0)")
        HTML_OLUSTURMA.AppendLine("					{")
        ' A negative delta writes only the message. T5 and T6 keep whatever they showed before,
        ' since this branch does not touch them.
        HTML_OLUSTURMA.AppendLine("					ucgen.T7.value=""HIC KOK YOKTUR!"";")
        HTML_OLUSTURMA.AppendLine("					}")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("	 ")
        HTML_OLUSTURMA.AppendLine("	}")
        HTML_OLUSTURMA.AppendLine("")
        ' This alert runs on every path that got past the empty-field check, including non-numeric
        ' input.
        HTML_OLUSTURMA.AppendLine("alert(""HESAPLAMA TAMAMLANDI"");")
        HTML_OLUSTURMA.AppendLine("}")
        HTML_OLUSTURMA.AppendLine(" ")
        HTML_OLUSTURMA.AppendLine("</SCRIPT>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<body>")
        HTML_OLUSTURMA.AppendLine(" ")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<form name=""ucgen"">")
        HTML_OLUSTURMA.AppendLine(" <fieldset style=""padding: 2"">")
        HTML_OLUSTURMA.AppendLine(" <legend>İKİNCİ DERECEDEN DENKLEM HESAPLAMA</legend>")
        ' The formula line is only a label. The coefficients come from the three inputs below.
        HTML_OLUSTURMA.AppendLine(" <p>Y=ax<span style=""vertical-align: super""><font size=""2"">2</font></span>+ bx ")
        HTML_OLUSTURMA.AppendLine(" +c</p>")
        ' T1, T2 and T3 inside the form named ucgen are what B11 reads as a, b and c.
        HTML_OLUSTURMA.AppendLine(" <p>a değeri=<input type=""text"" name=""T1"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>b değeri=<input type=""text"" name=""T2"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>c değeri=<input type=""text"" name=""T3"" size=""20""></p>")
        ' This plain button calls B11. The form has no submit button and no action, so nothing is
        ' posted.
        HTML_OLUSTURMA.AppendLine(" <p><input type=""button"" value=""HESAPLA"" name=""B1"" onclick=""B11()""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>Delta =<input type=""text"" name=""T4"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>Kök1=<input type=""text"" name=""T5"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>Kök2=<input type=""text"" name=""T6"" size=""20""></p>")
        ' T7 receives the message about how many roots there are.
        HTML_OLUSTURMA.AppendLine(" <p><input type=""text"" name=""T7"" size=""145""></p>")
        HTML_OLUSTURMA.AppendLine(" </fieldset></p>")
        HTML_OLUSTURMA.AppendLine("</form>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("</body>")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("</html>")
        ' As in the other generators, this assignment overwrites the earlier page in the box.
        RichTextBox1.Text = HTML_OLUSTURMA.ToString()
    End Sub


    '----------------------------------
    Public Sub JAVASCRIPT_dik_üçgen_hesaplama()
        ' Builds the right-triangle page, where B11 computes the hypotenuse from the two legs.
        Dim HTML_OLUSTURMA As New StringBuilder()
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<html>")
        HTML_OLUSTURMA.AppendLine("")
        '## DIK ÜÇGEN HESAPLAMA ##

        HTML_OLUSTURMA.AppendLine("<head>")
        HTML_OLUSTURMA.AppendLine("<title>DİK ÜÇGEN HESAPLAMA</title>")
        HTML_OLUSTURMA.AppendLine("</head>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine(" <script language= ""javascript"">")
        HTML_OLUSTURMA.AppendLine("				function B11()")
        HTML_OLUSTURMA.AppendLine("				{")
        ' Both legs must be present. The second test relies on a non-empty string being truthy, so
        ' '0' counts as filled in.
        HTML_OLUSTURMA.AppendLine("	 if (ucgen.T1.value!="""" && ucgen.T2.value)")
        HTML_OLUSTURMA.AppendLine("		 {")
        HTML_OLUSTURMA.AppendLine(" 		a=parseFloat(ucgen.T1.value);")
        HTML_OLUSTURMA.AppendLine(" 		b=parseFloat(ucgen.T2.value);")
        ' The hypotenuse √(a²+b²) is rounded to two decimals. Legs 3 and 4 give √25 = 5.00.
        HTML_OLUSTURMA.AppendLine(" 		ucgen.T3.value=Math.sqrt(Math.pow(a,2)+Math.pow(b,2)).toFixed(2);")
        HTML_OLUSTURMA.AppendLine(" 	}	")
        HTML_OLUSTURMA.AppendLine(" else ")
        HTML_OLUSTURMA.AppendLine("	 {")
        HTML_OLUSTURMA.AppendLine(" 		alert(""Bilgileri Tamamlayınız.."");")
        ' return leaves before the OK alert, so OK appears only after a calculation.
        HTML_OLUSTURMA.AppendLine("					return;")
        HTML_OLUSTURMA.AppendLine(" }")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine(" 		alert(""OK"");")
        HTML_OLUSTURMA.AppendLine(" }")
        HTML_OLUSTURMA.AppendLine(" </script>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<body>")
        HTML_OLUSTURMA.AppendLine(" ")
        '----------------------------------
        'DİK ÜÇGEN
        HTML_OLUSTURMA.AppendLine("<form name=""ucgen"">")
        HTML_OLUSTURMA.AppendLine(" <fieldset style=""padding: 2"">")
        HTML_OLUSTURMA.AppendLine(" <legend>DİK ÜÇGEN HESAPLAMA</legend>")
        HTML_OLUSTURMA.AppendLine(" <p>A kenarı&nbsp;&nbsp; =<input type=""text"" name=""T1"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>B kenarı&nbsp;&nbsp; =<input type=""text"" name=""T2"" size=""20""></p>")
        ' No field has a default value, so reset clears both legs and the result.
        HTML_OLUSTURMA.AppendLine(" <p><input type=""reset"" value=""Sıfırla"" name=""B2""><input type=""button"" value=""HESAPLA"" name=""B1"" onclick=""B11()""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>Hipotenüs =<input type=""text"" name=""T3"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" </fieldset></p>")
        HTML_OLUSTURMA.AppendLine("</form>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("</body>")
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("</html>")
        RichTextBox1.Text = HTML_OLUSTURMA.ToString()
    End Sub
    '----------------------------------
    Public Sub JAVASCRIPT_ortalama__hesaplama_v1()
        ' Builds a four-score average page whose handler is VBScript rather than JavaScript, so it
        ' runs only in a browser that executes VBScript.
        Dim HTML_OLUSTURMA As New StringBuilder()
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<html>")
        HTML_OLUSTURMA.AppendLine("")
        '##   ORTALAMA HESAPLAMA PROGRAMI ##

        HTML_OLUSTURMA.AppendLine("<head>")
        HTML_OLUSTURMA.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
        HTML_OLUSTURMA.AppendLine("<meta name=""GENERATOR"" content=""Microsoft FrontPage 5.0"">")
        HTML_OLUSTURMA.AppendLine("<meta name=""ProgId"" content=""FrontPage.Editor.Document"">")
        HTML_OLUSTURMA.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
        HTML_OLUSTURMA.AppendLine("<title>ORTALAMA HESAPLAMA PROGRAMI</title>")
        HTML_OLUSTURMA.AppendLine("</head>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<script language=""vbscript"">")
        ' The handler is bound by its name: b1_onclick attaches to the click event of the element
        ' named B1, which is why that button has no onclick attribute. VBScript names ignore case,
        ' so b1 matches B1, and t1..t5 likewise match T1..T5.
        HTML_OLUSTURMA.AppendLine("sub b1_onclick")
        HTML_OLUSTURMA.AppendLine("")
        ' The trailing underscore continues the VBScript statement on the next line. CDbl converts
        ' each of the four fields and the sum is divided by a fixed 4, so all four must hold
        ' numbers. Scores 60, 70, 80 and 90 give 300/4=75.
        HTML_OLUSTURMA.AppendLine("document.ort.t5.value=(cdbL(document.ort.t1.value)+cdbL(document.ort.t2.value) _")
        HTML_OLUSTURMA.AppendLine("+cdbL(document.ort.t3.value)+cdbL(document.ort.t4.value))/4")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("msgbox ""hesaplama tamamlandı""")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("end sub")
        HTML_OLUSTURMA.AppendLine("</script>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<body>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<form name=""ort"" method=""POST"" action=""--WEBBOT-SELF--"">")
        ' As on the course page, this comment and the form action matter only to a server
        ' extension that reads them. The calculate button does not submit.
        HTML_OLUSTURMA.AppendLine(" <!--webbot bot=""SaveResults"" u-file=""C:\Documents and Settings\Administrator\Desktop\kimya\_private\form_results.csv"" s-format=""TEXT/CSV"" s-label-fields=""TRUE"" --><p>")
        HTML_OLUSTURMA.AppendLine(" V1<input type=""text"" name=""T1"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>V2<input type=""text"" name=""T2"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>ÖDEV<input type=""text"" name=""T3"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>FİNAL<input type=""text"" name=""T4"" size=""20""></p>")
        ' The button's name B1 is the only link to the handler above.
        HTML_OLUSTURMA.AppendLine(" <p><input type=""button"" value=""hesapla"" name=""B1""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>BAŞARI<input type=""text"" name=""T5"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine("</form>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("</body>")
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("</html>")
        RichTextBox1.Text = HTML_OLUSTURMA.ToString()
    End Sub

    '----------------------------------
    Public Sub JAVASCRIPT_ortalama__hesaplama_v3()
        ' Builds a weighted-average page of four scores, each with its own percentage weight.
        Dim HTML_OLUSTURMA As New StringBuilder()
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<html>")
        HTML_OLUSTURMA.AppendLine("")
        '## HAZIRLIK DEĞERLENDİRMESİ NOT HESAPLAMA PROGRAMI ##
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("<head>")
        HTML_OLUSTURMA.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
        HTML_OLUSTURMA.AppendLine("<meta name=""GENERATOR"" content=""Microsoft FrontPage 6.0"">")
        HTML_OLUSTURMA.AppendLine("<meta name=""ProgId"" content=""FrontPage.Editor.Document"">")
        HTML_OLUSTURMA.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
        HTML_OLUSTURMA.AppendLine("<title>v1yüzde</title>")
        HTML_OLUSTURMA.AppendLine("</head>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<script language=""javascript"">")
        HTML_OLUSTURMA.AppendLine("function B11 ()")
        HTML_OLUSTURMA.AppendLine("{")
        ' Each score is multiplied by its weight and the sum is divided by a fixed 100, not by the
        ' sum of the weights. The result is a true weighted average only when the four weights add
        ' up to 100. With the default weights 20+20+10+50=100, scores 50, 60, 100 and 70 give
        ' (1000+1200+1000+3500)/100=67.
        HTML_OLUSTURMA.AppendLine("ort.T9.value=(parseFloat(ort.T1.value)* parseFloat(ort.T2.value) +")
        HTML_OLUSTURMA.AppendLine("parseFloat(ort.T3.value)* parseFloat(ort.T4.value)+ ")
        HTML_OLUSTURMA.AppendLine("parseFloat(ort.T5.value)* parseFloat(ort.T6.value) +")
        HTML_OLUSTURMA.AppendLine("parseFloat(ort.T7.value)* parseFloat(ort.T8.value))/100;")
        HTML_OLUSTURMA.AppendLine("alert (""hesaplama tamamlandı"");")
        HTML_OLUSTURMA.AppendLine("}")
        HTML_OLUSTURMA.AppendLine("</script>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<body>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<form name=""ort"" method=""POST"" action=""--WEBBOT-SELF--"">")
        ' The weight fields start at 20, 20, 10 and 50, while the score fields start empty.
        ' parseFloat of an empty score is NaN, which makes T9 NaN.
        HTML_OLUSTURMA.AppendLine(" v1<input type=""text"" name=""T1"" size=""20"">yüzde<input type=""text"" name=""T2"" size=""20"" value=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>v2<input type=""text"" name=""T3"" size=""20"">yüzde<input type=""text"" name=""T4"" size=""20"" value=""20""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>ödev<input type=""text"" name=""T5"" size=""20"">yüzde<input type=""text"" name=""T6"" size=""20"" value=""10""></p>")
        HTML_OLUSTURMA.AppendLine(" <p>final<input type=""text"" name=""T7"" size=""20"">yüzde<input type=""text"" name=""T8"" size=""20"" value=""50""></p>")
        HTML_OLUSTURMA.AppendLine(" <p><input type=""button"" value=""hesapla"" name=""B1"" onclick=""B11()""></p>")
        ' T9 receives the computed average.
        HTML_OLUSTURMA.AppendLine(" <p><input type=""text"" name=""T9"" size=""20""></p>")
        HTML_OLUSTURMA.AppendLine("</form>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("</body>")
        HTML_OLUSTURMA.AppendLine("")
        '----------------------------------
        HTML_OLUSTURMA.AppendLine("</html>")
        RichTextBox1.Text = HTML_OLUSTURMA.ToString()
    End Sub

    ''' <summary>
    ''' Builds a page whose script, placed in the head, runs once while the page loads. It writes
    ''' the number of years from the Unix epoch to a fixed date.
    ''' </summary>
    Public Sub JAVASCRIPT_tarih()
        Dim HTML_OLUSTURMA As New StringBuilder()
        HTML_OLUSTURMA.AppendLine("<html>")
        HTML_OLUSTURMA.AppendLine("<head>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<script type=""text/javascript"">")
        HTML_OLUSTURMA.AppendLine("// TARİH")
        ' Unit sizes are in milliseconds, the unit Date.parse returns: 60 000 per minute, 3 600
        ' 000 per hour, 86 400 000 per day, and a year of exactly 365 days.
        HTML_OLUSTURMA.AppendLine("var minutes = 1000 * 60;")
        HTML_OLUSTURMA.AppendLine("var hours = minutes * 60;")
        HTML_OLUSTURMA.AppendLine("var days = hours * 24;")
        HTML_OLUSTURMA.AppendLine("var years = days * 365;")
        HTML_OLUSTURMA.AppendLine("var t = Date.parse(""Jul 8, 2005"");")
        ' y is the milliseconds since the epoch divided by a 365-day year. Leap days push it
        ' slightly above the calendar count, and it is printed unrounded.
        HTML_OLUSTURMA.AppendLine("var y = t/years;")
        ' document.write while the page is being parsed inserts the text at this point, ahead of
        ' anything in the body.
        HTML_OLUSTURMA.AppendLine("document.write(""It's been: "" + y + "" years from 1970/01/01"");")
        HTML_OLUSTURMA.AppendLine("document.write("" to 2005/07/08!"");")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("</script> ")
        HTML_OLUSTURMA.AppendLine("</head>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("<body>")
        ' The form below plays no part in the year calculation, which has already run by the time
        ' the form appears.
        HTML_OLUSTURMA.AppendLine("<form name=""f1"">")
        HTML_OLUSTURMA.AppendLine("<p><input type=""text"" name=""T1"" size=""20"" value=""78""></p>")
        HTML_OLUSTURMA.AppendLine("<input type=""button"" value=""Click me!"" onclick=""displaymessage()"" />")
        HTML_OLUSTURMA.AppendLine("</form>")
        HTML_OLUSTURMA.AppendLine("</body>")
        HTML_OLUSTURMA.AppendLine("</html>")
        RichTextBox1.Text = HTML_OLUSTURMA.ToString()
    End Sub

    '----------------------------------
    Public Sub JAVASCRIPT()
        ' Writes only an empty script element pair to RichTextBox1, a bare skeleton that replaces
        ' any page shown before.
        Dim HTML_OLUSTURMA As New StringBuilder()
        HTML_OLUSTURMA.AppendLine("<script>")
        HTML_OLUSTURMA.AppendLine("")
        HTML_OLUSTURMA.AppendLine("</script>")
        RichTextBox1.Text = HTML_OLUSTURMA.ToString()
    End Sub

End Class
