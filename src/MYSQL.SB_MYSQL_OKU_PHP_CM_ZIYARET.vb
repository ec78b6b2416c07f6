Imports System.IO
Imports System.Text
Imports MySql.Data.MySqlClient

Partial Public Class MYSQL
    Inherits System.Windows.Forms.Form

#Region "CM3_EKLEFORM_PHP"
    ''' <summary>
    ''' Builds the insert-handler PHP from the grid's field names and the connection textboxes, and
    ''' writes it straight into RT3_EKLEFORM_PHP instead of returning it. Field names are used
    ''' exactly as they appear in column 0, with no space-to-underscore replacement. Form1_Load and
    ''' RTB_MYSQL_KOD_GÜNCELLE fill the same box from SB_MYSQL_EKLEFORM_PHP, so the next tab change
    ''' replaces whatever this method wrote.
    ''' </summary>
    Sub CM3_EKLEFORM_PHP()
        Dim ALANLAR As New ArrayList
        ' Row order here sets the order of both the column list and the VALUES list below, so each
        ' column stays paired with its own POST value.
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ALANLAR.Add(ROW.Cells(0).Value)
        Next
        Dim LSTR = New ArrayList
        Dim LSTC = New ArrayList
        LSTR.Add("<meta http-equiv=""Content-Language"" content=""tr"">")
        LSTR.Add("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">")
        LSTR.Add("<?php")
        ' The user name, password and database name are copied into the PHP source as they were
        ' typed at generation time, inside double quotes, and the generated page reads them
        ' nowhere else.
        LSTR.Add("$conn = new mysqli(""localhost"", """ & TB3_KULLANICI_ADI.Text & """, """ & TB4_SIFRE.Text & """, """ & TB1_VERI_TABANI_ADI.Text & """);")
        LSTR.Add("$conn->set_charset(""utf8mb4"");")
        LSTR.Add("")
        LSTR.Add("if ($conn->connect_error) {die(""Connection failed: "" . $conn->connect_error);}")
        LSTR.Add("")
        ' PHP's date format gives day/month/year, a dash, then the hour without a leading zero (G)
        ' and two-digit minutes; the result is stored as plain text in the ZAMAN column.
        LSTR.Add("$ZAMAN=date(""d/m/Y-G:i"");")

        LSTC = New ArrayList
        For Each N In ALANLAR
            LSTC.Add("`" & N & "`")
        Next
        ' ZAMAN is added after the form fields, and the VALUES list below ends with '$ZAMAN' in
        ' the same position. For fields AD and SOYAD the column list becomes `AD`,`SOYAD`,`ZAMAN`.
        LSTC.Add("`ZAMAN`")
        ' This line opens the PHP double-quoted $sql string without closing it; the VALUES line
        ' below closes it with ";. The two lines must stay adjacent and in this order.
        LSTR.Add("$sql=""INSERT INTO `" & TB2_TABLO_ADI.Text & "`(" & Join(LSTC.ToArray, ",") & ")")

        LSTC = New ArrayList
        For Each N In ALANLAR
            ' Each entry closes the PHP string, concatenates the escaped POST value and reopens
            ' the string, all inside single quotes. For field AD it produces '" .
            ' $conn->real_escape_string($_POST['AD']) . "'.
            LSTC.Add("'"" . $conn->real_escape_string($_POST['" & N & "']) . ""'")
        Next
        ' $ZAMAN sits inside the double-quoted PHP string, so PHP interpolates the timestamp
        ' computed above; the closing "; ends the statement opened on the INSERT line.
        LSTR.Add("VALUES ( " & Join(LSTC.ToArray, ",") & ",'$ZAMAN')"";")

        LSTR.Add("")
        LSTR.Add("if ($conn->query($sql) === TRUE) {")
        LSTR.Add("echo ""KAYIT BASARI ILE EKLENDI..."";")
        LSTR.Add("echo ""<BR><a href="" . ""."" . "">"" . ""Ana sayfaya Don""  . ""</a><BR>"" . ""<BR>"";")
        LSTR.Add("} else {")
        ' The failure branch prints the SQL text and the MySQL error through htmlspecialchars, so
        ' posted values echoed back appear as text and are not parsed as HTML.
        LSTR.Add("echo ""Error: "" . htmlspecialchars($sql, ENT_QUOTES, 'UTF-8') . ""<br>"" . htmlspecialchars($conn->error, ENT_QUOTES, 'UTF-8');")
        LSTR.Add("}")
        LSTR.Add("$conn->close();")
        LSTR.Add("?>")
        ' Clearing first makes repeated calls replace the text instead of adding to it; every
        ' line, including the last, is followed by CRLF.
        RT3_EKLEFORM_PHP.Clear()
        For Each N In LSTR
            RT3_EKLEFORM_PHP.AppendText(N & vbCrLf)
        Next
    End Sub
#End Region

#Region "SB_MYSQL_OKU.PHP"
    ''' <summary>
    ''' Returns the password-gated read page as a string. The settings are emitted once as PHP
    ''' variables at the top. The page shows a password form until a POST supplies a T1 equal to the
    ''' fixed value, then connects and prints every column name and row of the table as an HTML
    ''' table.
    ''' </summary>
    Public Function SB_MYSQL_OKU_PHP() As String
        Dim ALANLAR As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ALANLAR.Add(Replace(ROW.Cells(0).Value, " ", "_"))
        Next

        Dim KOD As New StringBuilder
        KOD.AppendLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
        KOD.AppendLine("<?php")
        KOD.AppendLine("$VERITABANI=""" & TB1_VERI_TABANI_ADI.Text & """;")
        ' The backticks go into the PHP value itself, so the later "SELECT * FROM $TABLO"
        ' interpolates to a quoted identifier without adding its own.
        KOD.AppendLine("$TABLO=""`" & TB2_TABLO_ADI.Text & "`"";")
        KOD.AppendLine("$USERNAME=""" & TB3_KULLANICI_ADI.Text & """;")
        KOD.AppendLine("$USERSIFRE=""" & TB4_SIFRE.Text & """;")
        KOD.AppendLine("?>")

        ' With isset, the first visit, which has no POST, falls back to "**". That value never
        ' equals the expected one, so the form is shown and no undefined-index notice is raised.
        KOD.AppendLine("<?php if (isset($_POST[""T1""])) {$T1=$_POST[""T1""];}ELSE{$T1=""**"";};")
        ' The ?> after the opening brace switches to literal HTML, so the form markup below is
        ' only emitted inside the if branch. "<?php }else{" further down resumes PHP and opens the
        ' branch that reads the table.
        KOD.AppendLine("if ($T1!=""12""){ ?>")
        KOD.AppendLine("<form method=post>")
        KOD.AppendLine("<br><br><br><br>")
        KOD.AppendLine("<p><b><center><font color='RED'>Bilgileri okumak için şifreyi giriniz...</CENTER>")
        KOD.AppendLine("<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>")
        KOD.AppendLine("<input type='submit' value='Gönder' name='B1'></center>")
        KOD.AppendLine("<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>")
        KOD.AppendLine("</form>")
        KOD.AppendLine("")
        KOD.AppendLine("<?php }else{")

        KOD.AppendLine("header('Content-Type: text/html; charset=utf-8');")
        KOD.AppendLine("")
        KOD.AppendLine("echo ""OKUNAN VERİLER (" & TB2_TABLO_ADI.Text & ")"";")
        KOD.AppendLine("//DERLEYEN MEHMET KAYA")
        KOD.AppendLine("$conn = new mysqli(""localhost"", $USERNAME, $USERSIFRE, $VERITABANI);")
        KOD.AppendLine("$conn->set_charset('utf8');")
        KOD.AppendLine("")
        KOD.AppendLine("if ($conn->connect_error) {die(""Connection failed: "" . $conn->connect_error);}")
        KOD.AppendLine("")
        KOD.AppendLine("$sql = ""SELECT * FROM $TABLO"";")
        KOD.AppendLine("$result = mysqli_query($conn, $sql);")
        KOD.AppendLine("")
        KOD.AppendLine("echo ""<table border='1' width='100%' cellspacing='0'bordercolor='0'>\n"";")
        KOD.AppendLine("echo ""<tr>"";")
        KOD.AppendLine("")
        ' mysqli_fetch_field walks the result's column metadata once for the header row. The row
        ' loop then uses mysqli_fetch_row, whose numeric arrays keep cells in the same column
        ' order as the header.
        KOD.AppendLine("while ($property = mysqli_fetch_field($result))")
        KOD.AppendLine("{")
        KOD.AppendLine("echo ""<td>$property->name</td>"";")
        KOD.AppendLine("}")
        KOD.AppendLine("echo "" </tr>"";")
        KOD.AppendLine("while($row = mysqli_fetch_row($result))")
        KOD.AppendLine("{")
        KOD.AppendLine("echo ""<tr>"";")
        KOD.AppendLine("foreach ($row as $eleman) {")
        ' The (string) cast turns a NULL cell into an empty string before escaping, so each row
        ' still emits one cell per column.
        KOD.AppendLine("echo ""<td>"" . htmlspecialchars((string)$eleman, ENT_QUOTES, 'UTF-8') . ""</td>"";")
        KOD.AppendLine("}")
        KOD.AppendLine("echo ""</tr>"";")
        KOD.AppendLine("}")
        KOD.AppendLine("echo ""</table>"";")
        KOD.AppendLine("}?>")
        Return KOD.ToString
    End Function


#End Region

#Region "SB_MYSQL_VBNET_KAYIT_EKLE--->"
    Public Function SB_MYSQL_VBNET() As String
        Dim ALANLAR As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ALANLAR.Add(Replace(ROW.Cells(0).Value, " ", "_"))
        Next
        Dim KOD As New StringBuilder
        Dim LST1 = New ArrayList
        KOD.AppendLine("Imports System.Net : Imports System.IO : Imports System.Text")
        KOD.AppendLine("Public Class Form1")
        KOD.AppendLine("")
        KOD.AppendLine("Sub VBNET_KAYIT_EKLE()")
        KOD.AppendLine("On Error GoTo HATA")
        ' The folder segment of the URL is ComboBox1.Text passed through FN_DOSYA_ADI_DUZELT, read
        ' once at generation time.
        KOD.AppendLine("Dim istek As WebRequest = WebRequest.Create(""http://www.site.example/depo/db/db11/" & FN_DOSYA_ADI_DUZELT(ComboBox1.Text) & "/ekleform.php"")")
        KOD.AppendLine("istek.Method = ""POST""")
        KOD.AppendLine("Dim Veri As String = _")
        ' Every field except the last ends with & "&" & _ so the generated statement continues,
        ' and the last one ends it. For AD and SOYAD the output is "AD=" &
        ' Uri.EscapeDataString(TextBox1.Text) & "&" & _ followed by "SOYAD=" &
        ' Uri.EscapeDataString(TextBox2.Text).
        For I = 0 To ALANLAR.Count - 1
            If I = ALANLAR.Count - 1 Then
                KOD.AppendLine("""" & ALANLAR(I) & "="" & " & "Uri.EscapeDataString(TextBox" & I + 1 & ".Text)")
            End If
            If I <> ALANLAR.Count - 1 Then
                KOD.AppendLine("""" & ALANLAR(I) & "=" & """ & " & "Uri.EscapeDataString(TextBox" & I + 1 & ".Text) & ""&"" & _")
            End If
        Next
        KOD.AppendLine("")
        KOD.AppendLine("Dim veridizisi As Byte() = Encoding.UTF8.GetBytes(Veri)")
        KOD.AppendLine("istek.ContentType = ""application/x-www-form-urlencoded""")
        ' ContentLength is the UTF-8 byte count, not the character count. A Turkish letter such as
        ' Ş takes two bytes, so Veri.Length would understate the body.
        KOD.AppendLine("istek.ContentLength = veridizisi.Length")
        KOD.AppendLine("Dim VeriGonderimi As Stream = istek.GetRequestStream()")
        KOD.AppendLine("VeriGonderimi.Write(veridizisi, 0, veridizisi.Length)")
        KOD.AppendLine("VeriGonderimi.Close()")
        KOD.AppendLine("Dim cevap As WebResponse = istek.GetResponse()")
        KOD.AppendLine("VeriGonderimi = cevap.GetResponseStream")
        KOD.AppendLine("")
        KOD.AppendLine("")
        KOD.AppendLine("Dim oku As New StreamReader(VeriGonderimi)")
        KOD.AppendLine("Dim okunanveri As String = oku.ReadToEnd")
        KOD.AppendLine(" WebBrowser1.DocumentText = okunanveri")
        KOD.AppendLine("")
        KOD.AppendLine("cevap.Close()")
        KOD.AppendLine("VeriGonderimi.Close()")
        KOD.AppendLine("oku.Close()")
        KOD.AppendLine("Exit Sub")
        KOD.AppendLine("HATA:")
        KOD.AppendLine("MsgBox(Err.Description)")
        KOD.AppendLine("End Sub")
        KOD.AppendLine("")
        KOD.AppendLine("Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click")
        KOD.AppendLine("VBNET_KAYIT_EKLE()")
        KOD.AppendLine("End Sub")
        KOD.AppendLine("")
        KOD.AppendLine("End Class")
        Return KOD.ToString
    End Function

#End Region

#Region "Form LOAD-------"
    ''' <summary>
    ''' The TabControl is sized first because every child size below is derived from its new width
    ''' and height, leaving a 50-pixel margin each time. For a 1200-pixel-wide form with
    ''' TabControl1.Left = 10, the control becomes 1140 wide, and a box at Left = 5 inside it
    ''' becomes 1085.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TabControl1.Width = Me.Width - TabControl1.Left - 50
        TabControl1.Height = Me.Height - TabControl1.Top - 50
        DG1_ALANLAR.Width = TabControl1.Width - DG1_ALANLAR.Left - 50
        DG1_ALANLAR.Height = TabControl1.Height - DG1_ALANLAR.Top - 50
        RT1_SQL.Width = TabControl1.Width - RT1_SQL.Left - 50
        RT1_SQL.Height = TabControl1.Height - RT1_SQL.Top - 50
        RT2_INDEX_HTML.Width = TabControl1.Width - RT2_INDEX_HTML.Left - 50
        RT2_INDEX_HTML.Height = TabControl1.Height - RT2_INDEX_HTML.Top - 50
        RT3_EKLEFORM_PHP.Width = TabControl1.Width - RT3_EKLEFORM_PHP.Left - 50
        RT3_EKLEFORM_PHP.Height = TabControl1.Height - RT3_EKLEFORM_PHP.Top - 50
        RT4_OKU_PHP.Width = TabControl1.Width - RT4_OKU_PHP.Left - 50
        RT4_OKU_PHP.Height = TabControl1.Height - RT4_OKU_PHP.Top - 50
        RT9_VBNET.Width = TabControl1.Width - RT9_VBNET.Left - 50
        RT9_VBNET.Height = TabControl1.Height - RT9_VBNET.Top - 50

        ComboBox1.DataSource = New ArrayList(New String() {"PERSONEL", "MESAJ", "MESAJLAR", "STAJ", "ÖĞRENCİ", "ELEMANLAR", "LOGIN", "SİPARİŞLER", "BAŞVURU", "SBEBASVURU", "EKLE_PROJE", "EKLE_GÖREV"})
        ' Selecting index 0 makes ComboBox1.Text "PERSONEL" before SB_MYSQL_VBNET reads it below.
        ComboBox1.SelectedIndex = 0
        ' Reads column 0 of row 0, so the grid must already hold at least one row when the form
        ' loads; spaces become underscores, as in the generators.
        TB4_PRIMARY_KEY.Text = Replace(DG1_ALANLAR(0, 0).Value, " ", "_")
        RT1_SQL.Text = SB_MYSQL_SQL()
        RT2_INDEX_HTML.Text = SB_INDEX_HTML()
        RT3_EKLEFORM_PHP.Text = SB_MYSQL_EKLEFORM_PHP()
        RT4_OKU_PHP.Text = SB_MYSQL_OKU_PHP()
        RT5_UPMY_PHP.Text = SB_MYSQL_UPMY_PHP()
        RT6_TABLOEKLE_PHP.Text = SB_MYSQL_TABLE_EKLE()
        RT7_TABLOSİL_PHP.Text = SB_MYSQL_TABLE_SİL()
        RT8_htaccess.Text = SB_MYSQL_HTACCESS()
        RT9_VBNET.Text = SB_MYSQL_VBNET()

        DG1_ALANLAR.EnableHeadersVisualStyles = False
        DG1_ALANLAR.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(240, 240, 240)

        KULLANICI_BİLGİLERİNİ_RESETLE1()

    End Sub
