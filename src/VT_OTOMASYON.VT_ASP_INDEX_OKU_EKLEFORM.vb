Imports System.Text
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the static index.html entry form for the Access site. It writes one text input per
    ''' field name, taken from the first column of DG1_ALANLAR, and the form posts to ekleform.asp.
    ''' Field names go in unchanged, both as input names and as JavaScript property names in
    ''' kontrol, so each name has to work in both places. The table name becomes the page title.
    ''' </summary>
    Public Function VT_ASP_index_html() As String
        ' LISTE1 keeps grid order, and that order sets the order of the inputs and of the kontrol
        ' checks. So the first empty field in grid order is the one that gets focus.
        Dim LISTE1 As New ArrayList
        For Each satır As DataGridViewRow In DG1_ALANLAR.Rows
            LISTE1.Add(satır.Cells(0).Value)
        Next
        Dim SB As New StringBuilder

        SB.AppendLine("<html>")
        SB.AppendLine("")
        SB.AppendLine("<head>")
        SB.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
        SB.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
        SB.AppendLine("<title>" & TB3_TABLOADI.Text & "</title>")
        SB.AppendLine("<style type=""text/css"">.style1 {text-align: right;}</style><div class=""style1"" style=""width: 800px"">")
        SB.AppendLine("</head>")
        SB.AppendLine("")
        SB.AppendLine("<body>")
        SB.AppendLine("<script>")
        ' rakamla drops every character that is not a digit. Each offending character is removed
        ' at all its occurrences at once through split/join. For example, "12a3a" at i=2 loses
        ' both "a"s and becomes "123".
        SB.AppendLine("function rakamla(ben){")
        SB.AppendLine("for(i=0;i<ben.value.length;i++){")
        SB.AppendLine("if(""0123456789"".indexOf(ben.value.charAt(i))==-1)")
        SB.AppendLine("ben.value=ben.value.split(ben.value.charAt(i)).join("""");")
        SB.AppendLine("}")
        SB.AppendLine("}")

        ' Works like rakamla, except that the allowed set also contains a space, so spaces
        ' survive.
        SB.AppendLine("function rakamla_bosluk(ben)")
        SB.AppendLine("{")
        SB.AppendLine("for(i=0;i<ben.value.length;i++){")
        SB.AppendLine("if(""0123456789 "".indexOf(ben.value.charAt(i))==-1)")
        SB.AppendLine("ben.value=ben.value.split(ben.value.charAt(i)).join("""");")
        SB.AppendLine("}")
        SB.AppendLine("ben.value=ben.value.split("" "").join("" "");")
        SB.AppendLine("}")

        ' rakammax strips non-digits in place. Once i passes the end, charAt returns "", which
        ' indexOf finds at position 0, so the while loop stops there. The field is then cleared if
        ' its number exceeds buyuk. For example, with buyuk 100, "1a50" becomes "150" and is then
        ' emptied.
        SB.AppendLine("function rakammax(ben,buyuk){")
        SB.AppendLine("for(i=0;i<ben.value.length;i++) {")
        SB.AppendLine("while((""0123456789"").indexOf(ben.value.charAt(i))==-1){")
        SB.AppendLine("ben.value=ben.value.replace(ben.value.charAt(i),"""");")
        SB.AppendLine("}")
        SB.AppendLine("}")
        SB.AppendLine("if (ben.value>buyuk) ben.value=""""")
        SB.AppendLine("}")

        ' Maps dotted "i" to "İ" and dotless "ı" to "I" before toUpperCase, so Turkish casing
        ' holds. "istanbul" becomes "İSTANBUL" rather than "ISTANBUL". Every generated input calls
        ' this on blur.
        SB.AppendLine("function ucase(ben){")
        SB.AppendLine("ben.value=ben.value.split(""i"").join(""İ"");")
        SB.AppendLine("ben.value=ben.value.split(""ı"").join(""I"");")
        SB.AppendLine("ben.value=ben.value.toUpperCase();")
        SB.AppendLine("}")

        ' s1 is a list of character pairs. The loop steps by two and replaces each even-position
        ' character with the one after it: "Ğ" becomes "g", "ç" becomes "c", and "/", "+", ",",
        ' "*" and "#" become a space. Spaces and backslashes are then removed, so those symbols
        ' disappear altogether, and the result is lowercased.
        SB.AppendLine("function email(ben){")
        SB.AppendLine("var s1 = ""ĞgğgÜuüuŞsşsıiÖoöoÇcçc/ + , * # "";")
        SB.AppendLine("for (var i = 0; i < s1.length; i+=2)")
        SB.AppendLine("ben.value=ben.value.split(s1.charAt(i)).join(s1.charAt(i+1));")
        SB.AppendLine("ben.value=ben.value.split("" "").join("""");")
        SB.AppendLine("ben.value=ben.value.split(""\\"").join("""");")
        SB.AppendLine("ben.value=ben.value.toLowerCase();")
        SB.AppendLine("}")

        ' The form's onsubmit returns this result, so choosing Cancel in the confirm box stops the
        ' post.
        SB.AppendLine("function kaydet(){")
        SB.AppendLine("//onsubmit=""return kaydet()""")
        SB.AppendLine("cevap=confirm(""BİLGİLERİNİZ KAYDEDİLECEKTİR..."");")
        SB.AppendLine("if (cevap==false) return false;")
        SB.AppendLine("return true;")
        SB.AppendLine("}")


        ' Only "DİĞER" and "EVET" show ben and empty it. Every other value hides ben and sets it
        ' to "-", so a hidden field never stays empty.
        SB.AppendLine("function gizli(secim,ben){")
        SB.AppendLine("if (secim.value!=""DİĞER"") {ben.style.visibility='hidden';ben.value=""-"";}")
        SB.AppendLine("if (secim.value==""DİĞER"") {ben.style.visibility='visible';ben.value="""";}")
        SB.AppendLine("if (secim.value==""EVET"") {ben.style.visibility='visible';ben.value="""";}")
        SB.AppendLine("if (secim.value==""HAYIR""){ben.style.visibility='hidden';ben.value=""-"";}")
        SB.AppendLine("}")

        SB.AppendLine("function kontrol(){")
        ' One check is emitted per field, in grid order. The first empty field receives focus and
        ' makes kontrol return false.
        For Each nesne In LISTE1 : SB.AppendLine("if (dosya." & nesne & ".value=="""") {dosya." & nesne & ".focus();return false;}")
        Next
        SB.AppendLine("return true;")
        SB.AppendLine("}")
        SB.AppendLine("</script>")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("<form method=""post"" name=""dosya"" id=""dosya"" action=""ekleform.asp"" onsubmit=""return kaydet()"">")
        ' Each row is the field name as label, then an input named after the field. The browser
        ' limit is 50 characters, while VT_ASP_TABLE declares the columns as TEXT(64).
        For Each nesne In LISTE1 : SB.AppendLine("" & nesne & "<input type=""text"" name=""" & nesne & """maxlength=""50"" Style = ""width:400px"" onblur=ucase(this)><br>")
        Next

        SB.AppendLine("<center><br>")
        ' The button's onclick runs kontrol before the form's onsubmit runs kaydet. So the confirm
        ' box appears only once every field is filled, and a false result cancels the submit.
        SB.AppendLine("<input type=""submit"" value=""KAYDET"" name=""B1"" onclick=""return kontrol()"">")
        SB.AppendLine("</form></body></html>")
        SB.AppendLine("")
        SB.AppendLine("")
        Return SB.ToString
    End Function
    '************************************************************************************************************************
    Public Function VT_ASP_oku_asp() As String
        ' Generates oku.asp. The page shows a password form until the posted T1 matches one of two
        ' fixed values. After that it opens the .mdb beside the page and writes every column and
        ' row of the table as an HTML table.
        Dim LISTE1 As New ArrayList
        For Each satır As DataGridViewRow In DG1_ALANLAR.Rows
            LISTE1.Add(satır.Cells(0).Value)
        Next

        Dim SB As New StringBuilder
        SB.AppendLine("<% if request.form(""T1"")<>""12"" and request.form(""T1"")<>""121212"" then %>")
        SB.AppendLine("<form method=post>")
        SB.AppendLine("<br><br><br><br><br><br><br>")
        SB.AppendLine("<p><b><center><font color='RED'>Bilgileri okumak için şifreyi giriniz...</CENTER>")
        SB.AppendLine("<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>")
        SB.AppendLine("<input type='submit' value='Gönder' name='B1'></center>")
        SB.AppendLine("<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>")
        SB.AppendLine("</form>")
        SB.AppendLine("<% else ")
        SB.AppendLine("Set conn = Server.CreateObject(""ADODB.Connection"")")
        ' The chosen provider is written as live code and the other as a REM line, so it can be
        ' switched by hand in the page. If the combo text matches neither entry, no Provider line
        ' is written.
        If CB2_ASPMDB_PROVIDER.Text = "Provider=Microsoft.ACE.OLEDB.12.0" Then
            SB.AppendLine("conn.Provider = ""Microsoft.ACE.OLEDB.12.0""")
            SB.AppendLine("REM conn.Provider = ""Microsoft.JET.OLEDB.4.0""")
        ElseIf CB2_ASPMDB_PROVIDER.Text = "Provider=Microsoft.JET.OLEDB.4.0" Then
            SB.AppendLine("REM conn.Provider = ""Microsoft.ACE.OLEDB.12.0""")
            SB.AppendLine("conn.Provider = ""Microsoft.JET.OLEDB.4.0""")
        End If
        ' The path is the page's own folder plus TB2_DATABASE & ".mdb", the same file name
        ' VT_ASP_SAVE_MDB creates. The database therefore has to sit beside the pages.
        SB.AppendLine("conn.Open (Server.MapPath(""."") & ""\" & TB2_DATABASE.Text & ".mdb"")")
        SB.AppendLine("Set rs = Server.CreateObject(""ADODB.recordset"")")
        ' The table name is bracketed so names containing spaces still work.
        SB.AppendLine("rs.Open ""Select * from [" & TB3_TABLOADI.Text & "]"", conn")
        SB.AppendLine("Response.Write( ""<table border='1' width='100%' cellspacing='0'bordercolor='0'>"")")
        SB.AppendLine("Response.Write(""<tr>"")")
        SB.AppendLine("for each x in rs.Fields")
        SB.AppendLine("Response.Write (""<td> "" & x.name &""</td>"")")
        SB.AppendLine("next")
        SB.AppendLine("Response.Write(""</tr>"")")
        SB.AppendLine("do until rs.EOF")
        SB.AppendLine("Response.Write(""<tr>"")")
        SB.AppendLine("for each x in rs.Fields")
        ' Appending "" turns a Null field into an empty string before HTMLEncode sees it.
        SB.AppendLine("Response.Write (""<td> "" & Server.HTMLEncode(x.value & """") &""</td>"")")
        SB.AppendLine("next")
        SB.AppendLine("Response.Write(""</tr>"")")
        SB.AppendLine("rs.MoveNext")
        SB.AppendLine("loop")
        SB.AppendLine("Response.Write(""</table>"")")
        SB.AppendLine("rs.close")
        SB.AppendLine("conn.close")
        SB.AppendLine("Response.Write( ""<a href="" & ""."" & "">"" & ""Ana sayfaya Dön"" & ""</a><BR>"" & ""<BR>"")")
        ' Response.end stops the script here, so nothing after the table is sent.
        SB.AppendLine("Response.end")
        SB.AppendLine("end if %>")
        Return SB.ToString
    End Function
    '************************************************************************************************************************
    Public Function VT_ASP_TABLE() As String
        ' Builds Access DDL. The first grid field becomes the TEXT(64) primary key, every other
        ' field becomes TEXT(64), and ZAMAN9 is added last to hold the timestamp that ekleform.asp
        ' writes. For example, table KISI with fields AD and SOYAD gives CREATE TABLE [KISI]( [AD]
        ' TEXT(64) PRIMARY KEY ,[SOYAD] TEXT(64) ,[ZAMAN9] TEXT(64) ). With an empty grid, ZAMAN9
        ' is the only column and the key.
        Dim LISTE1 As New ArrayList
        For Each satır As DataGridViewRow In DG1_ALANLAR.Rows
            LISTE1.Add(satır.Cells(0).Value)
        Next
        LISTE1.Add("ZAMAN9")
        Dim SB As New StringBuilder

        SB.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        SB.AppendLine("[" & LISTE1(0) & "]" & " TEXT(64) PRIMARY KEY")
        For Each nesne As String In LISTE1
            ' IndexOf returns the first match, so a later entry with the same name as the first
            ' field is skipped as well.
            If LISTE1.IndexOf(nesne) <> 0 Then
                SB.AppendLine(",[" & nesne & "]  TEXT(64)")
            End If
        Next
        SB.AppendLine(")")
        Return SB.ToString
    End Function
    '************************************************************************************************************************
    Public Function VT_ASP_ekleform_asp() As String
        ' Generates ekleform.asp. The page builds its INSERT as a string, from field names fixed
        ' at generation time and values read from the posted form.
        Dim LISTE1 As New ArrayList
        For Each satır As DataGridViewRow In DG1_ALANLAR.Rows
            LISTE1.Add(satır.Cells(0).Value)
        Next

        Dim SB As New StringBuilder
        SB.AppendLine("<%")
        SB.AppendLine("Response.Write(""<meta http-equiv=""""Content-Language"""" content=""""tr"""">"")")
        SB.AppendLine("Response.Write(""<meta http-equiv=""""Content-Type"""" content=""""text/html; charset=windows-1254"""">"")")
        SB.AppendLine("Set conn = Server.CreateObject(""ADODB.Connection"")")


        If CB2_ASPMDB_PROVIDER.Text = "Provider=Microsoft.ACE.OLEDB.12.0" Then
            SB.AppendLine("conn.Provider = ""Microsoft.ACE.OLEDB.12.0""")
            SB.AppendLine("REM conn.Provider = ""Microsoft.JET.OLEDB.4.0""")
        ElseIf CB2_ASPMDB_PROVIDER.Text = "Provider=Microsoft.JET.OLEDB.4.0" Then
            SB.AppendLine("REM conn.Provider = ""Microsoft.ACE.OLEDB.12.0""")
            SB.AppendLine("conn.Provider = ""Microsoft.JET.OLEDB.4.0""")
        End If


        SB.AppendLine("conn.Open (Server.MapPath(""."") & ""\" & TB2_DATABASE.Text & ".mdb"")")
        SB.AppendLine("Set rs = Server.CreateObject(""ADODB.recordset"")")
        SB.AppendLine("rs.Open ""Select * from [" & TB3_TABLOADI.Text & "]"", conn")

        ' The column order is the grid fields and then ZAMAN9, the same order VT_ASP_TABLE uses.
        ' For example, this gives INSERT INTO [KISI]([AD],[SOYAD],[ZAMAN9]).
        SB.AppendLine("sql=""INSERT INTO [" & TB3_TABLOADI.Text & "]([" & Join(LISTE1.ToArray, "],[") & "],[ZAMAN9])""")
        ' VBScript names ignore case, so "Sql" and "sql" are the same variable.
        SB.AppendLine("sql= Sql & "" VALUES ("" ")
        For Each nesne In LISTE1
            ' Each value is quoted and followed by a comma; the last comma separates it from the
            ' timestamp. Replace doubles single quotes, so O'Neil is stored through 'O''Neil'.
            SB.AppendLine("sql=sql & ""'"" & Replace(Request.Form(""" & nesne & """), ""'"", ""''"") & ""',""")
        Next
        ' Produces "day / month / year-hh:mm". FormatDateTime with 4 is the 24-hour short time,
        ' and DateAdd with 0 hours leaves Time unchanged.
        SB.AppendLine("KAYIT_ZAMANI = Day(Date) & "" / "" & Month(Date) & "" / "" & Year(Date) & ""-"" & FormatDateTime(DateAdd(""h"", 0, Time), 4)")
        SB.AppendLine("sql=sql & ""'"" & KAYIT_ZAMANI & ""'""")
        SB.AppendLine("sql=sql & "")""")
        ' Errors from here on are not raised. A failed Execute shows up only through err, which
        ' picks the message below.
        SB.AppendLine("on error resume next")
        SB.AppendLine("conn.Execute sql,recaffected")
        SB.AppendLine("if err<>0 then")
        SB.AppendLine("Response.Write(""No update permissions!""& err)")
        SB.AppendLine("else")
        SB.AppendLine("Response.Write(""<br><br><br><br><br><br>"")")
        SB.AppendLine("Response.Write(""<p><center><h3><font color='red'> Bilgiler kaydedildi.Teşekkür Ederiz.</h3>"")")
        SB.AppendLine("Response.Write( ""<a href="" & ""."" & "">"" & ""Ana sayfaya Dön"" & ""</a><BR>"" & ""<BR>"")")
        SB.AppendLine("Response.Write(""<br><br><br><br><br><br>"")")
        SB.AppendLine("end if")
        SB.AppendLine("conn.close")
        SB.AppendLine("%>")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")
        SB.AppendLine("")
        SB.AppendLine("")
        Return SB.ToString
    End Function
    '************************************************************************************************************************
    Public Sub VT_MSSQLSERVER()
        ' Fills the SQL Server choice list. CB1_SQLSERVER_SelectedIndexChanged below reacts to the
        ' selected entry.
        CB1_VBMSSQL.DataSource = New ArrayList({"SQL SERVER VERİ TABANLI YAZILIM HAZIRLAMA", _
                                                    "SQL TABLO"})
        CB1_VBMSSQL.SelectedIndex = 0
    End Sub
    Private Sub CB1_SQLSERVER_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_VBMSSQL.SelectedIndexChanged
        ' Each choice calls its generator twice, once for the text box and once for the clipboard.
        ' RENKLE is applied only to the text box. Clipboard.SetText throws on an empty string.
        If CB1_VBMSSQL.Text = "SQL TABLO" Then RT1_VBMSSQL.Text = SQLSERVER_TABLO() : Clipboard.SetText(SQLSERVER_TABLO())
        If CB1_VBMSSQL.Text = "SQL SERVER VERİ TABANLI YAZILIM HAZIRLAMA" Then RT1_VBMSSQL.Text = SQLSERVER_VERİ_DOSYASI_HAZIRLAMA() : RENKLE(RT1_VBMSSQL) : Clipboard.SetText(SQLSERVER_VERİ_DOSYASI_HAZIRLAMA())
    End Sub
End Class
