Imports System.Reflection
Imports MySql.Data.MySqlClient

' VT_MY_SQL, VT_OTOMASYON and MYSQL against the local MariaDB (the setup makes its users), each job
' through the form as the menu opens it.
Public Class MySqlTests

    Private Shared Function Open(Name As String) As Form
        Dim M = UI.Forms.ANAMENU
        M.Show()
        M.ListBox1.SelectedItem = Name
        M.Button26.PerformClick()
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = Name)
    End Function

    ' Runs SQL on the local server as a user the setup made (arranging or reading the server's state).
    Private Shared Function Sql(Text As String, Optional Database As String = "") As DataTable
        Using C As New MySqlConnection("host=localhost;user=db_user;password=YOUR_PASSWORD;" & If(Database = "", "", "database=" & Database & ";"))
            C.Open()
            Dim T As New DataTable
            Using A As New MySqlDataAdapter(Text, C)
                A.Fill(T)
            End Using
            Return T
        End Using
    End Function

    ' The save dialog used as a folder picker opens in a fresh folder of the test (Mono remembers the last one).
    Private Shared Function Folder(Name As String) As String
        Dim D = IO.Path.Combine(IO.Path.GetTempPath(), "MySqlTests", Name)
        If IO.Directory.Exists(D) Then IO.Directory.Delete(D, True)
        IO.Directory.CreateDirectory(D)
        Return D
    End Function

    ' Generated text with its line breaks and runs of spaces as one space.
    Private Shared Function Flat(Text As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(Text, "\s+", " ")
    End Function

    <Fact>
    Public Sub VtMySql_create_add_search_update_delete_round_trip()
        Dim F As VT_MY_SQL = Nothing
        UI.Answer(Sub() F = CType(Open("VT_MY_SQL"), VT_MY_SQL))
        Dim Texts = UI.Answer(Sub() F.Button5.PerformClick(), "Yes", "", "Yes", "")
        Assert.Equal("PERSONEL ADLIL TABLO BAŞARIYLA OLUŞTURULDU...", Texts.Last())
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "1" : F.TextBox2.Text = "AHMET" : F.TextBox3.Text = "DEMO"
                              F.TextBox4.Text = "ANKARA" : F.TextBox5.Text = "5551234" : F.TextBox6.Text = "a@b.c"
                              F.Button1.PerformClick()
                              F.TextBox1.Text = "2" : F.TextBox2.Text = "AYŞE" : F.TextBox3.Text = "" : F.TextBox4.Text = "" : F.TextBox5.Text = "" : F.TextBox6.Text = ""
                              F.Button1.PerformClick()
                              F.Button1.PerformClick()
                          End Sub)
        Assert.Equal({"KAYIT BAŞARI İLE EKLENDİ...", "KAYIT BAŞARI İLE EKLENDİ...", "Duplicate entry '2' for key 'PRIMARY'"}, Texts)
        UI.Run(Sub()
                   Assert.Equal(2, F.DataGridView1.Rows.Count)
                   F.TextBox7.Text = "AY"
                   Assert.Equal({"2"}, F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("ID").Value)))
                   F.TextBox7.Text = ""
                   F.DataGridView1.CurrentCell = F.DataGridView1(0, F.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("ID").Value) = "1").Index)
                   GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.DataGridView1, {New DataGridViewCellEventArgs(0, F.DataGridView1.CurrentRow.Index)})
                   Assert.Equal({"1", "AHMET", "a@b.c"}, {F.TextBox1.Text, F.TextBox2.Text, F.TextBox6.Text})
               End Sub)
        Texts = UI.Answer(Sub()
                              F.TextBox2.Text = "MEHMET"
                              F.Button2.PerformClick()
                              F.TextBox1.Text = "2"
                              F.Button3.PerformClick()
                          End Sub, "Yes", "", "Yes", "")
        Assert.Equal({"KAYIT güncellendi...", "KAYIT SİLİNDİ..."}, {Texts(1), Texts(3)})
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "9" : F.TextBox2.Text = "CAN"
                              F.Button2.PerformClick()
                          End Sub, "Yes", "")
        Assert.Equal("9 NOLU KAYIT BULUNAMADI...", Texts(1))
        UI.Run(Sub()
                   Assert.Equal("CAN", F.TextBox2.Text)
                   Assert.Equal({"1|MEHMET|DEMO|ANKARA|5551234|a@b.c"}, F.DataGridView1.Rows.Cast(Of DataGridViewRow)().
                       Select(Function(r) String.Join("|", Enumerable.Range(0, 6).Select(Function(i) CStr(r.Cells(i).Value)))))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub VtOtomasyon_template_sql_text_and_cell_move()
        UI.Answer(Sub()
                      Dim F = CType(Open("VT_OTOMASYON"), VT_OTOMASYON)
                      F.CB01_TABLOLAR.Text = "PERSONEL"
                      Dim Fields = Function() F.DG1_ALANLAR.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
                      Assert.Equal({"TC NO", "AD", "SOYAD", "ADRES", "TELEFON", "EMAİL"}, Fields())
                      Assert.Equal({"PERSONEL", "TC NO"}, {F.TB3_TABLOADI.Text, F.TB4_PRIMARY_KEY.Text})
                      F.CB02_SQL_DİLİ.Text = "MYSQL"
                      F.CB03_METNİ.Text = "MYSQL_KAYIT_EKLE"
                      Assert.Contains("INSERT INTO `PERSONEL` (`TC NO`, `AD`, `SOYAD`, `ADRES`, `TELEFON`, `EMA", Flat(F.RT1_DB.Text))
                      Assert.Contains("VALUES ('TC NO1', 'AD1', 'SOYAD1', 'ADRES1', 'TELEFON1', 'EMA", Flat(F.RT1_DB.Text))
                      ' Without a key the last field ends the column list (its key warning gets OK).
                      F.TB4_PRIMARY_KEY.Text = ""
                      F.CB03_METNİ.Text = "MYSQL_TABLO_EKLE"
                      Assert.Contains(" VARCHAR(100) ) ENGINE=myisam", Flat(F.RT1_DB.Text))
                      F.TB4_PRIMARY_KEY.Text = "TC NO"
                      F.CB03_METNİ.Text = "MYSQL_KAYIT_EKLE"
                      F.CB02_SQL_DİLİ.Text = "MSSQL"
                      Assert.Equal("MSSQL_KAYIT_EKLE", F.CB03_METNİ.Text)
                      F.CB03_METNİ.Text = "MSSQL_TABLO_EKLE"
                      Assert.Contains("CREATE TABLE [PERSONEL]( [TC NO] [varchar](64) NOT NULL PRIMARY KEY,", Flat(F.RT1_DB.Text))
                      F.DG1_ALANLAR.CurrentCell = F.DG1_ALANLAR(0, 1)
                      F.Button5.PerformClick()
                      Assert.Equal({"AD", "TC NO"}, Fields().Take(2))
                      ' A pasted name loses its leading digits or underscore, and no letter after them.
                      Clipboard.SetText("1AD" & vbCrLf & "_SOYAD" & vbCrLf & "12TEL")
                      DG1Command(F, "CM_DG1_ALANLAR_YAPISTIR")
                      Assert.Equal({"AD", "SOYAD", "TEL"}, Fields())
                      ' The generated VB.NET programs search every field, from the search box after the last field.
                      F.TabControl1.SelectedTab = F.TP_VBMSSQL
                      Assert.Contains("[TEL] LIKE @ARAMA", F.RT1_VBMSSQL.Text)
                      F.TabControl1.SelectedTab = F.TP_VBACCDB
                      Assert.Contains("""@P3"", TextBox4.Text & ""%"")", F.RT1_VBACCDB.Text)
                      ' The VB.NET + MySQL program's update stores the time in ZAMAN (@P4), not the search box's text.
                      F.TabControl1.SelectedTab = F.TP_VBMYSQL
                      F.CB1_VBMYSQL.Text = "MYSQL SERVER VERİ TABANLI YAZILIM HAZIRLAMA"
                      Assert.Contains("""@P4"", Now.ToString)", F.RT1_VBMYSQL.Text)
                      ' Its colouring pairs each kind of quote apart: code between strings is not coloured as a string.
                      F.RT1_VBMYSQL.Select(F.RT1_VBMYSQL.Text.IndexOf("CM.ExecuteNonQuery()"), 2)
                      Assert.NotEqual(Color.Magenta.ToArgb(), F.RT1_VBMYSQL.SelectionColor.ToArgb())
                      F.TabControl1.SelectedTab = F.TP_DB
                      ' An empty row added to the list does not stop the cleanups, a doubled separator stays one, and names
                      ' that are one after the Turkish letters give one field.
                      F.DG1_ALANLAR.CurrentCell = F.DG1_ALANLAR(0, 0)
                      DG1Command(F, "SATIR_EKLE_SONRA")
                      F.DG1_ALANLAR(0, 0).Value = "TC__NO"
                      DG1Command(F, "SATIR_ADLARINI_DUZELT_TÜRKÇE")
                      Assert.Equal({"TC NO", "SOYAD", "TEL"}, Fields())
                      F.DG1_ALANLAR.Rows.Add("ŞEHİR") : F.DG1_ALANLAR.Rows.Add() : F.DG1_ALANLAR.Rows.Add("SEHIR")
                      DG1Command(F, "SATIRLAR_DOSYA_ADI_DUZELT_ENG")
                      Assert.Equal({"TC_NO", "SOYAD", "TEL", "SEHIR"}, Fields())
                      F.Close()
                  End Sub)
    End Sub

    <Fact>
    Public Sub VtOtomasyon_php_web_folder_mysql_database_and_table_and_help()
        Dim D = Folder("VT_OTOMASYON")
        Sql("DROP DATABASE IF EXISTS sample_db")
        Dim F As VT_OTOMASYON = Nothing
        UI.Answer(Sub()
                      F = CType(Open("VT_OTOMASYON"), VT_OTOMASYON)
                      F.CB01_TABLOLAR.Text = "PERSONEL"
                      F.TB1_SERVER.Text = "localhost" : F.TB2_DATABASE.Text = "sample_db" : F.TB4_USER.Text = "sample_user" : F.TB5_PWD.Text = "YOUR_PASSWORD"
                      F.TabControl1.SelectedTab = F.TP_MYSQL
                      My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_MYSQL", "SaveFileDialog1.FileName", D)
                      F.CB1_MYSQL.Text = "MYSQL WEB KAYDET"
                  End Sub)
        Assert.Equal({".htaccess", "SQL.TXT", "SQL_EKLE.php", "cnn.php", "ekleform.php", "index.html", "oku.php", "tabloekle.php", "tablosil.php", "up.php"},
                     IO.Directory.GetFiles(IO.Path.Combine(D, "PERSONEL")).Select(Function(x) IO.Path.GetFileName(x)).OrderBy(Function(x) x, StringComparer.Ordinal))
        Assert.Contains("`EMAİL`", IO.File.ReadAllText(IO.Path.Combine(D, "PERSONEL", "SQL_EKLE.php")))
        ' up.php parses: no doubled concatenation dot before " SET " / " WHERE ".
        Assert.DoesNotContain(""".."" ", IO.File.ReadAllText(IO.Path.Combine(D, "PERSONEL", "up.php")))
        ' A blank row left in the list (SATIR EKLE) makes no column.
        Dim Texts = UI.Answer(Sub()
                                  F.DG1_ALANLAR.Rows.Add("")
                                  F.BT2_MYSQLSERVER_TABLOEKLE.PerformClick()
                              End Sub, "Yes", "", "Yes", "")
        Assert.Equal({"sample_db VERİ TABANI BAŞARIYLA OLUŞTURULDU...", "PERSONEL VERİ TABANI BAŞARIYLA OLUŞTURULDU..."}, {Texts(1), Texts(3)})
        Dim Table = CStr(Sql("SHOW CREATE TABLE PERSONEL", "sample_db").Rows(0)(1))
        Assert.Contains("`EMAİL` varchar(100)", Table)
        Assert.Contains("`ZAMAN` varchar(255)", Table)
        Assert.Contains("PRIMARY KEY (`TC NO`)", Table)
        Assert.Contains("ENGINE=MyISAM", Table)
        ' KAYDET of the text's menu to a file in use tells why it was not saved (the dialog's replace question, which
        ' opens inside the dialog, is left out: UI.Answer answers the dialog first).
        Dim Locked = IO.Path.Combine(D, "MYSQL WEB KAYDET")
        Using New IO.FileStream(Locked, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
            Texts = UI.Answer(Sub()
                                  F.SaveFileDialog1.InitialDirectory = D
                                  F.SaveFileDialog1.OverwritePrompt = False
                                  MenuItem(F.RT1_MYSQL, MouseButtons.Right, "KAYDET")
                              End Sub)
        End Using
        Assert.Equal(2, Texts.Count)
        Assert.Contains(Locked, Texts(1))
        UI.Run(Sub()
                   F.Button8.PerformClick()
                   Assert.Contains("GRANT ALL ON sample_db.* TO 'sample_user'@'%'", UI.Forms.KODGÖSTER_KOPYALANIR.RichTextBox1.Text)
                   F.TabControl1.SelectedTab = F.TP_ASPX
                   F.Button2.PerformClick()
                   Assert.Contains("Inherits=""PERSONEL._Default""", UI.Forms.KODGÖSTER_KOPYALANIR.RichTextBox1.Text)
                   UI.Forms.KODGÖSTER_KOPYALANIR.Close()
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Mysql_template_web_folder_field_list_and_database_table()
        Dim D = Folder("MYSQL")
        Dim F As MYSQL = Nothing
        UI.Run(Sub()
                   F = CType(Open("MYSQL"), MYSQL)
                   F.ComboBox1.SelectedItem = "MESAJLAR"
                   Assert.Equal({"MESAJLAR", "ID"}, {F.TB2_TABLO_ADI.Text, F.TB4_PRIMARY_KEY.Text})
                   Assert.Equal("ID", F.DG1_ALANLAR(0, 0).Value)
                   F.TabControl1.SelectedIndex = 1
                   Assert.StartsWith("DROP TABLE IF EXISTS `MESAJLAR`;", F.RT1_SQL.Text)
                   F.TabControl1.SelectedIndex = 0
                   F.SaveFileDialog1.InitialDirectory = D
               End Sub)
        UI.Answer(Sub() F.Button1.PerformClick())
        Assert.Equal({".htaccess", "SQL.TXT", "ekleform.php", "index.html", "oku.php", "tabloekle.php", "tablosil.php", "upmy.php"},
                     IO.Directory.GetFiles(IO.Path.Combine(D, "MESAJLAR")).Select(Function(x) IO.Path.GetFileName(x)).OrderBy(Function(x) x, StringComparer.Ordinal))
        Dim Before As String() = Nothing
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "MESAJLAR.txt"))
        UI.Answer(Sub()
                      Before = F.DG1_ALANLAR.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
                      F.Button3.PerformClick()
                      F.DG1_ALANLAR.Rows.Clear()
                      F.Button2.PerformClick()
                      Assert.Equal(Before, F.DG1_ALANLAR.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                  End Sub)
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "MESAJLAR.txt"))
        Sql("DROP TABLE IF EXISTS MESAJLAR", "weldaria_db")
        Dim Texts = UI.Answer(Sub() F.BT1_MYSQLSERVER_TABLOEKLE.PerformClick(), "Yes", "", "Yes", "")
        Assert.Equal("MESAJLAR VERİ TABANI BAŞARIYLA OLUŞTURULDU...", Texts.Last())
        Assert.Contains("PRIMARY KEY (`ID`)", CStr(Sql("SHOW CREATE TABLE MESAJLAR", "weldaria_db").Rows(0)(1)))
        UI.Run(Sub()
                   Clipboard.SetText("1AD" & vbCrLf & "_SOYAD" & vbCrLf & "12TEL")
                   MenuItem(F.DG1_ALANLAR, MouseButtons.Right, "YAPIŞTIR")
                   Assert.Equal({"AD", "SOYAD", "TEL"}, F.DG1_ALANLAR.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
               End Sub)
        ' SATIR SİL on an emptied list has no row to delete: it asks nothing.
        Assert.Empty(UI.Answer(Sub()
                                   F.DG1_ALANLAR.Rows.Clear()
                                   MenuItem(F.DG1_ALANLAR, MouseButtons.Right, "SATIR SİL")
                               End Sub))
        UI.Run(Sub()
                   F.Close()
                   UI.Forms.KODGÖSTER_KOPYALANIR.Close()
               End Sub)
    End Sub

    ' Presses the mouse button on the control (the form builds its ContextMenuStrip1 then) and clicks the item.
    Private Shared Sub MenuItem(C As Control, Button As MouseButtons, Item As String)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {New MouseEventArgs(Button, 1, 0, 0, 0)})
        Dim Strip As ContextMenuStrip = C.FindForm().GetType().GetProperty("ContextMenuStrip1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(C.FindForm())
        Dim T = Strip.Items.Cast(Of ToolStripItem)().First(Function(x) x.Text = Item)
        Strip.Close()
        T.PerformClick()
    End Sub

    <Fact>
    Public Sub VtOtomasyon_server_menu_and_pasted_rows_to_insert_statements()
        UI.Run(Sub()
                   Dim F = CType(Open("VT_OTOMASYON"), VT_OTOMASYON)
                   MenuItem(F.TB1_SERVER, MouseButtons.Left, "SERVER_LINUX_www_dbhost11_example_11")
                   Assert.Equal({"203.0.113.66", "demo111_db", "demo111_User1"}, {F.TB1_SERVER.Text, F.TB2_DATABASE.Text, F.TB4_USER.Text})
                   MenuItem(F.TB1_SERVER, MouseButtons.Left, "SERVER_LOCALHOST")
                   Assert.Equal("localhost", F.TB1_SERVER.Text)
                   F.CB01_TABLOLAR.Text = "PERSONEL"
                   F.TabControl1.SelectedTab = F.TP_SQLEKLE
                   Clipboard.SetText("1" & vbTab & "ALİ" & vbTab & "KAYA" & vbTab & "ANKARA" & vbTab & "555" & vbTab & "a@b.c" & vbCrLf &
                                     "2" & vbTab & "O'NUR" & vbTab & "ER" & vbTab & "" & vbTab & "" & vbTab & "" & vbCrLf)
                   MenuItem(F.DG2_SQL_EKLE, MouseButtons.Right, "YAPIŞTIR")
                   Assert.Equal(6, F.DG2_SQL_EKLE.Columns.Count)
                   Assert.Equal(2, F.DG2_SQL_EKLE.Rows.Count)
                   F.TabControl1.SelectedTab = F.TP_MYSQL
                   F.CB1_MYSQL.Text = "SQL_EKLE"
                   Dim T = Flat(F.RT1_MYSQL.Text)
                   Assert.Contains("`ZAMAN` VARCHAR(255) ) ENGINE=myisam DEFAULT CHARSET=utf8; SET autocommit=1;", T)
                   Assert.Contains("VALUES ('1', 'ALİ', 'KAYA', 'ANKARA', '555', 'a@b.c', ''), ('2', 'O''NUR', 'ER', '', '', '', '');", T)
                   Assert.Contains("ALTER TABLE `PERSONEL` ADD PRIMARY KEY (`TC NO`);", T)
                   ' Sorted by a column, SEÇİLİ SATIRLARI SİL deletes the row selected.
                   F.TabControl1.SelectedTab = F.TP_SQLEKLE
                   F.DG2_SQL_EKLE.Sort(F.DG2_SQL_EKLE.Columns(1), ComponentModel.ListSortDirection.Descending)
                   F.DG2_SQL_EKLE.ClearSelection()
                   F.DG2_SQL_EKLE(0, 0).Selected = True
                   MenuItem(F.DG2_SQL_EKLE, MouseButtons.Right, "SEÇİLİ SATIRLARI SİL")
                   Assert.Equal({"1"}, F.DG2_SQL_EKLE.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                   ' A field added to the list gets its column in the rows' grid.
                   F.TabControl1.SelectedTab = F.TP_DB
                   F.DG1_ALANLAR.Rows.Add("NOT")
                   F.TabControl1.SelectedTab = F.TP_SQLEKLE
                   Assert.Equal("NOT", F.DG2_SQL_EKLE.Columns.Cast(Of DataGridViewColumn)().Last().HeaderText)
                   F.Close()
               End Sub)
    End Sub

    ' The page sets of the ASP + SQL Server and ASP.NET tabs (their database steps run through the SQL Server part).
    <Fact>
    Public Sub VtOtomasyon_asp_and_aspx_web_folders()
        Dim D = Folder("VT_OTOMASYON_ASP")
        Dim F As VT_OTOMASYON = Nothing
        Dim Files = Function() IO.Directory.GetFiles(IO.Path.Combine(D, "PERSONEL")).Select(Function(x) IO.Path.GetFileName(x)).OrderBy(Function(x) x, StringComparer.Ordinal).ToArray()
        UI.Answer(Sub()
                      F = CType(Open("VT_OTOMASYON"), VT_OTOMASYON)
                      F.CB01_TABLOLAR.Text = "PERSONEL"
                      My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", D)
                      F.TabControl1.SelectedTab = F.TP_ASPMSSQL
                      F.CB1_ASPMSSQL.Text = "ASP WEB KAYDET"
                  End Sub)
        Assert.Equal({"CNNDB.ASP", "SQLTABLO.TXT", "ekleform.asp", "index.html", "oku.asp", "tabloekle.asp", "up.asp"}, Files())
        IO.Directory.Delete(IO.Path.Combine(D, "PERSONEL"), True)
        Dim Texts = UI.Answer(Sub()
                                  F.TabControl1.SelectedTab = F.TP_ASPX
                                  F.CB1_ASPX.Text = "ASPX WEB KAYDET"
                              End Sub)
        Assert.StartsWith("PERSONEL", Texts(0))
        Assert.Equal({"Default.aspx", "Default.aspx.designer.vb", "Default.aspx.vb", "SQLTABLO.TXT", "Web.config"}, Files())
        Assert.Contains("Inherits=""PERSONEL._Default""", IO.File.ReadAllText(IO.Path.Combine(D, "PERSONEL", "Default.aspx")))
        ' Without a table name the page texts and the Visual Studio help still show.
        UI.Run(Sub()
                   Try
                       F.TB3_TABLOADI.Text = ""
                       F.CB1_ASPX.Text = "Default.aspx"
                       Assert.StartsWith("<%@ Page", F.RT1_ASPX.Text)
                       F.Button2.PerformClick()
                       Assert.Contains("KODLARIN VISUAL STUDIODA HAZIRLANMASI", UI.Forms.KODGÖSTER_KOPYALANIR.RichTextBox1.Text)
                   Finally
                       UI.Forms.KODGÖSTER_KOPYALANIR.Close()
                       F.Close()
                   End Try
               End Sub)
    End Sub

    ' Runs a command of DG1_ALANLAR's right-click list (a popup form with a ListBox) as Enter on the item does.
    Private Shared Sub DG1Command(F As VT_OTOMASYON, Command As String)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.DG1_ALANLAR, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
        Dim L = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Text = "KOMUTLAR").Controls.OfType(Of ListBox)().First()
        L.SelectedItem = Command
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(L, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' MDB_DOSYASINDAN_TABLO_AL: the file Name is picked from the open dialog's list in Folder, its first table taken (Yes).
    ' Then, when SQL METNİ is MYSQL_TABLO_EKLE (the form opens on the SQL language it was closed with; MYSQL on a new
    ' machine), the grid's first new row warns "<key> ADLI ALAN BULUNAMADI": under Mono Rows.Add raises SelectionChanged
    ' before the row has its value. That warning gets OK.
    Private Shared Sub TableFromMdb(F As VT_OTOMASYON, Folder As String, Name As String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "OpenFileDialog1.FileName", Folder)
        Act.Modal(Sub() DG1Command(F, "MDB_DOSYASINDAN_TABLO_AL"),
                  Sub(Dialog)
                      UI.AllControls(Dialog).OfType(Of ListView)().First().Items.Cast(Of ListViewItem)().First(Function(x) x.Text = Name).Selected = True
                      Dialog.AcceptButton.PerformClick()
                  End Sub,
                  Sub(Box) UI.AllControls(Box).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = "Yes").PerformClick(),
                  Sub(Box)
                      Assert.EndsWith(" ADLI ALAN BULUNAMADI!!! (SQL KOMUTU ÇALIŞMAYACAKTIR", UI.Text(Box))
                      UI.AllControls(Box).OfType(Of Button)().First().PerformClick()
                  End Sub)
    End Sub

    ' The Access jobs run through the Access part's stand-ins (ADOX.Catalog, OleDb).
    <Fact>
    Public Sub VtOtomasyon_asp_access_site_and_access_table_with_its_key()
        Dim D = Folder("VT_OTOMASYON_MDB")
        Dim F As VT_OTOMASYON = Nothing
        UI.Answer(Sub()
                      F = CType(Open("VT_OTOMASYON"), VT_OTOMASYON)
                      F.CB01_TABLOLAR.Text = "PERSONEL"
                      F.TB2_DATABASE.Text = "ornek_db"
                      My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_ASP", "SaveFileDialog1.FileName", D)
                      F.TabControl1.SelectedTab = F.TP_ASPMDB
                      F.CB1_ASPMDB.Text = "ASP WEB KAYDET"
                  End Sub)
        Dim Site = IO.Path.Combine(D, "PERSONEL")
        Assert.Equal({"SQLTABLO.TXT", "ekleform.asp", "index.html", "oku.asp", "ornek_db.mdb", "up.asp"},
                     IO.Directory.GetFiles(Site).Select(Function(x) IO.Path.GetFileName(x)).OrderBy(Function(x) x, StringComparer.Ordinal))
        ' The table of the new database, read back by the grid's MDB_DOSYASINDAN_TABLO_AL.
        UI.Run(Sub() F.TabControl1.SelectedTab = F.TP_DB)
        TableFromMdb(F, Site, "ornek_db.mdb")
        UI.Run(Sub()
                   Assert.Equal({"TC NO", "AD", "SOYAD", "ADRES", "TELEFON", "EMAİL", "ZAMAN9"},
                                F.DG1_ALANLAR.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
                   Assert.Equal("PERSONEL", F.TB3_TABLOADI.Text)
               End Sub)
        ' VB.NET + Access: the table's key is the field chosen in CB2_VBACCDB_PRIMARY.
        ' (its save dialog opens in the program folder, with <TB2_DATABASE>.mdb)
        Dim Mdb = IO.Path.Combine(Application.StartupPath, "ornek_db.mdb")
        IO.File.Delete(Mdb)
        Try
            UI.Answer(Sub()
                          F.CB01_TABLOLAR.Text = "STAJ"
                          F.CB01_TABLOLAR.Text = "PERSONEL"
                          F.TabControl1.SelectedTab = F.TP_VBACCDB
                          F.CB2_VBACCDB_PRIMARY.SelectedItem = "AD"
                          F.BT2_MDB_KAYDET.PerformClick()
                      End Sub)
            Assert.True(IO.File.Exists(Mdb))
            UI.Run(Sub() Assert.StartsWith("CREATE TABLE [PERSONEL]( [TC NO] TEXT(64) ,[AD] TEXT(64) PRIMARY KEY ,[SOYAD] TEXT(64) ,", Flat(Clipboard.GetText())))
            ' A field twice in the list: the table cannot be made, and the save says why (after its dialog).
            IO.File.Delete(Mdb)
            Dim Texts = UI.Answer(Sub()
                                      F.DG1_ALANLAR.Rows.Add("AD")
                                      F.BT2_MDB_KAYDET.PerformClick()
                                  End Sub)
            Assert.Equal(2, Texts.Count)
            Assert.Contains("AD", Texts(1))
            UI.Run(Sub() F.Close())
        Finally
            IO.File.Delete(Mdb)
        End Try
    End Sub

    ' Through the Access part's stand-ins (CreateObject("ADOX.Catalog"), OleDb); read back by VT_OTOMASYON's grid command.
    <Fact>
    Public Sub Mysql_saves_the_field_list_as_an_access_table()
        Dim Mdb = IO.Path.Combine(Application.StartupPath, "weldaria_db.mdb")
        Dim D = Folder("MYSQL_MDB")
        IO.File.Delete(Mdb)
        Try
            UI.Answer(Sub()
                          Dim F = CType(Open("MYSQL"), MYSQL)
                          F.ComboBox1.SelectedItem = "MESAJLAR"
                          MenuItem(F.DG1_ALANLAR, MouseButtons.Right, "SAVE_MDB")
                          F.Close()
                      End Sub)
            IO.File.Copy(Mdb, IO.Path.Combine(D, "weldaria_db.mdb"))
            Dim V As VT_OTOMASYON = Nothing
            UI.Answer(Sub() V = CType(Open("VT_OTOMASYON"), VT_OTOMASYON))
            TableFromMdb(V, D, "weldaria_db.mdb")
            UI.Run(Sub()
                       Assert.Equal("MESAJLAR", V.TB3_TABLOADI.Text)
                       Assert.Equal("ID", V.DG1_ALANLAR(0, 0).Value)
                       V.Close()
                   End Sub)
        Finally
            IO.File.Delete(Mdb)
        End Try
    End Sub

    ' The SQL Server jobs run through the SQL Server part's stand-in (a database is a file in the working directory,
    ' listed in master.db): read back through it too (reached through the program: its name is the framework's too).
    Private Shared Function MsSql(Text As String, ConnectionString As String) As DataTable
        Dim T As New DataTable
        Dim A As Object = Activator.CreateInstance(GetType(VT_OTOMASYON).Assembly.GetType("System.Data.SqlClient.SqlDataAdapter"), Text, ConnectionString)
        A.Fill(T)
        Return T
    End Function

    Private Shared Function Columns(T As DataTable) As String()
        Return T.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray()
    End Function

    ' VT_OTOMASYON with the PERSONEL template and the server boxes, on a server without sample_db.
    Private Shared Function SqlServerForm() As VT_OTOMASYON
        IO.File.Delete("master.db") : IO.File.Delete("sample_db.db")
        Dim F As VT_OTOMASYON = Nothing
        UI.Answer(Sub()
                      F = CType(Open("VT_OTOMASYON"), VT_OTOMASYON)
                      F.CB01_TABLOLAR.Text = "PERSONEL"
                      F.TB1_SERVER.Text = "localhost" : F.TB2_DATABASE.Text = "sample_db" : F.TB4_USER.Text = "sample_user" : F.TB5_PWD.Text = "YOUR_PASSWORD"
                  End Sub)
        Return F
    End Function

    ' VB.NET + SQL Server (BT2_SQLTABLE_KAYDET; Button11 and Button7 run the same): the database, then the table; a
    ' second run reports that the database exists and makes the table anew.
    <Fact>
    Public Sub VtOtomasyon_sql_server_database_and_table()
        Dim F = SqlServerForm()
        Dim Texts = UI.Answer(Sub()
                                  F.TabControl1.SelectedTab = F.TP_VBMSSQL
                                  F.BT2_SQLTABLE_KAYDET.PerformClick()
                                  MsSql("INSERT INTO [PERSONEL] ([TC NO]) VALUES ('1')", "Database=sample_db")
                                  F.BT2_SQLTABLE_KAYDET.PerformClick()
                              End Sub, "Yes", "", "Yes", "", "Yes", "", "Yes", "")
        Assert.Equal({"sample_db VERİ TABANI BAŞARIYLA OLUŞTURULDU...", "PERSONEL ADLI TABLO BAŞARIYLA OLUŞTURULDU..."}, {Texts(1), Texts(3)})
        Assert.Contains("already exists", Texts(5))
        Assert.Equal("PERSONEL ADLI TABLO BAŞARIYLA OLUŞTURULDU...", Texts(7))
        Dim T = MsSql("SELECT * FROM [PERSONEL]", "Database=sample_db")
        Assert.Equal({"TC NO", "AD", "SOYAD", "ADRES", "TELEFON", "EMAİL"}, Columns(T))
        Assert.Equal(0, T.Rows.Count)
        UI.Run(Sub() F.Close())
    End Sub

    ' ASP.NET + SQL Server: KAYDET ASPX SQL SERVER TABLE makes the database and the table, then lists its code.
    <Fact>
    Public Sub VtOtomasyon_aspx_sql_server_database_and_table()
        Dim F = SqlServerForm()
        Dim Texts = UI.Answer(Sub()
                                  F.TabControl1.SelectedTab = F.TP_ASPX
                                  F.CB1_ASPX.Text = "KAYDET ASPX SQL SERVER TABLE"
                              End Sub, "Yes", "", "Yes", "")
        Assert.Equal({"sample_db VERİ TABANI BAŞARIYLA OLUŞTURULDU...", "PERSONEL VERİ TABLOSU BAŞARIYLA OLUŞTURULDU..."}, {Texts(1), Texts(3)})
        Assert.Equal("TC NO", Columns(MsSql("SELECT * FROM [PERSONEL]", "Database=sample_db"))(0))
        UI.Run(Sub()
                   Assert.Contains("KAYDET_ASPX_SQL_SERVER_TABLE", UI.Forms.KOD_GÖSTER_RTF.RichTextBox1.Text)
                   UI.Forms.KOD_GÖSTER_RTF.Close()
                   F.Close()
               End Sub)
    End Sub

    ' SAVE_MDF (grid command): a LocalDB database in the chosen .mdf file, then the table in that file.
    <Fact>
    Public Sub VtOtomasyon_saves_the_field_list_as_an_mdf_database()
        Dim D = Folder("VT_OTOMASYON_MDF")
        Dim F = SqlServerForm()
        Dim Texts = UI.Answer(Sub()
                                  F.TabControl1.SelectedTab = F.TP_DB
                                  F.SaveFileDialog1.InitialDirectory = D
                                  DG1Command(F, "SAVE_MDF")
                              End Sub)
        Dim Mdf = IO.Path.Combine(D, "sample_db.mdf")
        Assert.Equal({Mdf & vbNewLine & "  ADLI VERİ TABANI OLUŞTURULDU...", "PERSONEL" & vbNewLine & "  ADLI TABLO EKLENDİ..."}, Texts.Skip(1))
        Assert.Equal({"TC_NO", "AD", "SOYAD", "ADRES", "TELEFON", "EMAİL"}, Columns(MsSql("SELECT * FROM [PERSONEL]", "AttachDbFilename=" & Mdf)))
        UI.Run(Sub() F.Close())
    End Sub
End Class
