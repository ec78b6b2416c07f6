Imports System.IO

' The SQL Server forms, opened from the menu as a user opens them. Their databases are files in the program
' folder (the working directory); each test starts without them.
Public Class SqlServerTests

    ' VB_MDF_FILE's file, beside the program (under the test runner: beside the runner).
    Private Shared ReadOnly Mdf As String = Path.Combine(Application.StartupPath, "FABRİKA.mdf")

    ''' <summary>
    ''' Deletes every database file the forms can leave behind, so each test starts with none of
    ''' them. File.Delete does nothing when a file is absent, so Clean can run before any test, in
    ''' any order.
    ''' </summary>
    Private Shared Sub Clean()
        ' The four .db names are relative, so they resolve against the working directory. Only Mdf
        ' is a full path, beside the program.
        For Each F In {"master.db", "sample_db.db", "prirevia_db.db", "DB_fabrika.db", Mdf}
            File.Delete(F)
        Next
    End Sub

    ''' <summary>Opens a form from the main menu, answering the dialogs its Load opens.</summary>
    Private Shared Function Open(Name As String, ParamArray Answers() As String) As List(Of String)
        ' The menu is shown, the named item is selected and Button26 is clicked, all inside the
        ' action given to UI.Answer. This way the dialogs that the form's Load raises are answered
        ' from Answers, in order, and the returned list is what the tests compare with the texts
        ' those dialogs showed.
        Return UI.Answer(Sub()
                             UI.Forms.ANAMENU.Show()
                             UI.Forms.ANAMENU.ListBox1.SelectedItem = Name
                             UI.Forms.ANAMENU.Button26.PerformClick()
                         End Sub, Answers)
    End Function

    Private Shared Function Rows(Grid As DataGridView) As String()
        ' Turns a grid into one string per row, with the cell values joined by "|". A Nothing
        ' value joins as an empty field, so a row with an ID, a name and a surname but three unset
        ' cells reads "1|ALİ|VELİ|||".
        Return Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(R) String.Join("|", R.Cells.Cast(Of DataGridViewCell)().Select(Function(C) C.Value))).ToArray()
    End Function

    ' VT_SQL: the database, then the PERSONEL table, each after a Yes.
    <Fact>
    Public Sub VT_SQL_creates_the_database_and_the_table()
        Clean()
        ' Before any button is pressed, opening VT_SQL shows exactly one message, and that message
        ' names sample_db.
        Dim Texts = Open("VT_SQL")
        Assert.Equal(1, Texts.Count)
        Assert.Contains("sample_db", Texts(0))
        ' Each create button asks first and reports second. With the answers "Yes" then "", the
        ' question sits at index 0 and the result at index 1, which is the text the asserts read.
        Texts = UI.Answer(Sub() UI.Forms.VT_SQL.Button1.PerformClick(), "Yes", "")
        Assert.Equal("sample_db VERİ TABANI BAŞARIYLA OLUŞTURULDU...", Texts(1))
        Texts = UI.Answer(Sub() UI.Forms.VT_SQL.Button2.PerformClick(), "Yes", "")
        Assert.Equal("PERSONEL VERİ TABANI BAŞARIYLA OLUŞTURULDU...", Texts(1))
        ' Once the table exists, the grid shows the six PERSONEL columns in that order and holds
        ' no rows.
        UI.Run(Sub()
                   Assert.Equal({"ID", "AD", "SOYAD", "ADRES", "TELEFON", "EMAIL"}, UI.Forms.VT_SQL.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(C) C.Name).ToArray())
                   Assert.Empty(Rows(UI.Forms.VT_SQL.DataGridView1))
               End Sub)
        ' A second time, the database exists: the error is shown.
        Texts = UI.Answer(Sub() UI.Forms.VT_SQL.Button1.PerformClick(), "Yes", "")
        ' The second create finds sample_db left by the first and fails. Only the server's
        ' "already exists" wording is checked, not the whole message.
        Assert.Contains("already exists", Texts(1))
        UI.Run(Sub() UI.Forms.VT_SQL.Close())
    End Sub

    ' VT_SQL: add, search, update, delete.
    <Fact>
    Public Sub VT_SQL_adds_searches_updates_and_deletes_records()
        Clean()
        Open("VT_SQL")
        ' Both buttons are clicked in one action, so the four answers cover two
        ' question-and-report pairs: one pair for the database, then one for the table.
        UI.Answer(Sub()
                      UI.Forms.VT_SQL.Button1.PerformClick()
                      UI.Forms.VT_SQL.Button2.PerformClick()
                  End Sub, "Yes", "", "Yes", "")
        Dim F As VT_SQL = Nothing
        ' The form is taken once through UI.Run, so every later action and assert works on this
        ' same instance.
        UI.Run(Sub() F = UI.Forms.VT_SQL)
        Dim Texts = UI.Answer(Sub()
                                  ' Button4 adds a record from TextBox1 to TextBox3. Each add
                                  ' gives exactly one report, hence two equal texts.
                                  F.TextBox1.Text = "1" : F.TextBox2.Text = "ALİ" : F.TextBox3.Text = "VELİ"
                                  F.Button4.PerformClick()
                                  F.TextBox1.Text = "2" : F.TextBox2.Text = "AYŞE" : F.TextBox3.Text = "KAYA"
                                  F.Button4.PerformClick()
                              End Sub)
        Assert.Equal({"KAYIT EKLENDİ...", "KAYIT EKLENDİ..."}, Texts)
        ' The same ID again breaks the primary key: the error is shown, nothing is added.
        Texts = UI.Answer(Sub()
                              ' Only TextBox1 and TextBox2 are changed, so TextBox3 still holds
                              ' KAYA. ID 2 repeats the second row's key.
                              F.TextBox1.Text = "2" : F.TextBox2.Text = "CAN"
                              F.Button4.PerformClick()
                          End Sub)
        ' The failed add gives one message, and it is not the add report.
        Assert.Equal(1, Texts.Count)
        Assert.DoesNotContain("KAYIT EKLENDİ", Texts(0))
        UI.Run(Sub()
                   ' The text boxes keep the rejected input, and the grid still holds exactly the
                   ' two earlier rows.
                   Assert.Equal("CAN", F.TextBox2.Text)
                   Assert.Equal({"1|ALİ|VELİ|||", "2|AYŞE|KAYA|||"}, Rows(F.DataGridView1))
                   ' Typing into TextBox7 filters the grid at once. "AL" matches only the first
                   ' row's name and "KA" only the second row's surname, so the filter spans more
                   ' than one column.
                   F.TextBox7.Text = "AL"
                   Assert.Equal({"1|ALİ|VELİ|||"}, Rows(F.DataGridView1))
                   F.TextBox7.Text = "KA"
                   Assert.Equal({"2|AYŞE|KAYA|||"}, Rows(F.DataGridView1))
               End Sub)
        Texts = UI.Answer(Sub()
                              ' Button5 updates the row whose ID is in TextBox1. Here only the
                              ' surname changes, from VELİ to KAYA.
                              F.TextBox1.Text = "1" : F.TextBox2.Text = "ALİ" : F.TextBox3.Text = "KAYA"
                              F.Button5.PerformClick()
                          End Sub)
        Assert.Equal({"KAYIT GÜNCELLENDİ..."}, Texts)
        UI.Run(Sub() Assert.Equal({"1|ALİ|KAYA|||", "2|AYŞE|KAYA|||"}, Rows(F.DataGridView1)))
        ' An ID that no row has: nothing is updated, and that is said.
        Texts = UI.Answer(Sub()
                              ' The update asks for ID 9, which no row has, so the report carries
                              ' that ID at its start.
                              F.TextBox1.Text = "9"
                              F.Button5.PerformClick()
                              ' TextBox1 is set back to "1" inside the same action, so the delete
                              ' that follows targets row 1 and not the missing row 9.
                              F.TextBox1.Text = "1"
                          End Sub)
        Assert.Equal({"9 NOLU KAYIT BULUNAMADI..."}, Texts)
        ' Button6 deletes by the ID in TextBox1, leaving only row 2.
        Texts = UI.Answer(Sub() F.Button6.PerformClick())
        Assert.Equal({"KAYIT SİLİNDİ..."}, Texts)
        UI.Run(Sub()
                   Assert.Equal({"2|AYŞE|KAYA|||"}, Rows(F.DataGridView1))
                   F.Close()
               End Sub)
    End Sub

    ' VB_MDF_FILE: the .mdf database (dropped and made again on a second click), then the ELEMANLAR table.
    <Fact>
    Public Sub VB_MDF_FILE_creates_the_mdf_database_and_the_table()
        Clean()
        ' The opening message spells the file FABRİKA.MDF in upper case, while the file made on
        ' disk is FABRİKA.mdf.
        Dim Texts = Open("VB_MDF_FILE")
        Assert.Equal(1, Texts.Count)
        Assert.Contains("FABRİKA.MDF", Texts(0))
        ' In the first round the file is absent. The second round finds it and, per the test
        ' heading, drops and remakes it. Both rounds must give the same report and leave the file
        ' in place.
        For i = 1 To 2
            Texts = UI.Answer(Sub() UI.Forms.VB_MDF_FILE.Button1.PerformClick())
            Assert.Equal("FABRİKA.mdf" & vbCrLf & "   OLUŞTURULDU...", Texts(0))
            Assert.True(File.Exists(Mdf))
        Next
        ' Button2 makes the table without raising any dialog, so the list comes back empty.
        Texts = UI.Answer(Sub() UI.Forms.VB_MDF_FILE.Button2.PerformClick())
        Assert.Empty(Texts)
        UI.Run(Sub()
                   Dim F = UI.Forms.VB_MDF_FILE
                   Assert.Equal({"AD SOYAD", "ŞEHİR", "TELEFON", "YAŞ", "MAAŞ", "GİRİŞ"}, F.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(C) C.Name).ToArray())
                   ' Label7 stays empty. Labels 4 to 6 share their Top with TextBox4 to TextBox6,
                   ' so each label sits level with its box.
                   Assert.Equal({"YAŞ", "MAAŞ", "GİRİŞ", ""}, {F.Label4.Text, F.Label5.Text, F.Label6.Text, F.Label7.Text})
                   Assert.Equal({F.TextBox4.Top, F.TextBox5.Top, F.TextBox6.Top}, {F.Label4.Top, F.Label5.Top, F.Label6.Top})
                   F.Close()
               End Sub)
        ' Removes the .mdf so that a later test which skips Clean does not find it.
        File.Delete(Mdf)
    End Sub

    ' VB_MDF_FILE: add, search, update, delete with SqlParameter.
    <Fact>
    Public Sub VB_MDF_FILE_adds_searches_updates_and_deletes_records()
        Clean()
        Open("VB_MDF_FILE")
        Dim F As VB_MDF_FILE = Nothing
        ' Database, table and two records are made in one action. Only Texts(0), the create
        ' report, is checked.
        Dim Texts = UI.Answer(Sub()
                                  F = UI.Forms.VB_MDF_FILE
                                  F.Button1.PerformClick()
                                  F.Button2.PerformClick()
                                  ' TextBox3 is never set, so the third field of each row is
                                  ' empty. The age lands in the fourth field and the last two stay
                                  ' empty: "ALİ VELİ|BİLECİK||30||".
                                  F.TextBox1.Text = "ALİ VELİ" : F.TextBox2.Text = "BİLECİK" : F.TextBox4.Text = "30"
                                  F.Button3.PerformClick()
                                  F.TextBox1.Text = "AYŞE KAYA" : F.TextBox2.Text = "ZONGULDAK" : F.TextBox4.Text = "25"
                                  F.Button3.PerformClick()
                              End Sub)
        Assert.Equal("FABRİKA.mdf" & vbCrLf & "   OLUŞTURULDU...", Texts(0))
        UI.Run(Sub()
                   Assert.Equal({"ALİ VELİ|BİLECİK||30||", "AYŞE KAYA|ZONGULDAK||25||"}, Rows(F.DataGridView1))
                   ' "Bİ" matches only the first row's city and "AY" only the second row's name,
                   ' so this filter also spans several columns.
                   F.TextBox8.Text = "Bİ"
                   Assert.Equal({"ALİ VELİ|BİLECİK||30||"}, Rows(F.DataGridView1))
                   F.TextBox8.Text = "AY"
                   Assert.Equal({"AYŞE KAYA|ZONGULDAK||25||"}, Rows(F.DataGridView1))
                   ' With TextBox1 holding the first row's name, Button4 changes that row's city
                   ' and age. Button5 then removes it, and the other row is left untouched.
                   F.TextBox1.Text = "ALİ VELİ" : F.TextBox2.Text = "BOLU" : F.TextBox4.Text = "31"
                   F.Button4.PerformClick()
                   Assert.Equal({"ALİ VELİ|BOLU||31||", "AYŞE KAYA|ZONGULDAK||25||"}, Rows(F.DataGridView1))
                   F.Button5.PerformClick()
                   Assert.Equal({"AYŞE KAYA|ZONGULDAK||25||"}, Rows(F.DataGridView1))
                   F.Close()
               End Sub)
        File.Delete(Mdf)
    End Sub

    ' VT_ODBC_SQLSERVER: the database through SqlClient, then the PERSONEL table through the DSN DB_fabrika (its file).
    <Fact>
    Public Sub VT_ODBC_SQLSERVER_creates_the_database_and_the_table_behind_the_DSN()
        Clean()
        Dim Texts = Open("VT_ODBC_SQLSERVER")
        ' Opening shows one message and makes no DB_fabrika.db, so the file can come only from
        ' Button1.
        Assert.Equal(1, Texts.Count)
        Assert.False(File.Exists("DB_fabrika.db"))
        Texts = UI.Answer(Sub() UI.Forms.VT_ODBC_SQLSERVER.Button1.PerformClick(), "Yes", "")
        Assert.Equal("DB_fabrika VERİ TABANI BAŞARIYLA OLUŞTURULDU...", Texts(1))
        ' Button3 returns two texts: the question that names PERSONEL, with a line break, and the
        ' success report. Both are compared in full.
        Texts = UI.Answer(Sub() UI.Forms.VT_ODBC_SQLSERVER.Button3.PerformClick(), "Yes", "")
        Assert.Equal({"PERSONEL" & vbCrLf & "  ADLI TABLO EKLENECEKTİR?", "PERSONEL BAŞARI İLE OLUŞTURULDU"}, Texts)
        UI.Run(Sub()
                   ' (unixODBC gives the name EMAİL with a NUL after it: the length of its UTF-8 bytes, in UTF-16.)
                   Assert.Equal({"TC NO", "AD", "SOYAD", "ADRES", "TELEFON", "EMAİL"}, UI.Forms.VT_ODBC_SQLSERVER.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(C) C.Name.TrimEnd(vbNullChar)).ToArray())
                   UI.Forms.VT_ODBC_SQLSERVER.Close()
               End Sub)
    End Sub

    ' VT_ODBC_SQLSERVER: add, search, update, delete through the DSN.
    <Fact>
    Public Sub VT_ODBC_SQLSERVER_adds_searches_updates_and_deletes_records()
        Clean()
        Open("VT_ODBC_SQLSERVER")
        Dim F As VT_ODBC_SQLSERVER = Nothing
        ' Database and table are made in one action, with four answers for the two
        ' question-and-report pairs.
        UI.Answer(Sub()
                      F = UI.Forms.VT_ODBC_SQLSERVER
                      F.Button1.PerformClick()
                      F.Button3.PerformClick()
                  End Sub, "Yes", "", "Yes", "")
        Dim Texts = UI.Answer(Sub()
                                  ' Both a short ID and an 11-digit one are accepted. The grid
                                  ' lists the rows in the order they were added.
                                  F.TextBox1.Text = "5" : F.TextBox2.Text = "Ayşe" : F.TextBox3.Text = "Kaya"
                                  F.Button5.PerformClick()
                                  F.TextBox1.Text = "12345678901" : F.TextBox2.Text = "MEHMET" : F.TextBox3.Text = "YILMAZ"
                                  F.Button5.PerformClick()
                              End Sub)
        Assert.Equal({"Kayıt başarı ile eklenmiştir...", "Kayıt başarı ile eklenmiştir..."}, Texts)
        UI.Run(Sub()
                   Assert.Equal({"5|Ayşe|Kaya|||", "12345678901|MEHMET|YILMAZ|||"}, Rows(F.DataGridView1))
                   ' The search leaves the clipboard as the user left it.
                   Clipboard.SetText("KOPYA")
                   F.TextBox7.Text = "Ay"
                   Assert.Equal({"5|Ayşe|Kaya|||"}, Rows(F.DataGridView1))
                   Assert.Equal("KOPYA", Clipboard.GetText())
               End Sub)
        Texts = UI.Answer(Sub()
                              ' Button6 updates by the ID in TextBox1. ID 6 has no row, so the one
                              ' text returned is the not-found report naming 6.
                              F.TextBox1.Text = "6"
                              F.Button6.PerformClick()
                          End Sub)
        Assert.Equal({"6 NOLU KAYIT BULUNAMADI..."}, Texts)
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "5" : F.TextBox2.Text = "AYŞE" : F.TextBox3.Text = "KAYA"
                              F.Button6.PerformClick()
                          End Sub)
        Assert.Equal({"Kayıt güncellendi"}, Texts)
        UI.Run(Sub() Assert.Equal({"5|AYŞE|KAYA|||", "12345678901|MEHMET|YILMAZ|||"}, Rows(F.DataGridView1)))
        ' Button7 asks before deleting. The single "Yes" confirms, and the warning is the only
        ' text returned, with no report after the delete.
        Texts = UI.Answer(Sub()
                              F.TextBox1.Text = "5"
                              F.Button7.PerformClick()
                          End Sub, "Yes")
        Assert.Equal({"5 NOLU KAYIT SİLİNECEKTİR!!!"}, Texts)
        UI.Run(Sub()
                   Assert.Equal({"12345678901|MEHMET|YILMAZ|||"}, Rows(F.DataGridView1))
                   F.Close()
               End Sub)
    End Sub

    ' SQL_SERVER: opens without error; Button4 makes the database, the table and N records; the lesson queries.
    <Fact>
    Public Sub SQL_SERVER_makes_the_sample_database_and_runs_the_lesson_queries()
        Clean()
        ' SQL_SERVER opens without a single dialog.
        Dim Texts = Open("SQL_SERVER")
        Assert.Empty(Texts)
        Dim F As SQL_SERVER = Nothing
        UI.Run(Sub()
                   F = UI.Forms.SQL_SERVER
                   ' TB1_SERVER starts with the machine name. Label2 shows the grid's row count as
                   ' "N adet", here 0.
                   Assert.Equal(My.Computer.Name, F.TB1_SERVER.Text)
                   Assert.Equal("0 adet", F.Label2.Text)
               End Sub)
        ' Nine answers drive Button4. The test then reads Texts(1) as the database report,
        ' Texts(3) as an error naming a missing table, and Texts(5) as the table report, eight
        ' texts in all. The final "8" is the record count.
        Texts = UI.Answer(Sub() F.Button4.PerformClick(), "Yes", "", "Yes", "", "Yes", "", "Yes", "8")
        Assert.Equal(" ADLI VERİ TABANI BAŞARIYLA OLUŞTURULDU...", Texts(1))
        Assert.Contains("no such table", Texts(3))
        Assert.Equal("ELEMANLAR TABLOSU BAŞARIYLA OLUŞTURULDU...", Texts(5))
        Assert.Equal(8, Texts.Count)
        UI.Run(Sub()
                   ' Label2 follows the eight records that were made.
                   Assert.Equal("8 adet", F.Label2.Text)
                   ' Right press on the grid: TÜMÜNÜ KOPYALA copies the headers and every row.
                   GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DataGridView1, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
                   F.ContextMenuStrip1.Items(1).PerformClick()
                   ' Splitting on CR and LF and dropping empty entries treats each CRLF as one
                   ' break. Nine lines are the header plus eight rows, and the header's columns
                   ' are tab-separated.
                   Dim Lines = Clipboard.GetText().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                   Assert.Equal(9, Lines.Length)
                   Assert.Contains("AD SOYAD" & vbTab & "ŞEHİR", Lines(0))
                   ' Choosing a ComboBox1 item runs it at once. Whatever the split by city, the
                   ' SAYI counts add up to 8, one per record.
                   F.ComboBox1.SelectedItem = "SELECT [ŞEHİR],'SAYI'=COUNT([MAAŞ]),'TOP'=SUM([MAAŞ]), 'ORT' = AVG([YAŞ]) FROM [ELEMANLAR] GROUP BY [ŞEHİR]"
                   Assert.Equal({"ŞEHİR", "SAYI", "TOP", "ORT"}, F.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(C) C.Name).ToArray())
                   Assert.Equal(8, F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Sum(Function(R) CInt(R.Cells("SAYI").Value)))
                   ' TOP 5 leaves five rows. Their MAAŞ values must already be ascending, which is
                   ' checked against a sorted copy.
                   F.ComboBox1.SelectedItem = "SELECT TOP 5 * FROM [ELEMANLAR] ORDER BY [MAAŞ]"
                   Assert.Equal("5 adet", F.Label2.Text)
                   Dim Pay = F.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CDbl(R.Cells("MAAŞ").Value)).ToList()
                   Assert.Equal(Pay.OrderBy(Function(x) x), Pay)
                   ' Every query of the list runs (an error would leave the grid without columns).
                   For Each Query As String In F.ComboBox1.Items
                       F.ComboBox1.SelectedItem = Query
                       Assert.True(F.DataGridView1.Columns.Count > 0, Query)
                   Next
               End Sub)
        ' Changes: SELECT ... INTO, then UPDATE, run by Button3, and the select box run again.
        Texts = UI.Answer(Sub()
                              ' Button3 runs the change statement, here the one chosen in
                              ' ComboBox2. Button2 then runs the query in RichTextBox1. The empty
                              ' list means neither one showed an error.
                              F.ComboBox2.SelectedItem = "SELECT * INTO [ELEMANLAR1] FROM [ELEMANLAR]"
                              F.Button3.PerformClick()
                              F.RichTextBox1.Text = "SELECT * FROM [ELEMANLAR1]"
                              F.Button2.PerformClick()
                          End Sub)
        Assert.Empty(Texts)
        UI.Run(Sub()
                   ' The copied table holds all eight rows of ELEMANLAR.
                   Assert.Equal("8 adet", F.Label2.Text)
                   F.RichTextBox1.Text = "SELECT SUM([YAŞ]) AS S FROM [ELEMANLAR]"
                   F.Button2.PerformClick()
                   ' The summed age is read before the change. After Button3 runs the UPDATE, the
                   ' grid shows the select box result again, so adding 1 to each of eight rows
                   ' raises the sum by exactly 8, for example 300 to 308.
                   Dim Age = CLng(F.DataGridView1.Rows(0).Cells(0).Value)
                   F.RichTextBox2.Text = "UPDATE [ELEMANLAR] SET [YAŞ]=[YAŞ]+1"
                   F.Button3.PerformClick()
                   Assert.Equal(Age + 8, CLng(F.DataGridView1.Rows(0).Cells(0).Value))
                   F.Close()
               End Sub)
    End Sub

    ' SQL_SERVER: Button4 adds the records to the table named in TB3_TABLOADI; a count that is no number adds none.
    <Fact>
    Public Sub SQL_SERVER_adds_the_records_to_the_table_it_names()
        Clean()
        Open("SQL_SERVER")
        Dim F As SQL_SERVER = Nothing
        UI.Run(Sub()
                   F = UI.Forms.SQL_SERVER
                   ' The table name is set before Button4, so the records go to PERSONEL2.
                   F.TB3_TABLOADI.Text = "PERSONEL2"
               End Sub)
        ' Same answer sequence as the first SQL_SERVER test, but the count is 3, so three records
        ' are asked for.
        Dim Texts = UI.Answer(Sub() F.Button4.PerformClick(), "Yes", "", "Yes", "", "Yes", "", "Yes", "3")
        Assert.Equal(8, Texts.Count)
        ' The second run answers "No" to the first three questions, skipping the create steps.
        ' Texts(4) is the count prompt, answered with "", which is no number, so no rows are
        ' added.
        Texts = UI.Answer(Sub() F.Button4.PerformClick(), "No", "No", "No", "Yes", "")
        Assert.Equal("KAYIT SAYISI", Texts(4))
        UI.Run(Sub()
                   F.RichTextBox1.Text = "SELECT * FROM [PERSONEL2]"
                   F.Button2.PerformClick()
                   ' PERSONEL2 still holds only the three rows from the first run.
                   Assert.Equal("3 adet", F.Label2.Text)
                   F.Close()
               End Sub)
    End Sub

    ' SQL_SERVER: Button1's menu (opened by a mouse press) writes the yyyy-MM-dd script to the file its dialog suggests,
    ' beside the program, and to the clipboard.
    <Fact>
    Public Sub SQL_SERVER_writes_the_sql_script()
        ' No Clean here, because this test does not touch the database files.
        Open("SQL_SERVER")
        ' The expected name holds the pattern text yyyy_MM_dd itself, not a date.
        Dim Script = Path.Combine(Application.StartupPath, "fabrika_yyyy_MM_dd.sql")
        File.Delete(Script)
        Dim Texts = UI.Answer(Sub()
                                  Dim F = UI.Forms.SQL_SERVER
                                  ' A left press on Button1 opens the menu, and Items(1) writes
                                  ' the script. The answer "" goes to the first dialog and "5" to
                                  ' the count prompt, which arrives as Texts(1).
                                  GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Button1, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                  F.ContextMenuStrip1.Items(1).PerformClick()
                              End Sub, "", "5")
        Assert.Equal("KAYIT SAYISI", Texts(1))
        Dim Text = File.ReadAllText(Script)
        File.Delete(Script)
        UI.Run(Sub()
                   ' The clipboard copy must match the file. Both sides are trimmed at the end so
                   ' trailing line breaks do not count.
                   Assert.Equal(Text.TrimEnd(), Clipboard.GetText().TrimEnd())
                   UI.Forms.SQL_SERVER.Close()
               End Sub)
        ' GİRİŞ closes the CREATE TABLE as varchar(10), which is exactly the length of a
        ' yyyy-MM-dd value.
        Assert.Contains("[GİRİŞ] [varchar](10) NULL)", Text)
        ' The split tries CRLF before LF, so either line ending works. The five INSERT lines, one
        ' per requested record, must each end with a quoted date and the closing parenthesis.
        Dim Inserts = Text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(L) L.StartsWith("INSERT INTO ELEMANLAR(")).ToList()
        Assert.Equal(5, Inserts.Count)
        Assert.All(Inserts, Sub(L) Assert.Matches("'\d{4}-\d{2}-\d{2}'\)$", L))
    End Sub

    ' SQL_SERVER: the last item of Button1's menu writes fabrika2.mdb (an Access file, here SQLite) with N records.
    <Fact>
    Public Sub SQL_SERVER_writes_the_mdb_file()
        Open("SQL_SERVER")
        Dim Mdb = Path.Combine(Application.StartupPath, "fabrika2.mdb")
        File.Delete(Mdb)
        Dim Texts = UI.Answer(Sub()
                                  Dim F = UI.Forms.SQL_SERVER
                                  GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Button1, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                  ' Items(3) is the last menu item. The form closes inside the
                                  ' same action, and only the texts after the first are compared.
                                  F.ContextMenuStrip1.Items(3).PerformClick()
                                  F.Close()
                              End Sub, "", "5")
        Assert.Equal({"KAYIT SAYISI", "DOSYA OLUŞTURULDU..."}, Texts.Skip(1))
        Assert.True(File.Exists(Mdb))
        ' The values are stored as made: the phone fits its TEXT(9), no value ends in a space.
        Dim Cnn As New ADODB.Connection
        ' The file is read back through ADODB with the ACE provider, opening the ELEMANLAR table
        ' directly.
        Cnn.Open("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Mdb)
        Dim Rs As New ADODB.Recordset
        Rs.Open("ELEMANLAR", Cnn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Dim N = 0
        Do Until Rs.EOF
            ' Field 2 must be exactly nine characters, the width of its TEXT(9) column, and field
            ' 0 must have no trailing space.
            Assert.Equal(9, CStr(Rs.Fields(2).Value).Length)
            Assert.False(CStr(Rs.Fields(0).Value).EndsWith(" "))
            N += 1 : Rs.MoveNext()
        Loop
        Cnn.Close()
        ' Five rows must be found, matching the "5" given to the count prompt.
        Assert.Equal(5, N)
        File.Delete(Mdb)
    End Sub

    ' SQL_SERVER: the server-name menu of TB1_SERVER (left press) and the KOD GÖSTER listing.
    <Fact>
    Public Sub SQL_SERVER_server_name_menu_and_listing()
        Open("SQL_SERVER")
        UI.Run(Sub()
                   Dim F = UI.Forms.SQL_SERVER
                   ' A left press on TB1_SERVER opens the server menu. Its second item reads
                   ' "SERVER ADI: local", and clicking it writes "(local)", with parentheses, into
                   ' the box.
                   GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TB1_SERVER, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                   Assert.Equal("SERVER ADI: local", F.ContextMenuStrip1.Items(1).Text)
                   F.ContextMenuStrip1.Items(1).PerformClick()
                   Assert.Equal("(local)", F.TB1_SERVER.Text)
                   ' Button5 shows KODGÖSTER_KOPYALANIR with a listing that starts with Imports
                   ' ADOX, and its save dialog suggests SQL_SERVER.DOC.
                   F.Button5.PerformClick()
                   Assert.True(UI.Forms.KODGÖSTER_KOPYALANIR.Visible)
                   Assert.Equal("SQL_SERVER.DOC", UI.Forms.KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName)
                   Assert.StartsWith("Imports ADOX", UI.Forms.KODGÖSTER_KOPYALANIR.RichTextBox1.Text)
                   UI.Forms.KODGÖSTER_KOPYALANIR.Close()
                   F.Close()
               End Sub)
    End Sub

    ' SQL_SERVER: the change statements of the list (SELECT ... INTO with columns, CREATE TABLE, DROP INDEX ... ON) run;
    ' a failing change is shown, a failing query leaves an empty grid.
    <Fact>
    Public Sub SQL_SERVER_change_statements_and_errors()
        Clean()
        Open("SQL_SERVER")
        Dim F As SQL_SERVER = Nothing
        ' The last question is answered "No", so only seven texts come back and no records are
        ' made.
        Dim Texts = UI.Answer(Sub()
                                  F = UI.Forms.SQL_SERVER
                                  F.Button4.PerformClick()
                              End Sub, "Yes", "", "Yes", "", "Yes", "", "No")
        Assert.Equal(7, Texts.Count)
        Texts = UI.Answer(Sub()
                              ' The first INSERT INTO of the list adds one row, and Label2 then
                              ' reads "1 adet". The assert runs inside the action itself.
                              F.ComboBox2.SelectedItem = F.ComboBox2.Items.Cast(Of String)().First(Function(S) S.StartsWith("INSERT INTO"))
                              F.Button3.PerformClick()
                              Assert.Equal("1 adet", F.Label2.Text)
                              ' Only the inserted row matches KEMAL%, so ELEMANLAR3 gets that
                              ' single row with two columns.
                              F.ComboBox2.SelectedItem = "SELECT [AD SOYAD],[ŞEHİR] INTO [ELEMANLAR3] FROM [ELEMANLAR] WHERE [AD SOYAD] LIKE 'KEMAL%'"
                              F.Button3.PerformClick()
                              F.RichTextBox1.Text = "SELECT * FROM [ELEMANLAR3]"
                              F.Button2.PerformClick()
                              Assert.Equal({"KEMAL ARSLAN|KARAMAN"}, Rows(F.DataGridView1))
                              ' ELEMANLAR is dropped and then made again from the list's CREATE
                              ' TABLE. Next an index is made on it and dropped with the DROP INDEX
                              ' ... ON form. The empty list means none of these steps failed.
                              F.RichTextBox2.Text = "DROP TABLE [ELEMANLAR]"
                              F.Button3.PerformClick()
                              F.ComboBox2.SelectedItem = F.ComboBox2.Items.Cast(Of String)().First(Function(S) S.StartsWith("CREATE TABLE"))
                              F.Button3.PerformClick()
                              F.RichTextBox2.Text = "CREATE INDEX NewIndex ON [ELEMANLAR]([YAŞ])"
                              F.Button3.PerformClick()
                              F.ComboBox2.SelectedItem = "DROP INDEX NewIndex ON [ELEMANLAR]"
                              F.Button3.PerformClick()
                          End Sub)
        Assert.Empty(Texts)
        ' Button3 runs the same DROP INDEX again. The index is already gone, so exactly one error
        ' is shown, and it names NewIndex.
        Texts = UI.Answer(Sub() F.Button3.PerformClick())
        Assert.Equal(1, Texts.Count)
        Assert.Contains("NewIndex", Texts(0))
        Texts = UI.Answer(Sub()
                              ' A query on a table that does not exist shows no dialog at all.
                              F.RichTextBox1.Text = "SELECT * FROM [ELEMANLAR9]"
                              F.Button2.PerformClick()
                          End Sub)
        Assert.Empty(Texts)
        UI.Run(Sub()
                   ' Instead of a message, the failed query leaves Label2 at "0 adet" and a grid
                   ' with no columns.
                   Assert.Equal("0 adet", F.Label2.Text)
                   Assert.Equal(0, F.DataGridView1.Columns.Count)
                   F.Close()
               End Sub)
    End Sub
End Class
