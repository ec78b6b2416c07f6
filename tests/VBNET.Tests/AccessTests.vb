Public Class AccessTests
    ''' <summary>Opens the form as the menu does (its default instance).</summary>
    Private Shared Sub OpenFromMenu(Name As String)
        UI.Run(Sub()
                   Dim M = UI.Forms.ANAMENU
                   M.Show()
                   M.ListBox1.SelectedItem = Name
                   M.Button26.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Runs Job with Path typed as the file name of each file dialog it opens (UI.Answer then accepts the
    ''' dialog with an answer ""); the program folder of a test run is not the one the dialogs suggest.</summary>
    Private Shared Function WithFile(Path As String, Job As Func(Of List(Of String))) As List(Of String)
        Dim Tmr As System.Windows.Forms.Timer = Nothing
        UI.Run(Sub()
                   Tmr = New System.Windows.Forms.Timer With {.Interval = 1}
                   AddHandler Tmr.Tick, Sub()
                                            For Each F As Form In Application.OpenForms
                                                If Not F.Modal OrElse Not F.Visible Then Continue For
                                                Dim Box = UI.AllControls(F).Where(Function(x) x.GetType() Is GetType(ComboBox)).LastOrDefault()
                                                If Box IsNot Nothing Then Box.Text = IO.Path.GetFullPath(Path)
                                            Next
                                        End Sub
                   Tmr.Start()
               End Sub)
        Try
            Return Job()
        Finally
            UI.Run(Sub() Tmr.Dispose())
        End Try
    End Function

    Private Shared Function Column(Grid As DataGridView, Name As String) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(Name).Value.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub VT_MDB_creates_the_file_and_table_then_adds_searches_updates_and_deletes()
        IO.File.Delete("telattk1_db.accdb")
        OpenFromMenu("VT_MDB")
        Dim F As VBNET.VT_MDB = Nothing
        UI.Run(Sub() F = UI.Forms.VT_MDB)
        UI.Run(Sub() Assert.Equal(">>>telattk1_db.accdb>>>PERSONEL", F.Text))
        Assert.Equal({"telattk1_db.accdb BULUNAMADI..."}, UI.Answer(Sub() F.Button2.PerformClick()))
        Dim Texts = WithFile("telattk1_db.accdb", Function() UI.Answer(Sub() F.Button1.PerformClick(), ""))
        Assert.Contains("PERSONEL tablosu oluşturuldu ve SQL hafızaya kopyalandı...", Texts)
        Assert.True(IO.File.Exists("telattk1_db.accdb"))
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "1" : F.TextBox2.Text = "ALİ"
                              F.Button2.PerformClick()
                          End Sub)
        Assert.Equal({"Kayıt başarı ile eklenmiştir..."}, Texts)
        UI.Run(Sub()
                   Assert.Equal({"ALİ"}, Column(F.DataGridView1, "AD"))
                   F.TextBox7.Text = "AL"
                   Assert.Equal({"1"}, Column(F.DataGridView1, "TC NO"))
                   F.TextBox7.Text = "X"
                   Assert.Empty(Column(F.DataGridView1, "TC NO"))
               End Sub)
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "1" : F.TextBox2.Text = "ALİ" : F.TextBox3.Text = "VELİ"
                              F.Button3.PerformClick()
                          End Sub)
        Assert.Equal({"Kayıt güncellendi"}, Texts)
        UI.Run(Sub() Assert.Equal({"VELİ"}, Column(F.DataGridView1, "SOYAD")))
        UI.Answer(Sub()
                      F.TextBox1.Text = "1"
                      F.Button4.PerformClick()
                  End Sub, "Yes")
        UI.Run(Sub()
                   Assert.Empty(Column(F.DataGridView1, "TC NO"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ADODB_CNN_prepares_VT_accdb_then_adds_searches_updates_and_deletes()
        IO.File.Delete("VT.accdb")
        OpenFromMenu("ADODB_CNN")
        Dim F As VBNET.ADODB_CNN = Nothing
        UI.Run(Sub() F = UI.Forms.ADODB_CNN)
        WithFile("VT.accdb", Function() UI.Answer(Sub() F.Button5.PerformClick(), ""))
        UI.Run(Sub()
                   F.TextBox7.Text = "" : F.TextBox7.Text = " "
                   Assert.Equal({"ID", "AD", "SOYAD", "ADRES", "TELEFON", "EMAIL"}, F.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name).ToArray())
                   F.TextBox1.Text = "7" : F.TextBox2.Text = "ALİ" : F.TextBox3.Text = "" : F.TextBox4.Text = "" : F.TextBox5.Text = "" : F.TextBox6.Text = ""
                   F.Button1.PerformClick()
                   Assert.Equal({"7"}, Column(F.DataGridView1, "ID"))
                   F.TextBox7.Text = "A"
                   Assert.Equal({"ALİ"}, Column(F.DataGridView1, "AD"))
                   F.TextBox7.Text = "B"
                   Assert.Empty(Column(F.DataGridView1, "AD"))
                   F.TextBox3.Text = "VELİ"
                   F.Button2.PerformClick()
                   Assert.Equal({"VELİ"}, Column(F.DataGridView1, "SOYAD"))
                   F.Button3.PerformClick()
                   Assert.Empty(Column(F.DataGridView1, "ID"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ACCESS_UYGULAMA_makes_a_database_picks_its_table_and_runs_add_list_and_delete()
        IO.File.Delete("VERITABANI.mdb")
        OpenFromMenu("ACCESS_UYGULAMA")
        Dim F As VBNET.ACCESS_UYGULAMA = Nothing
        UI.Run(Sub() F = UI.Forms.ACCESS_UYGULAMA)
        WithFile("VERITABANI.mdb", Function() UI.Answer(Sub() F.Button2.PerformClick(), ""))
        Assert.True(IO.File.Exists("VERITABANI.mdb"))
        WithFile("VERITABANI.mdb", Function() UI.Answer(Sub() F.Button1.PerformClick(), ""))
        UI.Run(Sub()
                   Assert.Equal(IO.Path.GetFullPath("VERITABANI.mdb"), F.TextBox1.Text)
                   Assert.Equal("ELEMANLAR", F.ComboBox1.Text)
                   Assert.Equal({"ADSOYAD", "SEHIR", "TELEFON", "YAS", "MAAS", "GIRIS"}, F.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name).ToArray())
                   F.DataGridView1.Item(0, 0).Value = "ALİ VELİ"
                   F.Button3.PerformClick()
                   Assert.Equal("INSERT INTO [ELEMANLAR] ([ADSOYAD],[SEHIR],[TELEFON],[YAS],[MAAS],[GIRIS])VALUES('ALİ VELİ','','','','','')", F.RichTextBox1.Text)
                   F.Button12.PerformClick()
                   Assert.Equal({"ALİ VELİ"}, Column(F.DataGridView2, "ADSOYAD"))
                   F.Button8.PerformClick()
                   Assert.Equal("delete * from [ELEMANLAR] WHERE [ADSOYAD]='ALİ VELİ'", F.RichTextBox1.Text)
                   Assert.Empty(Column(F.DataGridView2, "ADSOYAD"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SQL_TAB_DOSYALAR_writes_a_tab_file_and_filters_it_with_presets_and_typed_filters()
        OpenFromMenu("SQL_TAB_DOSYALAR")
        Dim F As VBNET.SQL_TAB_DOSYALAR = Nothing
        UI.Run(Sub() F = UI.Forms.SQL_TAB_DOSYALAR)
        WithFile("ELEMANLAR.tab", Function() UI.Answer(Sub() F.Button1.PerformClick(), "", "30"))
        Assert.Equal(30, IO.File.ReadAllLines("ELEMANLAR.tab").Length)
        UI.Run(Sub()
                   Assert.Equal(IO.Path.GetFullPath("ELEMANLAR.tab"), F.Label1.Text)
                   F.ComboBox1.SelectedItem = "[YAŞ]>=33"
                   F.Button5.PerformClick()
                   Dim Ages = Column(F.DataGridView1, "YAŞ")
                   Assert.InRange(Ages.Length, 1, 29)
                   Assert.All(Ages, Sub(a) Assert.True(CInt(a) >= 33))
                   F.ComboBox1.Text = "[İL] LIKE 'B%'"
                   F.Button5.PerformClick()
                   Assert.All(Column(F.DataGridView1, "İL"), Sub(x) Assert.StartsWith("B", x))
                   F.ComboBox1.SelectedItem = "[GİRİŞ]>='1.1.2020' AND [GİRİŞ]<='31.12.2020'"
                   F.Button5.PerformClick()
                   Assert.All(Column(F.DataGridView1, "GİRİŞ"), Sub(x) Assert.Equal(2020, CDate(x).Year))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SQL_TAB_DOSYALAR_writes_an_Access_file_with_the_records_asked_for()
        OpenFromMenu("SQL_TAB_DOSYALAR")
        Dim F As VBNET.SQL_TAB_DOSYALAR = Nothing
        UI.Run(Sub() F = UI.Forms.SQL_TAB_DOSYALAR)
        WithFile("fabrika.mdb", Function() UI.Answer(Sub() F.Button2.PerformClick(), "", "5"))
        Dim Cnn As New ADODB.Connection
        Cnn.Open("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=fabrika.mdb")
        Dim Rs As New ADODB.Recordset
        Rs.Open("ELEMANLAR", Cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Dim N = 0
        Do Until Rs.EOF
            Assert.IsType(Of Date)(Rs.Fields(5).Value)
            N += 1 : Rs.MoveNext()
        Loop
        Cnn.Close()
        Assert.Equal(5, N)
        UI.Run(Sub() F.Close())
    End Sub

    <Fact>
    Public Sub SQL_TAB_DOSYALAR_scripts_declare_a_date_column_wide_enough_for_their_date_format()
        OpenFromMenu("SQL_TAB_DOSYALAR")
        Dim F As VBNET.SQL_TAB_DOSYALAR = Nothing
        UI.Run(Sub()
                   F = UI.Forms.SQL_TAB_DOSYALAR
                   GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Button3, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
               End Sub)
        For Each Item In {0, 1, 2}
            Dim Path = "fabrika" & Item & ".sql"
            WithFile(Path, Function() UI.Answer(Sub() F.ContextMenuStrip1.Items(Item).PerformClick(), "", "5"))
            Dim Lines = IO.File.ReadAllLines(Path).Where(Function(x) x <> "").ToArray()
            Assert.Equal(7 + 5, Lines.Length)
            Dim Size = If(Item = 0, 8, 10)
            Assert.Equal("[GİRİŞ] [varchar](" & Size & ") NULL)", Lines(6))
            Assert.All(Lines.Skip(7), Sub(x) Assert.Matches("'[0-9-]{" & Size & "}'\)$", x))
        Next
        UI.Run(Sub()
                   F.ContextMenuStrip1.Close()
                   F.Close()
               End Sub)
    End Sub
End Class
