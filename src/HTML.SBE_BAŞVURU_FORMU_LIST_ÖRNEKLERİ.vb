' Generates ready-made HTML text snippets and writes each one into RichTextBox1, replacing
' whatever the box held before. Every method builds its text in a local StringBuilder and assigns
' it in one step at the end, so the methods share no state besides that text box and can be called
' in any order. The largest method emits a full application-form page with embedded JavaScript.
' That script cleans field input as the user types and checks required fields before the form
' posts. The other methods emit an empty page skeleton or a single empty tag pair for scripts and
' lists.
Imports System.Text
Imports System.Windows.Forms

Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emits a complete form page in three parts: a script block of input filters and checks, a
    ''' two-column table of labelled fields named t1 to t48, and a submit button that runs the
    ''' checks. The field names are the only link between the script and the markup, so renaming an
    ''' input means changing every kontrol line and every handler that refers to it.
    ''' </summary>
    Sub HTML_ÖRNEK_SBE_BAŞVURU_FORMU()
        ' Each piece of markup is added with AppendLine, so it lands on its own line in the text
        ' box.
        Dim str As StringBuilder = New StringBuilder
        'SBE BAŞVURU FORMU KODLARI
        str.AppendLine("<html>")
        str.AppendLine("")
        str.AppendLine("<head>")
        str.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
        ' The page declares the Turkish Windows code page, which is the encoding a browser will
        ' use to read the Turkish letters in the labels and script strings.
        str.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
        str.AppendLine("<title>SBE BAŞVURU SAYFASI</title>")
        str.AppendLine("</head>")
        str.AppendLine("<script type=""text/javascript"">")
        str.AppendLine("function ucase(tbox)")
        str.AppendLine("{")
        str.AppendLine("tbox.value=tbox.value.replace(""ı"",""I"");")
        str.AppendLine("tbox.value=tbox.value.replace(/i/g,""İ"");")
        str.AppendLine("tbox.value=tbox.value.toUpperCase();")
        str.AppendLine("}")
        ' email runs on each key release and strips Turkish letters, slash, asterisk, space, hash
        ' and backslash from the value. Each such character is first turned into a pipe marker,
        ' then the value is lower-cased and every pipe is removed. For example, "Ali Şen@x"
        ' becomes "ali||en@x" and then "alien@x"; a pipe the user typed is removed along with the
        ' markers.
        str.AppendLine("function email(ben)")
        str.AppendLine("{")
        str.AppendLine(" for(i=0;i<ben.value.length;i++) {")
        ' The VB literal "\\" is emitted unchanged, and JavaScript reads it as a single backslash.
        ' The while loop keeps replacing position i until it holds an allowed character. replace
        ' acts on the first occurrence, and that occurrence is at i because every earlier
        ' character has already passed the test.
        str.AppendLine(" while((""ĞğÜüŞşİıÖöÇç/* #\\"").indexOf(ben.value.charAt(i))!=-1){")
        str.AppendLine(" ben.value=ben.value.replace(ben.value.charAt(i),""|"");")
        str.AppendLine(" }")
        str.AppendLine("}")
        str.AppendLine("ben.value=ben.value.replace(""I"",""i"");")
        str.AppendLine("ben.value=ben.value.replace(""İ"",""i"");")
        str.AppendLine("ben.value=ben.value.toLowerCase();")
        str.AppendLine("while(ben.value.indexOf(""|"")!=-1){ben.value=ben.value.replace(""|"","""");}")
        str.AppendLine("")
        str.AppendLine("}")
        str.AppendLine("")
        ' rakammax keeps only digits, then clears the whole field if the number is greater than
        ' buyuk. With buyuk 12, typing "1" is kept, "13" empties the box, and letters vanish as
        ' they are typed.
        str.AppendLine("function rakammax(ben,buyuk)")
        str.AppendLine("{")
        str.AppendLine(" for(i=0;i<ben.value.length;i++) {")
        ' Each non-digit at position i is removed until i holds a digit, so "4a5" becomes "45".
        ' Past the end, charAt returns an empty string, and indexOf of an empty string is 0, which
        ' stops the while loop.
        str.AppendLine(" while((""0123456789"").indexOf(ben.value.charAt(i))==-1){")
        str.AppendLine(" ben.value=ben.value.replace(ben.value.charAt(i),"""");")
        str.AppendLine(" }")
        str.AppendLine(" }")
        ' The string value is converted to a number for the comparison with buyuk. An empty field
        ' compares as 0 and is left alone.
        str.AppendLine(" if (ben.value>buyuk) ben.value=""""")
        str.AppendLine("}")
        str.AppendLine("")
        ' rakamla is the same digit filter with no upper limit.
        str.AppendLine("function rakamla(ben)")
        str.AppendLine("{")
        str.AppendLine(" for(i=0;i<ben.value.length;i++) {")
        str.AppendLine(" while((""0123456789"").indexOf(ben.value.charAt(i))==-1){")
        str.AppendLine(" ben.value=ben.value.replace(ben.value.charAt(i),"""");")
        str.AppendLine(" }")
        str.AppendLine(" }")
        str.AppendLine("}")
        ' rakamlanokta keeps digits, dots and commas, turns every comma into a dot, and then
        ' collapses runs of dots. For example, "3,,5a" becomes "3,,5", then "3..5", then "3.5".
        str.AppendLine("function rakamlanokta(ben)")
        str.AppendLine("{")
        str.AppendLine(" for(i=0;i<ben.value.length;i++) {")
        str.AppendLine(" while((""0123456789.,"").indexOf(ben.value.charAt(i))==-1){")
        str.AppendLine(" ben.value=ben.value.replace(ben.value.charAt(i),"""");")
        str.AppendLine(" }")
        str.AppendLine(" }")
        str.AppendLine(" while(ben.value.indexOf("","")!=-1){")
        str.AppendLine(" ben.value=ben.value.replace("","",""."");  ")
        str.AppendLine(" }")
        ' Each pass replaces the first ".." with ".", and the loop repeats until none is left, so
        ' "1...2" needs two passes.
        str.AppendLine(" while(ben.value.indexOf("".."")!=-1){")
        str.AppendLine(" ben.value=ben.value.replace("".."","".""); ")
        str.AppendLine(" }")
        str.AppendLine("}")
        str.AppendLine("")
        ' rakamlabosluk keeps digits and spaces and is used for the phone fields. For example, "0
        ' (212)" becomes "0 212", because each bracket is removed when the scan reaches it.
        str.AppendLine("function rakamlabosluk(ben)")
        str.AppendLine("{")
        str.AppendLine(" for(i=0;i<ben.value.length;i++) {")
        str.AppendLine(" while((""0123456789 "").indexOf(ben.value.charAt(i))==-1){")
        str.AppendLine(" ben.value=ben.value.replace(ben.value.charAt(i),"""");")
        str.AppendLine(" }")
        str.AppendLine(" }")
        str.AppendLine("}")
        str.AppendLine("")
        ' kontrol is wired to the submit button's click. It walks the required fields in form
        ' order, focuses the first empty one and returns false, which cancels the click and
        ' therefore the submission.
        str.AppendLine("function kontrol(){")
        ' These two emitted lines are only JavaScript comments; the working wiring is on the
        ' submit button further down the page.
        str.AppendLine("// <form name=basvuru method=""post"" action=""ekle.asp"" onsubmit=""return kontrol()"">")
        str.AppendLine("//<input type=""submit"" value=""Gönder"" name=""B1"" onclick=""return kontrol()""></td><td>&nbsp;</td></tr>")
        str.AppendLine("if (basvuru.t1.value=="""") {basvuru.t1.focus();return false;}")
        str.AppendLine("if (basvuru.t2.value=="""") {basvuru.t2.focus();return false;}")
        str.AppendLine("if (basvuru.t3.value=="""") {basvuru.t3.focus();return false;}")
        str.AppendLine("if (basvuru.t4.value=="""") {basvuru.t4.focus();return false;}")
        str.AppendLine("if (basvuru.t5.value=="""") {basvuru.t5.focus();return false;}")
        str.AppendLine("if (basvuru.t6.value=="""") {basvuru.t6.focus();return false;}")
        str.AppendLine("if (basvuru.t7.value=="""") {basvuru.t7.focus();return false;}")
        ' The first option of t8 has no value attribute, so its value is its own text and is never
        ' empty. The selectedIndex 0 test is what catches a choice left unchanged, and t44 uses
        ' the same test.
        str.AppendLine("if (basvuru.t8.value==""""||basvuru.t8.selectedIndex==0) {basvuru.t8.focus();return false;}")
        str.AppendLine("if (basvuru.t9.value=="""") {basvuru.t9.focus();return false;}")
        str.AppendLine("if (basvuru.t10.value=="""") {basvuru.t10.focus();return false;}")
        str.AppendLine("if (basvuru.t11.value=="""") {basvuru.t11.focus();return false;}")
        str.AppendLine("if (basvuru.t12.value=="""") {basvuru.t12.focus();return false;}")
        ' Lines emitted with // do not run in the page, so t13, t14, t25 to t28, t37 and t38 can
        ' be posted empty.
        str.AppendLine("//if (basvuru.t13.value=="""") {basvuru.t13.focus();return false;}")
        str.AppendLine("// if (basvuru.t14.value=="""") {basvuru.t14.focus();return false;}")
        str.AppendLine("if (basvuru.t15.value=="""") {basvuru.t15.focus();return false;}")
        str.AppendLine("if (basvuru.t16.value=="""") {basvuru.t16.focus();return false;}")
        str.AppendLine("if (basvuru.t17.value=="""") {basvuru.t17.focus();return false;}")
        str.AppendLine("if (basvuru.t18.value=="""") {basvuru.t18.focus();return false;}")
        str.AppendLine("if (basvuru.t19.value=="""") {basvuru.t19.focus();return false;}")
        str.AppendLine("if (basvuru.t20.value=="""") {basvuru.t20.focus();return false;}")
        str.AppendLine("if (basvuru.t21.value=="""") {basvuru.t21.focus();return false;}")
        str.AppendLine("if (basvuru.t22.value=="""") {basvuru.t22.focus();return false;}")
        str.AppendLine("if (basvuru.t23.value=="""") {basvuru.t23.focus();return false;}")
        str.AppendLine("if (basvuru.t24.value=="""") {basvuru.t24.focus();return false;}")
        str.AppendLine("//if (basvuru.t25.value=="""") {basvuru.t25.focus();return false;}")
        str.AppendLine("//if (basvuru.t26.value=="""") {basvuru.t26.focus();return false;}")
        str.AppendLine("//if (basvuru.t27.value=="""") {basvuru.t27.focus();return false;}")
        str.AppendLine("//if (basvuru.t28.value=="""") {basvuru.t28.focus();return false;}")
        str.AppendLine("if (basvuru.t29.value=="""") {basvuru.t29.focus();return false;}")
        str.AppendLine("if (basvuru.t30.value=="""") {basvuru.t30.focus();return false;}")
        str.AppendLine("if (basvuru.t31.value=="""") {basvuru.t31.focus();return false;}")
        str.AppendLine("if (basvuru.t32.value=="""") {basvuru.t32.focus();return false;}")
        str.AppendLine("if (basvuru.t33.value=="""") {basvuru.t33.focus();return false;}")
        str.AppendLine("if (basvuru.t34.value=="""") {basvuru.t34.focus();return false;}")
        str.AppendLine("if (basvuru.t35.value=="""") {basvuru.t35.focus();return false;}")
        str.AppendLine("if (basvuru.t36.value=="""") {basvuru.t36.focus();return false;}")
        str.AppendLine("//if (basvuru.t37.value=="""") {basvuru.t37.focus();return false;}")
        str.AppendLine("//if (basvuru.t38.value=="""") {basvuru.t38.focus();return false;}")
        str.AppendLine("if (basvuru.t39.value=="""") {basvuru.t39.focus();return false;}")
        str.AppendLine("if (basvuru.t40.value=="""") {basvuru.t40.focus();return false;}")
        str.AppendLine("if (basvuru.t41.value=="""") {basvuru.t41.focus();return false;}")
        str.AppendLine("if (basvuru.t42.value=="""") {basvuru.t42.focus();return false;}")
        str.AppendLine("if (basvuru.t43.value=="""") {basvuru.t43.focus();return false;}")
        str.AppendLine("if (basvuru.t44.value==""""||basvuru.t44.selectedIndex==0) {basvuru.t44.focus();return false;}")
        str.AppendLine("if (basvuru.t45.value=="""") {basvuru.t45.focus();return false;}")
        str.AppendLine("if (basvuru.t46.value=="""") {basvuru.t46.focus();return false;}")
        str.AppendLine("if (basvuru.t47.value=="""") {basvuru.t47.focus();return false;}")
        str.AppendLine("if (basvuru.t48.value=="""") {basvuru.t48.focus();return false;}")
        ' Reaching this line means every checked field had content, so the click proceeds and the
        ' form's submit event then calls kaydet.
        str.AppendLine("return true;")
        str.AppendLine("}")
        str.AppendLine("")
        ' kaydet is the form's onsubmit handler and shows a confirmation box. Cancel returns false
        ' and stops the post, while OK lets it go ahead.
        str.AppendLine("function kaydet(){")
        str.AppendLine("cevap=confirm(""BAŞVURU BİLGİLERİNİZ KAYDEDİLECEKTİR..."");")
        str.AppendLine("if (cevap==false) return false;")
        str.AppendLine("return true;")
        str.AppendLine("}")
        str.AppendLine("")
        str.AppendLine("")
        ' adlar fills each element of the form found by the given id with that element's own name.
        str.AppendLine("function adlar(f1) { ")
        str.AppendLine("// <form name=basvuru onclick=adlar(this.name)> sadece ie")
        str.AppendLine(" for (i=0; i < document.getElementById(f1).length; i++) {")
        str.AppendLine(" document.getElementById(f1).elements[i].value=document.getElementById(f1).elements[i].name")
        str.AppendLine(" }")
        str.AppendLine("}")
        str.AppendLine("")
        str.AppendLine("</script>")
        str.AppendLine("<body>")
        str.AppendLine("")
        ' The form posts its fields under their t names, and the return value of kaydet decides
        ' whether the post happens.
        str.AppendLine("<form name=basvuru method= post action=""ekle.asp"" onsubmit=""return kaydet()"">")
        str.AppendLine("")
        str.AppendLine("<table border=""0"" width=""100%"" id=""table1"">")
        str.AppendLine("<tr> <td align=""right"" colspan=""2"">")
        str.AppendLine(" <p align=""center"" style=""margin-top: 0; margin-bottom: 0""><b>T.C.</b></p>")
        str.AppendLine(" <p align=""center"" style=""margin-top: 0; margin-bottom: 0""><b>ÖRNEKKENT ")
        str.AppendLine(" AKADEMİSİ</b></p>")
        str.AppendLine(" <p align=""center"" style=""margin-top: 0; margin-bottom: 0""><b>SOSYAL BİLİMLER ")
        str.AppendLine(" ENSTİTÜSÜ </b></p>")
        str.AppendLine(" <p align=""center"" style=""margin-top: 0; margin-bottom: 0""><b>YÜKSEK LİSANS ")
        str.AppendLine(" ÖN BAŞVURU FORMU</b></td></tr>")
        ' Each row has a right-aligned label cell 298 pixels wide and a cell for the input or
        ' text.
        str.AppendLine("<tr> <td width=""298"" align=""right"">ÖĞRENCİ NO</td><td>")
        str.AppendLine(" <b>")
        str.AppendLine(" <font color=""#000080"">ÖĞRENCİ NUMARALARI ENSTİTÜ TARAFINDAN VERİLECEKTİR...</font></b></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">")
        str.AppendLine(" <p style=""margin-top: 0; margin-bottom: 0"">BAŞVURU BANKA DEKONT NUMARASI</td><td>")
        str.AppendLine(" <input type=text name=t1 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">ADI</td><td>")
        str.AppendLine(" <input type=text name=t2 maxlength=50 size=50 onchange=""ucase(this)""></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">SOYADI</td><td><input type=text name=t3 maxlength=50 size=50 onchange=""ucase(this)""></td></tr>")
        str.AppendLine("<tr> <td width=""298"" height=""25"" align=""right"">DOGUM YERI</td><td height=""25"">")
        str.AppendLine(" <input type=text name=t4 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">DOGUM TARIHI</td><td>")
        str.AppendLine(" <p style=""margin-top: 0; margin-bottom: 0"">GÜN ")
        ' Each part of the birth date is checked by rakammax on every key release: the day is
        ' capped at 31, the month at 12 and the year at 3000, with maxlength 2, 2 and 4.
        str.AppendLine(" <input type=text name=t5 size=5 maxlength=2 onkeyup=rakammax(this,31) >AY&nbsp;&nbsp;&nbsp;")
        str.AppendLine(" <input type=text name=t6 size=5 maxlength=2 onkeyup=rakammax(this,12) >YIL&nbsp;&nbsp;")
        str.AppendLine(" <input type=text name=t7 size=13 maxlength=4 onkeyup=rakammax(this,3000) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">CINSIYET</td><td> ")
        str.AppendLine(" <select size=""1"" name=t8 >")
        str.AppendLine(" <option>SEÇİNİZ</option>")
        str.AppendLine(" <option value=""BAY"" >BAY </option>")
        str.AppendLine(" <option value=""BAYAN"">BAYAN</option>")
        str.AppendLine(" ")
        str.AppendLine(" </select> </td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">SAGLIK DURUMU</td><td>")
        str.AppendLine(" <input type=text name=t9 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">BABA ADI</td><td>")
        str.AppendLine(" <input type=text name=t10 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">ANA ADI</td><td>")
        str.AppendLine(" <input type=text name=t11 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        ' The TC number field is filtered by rakamla, so only digits can remain in it.
        str.AppendLine("<tr> <td width=""298"" align=""right"">TCKIMLIK NO</td><td>")
        ' This input carries a single maxlength of 11.
        str.AppendLine(" <input type=text name=t12 size=50 maxlength=11 onkeyup=rakamla(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">ASKERLIK DURUMU</td><td> ")
        ' Its placeholder option is preselected, and since kontrol does not test t13, that
        ' placeholder text is posted if the user leaves it unchanged.
        str.AppendLine(" <select size=""1"" name=t13>")
        str.AppendLine(" <option selected>SEÇİNİZ</option>")
        str.AppendLine(" <option value=""YAPTI"">YAPTI</option>")
        str.AppendLine(" <option value=""YAPMADI"">YAPMADI</option>")
        str.AppendLine(" </select></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">ASKERLİK ŞUBESİ</td><td> ")
        str.AppendLine(" <input type=text name=t14 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">LISANS ÜNİVERSİTE</td><td> ")
        str.AppendLine(" <input type=text name=t15 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">LISANS FAKULTE</td><td> ")
        str.AppendLine(" <input type=text name=t16 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">LISANS BÖLÜM</td><td> ")
        str.AppendLine(" <input type=text name=t17 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">LISANS MEZUNİYET TARİHİ</td><td> ")
        str.AppendLine(" GÜN")
        ' The graduation date uses the same 31, 12 and 3000 caps as the birth date.
        str.AppendLine(" <input type=text name=t18 size=5 maxlength=2 onkeyup=rakammax(this,31) >AY&nbsp;&nbsp;&nbsp;")
        str.AppendLine(" <input type=text name=t19 size=5 maxlength=2 onkeyup=rakammax(this,12) >YIL&nbsp;&nbsp;")
        str.AppendLine(" <input type=text name=t20 size=13 maxlength=4 onkeyup=rakammax(this,3000) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">LISANS MEZUNİYET NOTU</td><td> ")
        ' The grade and score fields use rakamlanokta, so a decimal comma is accepted and stored
        ' as a dot.
        str.AppendLine(" <input type=text name=t21 maxlength=50 size=50 onkeyup=rakamlanokta(this) ></td></tr> ")
        str.AppendLine(" <tr> <td width=""298"" align=""right"">&nbsp;</td><td> ")
        str.AppendLine(" <p class=""MsoNormal"" style=""text-autospace: none; margin-top: 0; margin-bottom: 0"">")
        ' The explanatory notes sit in their own row behind an empty label cell.
        str.AppendLine(" <b>LİSANS MEZUNİYET NOTU HER İKİSİ DE VARSA YÜZLÜK SİSTEM NOTUNU ")
        str.AppendLine(" GİRİNİZ.</b></p>")
        str.AppendLine(" <p class=""MsoNormal"" style=""text-autospace: none; margin-top: 0; margin-bottom: 0"">")
        str.AppendLine(" <b>(4'lük sistemdeki notlar YÖK dönüşüm tablosuna göre enstitü ")
        str.AppendLine(" tarafından değiştirilecektir.)</b></td></tr>")
        str.AppendLine(" <tr> <td width=""298"" align=""right"">ALES SAYISAL NOTU</td><td> ")
        str.AppendLine(" <input type=text name=t22 maxlength=50 size=50 onkeyup=rakamlanokta(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">ALES SÖZEL NOTU</td><td> ")
        str.AppendLine(" <input type=text name=t23 maxlength=50 size=50 onkeyup=rakamlanokta(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">ALES EŞİT AĞIRLIKLI NOTU</td><td> ")
        str.AppendLine(" <p style=""margin-top: 0; margin-bottom: 0""> ")
        str.AppendLine(" <input type=text name=t24 maxlength=50 size=50 onkeyup=rakamlanokta(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">ÜDS NOTU</td><td> ")
        str.AppendLine(" <input type=text name=t25 maxlength=50 size=50 onkeyup=rakamlanokta(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">KPDS NOTU </td><td> ")
        str.AppendLine(" <input type=text name=t26 maxlength=50 size=50 onkeyup=rakamlanokta(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">DİĞER YABANCI DİL&nbsp; NOTU</td><td> ")
        str.AppendLine(" <input type=text name=t27 maxlength=50 size=50 onkeyup=rakamlanokta(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">KANGRUBU</td><td>")
        str.AppendLine(" <input type=text name=t28 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">UYRUĞU</td><td>")
        str.AppendLine(" <input type=text name=t29 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">NÜFUS İLİ</td><td>")
        str.AppendLine(" <input type=text name=t30 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">NÜFUS MAHALLE KÖY</td><td>")
        str.AppendLine(" <input type=text name=t31 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">NÜFUS İLÇE</td><td>")
        str.AppendLine(" <input type=text name=t32 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">AİLE SIRA NO</td><td>")
        str.AppendLine(" <input type=text name=t33 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">CİLT NO</td><td>")
        str.AppendLine(" <input type=text name=t34 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">SIRA NO</td><td>")
        str.AppendLine(" <input type=text name=t35 maxlength=50 size=50 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">EV ADRESİ SATIR1</td><td> ")
        ' This line ends by opening the next row, so the following line starts directly with that
        ' row's label cell.
        str.AppendLine(" <input type=text name=t36 maxlength=50 size=60 onchange=""ucase(this)"" ></td></tr> <tr> ")
        str.AppendLine("<td width=""298"" align=""right"">EV ADRESİ SATIR2</td><td> ")
        str.AppendLine("<input type=text name=t37 maxlength=50 size=60 onchange=""ucase(this)"" ></td></tr> <tr> ")
        str.AppendLine(" <td width=""298"" align=""right"">EV ADRESİ SATIR3</td><td> ")
        str.AppendLine(" <input type=text name=t38 maxlength=50 size=60 onchange=""ucase(this)""></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">EV ADRESİ İLİ</td><td>")
        str.AppendLine(" <input type=text name=t39 maxlength=50 size=60 onchange=""ucase(this)"" ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">EV ADRESİ İLÇESİ</td><td> ")
        str.AppendLine(" <input type=text name=t40 maxlength=50 size=60 onchange=""ucase(this)"" ></td></tr> ")
        str.AppendLine("<tr> <td width=""298"" align=""right"">EV TELEFONU</td><td> ")
        ' The phone fields keep only digits and spaces, through rakamlabosluk.
        str.AppendLine(" <input type=text name=t41 maxlength=50 size=60 onkeyup=rakamlabosluk(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">GSM</td><td>")
        str.AppendLine(" <input type=text name=t42 maxlength=50 size=60 onkeyup=rakamlabosluk(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">EMAIL</td><td>")
        ' email() cleans this field on every key release, so disallowed characters disappear as
        ' the user types them.
        str.AppendLine(" <input type=text name=t43 maxlength=50 size=50 onkeyup=email(this) ></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">BAŞVURU YAPILAN ANABİLİM DALI</td><td>")
        ' Each option's value equals its label text, and that text is what gets posted for t44.
        str.AppendLine(" <select size=""1"" name=t44 style=""width: 368; height: 21"">")
        str.AppendLine(" <option>SEÇİNİZ</option>")
        str.AppendLine(" <option value=""COĞRAFYA (TEZLİ)"">COĞRAFYA (TEZLİ)</option>")
        str.AppendLine(" <option value=""İŞLETME (TEZSİZ)"">İŞLETME (TEZSİZ)</option>")
        str.AppendLine(" <option value=""İŞLETME BİLİMSEL HAZIRLIK"">İŞLETME BİLİMSEL HAZIRLIK</option>")
        str.AppendLine(" <option value=""İKTİSAT(TEZLİ YÜKSEK LİSANS)"")>İKTİSAT(TEZLİ YÜKSEK LİSANS)</option>")
        str.AppendLine(" <option value=""İŞLETME(TEZLİ YÜKSEK LİSANS)"">İŞLETME(TEZLİ YÜKSEK LİSANS)</option>")
        str.AppendLine(" <option value=""KAMU YÖNETİMİ(TEZLİ YÜKSEK LİSANS)"">KAMU YÖNETİMİ(TEZLİ YÜKSEK LİSANS)</option>")
        str.AppendLine(" </select></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"" height=""27"">BİLGİ GİRİŞ TARIHİ</td>")
        str.AppendLine(" <td height=""27"">")
        str.AppendLine(" <p style=""margin-top: 0; margin-bottom: 0"">GÜN ")
        ' The entry date uses the same day, month and year caps as the other date rows.
        str.AppendLine(" <input type=text name=t45 size=5 maxlength=2 onkeyup=rakammax(this,31) >AY&nbsp;&nbsp;&nbsp;")
        str.AppendLine(" <input type=text name=t46 size=5 maxlength=2 onkeyup=rakammax(this,12) >YIL&nbsp;&nbsp;")
        str.AppendLine(" <input type=text name=t47 size=13 maxlength=4 onkeyup=rakammax(this,3000) ></td></tr>")
        ' Rows that hold only text have no input and post nothing.
        str.AppendLine("<tr> <td width=""298"" align=""right"">TESLIM ALAN</td><td>")
        str.AppendLine(" <b>")
        str.AppendLine(" <font color=""#000080"">ENSTİTÜ TARAFINDAN DOLDURULACAKTIR</font></b></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">BAŞVURU TÜRÜ</td><td>")
        ' t48 has a single option, so it always carries that value and always passes its kontrol
        ' check.
        str.AppendLine(" <select size=""1"" name=t48>")
        str.AppendLine(" <option value=""YÜKSEK LİSANS"">YÜKSEK LİSANS</option>")
        str.AppendLine(" </select></td></tr>")
        str.AppendLine("<tr> <td width=""298"" align=""right"">")
        ' Because onclick returns the result of kontrol(), a false result blocks the button's
        ' default submit action.
        str.AppendLine(" <input type=""submit"" value=""Gönder"" name=""B1"" onclick=""return kontrol()""></td><td>")
        str.AppendLine(" <p style=""margin-top: 0; margin-bottom: 0"">&nbsp;<b><font color=""#000080"">NOT:</font><font color=""#FF0000"">ASKERLİK ")
        str.AppendLine(" TECİL İŞLEMLERİ ENSTİTÜ TARAFINDAN </font></b></p>")
        str.AppendLine(" <p style=""margin-top: 0; margin-bottom: 0""><b><font color=""#FF0000"">11-15 EKİM 2010 TARİHLERİ ARASINDA YAPILACAKTIR</font></b></td></tr>")
        str.AppendLine("</table>")
        ' These fifteen empty paragraphs add vertical space below the form table.
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        str.AppendLine("<p>&nbsp;</p>")
        ' A second table with one row of non-breaking spaces keeps blank space inside the form.
        str.AppendLine("<table border=""0"" width=""100%"" id=""table2"">")
        str.AppendLine("<tr> <td width=""298"" align=""right"">")
        str.AppendLine(" &nbsp;</td><td>")
        str.AppendLine(" &nbsp;</td></tr>")
        str.AppendLine("</table>")
        str.AppendLine("")
        str.AppendLine("</form>")
        str.AppendLine("</body>")
        str.AppendLine("</html>")
        str.AppendLine("")

        ' Assigning Text replaces the whole content of the box instead of inserting at the caret.
        RichTextBox1.Text = str.ToString()
    End Sub


    ''' <summary>
    ''' Emits a bare HTML document skeleton with an empty title and an empty body.
    ''' </summary>
    Sub iw()

        Dim str As StringBuilder = New StringBuilder
        str.AppendLine("<!DOCTYPE html>")
        str.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        str.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        str.AppendLine("<head>")
        str.AppendLine(" <title> </title>")
        str.AppendLine(" <meta charset=""utf-8"" />")
        str.AppendLine("</head>")
        str.AppendLine("")
        str.AppendLine("<body>")
        str.AppendLine("")
        str.AppendLine("</body>")
        str.AppendLine("</html>")


        RichTextBox1.Text = str.ToString()
    End Sub

    Sub JAVASCRIPT_javascript_alternative()
        'Tarayıcı tarafından tanınmayan elemandır.Tarayıcı tarafından tanındığı takdirde,içerisine yazılan script kodları gizleyerek çalışmayacaktır.
        Dim str As StringBuilder = New StringBuilder
        ' Append adds no line break, so the box ends up holding just this empty tag pair.
        str.Append("<noscript></noscript>")
        RichTextBox1.Text = str.ToString()
    End Sub

    Sub JAVASCRIPT_javascript_tag()
        'Script kodlarının yazıldığı tag dır.Sayfanın herhangi bir yerinde birden fazla kullanılabilir
        Dim str As StringBuilder = New StringBuilder
        ' The quotes are doubled in the VB literal so that the output reads
        ' type="text/javascript".
        str.Append("<script type=""text/javascript""></script>")
        RichTextBox1.Text = str.ToString()
    End Sub

    ''' <summary>
    ''' Each LIST method writes one empty list tag pair with no trailing line break, replacing the
    ''' box content.
    ''' </summary>
    Sub LIST_defination_list()
        Dim str As StringBuilder = New StringBuilder
        ' A dl element wraps the term and description pairs that the dt and dd methods produce.
        str.Append("<dl></dl>")
        RichTextBox1.Text = str.ToString()
    End Sub

    Sub LIST_defination_term()
        Dim str As StringBuilder = New StringBuilder
        str.Append("<dt></dt>")
        RichTextBox1.Text = str.ToString()
    End Sub

    Sub LIST_defination_text()
        Dim str As StringBuilder = New StringBuilder
        str.Append("<dd></dd>")
        RichTextBox1.Text = str.ToString()
    End Sub

    Sub LIST_list_Enumaration()
        Dim str As StringBuilder = New StringBuilder
        ' type="I" numbers the items with uppercase Roman numerals.
        str.Append("<ol type=""I""></ol>")
        RichTextBox1.Text = str.ToString()
    End Sub

    Sub LIST_list_items()
        Dim str As StringBuilder = New StringBuilder
        str.Append("<li></li>")
        RichTextBox1.Text = str.ToString()
    End Sub

    Sub LIST_list_numaration()
        Dim str As StringBuilder = New StringBuilder
        ' Without a type attribute, an ol numbers its items with decimal numbers.
        str.Append("<ol></ol>")
        RichTextBox1.Text = str.ToString()
    End Sub


    Sub LIST_list_numarationABC()
        Dim str As StringBuilder = New StringBuilder
        ' type="A" labels the items with uppercase letters.
        str.Append("<ol type=""A""></ol>")
        RichTextBox1.Text = str.ToString()
    End Sub

    Sub LIST_list_round_bullet_point()
        Dim str As StringBuilder = New StringBuilder
        ' type="circle" asks the browser for hollow round bullets.
        str.Append("<ul type=""circle""></ul>")
        RichTextBox1.Text = str.ToString()
    End Sub


    Sub LIST_list_square_bullet_point()
        Dim str As StringBuilder = New StringBuilder
        ' type="square" asks the browser for square bullets.
        str.Append("<ul type=""square""></ul>")
        RichTextBox1.Text = str.ToString()
    End Sub

    Sub LIST_list_unordered()
        Dim str As StringBuilder = New StringBuilder
        ' Without a type attribute, a ul uses the browser's default bullet.
        str.Append("<ul></ul>")
        RichTextBox1.Text = str.ToString()
    End Sub


End Class
