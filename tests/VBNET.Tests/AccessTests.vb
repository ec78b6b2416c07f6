''' <summary>
''' Drives the program's database, tab-file and invoice forms end to end. Each test deletes the file
''' it will create, opens its form from the main menu list and reads it back from UI.Forms, then
''' clicks buttons, answers dialogs and checks message texts, grid cells and files on disk. Work on
''' controls goes through UI.Run, and the texts that UI.Answer returns are compared with expected
''' messages. WithFile types a full path into file dialogs while its Job runs, and PickRow picks a
''' row in a modal card. Relative names such as VT.accdb live in the working folder, and each test
''' closes its forms at the end.
''' </summary>
Public Class AccessTests
    ''' <summary>Opens the form as the menu does (its default instance).</summary>
    Private Shared Sub OpenFromMenu(Name As String)
        ' All of it goes into one UI.Run call: the menu is shown, its list selection is set to
        ' Name, and Button26 is clicked, after which the tests read the opened form from UI.Forms.
        UI.Run(Sub()
                   Dim M = UI.Forms.ANAMENU
                   M.Show()
                   M.ListBox1.SelectedItem = Name
                   M.Button26.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Runs Job with Path typed as the file name of each file dialog it opens (UI.Answer then accepts the
    ''' dialog with an answer ""); the program folder of a test run is not the one the dialogs suggest. A save
    ''' dialog must not meet an existing file: its overwrite question would be answered as the dialog again.</summary>
    Private Shared Function WithFile(Path As String, Job As Func(Of List(Of String))) As List(Of String)
        ' Declared outside the lambda so that the Finally below disposes this same timer once Job
        ' ends, whether Job returns or throws.
        Dim Tmr As System.Windows.Forms.Timer = Nothing
        UI.Run(Sub()
                   ' A 1 ms timer keeps firing while Job waits on a dialog, so the path is typed
                   ' as soon as a modal form is visible, and again on every later tick.
                   Tmr = New System.Windows.Forms.Timer With {.Interval = 1}
                   AddHandler Tmr.Tick, Sub()
                                            For Each F As Form In Application.OpenForms
                                                ' Only visible modal forms are touched, so the menu
                                                ' shown with Show and other non-modal forms keep
                                                ' their combo box text.
                                                If Not F.Modal OrElse Not F.Visible Then Continue For
                                                ' The exact type test skips subclasses of ComboBox,
                                                ' and the last match that UI.AllControls yields is
                                                ' taken as the name box. A modal form with no
                                                ' ComboBox is left alone.
                                                Dim Box = UI.AllControls(F).Where(Function(x) x.GetType() Is GetType(ComboBox)).LastOrDefault()
                                                ' GetFullPath resolves Path against the working
                                                ' folder, so VT.accdb becomes that folder joined
                                                ' with VT.accdb, whatever folder the dialog
                                                ' suggests.
                                                If Box IsNot Nothing Then Box.Text = IO.Path.GetFullPath(Path)
                                            Next
                                        End Sub
                   Tmr.Start()
               End Sub)
        Try
            ' Job is called here, outside UI.Run, while the timer's ticks run on the UI thread.
            Return Job()
        Finally
            ' Disposing on the UI thread stops the ticks; otherwise the timer would go on writing
            ' paths into later dialogs.
            UI.Run(Sub() Tmr.Dispose())
        End Try
    End Function

    Private Shared Function Column(Grid As DataGridView, Name As String) As String()
        ' The new-row placeholder is skipped. Each value goes through ToString, so a DBNull cell
        ' becomes an empty string, which the YAS and GIRIS checks rely on. A cell holding Nothing
        ' throws, and so does an unknown column name.
        Return Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(Name).Value.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub VT_MDB_creates_the_file_and_table_then_adds_searches_updates_and_deletes()
        ' With no file present, the first Button2 click reports it missing, and the save dialog
        ' below meets no existing file.
        IO.File.Delete("telattk1_db.accdb")
        OpenFromMenu("VT_MDB")
        Dim F As VBNET.VT_MDB = Nothing
        UI.Run(Sub() F = UI.Forms.VT_MDB)
        UI.Run(Sub() Assert.Equal(">>>telattk1_db.accdb>>>PERSONEL", F.Text))
        ' Before the database exists, adding gives exactly one text: the file name followed by the
        ' not-found words.
        Assert.Equal({"telattk1_db.accdb BULUNAMADI..."}, UI.Answer(Sub() F.Button2.PerformClick()))
        ' Button1 creates the file through a save dialog filled by WithFile. Several texts may
        ' come back, so the table notice is checked with Contains.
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
                   ' TextBox7 filters the grid as its text changes: AL keeps record 1, and X
                   ' leaves only the placeholder row, which Column drops.
                   F.TextBox7.Text = "AL"
                   Assert.Equal({"1"}, Column(F.DataGridView1, "TC NO"))
                   F.TextBox7.Text = "X"
                   Assert.Empty(Column(F.DataGridView1, "TC NO"))
               End Sub)
        Texts = UI.Answer(Sub()
                              ' The update keys on TC NO 1 in TextBox1 and writes VELİ into SOYAD.
                              F.TextBox1.Text = "1" : F.TextBox2.Text = "ALİ" : F.TextBox3.Text = "VELİ"
                              F.Button3.PerformClick()
                          End Sub)
        Assert.Equal({"Kayıt güncellendi"}, Texts)
        UI.Run(Sub() Assert.Equal({"VELİ"}, Column(F.DataGridView1, "SOYAD")))
        ' The delete asks a question, which is answered Yes; the returned texts are not checked.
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
        ' Button5 prepares VT.accdb through a save dialog; its texts are ignored.
        WithFile("VT.accdb", Function() UI.Answer(Sub() F.Button5.PerformClick(), ""))
        UI.Run(Sub()
                   ' Setting two different values in turn makes TextBox7 raise TextChanged at
                   ' least once, whatever it held, before the grid's columns are checked.
                   F.TextBox7.Text = "" : F.TextBox7.Text = " "
                   ' The grid's columns must be these six, in this order.
                   Assert.Equal({"ID", "AD", "SOYAD", "ADRES", "TELEFON", "EMAIL"}, F.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name).ToArray())
                   F.TextBox1.Text = "7" : F.TextBox2.Text = "ALİ" : F.TextBox3.Text = "" : F.TextBox4.Text = "" : F.TextBox5.Text = "" : F.TextBox6.Text = ""
                   F.Button1.PerformClick()
                   Assert.Equal({"7"}, Column(F.DataGridView1, "ID"))
                   ' As the filter text, A keeps ALİ and B keeps nothing.
                   F.TextBox7.Text = "A"
                   Assert.Equal({"ALİ"}, Column(F.DataGridView1, "AD"))
                   F.TextBox7.Text = "B"
                   Assert.Empty(Column(F.DataGridView1, "AD"))
                   ' These clicks run without UI.Answer, so no message box is expected from them.
                   ' Button2 updates record 7, still in TextBox1, and Button3 deletes it.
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
        ' Button2 creates VERITABANI.mdb through a save dialog. Button1 then opens the same path
        ' through an open dialog, and the form lists the file's table.
        WithFile("VERITABANI.mdb", Function() UI.Answer(Sub() F.Button2.PerformClick(), ""))
        Assert.True(IO.File.Exists("VERITABANI.mdb"))
        WithFile("VERITABANI.mdb", Function() UI.Answer(Sub() F.Button1.PerformClick(), ""))
        UI.Run(Sub()
                   ' The path box shows the full path WithFile typed, and ELEMANLAR is the table
                   ' picked in ComboBox1.
                   Assert.Equal(IO.Path.GetFullPath("VERITABANI.mdb"), F.TextBox1.Text)
                   Assert.Equal("ELEMANLAR", F.ComboBox1.Text)
                   Assert.Equal({"ADSOYAD", "SEHIR", "TELEFON", "YAS", "MAAS", "GIRIS"}, F.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name).ToArray())
                   ' Only the first cell of row 0 gets a value. The five others stay empty and
                   ' appear as NULL in the INSERT text that RichTextBox1 shows.
                   F.DataGridView1.Item(0, 0).Value = "ALİ VELİ"
                   F.Button3.PerformClick()
                   Assert.Equal("INSERT INTO [ELEMANLAR] ([ADSOYAD],[SEHIR],[TELEFON],[YAS],[MAAS],[GIRIS])VALUES('ALİ VELİ',NULL,NULL,NULL,NULL,NULL)", F.RichTextBox1.Text)
                   ' Button12 lists the table in DataGridView2. The NULL fields read back as
                   ' DBNull, which Column turns into empty strings.
                   F.Button12.PerformClick()
                   Assert.Equal({"ALİ VELİ"}, Column(F.DataGridView2, "ADSOYAD"))
                   Assert.Equal({""}, Column(F.DataGridView2, "YAS"))
                   Assert.Equal({""}, Column(F.DataGridView2, "GIRIS"))
                   ' Button8 deletes by the ADSOYAD value, as its delete text shows, and
                   ' DataGridView2 ends up empty.
                   F.Button8.PerformClick()
                   Assert.Equal("delete * from [ELEMANLAR] WHERE [ADSOYAD]='ALİ VELİ'", F.RichTextBox1.Text)
                   Assert.Empty(Column(F.DataGridView2, "ADSOYAD"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SQL_TAB_DOSYALAR_writes_a_tab_file_and_filters_it_with_presets_and_typed_filters()
        IO.File.Delete("ELEMANLAR.tab")
        OpenFromMenu("SQL_TAB_DOSYALAR")
        Dim F As VBNET.SQL_TAB_DOSYALAR = Nothing
        UI.Run(Sub() F = UI.Forms.SQL_TAB_DOSYALAR)
        ' A count that is no number (Cancel gives "") writes no record.
        WithFile("ELEMANLAR.tab", Function() UI.Answer(Sub() F.Button1.PerformClick(), "", ""))
        Assert.Empty(IO.File.ReadAllLines("ELEMANLAR.tab"))
        IO.File.Delete("ELEMANLAR.tab")
        ' The first answer goes to the file dialog and the second is the record count, so 30
        ' writes 30 lines.
        WithFile("ELEMANLAR.tab", Function() UI.Answer(Sub() F.Button1.PerformClick(), "", "30"))
        Assert.Equal(30, IO.File.ReadAllLines("ELEMANLAR.tab").Length)
        UI.Run(Sub()
                   ' Label1 shows the full path of the file written.
                   Assert.Equal(IO.Path.GetFullPath("ELEMANLAR.tab"), F.Label1.Text)
                   F.ComboBox1.SelectedItem = "[YAŞ]>=33"
                   F.Button5.PerformClick()
                   Dim Ages = Column(F.DataGridView1, "YAŞ")
                   ' Each line's fourth tab-separated field is the age. The grid must hold exactly
                   ' the lines aged 33 or more; for example, a file with 12 such lines must give
                   ' 12 rows.
                   Assert.Equal(IO.File.ReadAllLines("ELEMANLAR.tab").Count(Function(x) CInt(x.Split(vbTab)(3)) >= 33), Ages.Length)
                   Assert.All(Ages, Sub(a) Assert.True(CInt(a) >= 33))
                   ' A filter typed in through Text works like a picked preset: every İL shown
                   ' must start with B.
                   F.ComboBox1.Text = "[İL] LIKE 'B%'"
                   F.Button5.PerformClick()
                   Assert.All(Column(F.DataGridView1, "İL"), Sub(x) Assert.StartsWith("B", x))
                   ' The bounds are written day.month.year. Every GİRİŞ shown, parsed by CDate
                   ' under the current culture, must fall in 2020.
                   F.ComboBox1.SelectedItem = "[GİRİŞ]>='1.1.2020' AND [GİRİŞ]<='31.12.2020'"
                   F.Button5.PerformClick()
                   Assert.All(Column(F.DataGridView1, "GİRİŞ"), Sub(x) Assert.Equal(2020, CDate(x).Year))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SQL_TAB_DOSYALAR_writes_an_Access_file_with_the_records_asked_for()
        IO.File.Delete("fabrika.mdb")
        OpenFromMenu("SQL_TAB_DOSYALAR")
        Dim F As VBNET.SQL_TAB_DOSYALAR = Nothing
        UI.Run(Sub() F = UI.Forms.SQL_TAB_DOSYALAR)
        ' The answers go to the save dialog, then 5 as the record count.
        WithFile("fabrika.mdb", Function() UI.Answer(Sub() F.Button2.PerformClick(), "", "5"))
        Dim Cnn As New ADODB.Connection
        ' The file is read with ADODB and the ACE provider, independently of the form. The
        ' relative Data Source is the working-folder file that WithFile named.
        Cnn.Open("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=fabrika.mdb")
        Dim Rs As New ADODB.Recordset
        ' In the ELEMANLAR table, each record's sixth field (index 5) must hold a Date, and there
        ' must be exactly 5 records.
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
                   ' OnMouseDown is protected, so it is invoked by reflection as a left press on
                   ' Button3. The loop then clicks ContextMenuStrip1's first three items, and the
                   ' strip is closed at the end.
                   GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Button3, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
               End Sub)
        For Each Item In {0, 1, 2}
            Dim Path = "fabrika" & Item & ".sql"
            IO.File.Delete(Path)
            ' Each item writes a script through a save dialog, with 5 as the record count.
            WithFile(Path, Function() UI.Answer(Sub() F.ContextMenuStrip1.Items(Item).PerformClick(), "", "5"))
            ' Blank lines are dropped before counting: 7 lines of table definition and one line
            ' per record, so 5 records give 12.
            Dim Lines = IO.File.ReadAllLines(Path).Where(Function(x) x <> "").ToArray()
            Assert.Equal(7 + 5, Lines.Length)
            ' Item 0 must declare varchar(8) and items 1 and 2 varchar(10). Each record line must
            ' end with a quoted run of that many digits or hyphens and then a closing parenthesis,
            ' such as '2020-01-31') for 10.
            Dim Size = If(Item = 0, 8, 10)
            Assert.Equal("[GİRİŞ] [varchar](" & Size & ") NULL)", Lines(6))
            Assert.All(Lines.Skip(7), Sub(x) Assert.Matches("'[0-9-]{" & Size & "}'\)$", x))
        Next
        UI.Run(Sub()
                   F.ContextMenuStrip1.Close()
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub VT_ODBC_ACCDB_adds_the_table_through_the_DSN_then_adds_searches_updates_and_deletes()
        IO.File.Delete("fabrika.accdb")
        ' Opening the form gives exactly one text at Load, the missing PERSONEL table error, so
        ' the open goes through UI.Answer.
        Dim Texts = UI.Answer(Sub() OpenFromMenu("VT_ODBC_ACCDB"))
        Assert.Contains("no such table: PERSONEL", Texts.Single())
        Dim F As VBNET.VT_ODBC_ACCDB = Nothing
        UI.Run(Sub() F = UI.Forms.VT_ODBC_ACCDB)
        IO.File.Delete("fabrika.accdb") ' the DSN's driver made it at Load: no overwrite question then
        ' Button1 creates the database. The second text returned holds the full path and the
        ' created notice on the next line, and the file is left at 0 bytes.
        Texts = WithFile("fabrika.accdb", Function() UI.Answer(Sub() F.Button1.PerformClick(), ""))
        Assert.Equal(IO.Path.GetFullPath("fabrika.accdb") & vbCrLf & "  ADLI VERİ TABANI OLUŞTURULDU...", Texts(1))
        Assert.Equal(0, New IO.FileInfo("fabrika.accdb").Length)
        ' Button3, answered Yes, creates PERSONEL, and its notice is the second text.
        Texts = UI.Answer(Sub() F.Button3.PerformClick(), "Yes")
        Assert.Equal("PERSONEL BAŞARI İLE OLUŞTURULDU", Texts(1))
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "111" : F.TextBox2.Text = "ALİ" : F.TextBox3.Text = "VELİ"
                              F.Button4.PerformClick()
                          End Sub)
        Assert.Equal({"Kayıt başarı ile eklenmiştir..."}, Texts)
        ' The refreshed grid shows the new record's SOYAD.
        UI.Run(Sub() Assert.Equal({"VELİ"}, Column(F.DataGridView1, "SOYAD")))
        ' The same TC NO again is refused; the typed values stay.
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "111" : F.TextBox2.Text = "AYŞE"
                              F.Button4.PerformClick()
                          End Sub)
        ' The refusal text continues past these words, so only its start is checked.
        Assert.StartsWith("Kayıt eklenemedi", Texts.Single())
        UI.Run(Sub() Assert.Equal("AYŞE", F.TextBox2.Text))
        ' Button5 updates. A TC NO that is not in the table is reported by number.
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "112"
                              F.Button5.PerformClick()
                          End Sub)
        Assert.Equal({"112 NOLU KAYIT BULUNAMADI..."}, Texts)
        ' A DSN name typed in part (a key released) searches nothing until Enter.
        Texts = UI.Answer(Sub()
                              F.TextBox8.Text = "fabrika.acc"
                              ExerciseTests.Raise(F.TextBox8, "OnKeyUp", New KeyEventArgs(Keys.C))
                              F.TextBox8.Text = "fabrika.accdb"
                          End Sub)
        Assert.Empty(Texts)
        ' Button5 with TC NO 111 changes that record's SOYAD to DEMİR.
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "111" : F.TextBox2.Text = "ALİ" : F.TextBox3.Text = "DEMİR"
                              F.Button5.PerformClick()
                          End Sub)
        Assert.Equal({"Kayıt güncellendi"}, Texts)
        UI.Run(Sub()
                   ' TextBox7 filters the grid, and AL keeps the updated record.
                   F.TextBox7.Text = "AL"
                   Assert.Equal({"DEMİR"}, Column(F.DataGridView1, "SOYAD"))
               End Sub)
        ' Button6 deletes after a question answered Yes, and exactly one text comes back in all.
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "111"
                              F.Button6.PerformClick()
                          End Sub, "Yes")
        Assert.Single(Texts)
        UI.Run(Sub()
                   Assert.Empty(Column(F.DataGridView1, "TC NO"))
                   F.Close()
               End Sub)
    End Sub

    ''' <summary>Clicks the header of Row in a card's DataGridView1, as the user picks a row there.</summary>
    Private Shared Sub PickRow(Card As Form, Row As Integer)
        ' The grid is found by name among all controls, so its nesting in the card doesn't matter.
        ' First throws if the card has no such grid.
        Dim Grid = UI.AllControls(Card).OfType(Of DataGridView)().First(Function(g) g.Name = "DataGridView1")
        ' CurrentCell is set first, on column 1, so the row is current when the header click is
        ' handled.
        Grid.CurrentCell = Grid.Rows(Row).Cells(1)
        ' The protected OnRowHeaderMouseClick is invoked by reflection with column -1, the row
        ' header, and the given row.
        GetType(DataGridView).GetMethod("OnRowHeaderMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellMouseEventArgs(-1, Row, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
    End Sub

    ''' <summary>Runs Open, which shows a card as a modal dialog, and picks Row in it.</summary>
    Private Shared Sub PickRow(Open As Action, Row As Integer)
        UI.Run(Sub()
                   ' The 10 ms timer starts before Open, so its ticks can run while Open is still
                   ' showing the card. The tick that finds a visible modal form makes the pick.
                   Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 10}
                   AddHandler Tmr.Tick, Sub()
                                            Dim Card = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                            If Card Is Nothing Then Return
                                            ' The timer is stopped before picking, so a later tick
                                            ' cannot pick again while the first pick is handled.
                                            Tmr.Stop()
                                            PickRow(Card, Row)
                                        End Sub
                   Tmr.Start()
                   Open()
                   ' The timer is disposed once Open has returned.
                   Tmr.Dispose()
               End Sub)
    End Sub

    Private Shared Function Totals(F As VBNET.FATURA_MENU) As Dictionary(Of String, Object)
        ' Maps each DataGridView2 row's first-cell text to its second-cell value, for example
        ' TOPLAM to 95. ToDictionary throws if two rows share a label.
        Return F.DataGridView2.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(r) CStr(r.Cells(0).Value), Function(r) r.Cells(1).Value)
    End Function

    <Fact>
    Public Sub FATURA_MENU_takes_stock_lines_and_a_customer_from_the_cards_and_totals_the_invoice()
        OpenFromMenu("FATURA_MENU")
        Dim F As VBNET.FATURA_MENU = Nothing
        UI.Run(Sub() F = UI.Forms.FATURA_MENU)
        ' Customer row index 2 gives İSİM03, and stock rows 1, 4 and 8 give STOK02, STOK05 and
        ' STOK09: the names number from 1.
        PickRow(Sub() F.Button1.PerformClick(), 2)
        For Each Row In {1, 4, 8}
            PickRow(Sub() F.Button2.PerformClick(), Row)
        Next
        UI.Run(Sub()
                   ' The stock card hides itself: the forms are usable again.
                   Assert.True(F.Enabled AndAlso UI.Forms.ANAMENU.Enabled)
                   Assert.False(UI.Forms.FATURA_STOK_TANITIM_KARTI.Visible)
                   Assert.Equal({"STOK02", "STOK05", "STOK09"}, Column(F.DataGridView1, "MALIN ADI"))
                   Assert.Equal({"15", "30", "50"}, Column(F.DataGridView1, "TUTARI"))
                   Dim T = Totals(F)
                   ' TOPLAM is 15 + 30 + 50 = 95. The taxes fit 5% of 50 = 2.5, 10% of 15 = 1.5
                   ' and 18% of 30 = 5.4, so GENEL TOPLAM is 95 + 9.4 = 104.4, which YALNIZ spells
                   ' out.
                   Assert.Equal(95.0, CDbl(T("TOPLAM")), 6)
                   Assert.Equal(2.5, CDbl(T("TOPLAM (%5)")), 6)
                   Assert.Equal(1.5, CDbl(T("TOPLAM (%10)")), 6)
                   Assert.Equal(5.4, CDbl(T("TOPLAM (%18)")), 6)
                   Assert.Equal(104.4, CDbl(T("GENEL TOPLAM")), 6)
                   Assert.Equal("yüzdört TL kırk kuruş", T("YALNIZ"))
                   Assert.Equal({"SAYIN", "İSİM03", "ADRESA3", "ADRESB3"}, F.DataGridView3.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
                   ' The quantity typed in and Enter released, then SATIR SİL of the right-click menu.
                   F.DataGridView1.Rows(0).Cells(4).Value = 3
                   GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DataGridView1, {New KeyEventArgs(Keys.Enter)})
                   Assert.Equal(137.4, CDbl(Totals(F)("GENEL TOPLAM")), 6)
                   ' Deleting the third line, STOK09, leaves two lines whose header cells are
                   ' renumbered 1 and 2.
                   F.DataGridView1.CurrentCell = F.DataGridView1.Rows(2).Cells(1)
                   Act.Menu(F.DataGridView1, F.ContextMenuStrip1, "SATIR SİL")
                   Assert.Equal({"1", "2"}, F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.HeaderCell.Value)).ToArray())
                   ' A cleared quantity leaves its line out of the totals.
                   F.DataGridView1.Rows(0).Cells(4).Value = DBNull.Value
                   GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DataGridView1, {New KeyEventArgs(Keys.Enter)})
                   ' With the first line's quantity cleared, only STOK05's 30 counts toward
                   ' TOPLAM.
                   Assert.Equal(30.0, CDbl(Totals(F)("TOPLAM")), 6)
                   ' AZALAN SIRALA on MALIN ADI, then SATIR SİL removes the line shown first.
                   F.DataGridView1.CurrentCell = F.DataGridView1.Rows(0).Cells(1)
                   Act.Menu(F.DataGridView1, F.ContextMenuStrip1, "AZALAN SIRALA")
                   F.DataGridView1.CurrentCell = F.DataGridView1.Rows(0).Cells(1)
                   Act.Menu(F.DataGridView1, F.ContextMenuStrip1, "SATIR SİL")
                   ' Sorted descending, STOK05 comes before STOK02, so the line deleted is STOK05.
                   Assert.Equal({"STOK02"}, Column(F.DataGridView1, "MALIN ADI"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FATURA_MENU_reads_an_amount_in_Turkish_words()
        UI.Run(Sub() Assert.Equal("üçyüzkırkdört TL yetmişbeş kuruş", UI.Forms.FATURA_MENU.YTLOKU(344.75)))
        ' For 2.999 the text ends after TL and a space, with no kuruş part.
        UI.Run(Sub() Assert.Equal("üç TL ", UI.Forms.FATURA_MENU.YTLOKU(2.999)))
    End Sub

    <Fact>
    Public Sub FATURA_customer_card_keeps_its_list_in_MÜŞTERİ_TXT_on_each_key_release()
        ' The card keeps its file beside the program (Application.StartupPath), not in the working folder.
        Dim TXT = IO.Path.Combine(Application.StartupPath, "MÜŞTERİ.TXT")
        IO.File.Delete(TXT)
        OpenFromMenu("FATURA_MENU")
        ' MÜŞTERİ SEÇİMİ shows the card; a key released in its grid reaches the card's KeyUp through KeyPreview.
        Act.Modal(Sub() UI.Forms.FATURA_MENU.Button1.PerformClick(),
                  Sub(Card)
                      ' Column 1 of row 0 holds the name that the first saved line must carry
                      ' after the key release.
                      Dim Grid = CType(Card, VBNET.FATURA_MÜŞTERİ_TANITIM_KARTI).DataGridView1
                      Grid.Rows(0).Cells(1).Value = "YENİ İSİM"
                      ' &H101 is WM_KEYUP. The protected ProcessKeyMessage is invoked on the grid
                      ' with Keys.A as wParam, as a real release of A would arrive.
                      GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {Message.Create(Grid.Handle, &H101, New IntPtr(Keys.A), IntPtr.Zero)})
                      Card.Close()
                  End Sub)
        UI.Run(Sub() UI.Forms.FATURA_MENU.Close())
        ' Blank lines are ignored. The file must hold 10 records of 10 tab-separated fields each,
        ' with the edited name in field 1 of the first.
        Dim Lines = IO.File.ReadAllLines(TXT).Where(Function(x) x <> "").ToArray()
        Assert.Equal(10, Lines.Length)
        Assert.Equal(10, Lines(0).Split(vbTab).Length)
        Assert.Equal("YENİ İSİM", Lines(0).Split(vbTab)(1))
    End Sub

    <Fact>
    Public Sub FATURA_customer_card_moves_a_blank_row_and_deletes_the_row_shown_after_a_sort()
        OpenFromMenu("FATURA_MENU")
        Act.Modal(Sub() UI.Forms.FATURA_MENU.Button1.PerformClick(),
                  Sub(Card)
                      Dim K = CType(Card, VBNET.FATURA_MÜŞTERİ_TANITIM_KARTI)
                      Dim G = K.DataGridView1
                      G.CurrentCell = G.Rows(0).Cells(2)
                      ' The blank row inserted before row 0 becomes row 0. Moving row 1, the
                      ' former first row, up swaps the two, so the blank row ends at index 1 with
                      ' DBNull in column 2.
                      Act.Menu(G, K.ContextMenuStrip1, "SATIR_ÖNE_EKLE")
                      G.CurrentCell = G.Rows(1).Cells(2)
                      Act.Menu(G, K.ContextMenuStrip1, "SATIR_YUKARI_TAŞI")
                      Assert.True(IsDBNull(G.Rows(1).Cells(2).Value))
                      G.CurrentCell = G.Rows(0).Cells(2)
                      ' After the descending sort, the first row's name is kept and that row is
                      ' deleted. With one row added and one deleted the count is back to 10, and
                      ' the kept name must be gone.
                      Act.Menu(G, K.ContextMenuStrip1, "AZALAN SIRALA")
                      G.CurrentCell = G.Rows(0).Cells(2)
                      Dim First = CStr(G.CurrentRow.Cells(2).Value)
                      Act.Menu(G, K.ContextMenuStrip1, "SATIR SİL")
                      ' G(2, index) reads column 2, and ToString turns the blank row's DBNull into
                      ' an empty string.
                      Dim Names = G.Rows.Cast(Of DataGridViewRow)().Select(Function(r) G(2, r.Index).Value.ToString()).ToArray()
                      Assert.DoesNotContain(First, Names)
                      Assert.Equal(10, Names.Length)
                      Card.Close()
                  End Sub)
        UI.Run(Sub()
                   UI.Forms.FATURA_MÜŞTERİ_TANITIM_KARTI = Nothing
                   UI.Forms.FATURA_MENU.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FATURA_stock_card_reads_back_a_blank_row_it_saved()
        OpenFromMenu("FATURA_MENU")
        Act.Modal(Sub() UI.Forms.FATURA_MENU.Button2.PerformClick(),
                  Sub(Card)
                      Dim K = CType(Card, VBNET.FATURA_STOK_TANITIM_KARTI)
                      Dim G = K.DataGridView1
                      ' N is the row count before the blank row is added. After
                      ' KAYDETToolStripMenuItem and then AÇToolStripMenuItem are clicked, there
                      ' must be N + 1 rows, so the blank row was written and read back.
                      Dim N = G.Rows.Count
                      G.CurrentCell = G.Rows(0).Cells(1)
                      Act.Menu(G, K.ContextMenuStrip1, "SATIR_ÖNE_EKLE")
                      K.KAYDETToolStripMenuItem.PerformClick()
                      K.AÇToolStripMenuItem.PerformClick()
                      Assert.Equal(N + 1, G.Rows.Count)
                      G.CurrentCell = G.Rows(0).Cells(1)
                      ' The row at index 0, the inserted blank, is deleted before the card closes.
                      Act.Menu(G, K.ContextMenuStrip1, "SATIR SİL")
                      Card.Close()
                  End Sub)
        UI.Run(Sub() UI.Forms.FATURA_MENU.Close())
    End Sub

    <Fact>
    Public Sub VT_MDB_reports_a_duplicate_key_and_an_update_without_a_key()
        IO.File.Delete("telattk1_db.accdb")
        OpenFromMenu("VT_MDB")
        Dim F As VBNET.VT_MDB = Nothing
        UI.Run(Sub() F = UI.Forms.VT_MDB)
        WithFile("telattk1_db.accdb", Function() UI.Answer(Sub() F.Button1.PerformClick(), ""))
        ' Each call fills TC NO 5 and clicks Button2. The first call adds the record, and the
        ' second, with the same key, gets only the failure text.
        Dim Add = Function() UI.Answer(Sub()
                                           F.TextBox1.Text = "5" : F.TextBox2.Text = "AYŞE"
                                           F.Button2.PerformClick()
                                       End Sub)
        Assert.Equal({"Kayıt başarı ile eklenmiştir..."}, Add())
        Assert.Equal({"Kayıt eklenemedi"}, Add())
        ' Button3 with an empty TC NO reports that no record is selected. With 6, which is not in
        ' the table, it reports that number as not found, and the grid still holds only 5.
        Assert.Equal({"KAYIT SEÇİMİ YAPILMADI..."}, UI.Answer(Sub()
                                                                  F.TextBox1.Text = ""
                                                                  F.Button3.PerformClick()
                                                              End Sub))
        Assert.Equal({"6 NOLU KAYIT BULUNAMADI..."}, UI.Answer(Sub()
                                                                   F.TextBox1.Text = "6"
                                                                   F.Button3.PerformClick()
                                                               End Sub))
        UI.Run(Sub()
                   Assert.Equal({"5"}, Column(F.DataGridView1, "TC NO"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ADODB_CNN_update_and_delete_of_a_missing_ID_change_nothing_and_an_ID_added_twice_is_reported()
        IO.File.Delete("VT.accdb")
        OpenFromMenu("ADODB_CNN")
        Dim F As VBNET.ADODB_CNN = Nothing
        UI.Run(Sub() F = UI.Forms.ADODB_CNN)
        WithFile("VT.accdb", Function() UI.Answer(Sub() F.Button5.PerformClick(), ""))
        UI.Run(Sub()
                   ' Update and delete of ID 8 run before that ID exists, with no UI.Answer, so no
                   ' message is expected and the grid stays empty.
                   F.TextBox1.Text = "8"
                   F.Button2.PerformClick()
                   F.Button3.PerformClick()
                   Assert.Empty(Column(F.DataGridView1, "ID"))
               End Sub)
        ' Each call sets ID 8 and a name, then clicks Button1. The first call gives no text and
        ' the second, with the same ID, exactly one, and the grid keeps the first name AYŞE.
        Dim Add = Function(Name As String) UI.Answer(Sub()
                                                         F.TextBox1.Text = "8" : F.TextBox2.Text = Name
                                                         F.Button1.PerformClick()
                                                     End Sub)
        Assert.Empty(Add("AYŞE"))
        Assert.Single(Add("FATMA"))
        UI.Run(Sub()
                   Assert.Equal({"AYŞE"}, Column(F.DataGridView1, "AD"))
                   F.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub KOD_GOSTER_buttons_show_each_form_s_code()
        ' Each pair holds a form name and the name of its button that shows the form's code.
        For Each Pair In {({"VT_MDB", "Button6"}), ({"VT_ODBC_ACCDB", "Button8"}), ({"ADODB_CNN", "Button6"}), ({"ACCESS_UYGULAMA", "Button11"}), ({"SQL_TAB_DOSYALAR", "Button6"})}
            ' Opening goes through UI.Answer, so a message shown at Load, such as VT_ODBC_ACCDB's
            ' missing-table text, gets answered.
            UI.Answer(Sub() OpenFromMenu(Pair(0)))
            Dim Texts = UI.Answer(Sub()
                                      ' Application.OpenForms is indexed by form Name, and the
                                      ' button is found by name among all of the form's controls.
                                      Dim F = Application.OpenForms(Pair(0))
                                      CType(UI.AllControls(F).First(Function(c) c.Name = Pair(1)), Button).PerformClick()
                                  End Sub)
            UI.Run(Sub()
                       Assert.Empty(Texts)
                       ' The code form's RichTextBox1 must contain Imports. The code form and the
                       ' tested form are both closed before the next pair.
                       Assert.Contains("Imports", UI.Forms.KODGÖSTER_KOPYALANIR.RichTextBox1.Text)
                       UI.Forms.KODGÖSTER_KOPYALANIR.Close()
                       Application.OpenForms(Pair(0)).Close()
                   End Sub)
        Next
    End Sub
End Class
