Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the field grid with the application-form field list and names the table. Each row
    ''' holds one field name in column 0, and every generator below reads these rows in order. That
    ''' order therefore becomes the column order of the table and of the form. The first row's value
    ''' is copied into the primary key box, so "ÖĞRENCİ NO" becomes the default key that
    ''' tabloekle.php uses.
    ''' </summary>
    Private Sub TABLO00_SBE_BASVURU()

        With DG1_ALANLAR

            TB3_TABLOADI.Text = "SBE BASVURU"

            ' The row template applies only to rows added after it is set, so this has to come
            ' before the Rows.Add calls.
            .RowTemplate.MinimumHeight = 32

            .Columns(0).HeaderText = "SBEBASVURU"
            ' Clearing first means a second call replaces the list instead of appending to it.
            ' Appending would give duplicate names, and so duplicate column names in the generated
            ' SQL.
            .Rows.Clear()


            .Rows.Add("ÖĞRENCİ NO")
            .Rows.Add("BANKA DEKONT NUMARASI")
            .Rows.Add("ADI SOYADI")
            .Rows.Add("DOĞUM YERİ")
            .Rows.Add("DOĞUM TARİHİ")
            .Rows.Add("CİNSİYET")
            .Rows.Add("SAĞLIK DURUMU")
            .Rows.Add("BABA ADI")
            .Rows.Add("ANA ADI")
            .Rows.Add("TC KİMLİK NO")
            .Rows.Add("ASKERLİK DURUMU")
            .Rows.Add("ASKERLİK ŞUBESİ")
            .Rows.Add("LİSANS ÜNİVERSİTE")
            .Rows.Add("LİSANS FAKÜLTE")
            .Rows.Add("LİSANS BÖLÜM")
            .Rows.Add("LİSANS MEZUNİYET TARİHİ")
            .Rows.Add("LİSANS MEZUNİYET NOTU")
            .Rows.Add("ALES SAYISAL NOTU")
            .Rows.Add("ALES SÖZEL NOTU")
            .Rows.Add("ALES EŞİT AĞIRLIKLI NOTU")
            .Rows.Add("ÜDS NOTU")
            .Rows.Add("KPDS NOTU")
            .Rows.Add("DİĞER YABANCİ DİL NOTU")
            .Rows.Add("KAN GRUBU")
            .Rows.Add("UYRUĞU")
            .Rows.Add("NÜFUS İLİ")
            .Rows.Add("NÜFUS MAHALLE KÖY")
            .Rows.Add("NÜFUS İLÇE")
            .Rows.Add("AİLE SIRA NO")
            .Rows.Add("CİLT NO")
            .Rows.Add("SIRA NO")
            .Rows.Add("EV ADRESİ SATIR1")
            .Rows.Add("EV ADRESİ SATIR2")
            .Rows.Add("EV ADRESİ SATIR3")
            .Rows.Add("EV ADRESİ İLİ")
            .Rows.Add("EV ADRESİ ILÇESİ")
            .Rows.Add("EV TELEFONU")
            .Rows.Add("GSM")
            .Rows.Add("EMAİL")
            .Rows.Add("BASVURU YAPILAN ANABİLİM DALI")
            .Rows.Add("BİLGİ GİRİŞ TARİHİ")
            .Rows.Add("TESLİM ALAN")
            .Rows.Add("BASVURU TÜRÜ")
            .Rows.Add("KAYIT ZAMANI")
            ' Item takes the column index and then the row index, so (0, 0) is the first field.
            ' This line has to run after the rows are added.
            TB4_PRIMARY_KEY.Text = .Item(0, 0).Value
            ' Widens the column so that the longest label, such as "BASVURU YAPILAN ANABİLİM
            ' DALI", shows in full.
            .AutoResizeColumns()
        End With

    End Sub
#Region "DG1_ELEMANLARI_KAYDIRMA"
    ''' <summary>
    ''' Moves the selected field one row up by swapping its value with the row above, then moves the
    ''' selection with it, so repeated clicks keep carrying the same field upward. Because the
    ''' generators read rows in order, this reorders the table columns and form inputs. Moving a
    ''' field into row 0 also makes it the key in SQL.TXT, which reads DG(0), but it does not change
    ''' TB4_PRIMARY_KEY.
    ''' </summary>
    Private Sub DG1_HUCRE_YUKARI()
        With DG1_ALANLAR
            ' With no selected cell there is nothing to move.
            If .CurrentCell Is Nothing Then
                Exit Sub
            End If
            ' Row 0 has no row above it; without this check the code would read row index -1.
            If .CurrentRow.Index <= 0 Then
                Exit Sub
            End If
            ' The current value is saved in OGE before it is overwritten, a standard swap. For
            ' example, with row 3 selected, rows 3 and 2 exchange values and the selection moves
            ' to row 2.
            Dim OGE As Object = .CurrentCell.Value
            Dim EB As Object = .Item(0, .CurrentRow.Index - 1).Value
            .CurrentCell.Value = EB
            .Item(0, .CurrentRow.Index - 1).Value = OGE
            ' Reselecting the cell that now holds the moved value lets the next click continue
            ' from there.
            .CurrentCell = .Item(0, .CurrentRow.Index - 1)
        End With
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        DG1_HUCRE_YUKARI()
    End Sub

    ''' <summary>
    ''' Mirror of DG1_HUCRE_YUKARI: it swaps the selected value with the row below and moves the
    ''' selection down.
    ''' </summary>
    Private Sub DG1_HUCRE_ASAGI()
        With DG1_ALANLAR
            If .CurrentCell Is Nothing Then
                Exit Sub
            End If
            ' The last row has no row below it; without this check the code would read an index
            ' one past the end.
            If .CurrentRow.Index = .Rows.Count - 1 Then
                Exit Sub
            End If
            Dim OGE As Object = .CurrentCell.Value
            Dim EB As Object = .Item(0, .CurrentRow.Index + 1).Value
            .CurrentCell.Value = EB
            .Item(0, .CurrentRow.Index + 1).Value = OGE
            .CurrentCell = .Item(0, .CurrentRow.Index + 1)
        End With
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        DG1_HUCRE_ASAGI()
    End Sub