#End Region

#Region "TabControl1.SelectedIndexChanged"
    ''' <summary>
    ''' Every tab switch regenerates all nine boxes from the current grid and textboxes, so hand
    ''' edits in any generated box are lost on the next switch.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        RTB_MYSQL_KOD_GÜNCELLE()
    End Sub
    Sub RTB_MYSQL_KOD_GÜNCELLE()
        RT1_SQL.Text = SB_MYSQL_SQL()
        RT2_INDEX_HTML.Text = SB_INDEX_HTML()
        RT3_EKLEFORM_PHP.Text = SB_MYSQL_EKLEFORM_PHP()
        RT4_OKU_PHP.Text = SB_MYSQL_OKU_PHP()
        RT5_UPMY_PHP.Text = SB_MYSQL_UPMY_PHP()
        RT6_TABLOEKLE_PHP.Text = SB_MYSQL_TABLE_EKLE()
        RT7_TABLOSİL_PHP.Text = SB_MYSQL_TABLE_SİL()
        RT8_htaccess.Text = SB_MYSQL_HTACCESS()
        RT9_VBNET.Text = SB_MYSQL_VBNET()
    End Sub
#End Region

#Region "CM_ZIYARET"
    ''' <summary>
    ''' Writes four files (SQL.TXT, index.html, ekleform.php, oku.php) for table DB_NAME into DIZIN,
    ''' then opens that folder in Explorer. DIZIN is prefixed to each file name unchanged, so it
    ''' must end with a separator: C:\out\ gives C:\out\SQL.TXT. The connection values in both PHP
    ''' files are fixed texts written here, not the form's textboxes.
    ''' </summary>
    Public Sub CM_ZIYARET(ByVal DB_NAME As String, ByVal ALANLAR As ArrayList, ByVal DIZIN As String)
        ' An empty list is replaced by seven default fields. Because ALANLAR is a ByVal parameter,
        ' the new list is local and the caller's list stays empty.
        If ALANLAR.Count = 0 Then
            ALANLAR = New ArrayList
            ALANLAR.Add("AD_SOYAD")
            ALANLAR.Add("BOLUM")
            ALANLAR.Add("SORU1")
            ALANLAR.Add("SORU2")
            ALANLAR.Add("TALEP")
            ALANLAR.Add("MAIL")
            ALANLAR.Add("TARIH")
        End If
        Dim LSTR = New ArrayList
        ' Dropping the table first means running the script replaces an existing table of that
        ' name, together with its rows.
        LSTR.Add("DROP TABLE IF EXISTS `" & DB_NAME & "`;")
        LSTR.Add("CREATE TABLE `" & DB_NAME & "` (")
        For Each N In ALANLAR
            LSTR.Add("`" & N & "` VARCHAR(50) ,")
        Next
        LSTR.Add("`ZAMAN` VARCHAR(255),")
        ' The first field becomes the primary key, so its values must be unique. A second insert
        ' with the same first value fails, and ekleform.php shows its error branch.
        LSTR.Add("PRIMARY KEY (`" & ALANLAR(0) & "`)")
        LSTR.Add(") ENGINE=myisam DEFAULT CHARSET=utf8;")
        LSTR.Add("SET autocommit=1;")

        Dim LSTH = New ArrayList
        LSTH.Add("<!doctype html>")
        LSTH.Add("<html lang=""tr"">")
        LSTH.Add("<head> <meta charset=""UTF-8""> </head>")
        LSTH.Add("")
        LSTH.Add("<body>")
        LSTH.Add("<script>")
        LSTH.Add("function kaydet(){")
        LSTH.Add("//onsubmit=""return kaydet()""")
        LSTH.Add("cevap=confirm(""KAYIT YAPILACAKTIR..."");")
        LSTH.Add("if (cevap==false) return false;")
        LSTH.Add("return true;")
        LSTH.Add("}")
        LSTH.Add("</script>")
        ' onsubmit returns the result of kaydet(), so cancelling the confirm dialog stops the
        ' post. The relative action targets the ekleform.php written alongside this file.
        LSTH.Add("<form method='post' name='dosya' id='dosya' action='ekleform.php' onsubmit=""return kaydet()"">")
        For Each N In ALANLAR
            ' Each input's name is the field name itself, matching the $_POST keys that
            ' ekleform.php reads, and maxlength 50 matches the VARCHAR(50) columns.
            LSTH.Add("" & N & "<input type=""text"" name=""" & N & """maxlength=""50"" Style = ""width:400px"" onblur=ucase(this)><br>")
        Next
        LSTH.Add("<center><br>")
        LSTH.Add("<input type=""submit"" value=""KAYDET"" name=""B1"">")
        LSTH.Add("</form></body></html>")


        Dim LSTC = New ArrayList
        Dim LST1 = New ArrayList
        LSTC.Add("<meta http-equiv=""Content-Language"" content=""tr"">")
        LSTC.Add("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">")
        LSTC.Add("<?php")
        LSTC.Add("$conn = new mysqli(""localhost"", ""DB_USER"", ""DB_PASSWORD"", ""DB_NAME"");")
        LSTC.Add("$conn->set_charset(""utf8mb4"");")
        LSTC.Add("")
        LSTC.Add("if ($conn->connect_error) {die(""Connection failed: "" . $conn->connect_error);}")
        LSTC.Add("")
        LSTC.Add("$ZAMAN=date(""d/m/Y-G:i"");")

        LST1 = New ArrayList
        For Each N In ALANLAR
            LST1.Add("`" & N & "`")
        Next
        LST1.Add("`ZAMAN`")
        ' This is the same two-line INSERT construction as in CM3_EKLEFORM_PHP, but it targets
        ' DB_NAME.
        LSTC.Add("$sql=""INSERT INTO `" & DB_NAME & "`(" & Join(LST1.ToArray, ",") & ")")

        LST1 = New ArrayList
        For Each N In ALANLAR
            LST1.Add("'"" . $conn->real_escape_string($_POST['" & N & "']) . ""'")
        Next
        LSTC.Add("VALUES ( " & Join(LST1.ToArray, ",") & ",'$ZAMAN')"";")

        LSTC.Add("")
        LSTC.Add("if ($conn->query($sql) === TRUE) {")
        LSTC.Add("echo ""KAYIT BASARI ILE EKLENDI..."";")
        LSTC.Add("echo ""<BR><a href="" . ""."" . "">"" . ""Ana sayfaya Don""  . ""</a><BR>"" . ""<BR>"";")
        LSTC.Add("} else {")
        LSTC.Add("echo ""Error: "" . htmlspecialchars($sql, ENT_QUOTES, 'UTF-8') . ""<br>"" . htmlspecialchars($conn->error, ENT_QUOTES, 'UTF-8');")
        LSTC.Add("}")
        LSTC.Add("$conn->close();")
        LSTC.Add("?>")
        ' Read page: a password form first, then the table dump, with DB_NAME written directly
        ' into the SELECT text.
        Dim LSTO = New ArrayList
        LSTO.Add("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
        LSTO.Add("")
        LSTO.Add("<?php if ($_POST[""T1""]!=""12""){ php?>")
        LSTO.Add("<form method=post>")
        LSTO.Add("<br><br><br><br>")
        LSTO.Add("<p><b><center><font color='RED'>Bilgileri okumak için şifreyi giriniz...</CENTER>")
        LSTO.Add("<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>")
        LSTO.Add("<input type='submit' value='Gönder' name='B1'></center>")
        LSTO.Add("<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>")
        LSTO.Add("</form>")
        LSTO.Add("")
        LSTO.Add("<?php }else{")
        LSTO.Add("header('Content-Type: text/html; charset=utf-8');")
        LSTO.Add("")
        LSTO.Add("echo ""OKUNAN VERİLER"";")
        LSTO.Add("//DERLEYEN MEHMET KAYA")
        LSTO.Add("$conn = new mysqli(""localhost"", ""DB_USER"", ""DB_PASSWORD"", ""DB_NAME"");")
        LSTO.Add("$conn->set_charset('utf8');")
        LSTO.Add("")
        LSTO.Add("if ($conn->connect_error) {die(""Connection failed: "" . $conn->connect_error);}")
        LSTO.Add("")
        LSTO.Add("$sql = ""SELECT * FROM " & DB_NAME & """;")
        LSTO.Add("$result = mysqli_query($conn, $sql);")
        LSTO.Add("")
        LSTO.Add("echo ""<table border='1' width='100%' cellspacing='0'bordercolor='0'>\n"";")
        LSTO.Add("echo ""<tr>"";")
        LSTO.Add("")
        LSTO.Add("while ($property = mysqli_fetch_field($result))")
        LSTO.Add("{")
        LSTO.Add("echo ""<td>$property->name</td>"";")
        LSTO.Add("}")
        LSTO.Add("echo "" </tr>"";")
        LSTO.Add("while($row = mysqli_fetch_row($result))")
        LSTO.Add("{")
        LSTO.Add("echo ""<tr>"";")
        LSTO.Add("foreach ($row as $eleman) {")
        LSTO.Add("echo ""<td>"" . htmlspecialchars((string)$eleman, ENT_QUOTES, 'UTF-8') . ""</td>"";")
        LSTO.Add("}")
        LSTO.Add("echo ""</tr>"";")
        LSTO.Add("}")
        LSTO.Add("echo ""</table>"";")
        LSTO.Add("mysql_close($con);")
        LSTO.Add("}?>")

        ' Each writer is opened with append set to False, so existing files in DIZIN are
        ' overwritten; the UTF8 encoding object writes a byte-order mark at the start of each
        ' file.
        Dim FILE As New System.IO.StreamWriter(DIZIN & "SQL.TXT", False, System.Text.Encoding.UTF8)
        For Each N As Object In LSTR
            FILE.WriteLine(N)
        Next
        FILE.Close()
        FILE = New System.IO.StreamWriter(DIZIN & "index.html", False, System.Text.Encoding.UTF8)
        For Each N As Object In LSTH
            FILE.WriteLine(N)
        Next
        FILE.Close()
        FILE = New System.IO.StreamWriter(DIZIN & "ekleform.php", False, System.Text.Encoding.UTF8)
        For Each N As Object In LSTC
            FILE.WriteLine(N)
        Next
        FILE.Close()
        FILE = New System.IO.StreamWriter(DIZIN & "oku.php", False, System.Text.Encoding.UTF8)
        For Each N As Object In LSTO
            FILE.WriteLine(N)
        Next
        FILE.Close()

        ' Explorer is launched maximized with focus on DIZIN once all four files are closed.
        Shell("explorer " & DIZIN, vbMaximizedFocus)

    End Sub

#End Region

End Class
