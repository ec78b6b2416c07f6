Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Generates up.asp, one page that posts back to itself and branches on the posted KOMUT value:
    ''' EKLE inserts, LİSTELE or empty opens the edit form, GÜNCELLE updates, SİL deletes. The whole
    ''' page sits behind a check on T1. Hidden T1 inputs carry that value on every follow-up post so
    ''' it stays past the gate. CNNDB and TABLO come from the included CNNDB.ASP, and column names
    ''' are read from the table at run time rather than from the grid.
    ''' </summary>
    Function VT_ASP_MSSQL_up_asp() As String

        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("<!--#include file=""CNNDB.ASP""-->")
        SB.AppendLine("")
        SB.AppendLine("<% if request.form(""T1"")<>""121212"" then %>")
        SB.AppendLine("<form method=post>")
        SB.AppendLine("<br><br><br><br><br><br><br>")
        SB.AppendLine("<p><b><center><font color='RED'>Bilgileri okumak için şifreyi giriniz...</CENTER>")
        SB.AppendLine("<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>")
        SB.AppendLine("<input type='submit' value='Gönder' name='B1'></center>")
        SB.AppendLine("<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>")
        SB.AppendLine("</form>")
        SB.AppendLine("<% else %>")
        SB.AppendLine("")
        SB.AppendLine("<!-- KAYIT EKLEME BAŞI-->")
        SB.AppendLine("<% ")
        SB.AppendLine(" ")
        SB.AppendLine(" Set CNN= Server.CreateObject(""ADODB.Connection"")")
        ' This first connection only reads the table's first column name into ALAN1. ALAN1 then
        ' serves as the key for selecting and updating.
        SB.AppendLine(" CNN.open(CNNDB)")
        SB.AppendLine("set RS=Server.CreateObject(""ADODB.Recordset"")")
        ' TABLO already carries its brackets from CNNDB.ASP, so it is appended as is.
        SB.AppendLine("RS.open ""SELECT * FROM "" & TABLO ,CNN")
        SB.AppendLine("ALAN1=RS.FIELDS(0).NAME")
        SB.AppendLine("RS.CLOSE")
        SB.AppendLine(" CNN.Close")
        SB.AppendLine(" Set CNN = Nothing")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("Response.Write(""<meta http-equiv=""""Content-Language"""" content=""""tr"""">"")")
        SB.AppendLine("Response.Write(""<meta http-equiv=""""Content-Type"""" content=""""text/html; charset=windows-1254"""">"")")
        SB.AppendLine("")
        SB.AppendLine("if Request.form(""KOMUT"")=""EKLE"" THEN")
        SB.AppendLine(" Set CNN= Server.CreateObject(""ADODB.Connection"")")
        SB.AppendLine(" CNN.open(CNNDB)")
        SB.AppendLine(" set RS=Server.CreateObject(""ADODB.Recordset"")")
        SB.AppendLine(" RS.open ""SELECT * FROM "" & TABLO, CNN")
        SB.AppendLine("")
        SB.AppendLine("sql=""INSERT INTO ""& TABLO &""(""")
        ' The first field is written without a leading comma and each later one with a comma. This
        ' produces, for example, "INSERT INTO [KISI]([AD],[SOYAD])".
        SB.AppendLine("for each x in rs.Fields")
        SB.AppendLine("if x.name=rs.Fields(0).name then sql=sql & ""["" & x.name & ""]""")
        SB.AppendLine("if x.name<>rs.Fields(0).name then sql=sql &"","" & ""["" & x.name & ""]""")
        SB.AppendLine("next")
        SB.AppendLine("sql=sql &"")""")
        SB.AppendLine("sql=sql & "" VALUES ("" ")
        SB.AppendLine("set CMD=Server.CreateObject(""ADODB.Command"")")
        ' A "?" and its parameter are added in the same loop, so placeholder order always matches
        ' parameter order. 202 and 1 are ADO's adVarWChar and adParamInput. Len+1 keeps the size
        ' at 1 even for an empty value, and & "" turns a missing form field into "".
        SB.AppendLine("for each x in rs.Fields")
        SB.AppendLine("if x.name=rs.Fields(0).name then sql=sql & ""?""")
        SB.AppendLine("if x.name<>rs.Fields(0).name then sql=sql & "","" & ""?""")
        SB.AppendLine("CMD.Parameters.Append CMD.CreateParameter("""", 202, 1, Len(Request.form(x.name) & """") + 1, Request.form(x.name) & """")")
        SB.AppendLine("next")
        SB.AppendLine("sql=sql &"")""")
        SB.AppendLine("")
        ' From here, a failure in the connection, Execute or Close does not stop the page. The
        ' outcome is read from err.
        SB.AppendLine("on error resume next")
        SB.AppendLine("set CMD.ActiveConnection=CNN")
        SB.AppendLine("CMD.CommandText=SQL")
        SB.AppendLine("CMD.Execute")
        SB.AppendLine("CNN.close")
        SB.AppendLine("if err<>0 then")
        SB.AppendLine("response.write(""<br>Kayıt eklenemedi!<BR>"")")
        ' On failure the statement is echoed with its "?" placeholders, not the values.
        SB.AppendLine("response.write(""<br>""&SQL&""<BR>"")")
        SB.AppendLine("else")
        SB.AppendLine("response.write(""<br>KAYIT "" & Server.HTMLEncode(Request.form(ALAN1)) & "" EKLENDİ!<BR>"")")
        SB.AppendLine("end if")
        SB.AppendLine("end if")
        SB.AppendLine("")
        SB.AppendLine("%>")
        SB.AppendLine("<!-- KAYIT EKLEME SONU-->")
        SB.AppendLine("")
        SB.AppendLine("<!-- KAYIT DÜZENLEME BAŞI -->")
        SB.AppendLine("<% ")
        ' An empty KOMUT is the first arrival after the gate. In that case the recordset is not
        ' opened; for LİSTELE, the row whose key equals the posted ALAN1 value is loaded.
        SB.AppendLine("if Request.form(""KOMUT"")=""LİSTELE"" OR Request.form(""KOMUT"")="""" then")
        SB.AppendLine(" Set CNN= Server.CreateObject(""ADODB.Connection"")")
        SB.AppendLine(" CNN.open(CNNDB)")
        SB.AppendLine(" SET rs=Server.CreateObject(""ADODB.Recordset"")")
        ' The key value comes from the input named after ALAN1. This is the name the key button in
        ' each listed row posts under.
        SB.AppendLine("SQL=""SELECT * FROM "" & TABLO & "" WHERE "" & ""["" & ALAN1 & ""]"" & ""="" & ""?""")
        SB.AppendLine("rem SQL=""SELECT * FROM ""& TABLO ")
        SB.AppendLine("set CMD=Server.CreateObject(""ADODB.Command"")")
        SB.AppendLine("set CMD.ActiveConnection=CNN")
        SB.AppendLine("CMD.CommandText=SQL")
        SB.AppendLine("CMD.Parameters.Append CMD.CreateParameter("""", 202, 1, Len(Request.FORM(ALAN1) & """") + 1, Request.FORM(ALAN1) & """")")
        SB.AppendLine("IF Request.form(""KOMUT"")<>"""" THEN rs.open CMD")
        SB.AppendLine("%>")
        SB.AppendLine("")
        ' All buttons share the name KOMUT, so only the clicked button's value is posted, and it
        ' selects the block that runs. TÜM KAYITLAR goes to oku.asp through formaction.
        SB.AppendLine("<form name=""Form1"" method=""POST"" action=""up.asp"">")
        SB.AppendLine("<button name=""KOMUT"" value=""GÜNCELLE"" type=""submit"" formaction=""up.asp"">KAYIT GÜNCELLEME</button>")
        SB.AppendLine("<button name=""KOMUT"" value=""EKLE"" type=""submit"" formaction=""up.asp"">YENİ KAYIT EKLE</button>")
        SB.AppendLine("<button name=""KOMUT"" value=""SİL"" type=""submit"" formaction=""up.asp"">KAYIT SİL</button>")
        SB.AppendLine("<button name=""KOMUT"" value=""LİSTELE"" type=""submit"" formaction=""up.asp"" >KAYIT LİSTELE</button>")
        SB.AppendLine("<button name=""KOMUT"" value=""TÜM KAYITLAR"" type=""submit"" formaction=""oku.asp"" >TÜM KAYITLAR</button>")
        ' T1 is passed on so the next post gets past the gate again.
        SB.AppendLine("<input type=""hidden"" id=""Hidden1"" name=""T1"" value=""<%=request.form(""T1"")%>"">")
        SB.AppendLine("<table>")
        SB.AppendLine("<%for each x in rs.Fields%>")
        SB.AppendLine("<tr>")
        SB.AppendLine("<td><%=x.name%></td>")
        ' Each input is named after its column, so a later post supplies Request.form(x.name) to
        ' the update loop.
        SB.AppendLine("<td><input name=""<%=x.name%>"" value=""<%=Server.HTMLEncode(x.value & """")%>""></td>")
        SB.AppendLine("<%next%>")
        SB.AppendLine("</tr>")
        SB.AppendLine("</table>")
        SB.AppendLine("</form>")
        SB.AppendLine("")
        SB.AppendLine("<% end if %>")
        SB.AppendLine("")
        SB.AppendLine("<!-- KAYIT DÜZENLEME SONU-->")
        SB.AppendLine("")
        SB.AppendLine("<!-- KAYIT GÜNCELLEME BAŞI -->")
        SB.AppendLine("<% ")
        SB.AppendLine("")
        ' An update needs a non-empty key. The row is first opened by key only so its field list
        ' is known.
        SB.AppendLine("if Request.form(""KOMUT"")=""GÜNCELLE"" AND Request.form(ALAN1)<>"""" THEN")
        SB.AppendLine(" Set CNN= Server.CreateObject(""ADODB.Connection"")")
        SB.AppendLine(" CNN.open(CNNDB)")
        SB.AppendLine(" set RS=Server.CreateObject(""ADODB.Recordset"")")
        SB.AppendLine(" set CMD=Server.CreateObject(""ADODB.Command"")")
        SB.AppendLine(" set CMD.ActiveConnection=CNN")
        SB.AppendLine(" CMD.CommandText=""SELECT * FROM ""& TABLO &"" WHERE ""& ""["" & ALAN1 & ""]"" &""=?""")
        SB.AppendLine(" CMD.Parameters.Append CMD.CreateParameter("""", 202, 1, Len(Request.form(ALAN1) & """") + 1, Request.form(ALAN1) & """")")
        SB.AppendLine(" RS.open CMD")
        SB.AppendLine("")
        ' Builds SET [c1]=?, [c2]=? ... WHERE [key]=?. For columns AD and SOYAD with key AD, that
        ' is UPDATE [KISI] SET [AD]=?, [SOYAD]=? WHERE [AD]=?, with parameters AD, SOYAD, AD in
        ' that order.
        SB.AppendLine("sql=""UPDATE ""& TABLO &"" SET """)
        ' A new Command replaces the one used for the SELECT, so its parameters start empty.
        SB.AppendLine("set CMD=Server.CreateObject(""ADODB.Command"")")
        SB.AppendLine("r=0")
        SB.AppendLine("for each x in rs.Fields")
        SB.AppendLine("if r=0 then ")
        SB.AppendLine("sql=sql & ""["" & x.name & ""]"" & ""="" & ""?""")
        SB.AppendLine("r=r+1")
        SB.AppendLine("else")
        SB.AppendLine("SQL=SQL & "", "" & ""["" & x.name & ""]"" & ""="" & ""?""")
        SB.AppendLine("end if")
        SB.AppendLine("CMD.Parameters.Append CMD.CreateParameter("""", 202, 1, Len(Request.form(x.name) & """") + 1, Request.form(x.name) & """")")
        SB.AppendLine("next")
        SB.AppendLine("")
        SB.AppendLine("SQL=SQL & "" WHERE ""& ""["" & ALAN1 & ""]"" &""=?""")
        ' The key parameter is appended last, matching the final "?" in the WHERE clause.
        SB.AppendLine("CMD.Parameters.Append CMD.CreateParameter("""", 202, 1, Len(Request.form(ALAN1) & """") + 1, Request.form(ALAN1) & """")")
        SB.AppendLine("")
        SB.AppendLine("on error resume next")
        SB.AppendLine("set CMD.ActiveConnection=CNN")
        SB.AppendLine("CMD.CommandText=SQL")
        SB.AppendLine("CMD.Execute")
        SB.AppendLine("CNN.close")
        SB.AppendLine("if err<>0 then")
        SB.AppendLine("response.write(""<br>KAYIT GÜNCELLENEMEDİ!<BR>"")")
        SB.AppendLine("else")
        SB.AppendLine("response.write(""<br>KAYIT "" & Server.HTMLEncode(Request.form(ALAN1)) & "" GÜNCELLENDİ!<BR>"")")
        SB.AppendLine("end if")
        SB.AppendLine("end if")
        SB.AppendLine("%>")
        SB.AppendLine("<!-- KAYIT GÜNCELLEME SONU-->")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("<!-- KAYIT SİLME BAŞI-->")
        SB.AppendLine("<% ")
        SB.AppendLine("if Request.form(""KOMUT"")=""SİL"" THEN")
        SB.AppendLine(" Set CNN= Server.CreateObject(""ADODB.Connection"")")
        SB.AppendLine(" CNN.open(CNNDB)")
        SB.AppendLine(" set RS=Server.CreateObject(""ADODB.Recordset"")")
        SB.AppendLine(" RS.open ""SELECT * FROM "" & TABLO, CNN")
        SB.AppendLine("")
        SB.AppendLine("SQL=""DELETE FROM "" & TABLO")
        ' The delete matches on the table's first column, using the value posted under that
        ' column's name.
        SB.AppendLine("SQL=SQL & "" WHERE "" &""["" & Rs.Fields(0).Name &""]""& ""=?""")
        SB.AppendLine("set CMD=Server.CreateObject(""ADODB.Command"")")
        SB.AppendLine("CMD.Parameters.Append CMD.CreateParameter("""", 202, 1, Len(Request.form(Rs.Fields(0).Name) & """") + 1, Request.form(Rs.Fields(0).Name) & """")")
        SB.AppendLine("")
        SB.AppendLine("on error resume next")
        SB.AppendLine("set CMD.ActiveConnection=CNN")
        SB.AppendLine("CMD.CommandText=SQL")
        SB.AppendLine("CMD.Execute")
        SB.AppendLine("if err<>0 then")
        SB.AppendLine("response.write(""<BR>KAYIT SİLİNEMEDİ!<BR>"")")
        SB.AppendLine("else")
        SB.AppendLine("response.write(""<BR>KAYIT "" & Server.HTMLEncode(Request.form(Rs.Fields(0).Name)) & "" SİLİNDİ!<br>"")")
        SB.AppendLine("end if")
        SB.AppendLine("CNN.close")
        SB.AppendLine("end if ")
        SB.AppendLine("%>")
        SB.AppendLine("<!-- KAYIT SİLME SONU-->")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("<!-- KAYIT SEÇME BAŞI-->")
        SB.AppendLine("<% ")
        ' The condition is always true, so after any command the page ends with the full record
        ' list.
        SB.AppendLine("if 1=1 then %>")
        SB.AppendLine("<html>")
        SB.AppendLine("<body>")
        SB.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
        SB.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
        SB.AppendLine("<!-- KAYIT LİSTELEME -->")
        SB.AppendLine("<%")
        SB.AppendLine(" Set CNN= Server.CreateObject(""ADODB.Connection"")")
        SB.AppendLine(" CNN.open(CNNDB)")
        SB.AppendLine(" SET RS=Server.CreateObject(""ADODB.Recordset"")")
        SB.AppendLine(" RS.Open ""Select * from ""& TABLO, CNN")
        SB.AppendLine("%>")
        SB.AppendLine("")
        SB.AppendLine("<%")
        SB.AppendLine("response.write(""KAYITLAR (""& Database &"") veri tabanında ""& TABLO & "" tablosu kayıt seçimi"")")
        SB.AppendLine("%>")
        SB.AppendLine("<table border='1' width='100%' cellspacing='0'bordercolor='0'>")
        SB.AppendLine("<tr>")
        SB.AppendLine("<%")
        SB.AppendLine("for each x in rs.Fields")
        SB.AppendLine("response.write(""<th>"" & ucase(x.name) & ""</th>"")")
        SB.AppendLine("next")
        SB.AppendLine("%>")
        SB.AppendLine("</tr>")
        SB.AppendLine("<% do until rs.EOF %>")
        SB.AppendLine("<tr>")
        ' Each row has its own form carrying KOMUT=LİSTELE and T1. The first cell is a submit
        ' button named after the key column, with the row's key as its value. Clicking it reloads
        ' up.asp in edit mode for that row.
        SB.AppendLine("<form method=""POST"" action=""up.asp"">")
        SB.AppendLine("<input type=""hidden"" id=""KOMUT"" name=""KOMUT"" value=""LİSTELE"">")
        SB.AppendLine("<input type=""hidden"" id=""T1"" name=""T1"" value=""<%=request.form(""T1"")%>""> ")
        SB.AppendLine("<%")
        SB.AppendLine("for each x in rs.Fields")
        SB.AppendLine("if x.name=rs.Fields(0).name then ")
        SB.AppendLine("response.Write(""<td> <input type=""""submit"""" name="""""" & Rs.Fields(0).Name & """""" value="""""" & Server.HTMLEncode(x.value & """") & """"""></td>"")")
        SB.AppendLine("else")
        SB.AppendLine("response.Write(""<td>"" & Server.HTMLEncode(x.value & """") & ""</td>"")")
        SB.AppendLine("end if")
        SB.AppendLine("next")
        SB.AppendLine("%>")
        SB.AppendLine("</form>")
        SB.AppendLine("<%rs.MoveNext%>")
        SB.AppendLine("</tr>")
        SB.AppendLine("<%")
        SB.AppendLine("loop")
        SB.AppendLine("CNN.close")
        SB.AppendLine("%>")
        SB.AppendLine("</table>")
        SB.AppendLine("<% end if %>")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")
        SB.AppendLine("<!-- KAYIT SEÇME SONU-->")
        SB.AppendLine("<% end if %> ")


        Return SB.ToString

    End Function
    ''' <summary>
    ''' Generates the SQL Server oku.asp. It uses the same password gate and table listing as the
    ''' Access version, but takes the connection from CNNDB and the table from TABLO in CNNDB.ASP.
    ''' </summary>
    Function VT_ASP_MSSQL_oku_asp() As String

        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("<!--#include file=""CNNDB.ASP""-->")
        SB.AppendLine("<% ")
        SB.AppendLine("Response.Write(""<meta http-equiv=""""Content-Language"""" content=""""tr"""">"")")
        SB.AppendLine("Response.Write(""<meta http-equiv=""""Content-Type"""" content=""""text/html; charset=windows-1254"""">"")")
        SB.AppendLine("%>")
        SB.AppendLine("")
        SB.AppendLine("<% if request.form(""T1"")<>""12"" and request.form(""T1"")<>""121212"" then %>")
        SB.AppendLine("")
        SB.AppendLine("<form method=post>")
        SB.AppendLine("<br><br><br><br><br><br><br>")
        SB.AppendLine("<p><b><center><font color='RED'>Bilgileri okumak için şifreyi giriniz...</CENTER>")
        SB.AppendLine("<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>")
        SB.AppendLine("<input type='submit' value='Gönder' name='B1'></center>")
        SB.AppendLine("<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>")
        SB.AppendLine("</form>")
        SB.AppendLine("")
        SB.AppendLine("<% else ")
        SB.AppendLine("Set CNN = Server.CreateObject(""ADODB.Connection"")")
        SB.AppendLine("CNN.open(CNNDB)")
        SB.AppendLine("Set rs = Server.CreateObject(""ADODB.recordset"")")
        SB.AppendLine("rs.Open ""Select * from "" & TABLO, CNN")
        SB.AppendLine("Response.Write( ""<table border='1' width='100%' cellspacing='0'bordercolor='0'>"")")
        SB.AppendLine("Response.Write(""<tr>"")")
        SB.AppendLine("for each x in rs.Fields")
        SB.AppendLine("Response.Write (""<td> "" & x.name &""</td>"")")
        SB.AppendLine("next")
        SB.AppendLine("Response.Write(""</tr>"")")
        SB.AppendLine("do until rs.EOF")
        SB.AppendLine("Response.Write(""<tr>"")")
        SB.AppendLine("for each x in rs.Fields")
        SB.AppendLine("Response.Write (""<td> "" & Server.HTMLEncode(x.value & """") &""</td>"")")
        SB.AppendLine("next")
        SB.AppendLine("Response.Write(""</tr>"")")
        SB.AppendLine("rs.MoveNext")
        SB.AppendLine("loop")
        SB.AppendLine("Response.Write(""</table>"")")
        SB.AppendLine("rs.close")
        SB.AppendLine("CNN.close")
        SB.AppendLine("Response.Write( ""<a href="" & ""."" & "">"" & ""Ana sayfaya Dön"" & ""</a><BR>"" & ""<BR>"")")
        SB.AppendLine("Response.end")
        SB.AppendLine("end if %>")

        Return SB.ToString

    End Function
    ''' <summary>
    ''' Generates the SQL Server index.html. It builds a table of label and input rows, one per grid
    ''' field, and posts to ekleform.asp after the kaydet confirmation. There is no emptiness check,
    ''' so empty fields are posted as they are.
    ''' </summary>
    Function VT_ASP_MSSQL_index_html() As String
        Dim VERILER As New ArrayList
        For Each Rw As DataGridViewRow In DG1_ALANLAR.Rows
            VERILER.Add(Rw.Cells(0).Value)
        Next
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<!doctype html>")
        SB.AppendLine("<meta http-equiv=""Content-Language"" content=""tr"">")
        SB.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1254"">")
        SB.AppendLine("")
        SB.AppendLine("<body>")
        SB.AppendLine("<script>")
        SB.AppendLine("function email(ben){")
        ' Chr(34) is a double quote. s1 uses the same character-pair mapping as the Access page's
        ' email function.
        SB.AppendLine("var s1 = " & Chr(34) & "ĞgğgÜuüuŞsşsıiÖoöoÇcçc/ + , * # " & Chr(34) & "; ")
        SB.AppendLine("for (var i = 0; i < s1.length; i+=2)")
        SB.AppendLine("ben.value=ben.value.split(s1.charAt(i)).join(s1.charAt(i+1));")
        SB.AppendLine("ben.value=ben.value.split("" "").join("""");")
        SB.AppendLine("ben.value=ben.value.split(""\\"").join("""");")
        SB.AppendLine("ben.value=ben.value.toLowerCase();")
        SB.AppendLine("}")
        SB.AppendLine("function ucase(ben){")
        SB.AppendLine("ben.value=ben.value.split(""i"").join(""İ"");")
        SB.AppendLine("ben.value=ben.value.split(""ı"").join(""I"");")
        SB.AppendLine("ben.value=ben.value.toUpperCase();")
        SB.AppendLine("}")
        SB.AppendLine("function kaydet(){")
        SB.AppendLine("//onsubmit=" & Chr(34) & "return kaydet()" & Chr(34))
        SB.AppendLine("cevap=confirm(" & Chr(34) & "KAYIT YAPILACAKTIR..." & Chr(34) & ");")
        SB.AppendLine("if (cevap==false) return false;")
        SB.AppendLine("return true;")
        SB.AppendLine("}")
        SB.AppendLine("</script>")
        SB.AppendLine("<form method=" & Chr(34) & "post" & Chr(34) & " name=" & Chr(34) & "dosya" & Chr(34) & " id=" & Chr(34) & "dosya" & Chr(34) & " action=" & Chr(34) & "ekleform.asp" & Chr(34) & " onsubmit=" & Chr(34) & "return kaydet()" & Chr(34) & ">")
        SB.AppendLine("<table border='1' width='100%' cellspacing='0'bordercolor='0'>")
        For Each ALAN In VERILER
            SB.AppendLine("<tr>")
            SB.AppendLine("<td>" & ALAN & "</td>")
            SB.AppendLine("<td><input size=""100"" type=""text"" name=""" & ALAN & """maxlength=""100""  onblur=ucase(this)><br>" & "</td>")
        Next
        SB.AppendLine("</table>")
        SB.AppendLine("<center><br>")
        SB.AppendLine("<input type=""submit"" value=""KAYDET"" name=""B1"">")
        SB.AppendLine("</form></body></html>")
        Return SB.ToString
    End Function
    ''' <summary>
    ''' Generates the SQL Server ekleform.asp. Column names are fixed from the grid at generation
    ''' time, so the page works only while the table keeps those names. Each value goes through a
    ''' parameter, and no timestamp column is added.
    ''' </summary>
    Function VT_ASP_MSSQL_ekleform_asp() As String
        Dim VERILER As New ArrayList
        For Each Rw As DataGridViewRow In DG1_ALANLAR.Rows
            VERILER.Add(Rw.Cells(0).Value)
        Next
        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("<!--#include file=""CNNDB.ASP""-->")
        SB.AppendLine("<%")
        SB.AppendLine("Response.Write(""<meta http-equiv=""""Content-Language"""" content=""""tr"""">"")")
        SB.AppendLine("Response.Write(""<meta http-equiv=""""Content-Type"""" content=""""text/html; charset=windows-1254"""">"")")
        SB.AppendLine("")
        ' TABLO stays a VBScript variable taken from CNNDB.ASP at run time. For fields AD and
        ' SOYAD the generated line is sql="INSERT INTO " & TABLO & "([AD],[SOYAD])".
        SB.AppendLine("sql=" & Chr(34) & "INSERT INTO " & Chr(34) & " & TABLO & " & Chr(34) & "([" & Join(VERILER.ToArray, "],[") & "])" & Chr(34))
        SB.AppendLine("sql=sql & " & Chr(34) & " VALUES (" & Chr(34) & " ")
        SB.AppendLine("set CMD=Server.CreateObject(""ADODB.Command"")")
        Dim i1, t1 As Integer
        t1 = VERILER.Count - 1
        For i1 = 0 To t1
            ' Every field but the last adds "?,", and the last adds "?". With two fields this
            ' gives VALUES (?,?). With an empty grid the loop runs zero times and the statement
            ' ends as ([]) VALUES ().
            If Not i1 = VERILER.Count - 1 Then SB.AppendLine("sql=sql & " & Chr(34) & "?," & Chr(34))
            If i1 = VERILER.Count - 1 Then SB.AppendLine("sql=sql & " & Chr(34) & "?" & Chr(34) & " ")
            SB.AppendLine("CMD.Parameters.Append CMD.CreateParameter("""", 202, 1, Len(Request.Form(""" & VERILER(i1) & """) & """") + 1, Request.Form(""" & VERILER(i1) & """) & """")")
        Next
        SB.AppendLine("sql=sql & " & Chr(34) & ")" & Chr(34))
        SB.AppendLine("")
        ' This is set before the connection opens, so a failure to connect also falls through to
        ' the ERR check.
        SB.AppendLine("ON ERROR RESUME NEXT")
        SB.AppendLine(" Set CNN= Server.CreateObject(""ADODB.Connection"")")
        SB.AppendLine(" CNN.open(CNNDB)")
        SB.AppendLine(" set CMD.ActiveConnection=CNN")
        SB.AppendLine(" CMD.CommandText=SQL")
        SB.AppendLine(" CMD.Execute")
        SB.AppendLine(" CNN.Close")
        SB.AppendLine(" Set CNN = Nothing")
        SB.AppendLine("IF ERR=0 THEN ")
        SB.AppendLine("RESPONSE.WRITE(""<BR>KAYIT BAŞARI İLE KAYDEDİLDİ"")")
        SB.AppendLine("Response.Write( ""<BR><a href="" & ""."" & "">"" & ""Ana sayfaya Dön"" & ""</a><BR>"" & ""<BR>"")")
        SB.AppendLine("ELSE")
        SB.AppendLine("RESPONSE.WRITE(""KAYIT YAPILAMADI!!! ERROR: ""& ERR)")
        SB.AppendLine("END IF")
        SB.AppendLine("%>")
        SB.AppendLine("</body>")
        SB.AppendLine("</html>")

        Return SB.ToString

    End Function
    ''' <summary>
    ''' Generates CNNDB.ASP, which the other SQL Server pages include. The text box values become
    ''' VBScript string literals. CNNDB is assembled at run time as PROVIDER=SQLOLEDB;Data
    ''' Source=...;UID=...;PWD=...;Database=.... TABLO includes its brackets so the pages can append
    ''' it directly.
    ''' </summary>
    Function VT_ASP_MSSQL_CNNDB_ASP() As String
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<%")
        SB.AppendLine("ServerName = " & Chr(34) & TB1_SERVER.Text & Chr(34))
        SB.AppendLine("User = " & Chr(34) & TB4_USER.Text & Chr(34))
        SB.AppendLine("Password = " & Chr(34) & TB5_PWD.Text & Chr(34))
        SB.AppendLine("Database = " & Chr(34) & TB2_DATABASE.Text & Chr(34))
        SB.AppendLine("TABLO=" & Chr(34) & "[" & TB3_TABLOADI.Text & "]" & Chr(34))
        SB.AppendLine("CNNDB =" & Chr(34) & "PROVIDER=SQLOLEDB;Data Source=" & Chr(34) & "&ServerName&" & Chr(34) & ";UID=" & Chr(34) & "&USER&" & Chr(34) & ";PWD=" & Chr(34) & "&Password &" & Chr(34) & ";Database=" & Chr(34) & "&Database")
        SB.AppendLine("%>")
        Return SB.ToString
    End Function
    ''' <summary>
    ''' Binds the list of files and actions for the ASP with SQL Server output and selects the first
    ''' entry.
    ''' </summary>
    Sub VT_ASP_MSSQL()
        CB1_ASPMSSQL.DataSource = New ArrayList(New String() {
            "SQLTABLO.TXT",
            "CNNDB.ASP",
            "ekleform.asp",
            "index.html",
            "oku.asp",
            "up.asp",
            "tabloekle.asp",
            "ASP DİZİNİNE GÖZAT",
            "ASP WEB KAYDET"})

        CB1_ASPMSSQL.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' The provider entries are used in two places. VT_ASP_SAVE_MDB uses them as the
    ''' connection-string prefix, and the ASP generators compare them literally. So an entry has to
    ''' keep exactly this "Provider=..." form.
    ''' </summary>
    Sub VT_ASPMDB()
        CB1_ASPMDB.DataSource = New ArrayList(New String() {
            "SQLTABLO.TXT",
            "ekleform.asp",
            "index.html",
            "oku.asp",
            "up.asp",
            "SAVE MDB",
            "ASP DİZİNİNE GÖZAT",
            "ASP WEB KAYDET"})
        CB1_ASPMDB.SelectedIndex = 0
        CB2_ASPMDB_PROVIDER.DataSource = New ArrayList(New String() {
                                                       "Provider=Microsoft.ACE.OLEDB.12.0",
                                                       "Provider=Microsoft.JET.OLEDB.4.0"})
        CB2_ASPMDB_PROVIDER.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The entry texts are distinct, so one branch at most runs. File entries show generated text
    ''' in RT1_ASPMDB. The last three run an action each time the selection moves onto them.
    ''' </summary>
    Private Sub CB1_ASP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_ASPMDB.SelectedIndexChanged
        If CB1_ASPMDB.Text = "SQLTABLO.TXT" Then RT1_ASPMDB.Text = VT_ASP_TABLE()
        If CB1_ASPMDB.Text = "ekleform.asp" Then RT1_ASPMDB.Text = VT_ASP_ekleform_asp()
        If CB1_ASPMDB.Text = "oku.asp" Then RT1_ASPMDB.Text = VT_ASP_oku_asp()
        If CB1_ASPMDB.Text = "up.asp" Then RT1_ASPMDB.Text = VT_ASP_UP()
        If CB1_ASPMDB.Text = "index.html" Then RT1_ASPMDB.Text = VT_ASP_index_html()
        If CB1_ASPMDB.Text = "SAVE MDB" Then VT_ASP_SAVE_MDB()
        If CB1_ASPMDB.Text = "ASP DİZİNİNE GÖZAT" Then ASP_DİZİNİNE_GÖZAT()
        If CB1_ASPMDB.Text = "ASP WEB KAYDET" Then VT_ASP_WEB_KAYDET()

    End Sub

    ''' <summary>
    ''' Creates the Access database that the ASP pages open (Server.MapPath(".") & "\" & TB2_DATABASE & ".mdb")
    ''' with the SQLTABLO.TXT table, through the provider chosen in CB2_ASPMDB_PROVIDER. Without a folder the
    ''' file is chosen in the save dialog; with one it is TB2_DATABASE & ".mdb" in that folder.
    ''' </summary>
    Public Sub VT_ASP_SAVE_MDB(Optional DIZIN As String = "")
        ' Any failing step is passed over and the next one runs. No error reaches the caller.
        On Error Resume Next
        ' DIZIN must already end with a separator; VT_ASP_WEB_KAYDET passes a folder ending in
        ' "\".
        Dim DOSYA As String = DIZIN & TB2_DATABASE.Text & ".mdb"
        If DIZIN = "" Then
            ' The registry value is the last folder chosen in VT_ASP_WEB_KAYDET, with the startup
            ' folder as the default.
            SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", (Application.StartupPath & "\"))
            SaveFileDialog1.Filter = "mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"
            SaveFileDialog1.FileName = TB2_DATABASE.Text & ".mdb"
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            DOSYA = SaveFileDialog1.FileName
        End If
        ' Catalog.Create does not overwrite an existing file, so the old one is removed first.
        If System.IO.File.Exists(DOSYA) Then System.IO.File.Delete(DOSYA)
        Dim oCatalog As New ADOX.Catalog
        ' Engine Type=5 asks Jet/ACE for the Jet 4.x file format.
        oCatalog.Create(CB2_ASPMDB_PROVIDER.Text & ";Data Source=" & DOSYA & ";Jet OLEDB:Engine Type=5")
        oCatalog = Nothing
        ' A separate OleDb connection then runs the CREATE TABLE from VT_ASP_TABLE on the new,
        ' empty file.
        Dim CNN As New OleDb.OleDbConnection(CB2_ASPMDB_PROVIDER.Text & ";Data Source='" & DOSYA & "'")
        Dim CMD As New OleDb.OleDbCommand(VT_ASP_TABLE(), CNN)
        CNN.Open()
        CMD.ExecuteNonQuery()
        CNN.Close()
        ' Only the interactive path hands the file to Explorer. VT_ASP_WEB_KAYDET opens the folder
        ' itself instead.
        If DIZIN = "" Then Shell("EXPLORER " & DOSYA, AppWinStyle.MaximizedFocus, False, -1)
    End Sub

    Public Sub ASP_DİZİNİNE_GÖZAT()
        ' This opens the last saved ASP folder from the registry, or the startup folder if none is stored.
        Shell("EXPLORER " & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", Application.StartupPath & "\"), AppWinStyle.MaximizedFocus, False, -1)
    End Sub

    ''' <summary>
    ''' Writes the ASP + Access site into a subfolder named after the table: SQLTABLO.TXT, ekleform.asp,
    ''' index.html, oku.asp, up.asp and the database TB2_DATABASE & ".mdb" that the pages open.
    ''' </summary>
    Public Sub VT_ASP_WEB_KAYDET()
        ' Any error jumps to KAYDET_HATA, which closes the open writer and shows the message.
        On Error GoTo KAYDET_HATA
        Dim OKU As System.IO.StreamWriter = Nothing
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", (Application.StartupPath & "\"))
        ' The save dialog serves as a folder picker; only the directory of the result is used.
        SaveFileDialog1.ValidateNames = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        SaveFileDialog1.Title = "VERİ TABANI:   " & TB2_DATABASE.Text & ".mdb TABLO:   " & TB3_TABLOADI.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Only the folder is stored, so later dialogs and ASP_DİZİNİNE_GÖZAT start there.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName))
            ' For example, choosing a file in C:\web with table KISI gives C:\web\KISI\.
            Dim DIZIN As String = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName) & "\" & TB3_TABLOADI.Text & "\"
            ' MkDir creates one level; the parent exists because CheckPathExists is set.
            If Not My.Computer.FileSystem.DirectoryExists(DIZIN) Then MkDir(DIZIN)

            ' False overwrites an existing file. Encoding.Default is the system ANSI code page,
            ' which matches the windows-1254 charset the pages declare when that code page is
            ' 1254.
            OKU = New System.IO.StreamWriter(DIZIN & "SQLTABLO.TXT", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_TABLE())
            OKU.Close()

            OKU = New System.IO.StreamWriter(DIZIN & "ekleform.asp", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_ekleform_asp())
            OKU.Close()

            OKU = New System.IO.StreamWriter(DIZIN & "index.html", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_index_html())
            OKU.Close()

            OKU = New System.IO.StreamWriter(DIZIN & "oku.asp", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_oku_asp())
            OKU.Close()

            OKU = New System.IO.StreamWriter(DIZIN & "up.asp", False, System.Text.Encoding.Default)
            OKU.WriteLine(VT_ASP_UP())
            OKU.Close()

            ' The database is written last, into the same folder, with no dialog. VT_ASP_SAVE_MDB
            ' handles its own errors, so they never reach KAYDET_HATA.
            VT_ASP_SAVE_MDB(DIZIN)
            ' Starting a folder path opens it in Explorer.
            Process.Start(DIZIN)
        End If
        Exit Sub
KAYDET_HATA:
        ' A page whose text fails to build leaves no file open.
        If OKU IsNot Nothing Then OKU.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub

End Class
