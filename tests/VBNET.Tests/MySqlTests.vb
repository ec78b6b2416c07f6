Imports System.Reflection
Imports MySql.Data.MySqlClient

' Issue 14: VT_MY_SQL, VT_OTOMASYON and MYSQL against the local MariaDB (the setup makes its users), each job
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
        UI.Run(Sub()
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
                      F.CB02_SQL_DİLİ.Text = "MSSQL"
                      Assert.Equal("MSSQL_KAYIT_EKLE", F.CB03_METNİ.Text)
                      F.CB03_METNİ.Text = "MSSQL_TABLO_EKLE"
                      Assert.Contains("CREATE TABLE [PERSONEL]( [TC NO] [varchar](64) NOT NULL PRIMARY KEY,", Flat(F.RT1_DB.Text))
                      F.DG1_ALANLAR.CurrentCell = F.DG1_ALANLAR(0, 1)
                      F.Button5.PerformClick()
                      Assert.Equal({"AD", "TC NO"}, Fields().Take(2))
                      F.Close()
                  End Sub)
    End Sub
End Class