#End Region
    ''' <summary>
    ''' Builds ekleform.php, the page that index.html posts to. It emits an INSERT that names every
    ''' grid field plus ZAMAN, and takes each value from $_POST under the field name with spaces
    ''' changed to underscores. That matches the form, because PHP itself turns spaces in posted
    ''' field names into underscores: the input "ADI SOYADI" arrives as $_POST['ADI_SOYADI'].
    ''' </summary>
    Function VT_MYSQL_EKLEFORM_PHP() As String
        Dim DG As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG.Add(ROW.Cells(0).Value)
        Next

        Dim sb As New System.Text.StringBuilder

        ' cnn.php is written into the same folder by VT_MYSQL_WEB_KAYDET and supplies the
        ' connection variables used on the next lines.
        sb.AppendLine("<?php include 'cnn.php';?>")
        sb.AppendLine("<?php")

        sb.AppendLine("echo ""<meta http-equiv='Content-Language' content='tr'>"";")
        sb.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8'>"";")

        sb.AppendLine("$conn = new mysqli($SERVERNAME, $USERNAME, $USERSIFRE, $VERITABANI);")
        sb.AppendLine("$conn->set_charset(""utf8mb4"");")
        sb.AppendLine("")
        sb.AppendLine("if ($conn->connect_error) {die(""Connection failed: "" . $conn->connect_error);}")
        sb.AppendLine("")
        ' ZAMAN is stored as text in day/month/year-hour:minute form, filling the extra
        ' VARCHAR(255) column that the table scripts add after the grid fields.
        sb.AppendLine("$ZAMAN=date(""d/m/Y-G:i"");")

        Dim sb1 As New ArrayList
        For Each s In DG
            ' Backticks let names containing spaces and Turkish letters, such as `ADI SOYADI`, be
            ' used as MySQL column names.
            sb1.Add("`" & s & "`")
        Next
        sb1.Add("`ZAMAN`")
        ' The $sql string is left open at the end of this line; a PHP double-quoted string may
        ' span lines, so the column list and the VALUES line form one statement.
        sb.AppendLine("$sql=""INSERT INTO `" & TB3_TABLOADI.Text & "`(" & Join(sb1.ToArray, ",") & ")")

        sb1 = New ArrayList
        For Each s In DG
            ' Each entry closes the PHP string, concatenates the escaped posted value and reopens
            ' the string. For "TC KİMLİK NO" it emits '" .
            ' $conn->real_escape_string($_POST['TC_KİMLİK_NO']) . "'.
            sb1.Add("'"" . $conn->real_escape_string($_POST['" & Replace(s, " ", "_") & "']) . ""'")
        Next
        ' PHP interpolates '$ZAMAN' inside the double quotes. This adds a value for the `ZAMAN`
        ' column appended at 135, so n fields give n+1 columns and n+1 values.
        sb.AppendLine("VALUES( " & Join(sb1.ToArray, ",") & ",'$ZAMAN')"";")
        sb.AppendLine("")
        sb.AppendLine("if ($conn->query($sql) === TRUE) {")
        sb.AppendLine("echo ""KAYIT BAŞARI İLE EKLENDİ..."";")
        sb.AppendLine("echo ""<BR><a href='.'>Ana sayfaya dön</a><BR><BR>"";")
        sb.AppendLine("} else {")
        ' Both the statement and the database error are HTML-escaped before echoing, so posted
        ' text cannot become markup on the error page.
        sb.AppendLine("echo ""Error: "" . htmlspecialchars($sql, ENT_QUOTES, 'UTF-8') . ""<br> "" . htmlspecialchars($conn->error, ENT_QUOTES, 'UTF-8');")
        sb.AppendLine("}")

        sb.AppendLine("$conn->close();")
        sb.AppendLine("?>")

        Return sb.ToString

    End Function

    ''' <summary>
    ''' Builds index.html, a form with one labelled text input per grid row that posts to
    ''' ekleform.php. Input names are the raw field names, spaces included; PHP's
    ''' space-to-underscore conversion is what makes them match the keys ekleform.php reads.
    ''' </summary>
    Function VT_MYSQL_INDEX_HTML() As String
        Dim DG As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG.Add(ROW.Cells(0).Value)
        Next

        Dim sb As New System.Text.StringBuilder


        sb.AppendLine("<!doctype html>")
        sb.AppendLine("<html lang=""tr"">")
        sb.AppendLine("<head> <meta charset=""UTF-8""> </head>")
        sb.AppendLine("")
        sb.AppendLine("<body>")
        sb.AppendLine("<script>")
        sb.AppendLine("function email(ben){")
        ' s1 is read in pairs: each character at an even index is replaced by the character after
        ' it. This maps Turkish letters to ASCII and turns / + , * # into spaces, which the next
        ' lines then remove.
        sb.AppendLine("var s1 = ""ĞgğgÜuüuŞsşsıiÖoöoÇcçc/ + , * # ""; ")
        sb.AppendLine("for (var i = 0; i < s1.length; i+=2)")
        sb.AppendLine("ben.value=ben.value.split(s1.charAt(i)).join(s1.charAt(i+1));")
        sb.AppendLine("ben.value=ben.value.split("" "").join("""");")
        sb.AppendLine("ben.value=ben.value.split(""\\\\"").join("""");")
        sb.AppendLine("ben.value=ben.value.toLowerCase();")
        sb.AppendLine("}")
        sb.AppendLine("function ucase(ben){")
        ' Mapping "i" to "İ" before toUpperCase keeps Turkish casing; toUpperCase alone would turn
        ' "istanbul" into "ISTANBUL" instead of "İSTANBUL".
        sb.AppendLine("ben.value=ben.value.split(""i"").join(""İ"");")
        sb.AppendLine("ben.value=ben.value.split(""ı"").join(""I"");")
        sb.AppendLine("ben.value=ben.value.toUpperCase();")
        sb.AppendLine("}")
        sb.AppendLine("function kaydet(){")
        sb.AppendLine("//onsubmit=""return kaydet()""")
        ' confirm returns false on Cancel, and a false result from onsubmit stops the post.
        sb.AppendLine("cevap=confirm(""KAYIT YAPILACAKTIR..."");")
        sb.AppendLine("if (cevap==false) return false;")
        sb.AppendLine("return true;")
        sb.AppendLine("}")
        sb.AppendLine("</script>")
        sb.AppendLine("<form method='post' name='dosya' id='dosya' action='ekleform.php' onsubmit=""return kaydet()"">")
        sb.AppendLine("<table border='1' width='100%' cellspacing='0'bordercolor='0'>")

        For Each s In DG
            sb.AppendLine("<tr>")
            sb.AppendLine("<td>" & s & "</td>")
            ' maxlength 100 matches the VARCHAR(100) columns, and onblur uppercases a value when
            ' the user leaves the field.
            sb.AppendLine("<td><input size=""100"" type=""text"" name=""" & s & """maxlength=""100""  onblur=ucase(this)><br>" & "</td>")
        Next
        sb.AppendLine("</table>")
        sb.AppendLine("<center><br>")
        sb.AppendLine("<input type=""submit"" value=""KAYDET"" name=""B1"">")
        sb.AppendLine("</form></body></html>")

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Builds oku.php. The page shows a password form until the posted T1 equals a fixed value
    ''' written into it, then lists every row of $TABLO as an HTML table. Column headings come from
    ''' the result's field metadata, not from the grid, so they include ZAMAN.
    ''' </summary>
    Function VT_MYSQL_OKU_PHP() As String
        Dim DG As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG.Add(ROW.Cells(0).Value)
        Next
        For i = 0 To DG.Count - 1
            DG(i) = Replace(DG(i), " ", "_")
        Next


        Dim sb As New System.Text.StringBuilder


        sb.AppendLine("<?php include 'cnn.php';?>")
        sb.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
        sb.AppendLine("<?php")
        sb.AppendLine("?>")

        ' When T1 is not posted, the "**" default makes the comparison fail, so the password form
        ' is shown.
        sb.AppendLine("<?php if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1=""**"";};")

        ' The PHP block closes inside the if, so the form markup below is output only in that
        ' branch; "<?php }else{" reopens PHP for the listing.
        sb.AppendLine("if ($T1!=""12""){ ?>")

        sb.AppendLine("<form method=post>")
        sb.AppendLine("<br><br><br><br>")

        sb.AppendLine("<p><b><center><font color='RED'>Bilgileri okumak için şifreyi giriniz...</CENTER>")
        sb.AppendLine("<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>")
        sb.AppendLine("<input type='submit' value='Gönder' name='B1'></center>")
        sb.AppendLine("<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>")
        sb.AppendLine("</form>")
        sb.AppendLine("")
        sb.AppendLine("<?php }else{")
        sb.AppendLine("header('Content-Type: text/html; charset=utf-8');")
        sb.AppendLine("")

        sb.AppendLine("echo ""OKUNAN VERİLER (" & TB3_TABLOADI.Text & ")"";")

        sb.AppendLine("//DERLEYEN VALRITIA VELLEDEX")
        sb.AppendLine("$conn = new mysqli($SERVERNAME, $USERNAME, $USERSIFRE, $VERITABANI);")
        sb.AppendLine("$conn->set_charset('utf8');")
        sb.AppendLine("")
        sb.AppendLine("if ($conn->connect_error) {die(""Connection failed: "" . $conn->connect_error);}")
        sb.AppendLine("")
        ' $TABLO comes from cnn.php, so the page reads whatever table name was in the form when
        ' the files were generated.
        sb.AppendLine("$sql = ""SELECT * FROM `$TABLO`"";")
        sb.AppendLine("$result = mysqli_query($conn, $sql);")
        sb.AppendLine("")

        sb.AppendLine("echo ""<table border='1' width='100%' cellspacing='0'bordercolor='0'>\n"";")
        sb.AppendLine("echo ""<tr>"";")
        sb.AppendLine("")
        ' mysqli_fetch_field walks the column metadata once, giving one heading cell per column.
        ' mysqli_fetch_row then returns each row as a numeric array in the same column order, so
        ' values line up under their headings.
        sb.AppendLine("while ($property = mysqli_fetch_field($result))")
        sb.AppendLine("{")
        sb.AppendLine("echo ""<td>"" . htmlspecialchars((string)$property->name, ENT_QUOTES, 'UTF-8') . ""</td>"";")
        sb.AppendLine("}")

        sb.AppendLine("echo "" </tr>"";")
        sb.AppendLine("while($row = mysqli_fetch_row($result))")
        sb.AppendLine("{")
        sb.AppendLine("echo ""<tr>"";")
        sb.AppendLine("foreach ($row as $eleman) {")
        ' The string cast turns NULL values into empty cells before they are escaped.
        sb.AppendLine("echo ""<td>"" . htmlspecialchars((string)$eleman, ENT_QUOTES, 'UTF-8') . ""</td>"";")
        sb.AppendLine("}")
        sb.AppendLine("echo ""</tr>"";")
        sb.AppendLine("}")
        sb.AppendLine("echo ""</table>"";")

        sb.AppendLine("}?>")

        Return sb.ToString

    End Function


