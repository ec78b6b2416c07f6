Imports System.IO
Partial Public Class MYSQL
    Inherits System.Windows.Forms.Form

    Private Sub CM_SAVE_MYSQL()
        Dim DG1_ALAN_ISIM_LISTE As New ArrayList
        DG1_ALAN_ISIM_LISTE.Add("")
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            ' Names are compared in their underscore form, the same form that SB_MYSQL_TABLE_EKLE
            ' and SB_MYSQL_EKLEFORM_PHP emit as column names and POST keys.
            DG1_ALAN_ISIM_LISTE.Add(Replace(SATIR.Cells(0).Value, " ", "_"))
        Next

        ' A key that names no grid field is cleared here, which makes SB_MYSQL_TABLE_EKLE leave
        ' out its PRIMARY KEY clause. For example, with a grid row "Ad Soyad" the key "Ad_Soyad"
        ' is kept, while "Ad Soyad", or a field since deleted from the grid, is blanked.
        If DG1_ALAN_ISIM_LISTE.Contains(TB4_PRIMARY_KEY.Text) = False Then
            TB4_PRIMARY_KEY.Text = ""
        End If

        ' This runs only after the key check, so anything it reads from TB4_PRIMARY_KEY sees the
        ' value that will be saved.
        RTB_MYSQL_KOD_GÜNCELLE()
        '                       TÜM KODLAR BU ALTTA __________________________________________________
        SaveFileDialog1.ValidateNames = False
        ' With the file-existence and name checks off, the placeholder text in the name box can be
        ' confirmed as is; only the folder part of the chosen path is used below.
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "DİZİN SEÇİNİZ..."
        SaveFileDialog1.Title = "DİZİN SEÇİNİZ..."
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim YOL = IO.Path.GetDirectoryName(SaveFileDialog1.FileName) + "\" + TB2_TABLO_ADI.Text + "\"
        ' MkDir creates the table folder when it is missing. An existing folder is reused, and its
        ' files with the same names are overwritten, since each writer below opens with append set
        ' to False.
        If My.Computer.FileSystem.DirectoryExists(YOL) = False Then MkDir(YOL)
        Dim SW As StreamWriter

        ' UTF8Encoding(False) writes no byte-order mark, so each PHP file starts exactly with
        ' "<?php" and no stray bytes go out before the script's own output or its header() call.
        SW = New StreamWriter(YOL + "SQL.TXT", False, New System.Text.UTF8Encoding(False))
        SW.Write(RT1_SQL.Text)
        SW.Close()

        SW = New StreamWriter(YOL + "index.html", False, New System.Text.UTF8Encoding(False))
        SW.Write(RT2_INDEX_HTML.Text)
        SW.Close()

        SW = New StreamWriter(YOL + "ekleform.php", False, New System.Text.UTF8Encoding(False))
        SW.Write(RT3_EKLEFORM_PHP.Text)
        SW.Close()


        SW = New StreamWriter(YOL + "oku.php", False, New System.Text.UTF8Encoding(False))
        SW.Write(RT4_OKU_PHP.Text)
        SW.Close()

        ' The generated editor page posts its forms to "upmy.php", so this file name and the
        ' action attributes in SB_MYSQL_UPMY_PHP must stay the same.
        SW = New StreamWriter(YOL + "upmy.php", False, New System.Text.UTF8Encoding(False))
        SW.Write(RT5_UPMY_PHP.Text)
        SW.Close()

        SW = New StreamWriter(YOL + "tabloekle.php", False, New System.Text.UTF8Encoding(False))
        SW.Write(RT6_TABLOEKLE_PHP.Text)
        SW.Close()


        SW = New StreamWriter(YOL + "tablosil.php", False, New System.Text.UTF8Encoding(False))
        SW.Write(RT7_TABLOSİL_PHP.Text)
        SW.Close()


        ' The .htaccess file lands in the same folder as the PHP pages, so the web server applies
        ' its settings to them.
        SW = New StreamWriter(YOL + ".htaccess", False, New System.Text.UTF8Encoding(False))
        SW.Write(RT8_htaccess.Text)
        SW.Close()

        ' Chr(34) wraps the path in quote characters, so a folder path with spaces reaches
        ' Explorer as one argument.
        Shell("explorer " + Chr(34) + YOL + Chr(34), AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Returns PHP source for a page that inserts one record from POSTed form fields into the table
    ''' and stamps it with the current time in the ZAMAN column.
    ''' </summary>
    Public Function SB_MYSQL_EKLEFORM_PHP() As String
        Dim ALANLAR As New ArrayList
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            ' Spaces become underscores, so the POST keys the generated script reads are the
            ' underscore names; any form posting to it must use the same names.
            ALANLAR.Add(Replace(SATIR.Cells(0).Value, " ", "_"))
        Next

        Dim SR As New System.Text.StringBuilder

        SR.AppendLine("<?php")
        SR.AppendLine("$VERITABANI=" + Chr(34) + TB1_VERI_TABANI_ADI.Text + Chr(34) + ";")
        SR.AppendLine("$TABLO=" + Chr(34) + TB2_TABLO_ADI.Text + Chr(34) + ";")
        SR.AppendLine("$USERNAME=" + Chr(34) + TB3_KULLANICI_ADI.Text + Chr(34) + ";")
        ' The connection settings are baked into the script as PHP string literals, taken from the
        ' text boxes at the moment this function runs.
        SR.AppendLine("$USERSIFRE=" + Chr(34) + TB4_SIFRE.Text + Chr(34) + ";")

        SR.AppendLine("echo " + Chr(34) + "<meta http-equiv='Content-Language' content='tr'>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<meta http-equiv='Content-Type' content='text/html; charset=utf-8'>" + Chr(34) + ";")

        ' The generated script always connects to the MySQL server on localhost.
        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset(" + Chr(34) + "utf8mb4" + Chr(34) + ");")
        SR.AppendLine("")
        SR.AppendLine("if ($conn->connect_error) {die(" + Chr(34) + "Connection failed: " + Chr(34) + " . $conn->connect_error);}")
        SR.AppendLine("")
        ' The PHP date format d/m/Y-G:i gives day, month and four-digit year, then the hour
        ' without a leading zero and the minutes, joined by a dash.
        SR.AppendLine("$ZAMAN=date(" + Chr(34) + "d/m/Y-G:i" + Chr(34) + ");")
        Dim LIST As New ArrayList
        For SATIR = 0 To ALANLAR.Count - 1
            LIST.Add("`" & ALANLAR(SATIR) & "`")
        Next
        ' ZAMAN is always the last column, matching the column that SB_MYSQL_TABLE_EKLE always
        ' appends after the grid fields.
        LIST.Add("`ZAMAN`")
        ' The PHP string opened here is left open and is closed at the end of the VALUES line, so
        ' $sql holds one statement over two lines. With fields "Ad Soyad" and "Tel" on table t, it
        ' begins INSERT INTO `t`(`Ad_Soyad`,`Tel`,`ZAMAN`).
        SR.AppendLine("$sql=" + Chr(34) + "INSERT INTO " + "`" + TB2_TABLO_ADI.Text + "`" + "(" + Join(LIST.ToArray, ",") + ")")

        LIST = New ArrayList()
        For SATIR = 0 To ALANLAR.Count - 1
            ' Each value piece closes the PHP string, appends $_POST['field'] passed through
            ' real_escape_string, and reopens the string. The SQL therefore gets one
            ' single-quoted, escaped value per field, in grid order.
            LIST.Add("'" & Chr(34) & " . $conn->real_escape_string($_POST['" & ALANLAR(SATIR) & "']) . " & Chr(34) & "'")
        Next
        ' PHP interpolates '$ZAMAN' inside the double-quoted string, so the time becomes the final
        ' quoted value and lines up with `ZAMAN` in the column list.
        SR.AppendLine("VALUES ( " & Join(LIST.ToArray, ",") & ",'$ZAMAN')" + Chr(34) + ";")

        SR.AppendLine("")
        ' On failure the page echoes the SQL text and the server error; on success it links back
        ' to the folder's index ('.').
        SR.AppendLine("if ($conn->query($sql) === TRUE) {")
        SR.AppendLine("echo " + Chr(34) + "KAYIT BAŞARI İLE EKLENDİ..." + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<BR><a href='.'>Ana sayfaya dön</a><BR><BR>" + Chr(34) + ";")
        SR.AppendLine("} else {")
        SR.AppendLine("echo " + Chr(34) + "Error: $sql<br> $conn->error" + Chr(34) + ";")
        SR.AppendLine("}")
        SR.AppendLine("$conn->close();")
        SR.AppendLine("?>")
        Return SR.ToString
    End Function
    ''' <summary>
    ''' Returns PHP source for a password-gated page that edits, adds, deletes and lists records.
    ''' The page treats the table's first column as the record key throughout, and it reads the
    ''' column list from the table itself rather than from the grid.
    ''' </summary>
    Public Function SB_MYSQL_UPMY_PHP() As String



        Dim SR As New System.Text.StringBuilder

        SR.AppendLine("<?php")
        SR.AppendLine("$VERITABANI=" + Chr(34) + TB1_VERI_TABANI_ADI.Text + Chr(34) + ";")

        ' Backticks are baked into $TABLO here, so every query in the generated page can append it
        ' directly, as in "SELECT * FROM " . $TABLO.
        SR.AppendLine("$TABLO=" + Chr(34) + "`" + TB2_TABLO_ADI.Text + "`" + Chr(34) + ";")
        SR.AppendLine("$USERNAME=" + Chr(34) + TB3_KULLANICI_ADI.Text + Chr(34) + ";")
        SR.AppendLine("$USERSIFRE=" + Chr(34) + TB4_SIFRE.Text + Chr(34) + ";")
        SR.AppendLine("")
        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset('utf8');")
        ' This query is used only for column metadata. $ALANLAR ends up with every column name in
        ' table order, ZAMAN included, and that list drives the INSERT, UPDATE and DELETE
        ' branches.
        SR.AppendLine("$result = mysqli_query($conn, " + Chr(34) + "SELECT * FROM " + Chr(34) + ". $TABLO);")
        SR.AppendLine("$ALANLAR= array();")
        SR.AppendLine("while ($ALAN = mysqli_fetch_field($result))")
        SR.AppendLine("{array_push($ALANLAR, $ALAN->name);}")
        SR.AppendLine("$conn->close();")
        SR.AppendLine("")
        ' Missing POST values default to empty strings. T1 holds the password, KAYIT the key of
        ' the selected record, and KOMUT the button that was pressed.
        SR.AppendLine("if (isset($_POST[" + Chr(34) + "T1" + Chr(34) + "])) {$T1=$_POST[" + Chr(34) + "T1" + Chr(34) + "];}ELSE{$T1=" + Chr(34) + Chr(34) + ";}")
        SR.AppendLine("if (isset($_POST[" + Chr(34) + "KAYIT" + Chr(34) + "])) {$KAYIT=$_POST[" + Chr(34) + "KAYIT" + Chr(34) + "];}ELSE{$KAYIT=" + Chr(34) + Chr(34) + ";}")
        SR.AppendLine("if (isset($_POST[" + Chr(34) + "KOMUT" + Chr(34) + "])) {$KOMUT=$_POST[" + Chr(34) + "KOMUT" + Chr(34) + "];}ELSE{$KOMUT=" + Chr(34) + Chr(34) + ";}")

        SR.AppendLine("//print_r($_POST);// TÜM POSTLARI LİSTELER")
        SR.AppendLine("")
        SR.AppendLine("echo '<meta http-equiv=" + Chr(34) + "Content-Type" + Chr(34) + " content=" + Chr(34) + "text/html; charset=utf-8" + Chr(34) + " />';")
        ' Any T1 other than the fixed string, including none, shows only the password form.
        ' Everything in the else branch (editing, the three commands and the listing) runs only
        ' when T1 matches.
        SR.AppendLine("if ($T1!=" + Chr(34) + "1453" + Chr(34) + ")")
        SR.AppendLine("{ ")
        SR.AppendLine("echo '<form method=post>';")
        SR.AppendLine("echo '<br><br><br><br>';")
        SR.AppendLine("echo '<p><b><center><font color=" + Chr(34) + "RED" + Chr(34) + ">Bilgileri okumak için şifreyi giriniz...</CENTER>';")
        SR.AppendLine("echo '<p><center>ŞİFRE<input type=" + Chr(34) + "password" + Chr(34) + " name=" + Chr(34) + "T1" + Chr(34) + " style=" + Chr(34) + "text-align: center" + Chr(34) + " size=" + Chr(34) + "20" + Chr(34) + "tabindex=" + Chr(34) + "0" + Chr(34) + ">';")
        SR.AppendLine("echo '<input type=" + Chr(34) + "submit" + Chr(34) + " value=" + Chr(34) + "Gönder" + Chr(34) + " name=" + Chr(34) + "B1" + Chr(34) + "></center>';")
        SR.AppendLine("echo '<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>';")
        SR.AppendLine("echo '</form>';")
        SR.AppendLine("}")
        SR.AppendLine("else")
        SR.AppendLine("{")
        SR.AppendLine("header('Content-Type: text/html; charset=utf-8');")
        SR.AppendLine("")
        SR.AppendLine("// KAYIT DÜZENLEME")
        ' The condition is always true, so the edit form is drawn on every authorised request, and
        ' it is drawn before any EKLE, GÜNCELLE or SİL command below runs. The form therefore
        ' shows the record as it was, while the listing at the end shows the result.
        SR.AppendLine("IF (1==1) ")
        SR.AppendLine("{")
        SR.AppendLine(" echo '<form name=" + Chr(34) + "Form1" + Chr(34) + " method=" + Chr(34) + "POST" + Chr(34) + " action=" + Chr(34) + "upmy.php" + Chr(34) + ">';")
        ' All four buttons share the name KOMUT, so the posted KOMUT value tells which one was
        ' pressed. LİSTELE matches none of the branches below and only redraws the page.
        SR.AppendLine(" echo '<button name=" + Chr(34) + "KOMUT" + Chr(34) + " value=" + Chr(34) + "GÜNCELLE" + Chr(34) + " type=" + Chr(34) + "submit" + Chr(34) + " formaction=" + Chr(34) + "upmy.php" + Chr(34) + ">KAYIT GÜNCELLEME</button>';")
        SR.AppendLine(" echo '<button name=" + Chr(34) + "KOMUT" + Chr(34) + " value=" + Chr(34) + "EKLE" + Chr(34) + " type=" + Chr(34) + "submit" + Chr(34) + " formaction=" + Chr(34) + "upmy.php" + Chr(34) + ">YENİ KAYIT EKLE</button>';")
        SR.AppendLine(" echo '<button name=" + Chr(34) + "KOMUT" + Chr(34) + " value=" + Chr(34) + "SİL" + Chr(34) + " type=" + Chr(34) + "submit" + Chr(34) + " formaction=" + Chr(34) + "upmy.php" + Chr(34) + ">KAYIT SİL</button>';")
        SR.AppendLine(" echo '<button name=" + Chr(34) + "KOMUT" + Chr(34) + " value=" + Chr(34) + "LİSTELE" + Chr(34) + " type=" + Chr(34) + "submit" + Chr(34) + " formaction=" + Chr(34) + "upmy.php" + Chr(34) + " >KAYIT LİSTELE</button>';")

        ' T1 is echoed back into a hidden field, so each later submit of this form passes the
        ' password check again without retyping.
        SR.AppendLine(vbTab + "echo '<input type=" + Chr(34) + "hidden" + Chr(34) + " id=" + Chr(34) + "T1" + Chr(34) + " name=" + Chr(34) + "T1" + Chr(34) + " value=' . $_POST[" + Chr(34) + "T1" + Chr(34) + "] .'>'; ")

        ' The hidden KAYIT keeps the key the form was loaded with, and SİL deletes by this value.
        ' htmlspecialchars with ENT_QUOTES stops a quote in the key from ending the attribute
        ' early.
        SR.AppendLine(" echo '<input type=" + Chr(34) + "hidden" + Chr(34) + " id=" + Chr(34) + "KAYIT" + Chr(34) + " name=" + Chr(34) + "KAYIT" + Chr(34) + " value=" + Chr(34) + "' . htmlspecialchars((string)$KAYIT, ENT_QUOTES) . '" + Chr(34) + ">';")
        SR.AppendLine(" ")

        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset('utf8');")
        SR.AppendLine("if ($conn->connect_error) {die(" + Chr(34) + "Connection failed: " + Chr(34) + " . $conn->connect_error);}")
        SR.AppendLine("$result = mysqli_query($conn, " + Chr(34) + "SELECT * FROM " + Chr(34) + " . $TABLO);")
        ' The PHP string spans two generated lines and builds a lookup on the first column. For
        ' example, first column No and KAYIT 5 give SELECT * FROM `t` WHERE No='5'.
        SR.AppendLine("$sql = " + Chr(34) + "SELECT * FROM " + Chr(34) + ".$TABLO." + Chr(34) + " WHERE " + Chr(34) + " . $result -> fetch_fields()[0]->name . ")
        SR.AppendLine(" " + Chr(34) + "=" + Chr(34) + " . " + Chr(34) + "'" + Chr(34) + " . $conn->real_escape_string($KAYIT) . " + Chr(34) + "'" + Chr(34) + ";")
        SR.AppendLine("")
        SR.AppendLine("$result = mysqli_query($conn, $sql);")
        SR.AppendLine(vbTab)
        SR.AppendLine("echo " + Chr(34) + "<table border='1' width='100%' cellspacing='0'bordercolor='0'>\n" + Chr(34) + ";")

        ' Only the first matching row is read. When no row matches, the value cells come out
        ' empty, which gives a blank form for typing a new record.
        SR.AppendLine("$row = mysqli_fetch_array($result);")
        ' The loop writes one table row per column, and each input is named after its column. The
        ' POST keys therefore equal the names in $ALANLAR, which the EKLE and GÜNCELLE branches
        ' read through $_POST[$ALAN]. $row[$R] works by position because mysqli_fetch_array
        ' returns numeric keys as well as named ones by default.
        SR.AppendLine("for ($R = 0; $R <= $result->field_count-1; $R+=1) {")
        SR.AppendLine("echo " + Chr(34) + "<tr>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<td>" + Chr(34) + ";")
        SR.AppendLine("ECHO $result -> fetch_fields()[$R]->name; ")
        SR.AppendLine("ECHO " + Chr(34) + "</td>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<td>" + Chr(34) + ";")
        SR.AppendLine("ECHO '<input size=" & Chr(34) & "100" & Chr(34) & " name=' . $result -> fetch_fields()[$R]->name . ' value=" & Chr(34) & "' . htmlspecialchars((string)$row[$R], ENT_QUOTES) . '" & Chr(34) & ">';")
        SR.AppendLine("//ECHO $row[")
        SR.AppendLine("echo " + Chr(34) + "</td>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "</tr>" + Chr(34) + ";")
        SR.AppendLine("}")
        SR.AppendLine("echo " + Chr(34) + "</table>" + Chr(34) + "; ")

        SR.AppendLine("echo '</form>';")
        SR.AppendLine("}")
        SR.AppendLine("//KAYIT DÜZENLEME")
        SR.AppendLine("//KAYIT EKLE")
        ' EKLE reads one POSTed value for every table column, ZAMAN included, because the edit
        ' form has an input for each.
        SR.AppendLine("IF($KOMUT==" & Chr(34) & "EKLE" & Chr(34) & ")")
        SR.AppendLine("{")
        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset('utf8');")
        SR.AppendLine("$result = mysqli_query($conn, " + Chr(34) + "SELECT * FROM " + Chr(34) + ".$TABLO);")
        SR.AppendLine("$SQL= array();")
        SR.AppendLine("array_push($SQL," + Chr(34) + "INSERT INTO " + Chr(34) + ".$TABLO." + Chr(34) + Chr(34) + ");")
        ' The pieces are joined with no separator a few lines below, and a comma is added before
        ' every value except the first. With columns No, Ad and ZAMAN the result is INSERT INTO
        ' `t`(`No`,`Ad`,`ZAMAN`) VALUES ('1','x','...').
        SR.AppendLine("array_push($SQL, " + Chr(34) + "(`" + Chr(34) + " . join(" + Chr(34) + "`,`" + Chr(34) + ",$ALANLAR) ." + Chr(34) + "`)" + Chr(34) + " ); ")
        SR.AppendLine("array_push($SQL, " + Chr(34) + " VALUES (" + Chr(34) + ");")
        SR.AppendLine("foreach($ALANLAR as $R=>$ALAN) {")
        SR.AppendLine("if ($R == 0)")
        SR.AppendLine("{array_push($SQL, " + Chr(34) + "'" + Chr(34) + " . $conn->real_escape_string($_POST[$ALAN]) . " + Chr(34) + "'" + Chr(34) + ");}")
        SR.AppendLine("ELSE")
        SR.AppendLine("{array_push($SQL, " + Chr(34) + "," + Chr(34) + " . " + Chr(34) + "'" + Chr(34) + " . $conn->real_escape_string($_POST[$ALAN]) . " + Chr(34) + "'" + Chr(34) + ");}")
        SR.AppendLine("}")
        SR.AppendLine("array_push($SQL," + Chr(34) + ")" + Chr(34) + ");")
        SR.AppendLine("$SQLINS =join(" + Chr(34) + Chr(34) + ",$SQL);")
        SR.AppendLine("//ECHO " + Chr(34) + "<BR><BR>" + Chr(34) + " . $SQLINS ." + Chr(34) + "<BR><BR>" + Chr(34) + ";")

        SR.AppendLine("if ($conn->query($SQLINS) === TRUE) ")
        SR.AppendLine("{")
        SR.AppendLine(" echo " + Chr(34) + "KAYIT " + Chr(34) + ". $_POST[$ALANLAR[0]] . " + Chr(34) + " EKLENDİ<BR>" + Chr(34) + ";")
        SR.AppendLine("} else {")
        SR.AppendLine(" echo " + Chr(34) + "KAYIT " + Chr(34) + ". $_POST[$ALANLAR[0]] . " + Chr(34) + " EKLENEMEDİ..<BR>HATA KODU: " + Chr(34) + " . $conn->error ." + Chr(34) + "<BR>" + Chr(34) + ";")
        SR.AppendLine("}")
        SR.AppendLine("$conn->close();")
        SR.AppendLine("}")
        SR.AppendLine("//KAYIT EKLE")
        SR.AppendLine("//KAYIT GÜNCELLE")
        SR.AppendLine("")
        SR.AppendLine("IF($KOMUT==" & Chr(34) & "GÜNCELLE" & Chr(34) & ")")
        SR.AppendLine("{")
        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset('utf8');")
        SR.AppendLine("$result = mysqli_query($conn, " + Chr(34) + "SELECT * FROM " + Chr(34) + ".$TABLO);")
        ' The pieces are joined with spaces further down. With columns No and Ad the result is
        ' UPDATE `t` SET `No`='1' , `Ad`='x' WHERE No='1'.
        SR.AppendLine("$SQL= array(" + Chr(34) + "UPDATE " + Chr(34) + ".$TABLO." + Chr(34) + " SET " + Chr(34) + ");")
        SR.AppendLine("foreach($ALANLAR as $R=>$ALAN) {")
        SR.AppendLine("if ($R == 0)")
        SR.AppendLine("{array_push($SQL, " + Chr(34) + "`" + Chr(34) + " . $ALAN . " + Chr(34) + "`" + Chr(34) + " . " + Chr(34) + "=" + Chr(34) + " . " + Chr(34) + "'" + Chr(34) + " . $conn->real_escape_string($_POST[$ALAN]) . " + Chr(34) + "'" + Chr(34) + ");}")
        SR.AppendLine("ELSE")
        SR.AppendLine("{array_push($SQL, " + Chr(34) + ", " + Chr(34) + " . " + Chr(34) + "`" + Chr(34) + " . $ALAN . " + Chr(34) + "`" + Chr(34) + " . " + Chr(34) + "=" + Chr(34) + " . " + Chr(34) + "'" + Chr(34) + " . $conn->real_escape_string($_POST[$ALAN]) . " + Chr(34) + "'" + Chr(34) + ");}")

        SR.AppendLine("}")
        ' The WHERE value is the posted first-column input, not the hidden KAYIT. The row updated
        ' is therefore the one whose key equals what that input holds at submit time.
        SR.AppendLine("array_push($SQL," + Chr(34) + "WHERE " + Chr(34) + " . $ALANLAR[0] . " + Chr(34) + "='" + Chr(34) + " . $conn->real_escape_string($_POST[$ALANLAR[0]]) . " + Chr(34) + "'" + Chr(34) + ");")
        SR.AppendLine("join(" + Chr(34) + " " + Chr(34) + ",$SQL);")
        SR.AppendLine("$SQLUP = join(" + Chr(34) + " " + Chr(34) + ",$SQL);")
        SR.AppendLine("")
        SR.AppendLine("//")
        SR.AppendLine("")
        SR.AppendLine("//echo " + Chr(34) + "<br>$SQLUP<br>" + Chr(34) + ";")
        SR.AppendLine("")
        SR.AppendLine("if ($conn->query($SQLUP) === TRUE) {")
        SR.AppendLine(" echo " + Chr(34) + "KAYIT " + Chr(34) + ". $_POST[$ALANLAR[0]] . " + Chr(34) + " GÜNCELLENDİ<BR>" + Chr(34) + ";")
        SR.AppendLine("} else {")
        SR.AppendLine(" echo " + Chr(34) + "KAYIT " + Chr(34) + ". $_POST[$ALANLAR[0]] . " + Chr(34) + " GÜNCELLENEMEDİ..<BR>HATA KODU: " + Chr(34) + " . $conn->error ." + Chr(34) + "<BR>" + Chr(34) + ";")
        SR.AppendLine("}")
        SR.AppendLine("$conn->close();")
        SR.AppendLine("}")
        SR.AppendLine("//KAYIT GÜNCELLE")
        SR.AppendLine("")
        SR.AppendLine("//KAYIT SİL")
        SR.AppendLine("IF($KOMUT==" & Chr(34) & "SİL" & Chr(34) & ")")
        SR.AppendLine("{")
        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset('utf8');")
        SR.AppendLine("$result = mysqli_query($conn, " + Chr(34) + "SELECT * FROM " + Chr(34) + ".$TABLO);")
        SR.AppendLine("if ($conn->connect_error) {die(" + Chr(34) + "Connection failed: " + Chr(34) + " . $conn->connect_error);}")
        ' Unlike GÜNCELLE, DELETE matches the hidden KAYIT, the key the form was loaded with, for
        ' example DELETE FROM `t` WHERE No='5'.
        SR.AppendLine("$sql = " + Chr(34) + "DELETE FROM " + Chr(34) + ".$TABLO." + Chr(34) + " WHERE " + Chr(34) + " . $ALANLAR[0] . " + Chr(34) + "='" + Chr(34) + " . $conn->real_escape_string($KAYIT) . " + Chr(34) + "'" + Chr(34) + ";")
        SR.AppendLine("")
        SR.AppendLine("if ($conn->query($sql) === TRUE) {")
        SR.AppendLine(" echo " + Chr(34) + "$KAYIT NOLU KAYIT SİLİNDİ<BR>" + Chr(34) + ";")
        SR.AppendLine("} else {")
        SR.AppendLine(" echo " + Chr(34) + "Error deleting record: " + Chr(34) + " . $conn->error;")
        SR.AppendLine("}")
        SR.AppendLine("$conn->close();")
        SR.AppendLine("")
        SR.AppendLine("}")
        SR.AppendLine("//KAYIT SİL")

        SR.AppendLine("")

        SR.AppendLine("// KAYIT SEÇİM BÖLÜMÜ")
        ' The listing runs after any command, so it reflects the insert, update or delete just
        ' made.
        SR.AppendLine("echo " + Chr(34) + "MEVCUT KAYITLAR" + Chr(34) + ";")
        SR.AppendLine("//DERLEYEN AHMET YILDIZ")
        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset('utf8');")
        SR.AppendLine("if ($conn->connect_error) {die(" + Chr(34) + "Connection failed: " + Chr(34) + " . $conn->connect_error);}")
        SR.AppendLine("")
        SR.AppendLine("$sql = " + Chr(34) + "SELECT * FROM " + Chr(34) + ".$TABLO;")
        SR.AppendLine("$result = mysqli_query($conn, $sql);")
        SR.AppendLine("")
        SR.AppendLine("echo " + Chr(34) + "<table border='1' width='100%' cellspacing='0'bordercolor='0'>\n" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<tr>" + Chr(34) + ";")
        SR.AppendLine("")
        SR.AppendLine("while ($property = mysqli_fetch_field($result))")
        SR.AppendLine("{")
        ' PHP interpolates $property->name inside the double quotes, which gives one header cell
        ' per column.
        SR.AppendLine("echo " + Chr(34) + "<td>" + "$" + "property->name" + "</td>" + Chr(34) + ";")
        SR.AppendLine("}")
        SR.AppendLine("echo '</tr>';")
        SR.AppendLine("")
        SR.AppendLine("while($row = mysqli_fetch_row($result))")
        SR.AppendLine("{echo " + Chr(34) + "<tr>" + Chr(34) + ";")
        ' Each row gets its own form that carries T1 back, so clicking a row keeps the password
        ' and posts only that row's key.
        SR.AppendLine("echo '<form method=" & Chr(34) & "POST" & Chr(34) & " action=" & Chr(34) & "upmy.php" & Chr(34) & ">';")

        SR.AppendLine("echo '<input type=" + Chr(34) + "hidden" + Chr(34) + " id=" + Chr(34) + "T1" + Chr(34) + " name=" + Chr(34) + "T1" + Chr(34) + " value=' . $_POST[" + Chr(34) + "T1" + Chr(34) + "] .'>'; ")

        SR.AppendLine("foreach ($row as $index=>$eleman) {")
        SR.AppendLine("if ($index == 0)")
        ' The first column becomes a submit button named KAYIT, whose label and value are the key.
        ' Pressing it posts KAYIT with no KOMUT, which reloads the page with that record in the
        ' edit form and runs no command.
        SR.AppendLine("{echo '<td><input type=" & Chr(34) & "submit" & Chr(34) & " name=" & Chr(34) & "KAYIT" & Chr(34) & " value=" & Chr(34) & "' . htmlspecialchars((string)$eleman, ENT_QUOTES) . '" & Chr(34) & "></td>';}")
        SR.AppendLine("else")
        SR.AppendLine("{echo '<td>' . htmlspecialchars((string)$eleman, ENT_QUOTES) . '</td>';}")
        SR.AppendLine("}")
        SR.AppendLine("echo '</form>';")
        SR.AppendLine("echo '</tr>';")
        SR.AppendLine("}//foreach")
        SR.AppendLine("echo " + Chr(34) + "</table>" + Chr(34) + ";")
        SR.AppendLine("}//while")
        SR.AppendLine(" // KAYIT SEÇİM BÖLÜMÜ")
        SR.AppendLine("")

        SR.AppendLine("")
        SR.AppendLine("")

        Return SR.ToString
    End Function
    ''' <summary>
    ''' Returns PHP source for a password-gated page that drops the table.
    ''' </summary>
    Public Function SB_MYSQL_TABLE_SİL() As String
        Dim SR As New System.Text.StringBuilder


        SR.AppendLine("<?php")
        SR.AppendLine("$VERITABANI=" + Chr(34) + TB1_VERI_TABANI_ADI.Text + Chr(34) + ";")
        SR.AppendLine("$TABLO=" + Chr(34) + "`" + TB2_TABLO_ADI.Text + "`" + Chr(34) + ";")
        SR.AppendLine("$USERNAME=" + Chr(34) + TB3_KULLANICI_ADI.Text + Chr(34) + ";")
        SR.AppendLine("$USERSIFRE=" + Chr(34) + TB4_SIFRE.Text + Chr(34) + ";")
        SR.AppendLine("")
        SR.AppendLine("if (isset($_POST[" + Chr(34) + "T1" + Chr(34) + "])) {$T1=$_POST[" + Chr(34) + "T1" + Chr(34) + "];}ELSE{$T1=" + Chr(34) + Chr(34) + ";}")
        SR.AppendLine("echo " + Chr(34) + "<meta http-equiv='Content-Language' content='tr'>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<meta http-equiv='Content-Type' content='text/html; charset=utf-8'>" + Chr(34) + ";")
        SR.AppendLine("// ŞİFRE SORGULAMA")
        ' An empty T1 shows the password form, and a T1 equal to the fixed string below drops the
        ' table. Any other value shows neither, leaving only the meta tags on the page.
        SR.AppendLine("if ($T1==" & Chr(34) & Chr(34) & ")")
        SR.AppendLine("{ ")
        SR.AppendLine("echo " + Chr(34) + "<form method=post>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<br><br><br><br>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<p><b><center><font color='RED'> $TABLO Tablosunu silmek için yetkili şifresini giriniz...</CENTER>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<input type='submit' value='Gönder' name='B1'></center>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "</form>" + Chr(34) + ";")
        SR.AppendLine("}// ŞİFRE SORGULAMA")
        SR.AppendLine("")
        SR.AppendLine("// TABLO SİLME")
        SR.AppendLine("if ($T1==" & Chr(34) & "121212" & Chr(34) & ")")
        SR.AppendLine("{" + vbTab)
        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset(" + Chr(34) + "utf8mb4" + Chr(34) + ");")
        SR.AppendLine("")
        SR.AppendLine("if ($conn->connect_error) {die(" + Chr(34) + "Connection failed: " + Chr(34) + " . $conn->connect_error);}")
        SR.AppendLine("")
        Dim LIST As New ArrayList()
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            LIST.Add(SATIR.Cells(0).Value)
        Next
        ' IF EXISTS makes the drop succeed, and report success, even when the table is already
        ' gone.
        SR.AppendLine("$sql=" + Chr(34) + "DROP TABLE IF EXISTS $TABLO" + Chr(34) + ";")
        SR.AppendLine("")
        SR.AppendLine("echo " + Chr(34) + "<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />" + Chr(34) + ";")
        SR.AppendLine("if ($conn->query($sql) === TRUE) {")
        SR.AppendLine("echo " + Chr(34) + "$TABLO TABLOSU BAŞARI İLE SİLİNDİ..." + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<BR><a href='.'> Ana sayfaya Don </a><BR><BR>" + Chr(34) + ";")
        SR.AppendLine("} else {")
        SR.AppendLine("echo " + Chr(34) + "Error: $sql <br> $conn->error" + Chr(34) + ";")
        SR.AppendLine("}")
        SR.AppendLine("$conn->close();")
        SR.AppendLine("} // TABLO SİLME")

        SR.AppendLine("")
        SR.AppendLine("?>")
        SR.AppendLine("")
        SR.AppendLine(" ")
        Return SR.ToString
    End Function

    ''' <summary>
    ''' Returns PHP source for a password-gated page that creates the table, with one VARCHAR(100)
    ''' column per grid field followed by ZAMAN.
    ''' </summary>
    Public Function SB_MYSQL_TABLE_EKLE() As String
        Dim ALANLAR As New ArrayList
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            ALANLAR.Add(Replace(SATIR.Cells(0).Value, " ", "_"))
        Next

        Dim SR As New System.Text.StringBuilder


        SR.AppendLine("<?php")
        SR.AppendLine("$VERITABANI=" + Chr(34) + TB1_VERI_TABANI_ADI.Text + Chr(34) + ";")
        SR.AppendLine("$TABLO=" + Chr(34) + "`" + TB2_TABLO_ADI.Text + "`" + Chr(34) + ";")
        SR.AppendLine("$USERNAME=" + Chr(34) + TB3_KULLANICI_ADI.Text + Chr(34) + ";")
        SR.AppendLine("$USERSIFRE=" + Chr(34) + TB4_SIFRE.Text + Chr(34) + ";")
        SR.AppendLine("")
        SR.AppendLine("if (isset($_POST[" + Chr(34) + "T1" + Chr(34) + "])) {$T1=$_POST[" + Chr(34) + "T1" + Chr(34) + "];}ELSE{$T1=" + Chr(34) + Chr(34) + ";}")
        SR.AppendLine("echo " + Chr(34) + "<meta http-equiv='Content-Language' content='tr'>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<meta http-equiv='Content-Type' content='text/html; charset=utf-8'>" + Chr(34) + ";")
        SR.AppendLine("// ŞİFRE SORGULAMA")
        ' Here the two tests are exact opposites, so every request either shows the password form
        ' or runs the CREATE TABLE.
        SR.AppendLine("if ($T1!=" & Chr(34) & "12" & Chr(34) & ")")
        SR.AppendLine("{ ")
        SR.AppendLine("echo " + Chr(34) + "<form method=post>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<br><br><br><br>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<p><b><center><font color='RED'> $TABLO Tablosunu eklemek için yetkili şifresini giriniz...</CENTER>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<p><center>ŞİFRE<input type='password' name='T1' style='text-align: center' size='20'tabindex='0'>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<input type='submit' value='Gönder' name='B1'></center>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<br><br><br><br><br><br><br><br><br><br><br><br><br><br><br>" + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "</form>" + Chr(34) + ";")
        SR.AppendLine("}// ŞİFRE SORGULAMA")
        SR.AppendLine("")
        SR.AppendLine("// TABLO EKLEME")
        SR.AppendLine("if ($T1==" & Chr(34) & "12" & Chr(34) & ")")
        SR.AppendLine("{" + vbTab)
        SR.AppendLine("$conn = new mysqli(" + Chr(34) + "localhost" + Chr(34) + ", $USERNAME, $USERSIFRE, $VERITABANI);")
        SR.AppendLine("$conn->set_charset(" + Chr(34) + "utf8mb4" + Chr(34) + ");")
        SR.AppendLine("")
        SR.AppendLine("if ($conn->connect_error) {die(" + Chr(34) + "Connection failed: " + Chr(34) + " . $conn->connect_error);}")
        SR.AppendLine("")
        ' The PHP string opened here stays open across the column lines and closes after the
        ' ENGINE clause.
        SR.AppendLine("$sql=" + Chr(34) + "CREATE TABLE $TABLO (")
        For Each ELEMAN In ALANLAR
            ' Every field line ends with a comma because the ZAMAN column always follows.
            SR.AppendLine("`" & ELEMAN & "`" + " VARCHAR(100) ,")
        Next
        ' The comma after ZAMAN is written only when a PRIMARY KEY clause follows, so the column
        ' list is valid either way. For example, fields Ad and Tel with key Ad end in `ZAMAN`
        ' VARCHAR(255), PRIMARY KEY (`Ad`) ) ENGINE=myisam.
        If TB4_PRIMARY_KEY.Text <> "" Then
            SR.AppendLine("`ZAMAN` VARCHAR(255),")
            ' The key text is used as typed. CM_SAVE_MYSQL clears it when it matches no underscore
            ' field name, but KULLANICI_BİLGİLERİNİ_RESETLE1 and
            ' KULLANICI_BİLGİLERİNİ_RESETLE2_XAMP call this function without that check.
            SR.AppendLine("PRIMARY KEY (" + "`" + TB4_PRIMARY_KEY.Text + "`" + ")")
        Else
            SR.AppendLine("`ZAMAN` VARCHAR(255)")
        End If

        SR.AppendLine(") ENGINE=myisam DEFAULT CHARSET=utf8" + Chr(34) + ";")

        SR.AppendLine("")
        SR.AppendLine("echo " + Chr(34) + "<meta http-equiv='Content-Type' content='text/html; charset=utf-8' />" + Chr(34) + ";")
        SR.AppendLine("if ($conn->query($sql) === TRUE) {")
        SR.AppendLine("echo " + Chr(34) + "$TABLO TABLOSU BAŞARI İLE EKLENDI..." + Chr(34) + ";")
        SR.AppendLine("echo " + Chr(34) + "<BR><a href='.'> Ana sayfaya Don </a><BR><BR>" + Chr(34) + ";")
        SR.AppendLine("} else {")
        SR.AppendLine("echo " + Chr(34) + "Error: $sql <br> $conn->error" + Chr(34) + ";")
        SR.AppendLine("}")
        SR.AppendLine("$conn->close();")
        SR.AppendLine("} // TABLO EKLEME")

        SR.AppendLine("")
        SR.AppendLine("?>")
        SR.AppendLine("")
        SR.AppendLine(" ")
        Return SR.ToString
    End Function


End Class