#Region "VT_MYSQL"

    ''' <summary>
    ''' Builds the SQL.TXT script. It drops and recreates the table with every grid field as
    ''' VARCHAR(100), plus ZAMAN, and keys the table on the first grid row. It uses DG(0), not
    ''' TB4_PRIMARY_KEY, so with an empty grid DG(0) throws ArgumentOutOfRangeException.
    ''' </summary>
    Function VT_MYSQL_TABLE() As String
        Dim DG As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG.Add(ROW.Cells(0).Value)
        Next

        Dim sb As New System.Text.StringBuilder

        ' Dropping first lets the script be rerun to replace the table, but any rows already in
        ' the table are lost.
        sb.AppendLine("DROP TABLE IF EXISTS `" & TB3_TABLOADI.Text & "`;")

        sb.AppendLine("CREATE TABLE `" & TB3_TABLOADI.Text & "` (")

        For Each s In DG
            ' The trailing comma is valid here because the ZAMAN and PRIMARY KEY lines always
            ' follow.
            sb.AppendLine("`" & s & "` VARCHAR(100) ,")
        Next
        sb.AppendLine("`ZAMAN` VARCHAR(255),")
        sb.AppendLine("PRIMARY KEY (`" & DG(0) & "`)")

        sb.AppendLine(") ENGINE=myisam DEFAULT CHARSET=utf8;")
        sb.AppendLine("SET autocommit=1;")

        Return sb.ToString

    End Function

    ''' <summary>
    ''' Builds tabloekle.php: a password form until T1 matches a fixed value, then a CREATE TABLE
    ''' for $TABLO from cnn.php. The two ifs have opposite conditions, so exactly one branch runs
    ''' per request.
    ''' </summary>
    Function VT_MYSQL_TABLE_EKLE() As String
        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("<?php include 'cnn.php';?>")
        SB.AppendLine("<?php")
        SB.AppendLine("")
        SB.AppendLine("if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1="""";}")
        SB.AppendLine("echo ""<meta http-equiv='Content-Language' content='tr'>"";")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8'>"";")
        SB.AppendLine("// ŞİFRE SORGULAMA")
        SB.AppendLine("if ($T1!=121212)")
        SB.AppendLine("{ ")
        SB.AppendLine("echo ""<form method=post>"";")
        SB.AppendLine("echo ""<br><br><br><br>"";")

        SB.AppendLine("echo ""<p><b><center><font color='RED'> $TABLO Tablosunu eklemek için yetkili şifresini giriniz...</CENTER>"";")
        SB.AppendLine("echo ""<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>"";")
        SB.AppendLine("echo ""<input type='submit' value='Gönder' name='B1'></center>"";")
        SB.AppendLine("echo ""<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>"";")
        SB.AppendLine("echo ""</form>"";")
        SB.AppendLine("}// ŞİFRE SORGULAMA")
        SB.AppendLine("")
        SB.AppendLine("// TABLO EKLEME")
        SB.AppendLine("if ($T1==121212)")
        SB.AppendLine("{	")
        SB.AppendLine("$conn = new mysqli($SERVERNAME, $USERNAME, $USERSIFRE, $VERITABANI);")
        SB.AppendLine("$conn->set_charset(""utf8mb4"");")
        SB.AppendLine("")
        SB.AppendLine("if ($conn->connect_error) {die(""Connection failed: "" . $conn->connect_error);}")
        SB.AppendLine("")

        Dim DG As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG.Add(ROW.Cells(0).Value)
        Next

        SB.AppendLine("$sql=""CREATE TABLE `$TABLO` (")

        For Each s In DG
            SB.AppendLine("`" & s & "` VARCHAR(100) ,")
        Next

        ' The comma after ZAMAN is written only when a key line follows. With an empty
        ' TB4_PRIMARY_KEY the table gets no primary key and the statement still parses.
        If TB4_PRIMARY_KEY.Text <> "" Then
            SB.AppendLine("`ZAMAN` VARCHAR(255),")
            SB.AppendLine("PRIMARY KEY (`" & TB4_PRIMARY_KEY.Text & "`)")
        Else
            SB.AppendLine("`ZAMAN` VARCHAR(255)")
        End If

        ' There is no DROP here, so if the table already exists the query fails and the page shows
        ' the error branch.
        SB.AppendLine(") ENGINE=myisam DEFAULT CHARSET=utf8"";")
        SB.AppendLine("")
        SB.AppendLine("echo ""<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />"";")
        SB.AppendLine("if ($conn->query($sql) === TRUE) {")
        SB.AppendLine("echo ""$TABLO TABLOSU BAŞARI İLE EKLENDI..."";")
        SB.AppendLine("echo ""<BR><a href='.'> Ana sayfaya Don </a><BR><BR>"";")
        SB.AppendLine("} else {")
        SB.AppendLine("echo ""Error: $sql <br> $conn->error"";")
        SB.AppendLine("}")
        SB.AppendLine("$conn->close();")
        SB.AppendLine("} // TABLO EKLEME")
        SB.AppendLine("")
        SB.AppendLine("?>")
        SB.AppendLine("")
        SB.AppendLine("")

        Return SB.ToString
    End Function

    ''' <summary>
    ''' Uses a save dialog only to pick a folder. It creates a subfolder named after the table,
    ''' writes each generated file into it, then opens that subfolder.
    ''' </summary>
    Private Sub VT_MYSQL_WEB_KAYDET()
        ' Starts in the last folder chosen, stored under HKCU. When no value is stored, it starts
        ' in the application's startup folder.
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_MYSQL", "SaveFileDialog1.FileName", System.Windows.Forms.Application.StartupPath & "\")
        ' Turning off name validation and filling in a placeholder name lets the user accept the
        ' dialog without typing a real file name; only the directory part of FileName is used.
        SaveFileDialog1.ValidateNames = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        SaveFileDialog1.Title = "VERİ TABANI:   " & TB2_DATABASE.Text & "    TABLO:   " & TB3_TABLOADI.Text

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Saved before any file is written, so the next run starts here even if writing fails.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_MYSQL", "SaveFileDialog1.FileName", System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName))

            ' A table named "SBE BASVURU" gives a subfolder "SBE BASVURU\" inside the chosen
            ' folder. The trailing backslash lets the file names below be appended directly.
            Dim outDosya As String = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName) & "\" & TB3_TABLOADI.Text & "\"
            If Not My.Computer.FileSystem.DirectoryExists(outDosya) Then
                MkDir(outDosya)
            End If

            Dim dosyaYaz As IO.StreamWriter = Nothing
            Try
            ' Each writer is opened with append set to False, so a rerun overwrites the earlier
            ' files.
            dosyaYaz = New IO.StreamWriter(outDosya & "SQL.TXT", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_TABLE())
            dosyaYaz.Close()

            dosyaYaz = New IO.StreamWriter(outDosya & ".htaccess", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_HTACCESS())
            dosyaYaz.Close()

            dosyaYaz = New IO.StreamWriter(outDosya & "tabloekle.php", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_TABLE_EKLE())
            dosyaYaz.Close()

            dosyaYaz = New IO.StreamWriter(outDosya & "tablosil.php", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_TABLE_SİL())
            dosyaYaz.Close()

            dosyaYaz = New IO.StreamWriter(outDosya & "index.html", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_INDEX_HTML())
            dosyaYaz.Close()

            dosyaYaz = New IO.StreamWriter(outDosya & "ekleform.php", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_EKLEFORM_PHP())
            dosyaYaz.Close()

            dosyaYaz = New IO.StreamWriter(outDosya & "oku.php", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_OKU_PHP())
            dosyaYaz.Close()

            dosyaYaz = New IO.StreamWriter(outDosya & "up.php", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_UP_PHP())
            dosyaYaz.Close()

            ' cnn.php is the file the other PHP pages include for the connection variables and
            ' $TABLO.
            dosyaYaz = New IO.StreamWriter(outDosya & "cnn.php", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_CNN_PHP())
            dosyaYaz.Close()

            dosyaYaz = New IO.StreamWriter(outDosya & "SQL_EKLE.php", False, System.Text.Encoding.UTF8)
            dosyaYaz.WriteLine(VT_MYSQL_SQL_EKLE())
            dosyaYaz.Close()
            Finally
                ' A generator that fails leaves no file open.
                If dosyaYaz IsNot Nothing Then dosyaYaz.Close()
            End Try

            ' Passing a folder path to Process.Start opens it in the Windows shell.
            System.Diagnostics.Process.Start(outDosya)

        End If

    End Sub
    ''' <summary>
    ''' Writes the five text box values into PHP variables, placed as they are between double
    ''' quotes. Each generated page includes this file, and $TABLO here sets the table those pages
    ''' use.
    ''' </summary>
    Function VT_MYSQL_CNN_PHP() As String
        Dim sb As New System.Text.StringBuilder

        sb.AppendLine("<?php")
        sb.AppendLine("$SERVERNAME=""" & TB1_SERVER.Text & """;")
        sb.AppendLine("$VERITABANI=""" & TB2_DATABASE.Text & """;")
        sb.AppendLine("$TABLO=""" & TB3_TABLOADI.Text & """;")
        sb.AppendLine("$USERNAME=""" & TB4_USER.Text & """;")
        sb.AppendLine("$USERSIFRE=""" & TB5_PWD.Text & """;")
        sb.AppendLine("?>")
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Options -Indexes stops Apache from listing the folder's files when a request names no file
    ''' and no index page is found.
    ''' </summary>
    Function VT_MYSQL_HTACCESS() As String
        Dim sb As New System.Text.StringBuilder

        sb.AppendLine("Options -Indexes")

        Return sb.ToString
    End Function
#End Region
End Class
