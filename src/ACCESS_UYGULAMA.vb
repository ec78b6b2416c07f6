''' <summary>
''' Form that works on one Access table. TextBox1 holds the database path and ComboBox1 the table.
''' DataGridView1 is a one-row editor whose values feed the generated SQL, and DataGridView2 shows
''' results. RichTextBox1 holds the SQL text, and ComboBox2 keeps a history of generated statements.
''' </summary>
Public Class ACCESS_UYGULAMA
    ''' <summary>
    ''' Creates a new database file with ADOX and an empty ELEMANLAR table in it. Under On Error
    ''' Resume Next each failing step is skipped silently, so Explorer still opens when the create
    ''' fails.
    ''' </summary>
    Sub MDB_TABLO_KAYDET() 'MDB DOSYASI OLUSTUR TABLO ICINDE KAYDET
        ' The handler covers every statement to the end of the routine. If deleting an old file
        ' fails, Create fails on the existing file, and the open and CREATE TABLE below then run
        ' against that older file.
        On Error Resume Next     'HATA DÜZELTME 
        ' This registry value holds a folder, not a file name; the save below and MDB_TABLOLARI
        ' both store the directory of the last chosen file. When the value name is absent, the
        ' startup folder is used.
        SaveFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "OpenFileDialog1.FileName", Application.StartupPath & "\")
        ' The filter alternates label and pattern around |, giving two choices: .mdb files and all
        ' files. MDB_TABLOLARI uses the same filter style, with its own patterns, for opening.
        SaveFileDialog1.Filter = "mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"
        ' This is only a suggested name. Whatever path the user confirms is what the delete,
        ' create and connection below use.
        SaveFileDialog1.FileName = "VERITABANI"
        ' Cancel leaves the disk and the registry untouched, and nothing below runs.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' The folder is written before any file work, so it is remembered even when creating the
        ' database fails below. MDB_TABLOLARI starts its open dialog in this same folder.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "OpenFileDialog1.FileName", IO.Path.GetDirectoryName(SaveFileDialog1.FileName))
        ' Removing an existing file first lets Catalog.Create start a new database; Create does
        ' not overwrite an existing file.
        If IO.File.Exists(SaveFileDialog1.FileName) Then IO.File.Delete(SaveFileDialog1.FileName)
        ' The catalog object serves only for its Create call and is dropped right after.
        Dim XXX As New ADOX.Catalog ': MUTLAKA MATLET: 1- PROJECT -ADD REFERANCE -Microsoft ADO ext.6.0 FOR DLL AND SECURITY
        ' ADOX only creates the empty database file; the table is made through OLE DB below.
        XXX.Create("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & SaveFileDialog1.FileName & ";Jet OLEDB:Engine Type=5") ':: TABLO OLUSTURMAKKA KULLANILIR :MUTLAKA DOSYAYA ISIM VERMEK GEREKIR !!!!!
        ' From here on the new file is handled only through OLE DB, so the catalog plays no
        ' further part.
        XXX = Nothing
        ' Single quotes around the Data Source value keep a path that holds a semicolon in one
        ' piece. Every other connection in this form puts the path in unquoted.
        Dim CON1 As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & SaveFileDialog1.FileName & "'")
        ' ADSOYAD is the primary key, so a duplicate name is rejected on insert. The update and
        ' delete routines key on the first grid column, which for this table is ADSOYAD. TELEFON
        ' holds at most 9 characters.
        Dim MYSQL As New String("CREATE TABLE " & "ELEMANLAR" & "(" & "ADSOYAD  TEXT(50) PRIMARY KEY,SEHIR TEXT(50)," & "TELEFON TEXT(9),YAS INTEGER,MAAS DECIMAL,GIRIS DATE" & ")")
        ' The command is bound to CON1, carries the CREATE TABLE text and runs once.
        Dim CMD1 As New OleDb.OleDbCommand(MYSQL, CON1)   ':: SORGULARI ÇALIŞTIRMAKTA KULLANILIR
        ' ExecuteNonQuery needs an open connection, unlike Fill, which opens and closes its own.
        CON1.Open()
        ' If the engine rejects the CREATE TABLE, the error is skipped and the file stays an empty
        ' database with no tables.
        CMD1.ExecuteNonQuery()
        ' TextBox1 and ComboBox1 are not touched here. The new file must still be opened through
        ' Button1 before the insert and search routines work on it.
        CON1.Close()
        ' Opens the folder that holds the new file, not the file itself.
        Shell("EXPLORER " & IO.Path.GetDirectoryName(SaveFileDialog1.FileName), AppWinStyle.MaximizedFocus) 'DOSYAYI ACAR
    End Sub

    ''' <summary>
    ''' OR search: each selected cell of the editor row becomes one "[column] LIKE 'value%'" prefix
    ''' test, and the tests are joined with OR, so a row matching any one cell is returned. With no
    ''' cell selected there is no WHERE, and every row comes back. An empty selected cell gives LIKE
    ''' '%', which matches every non-NULL value. Example: SEHIR=Z and YAS=3 give SELECT * FROM
    ''' [ELEMANLAR] WHERE [SEHIR] LIKE 'Z%' OR [YAS] LIKE '3%', in SelectedCells order.
    ''' </summary>
    Sub SQL_ARANAN_KAYITLARI_GÖSTER_OR() 'OR 
        ' With errors skipped, a failure while reading one cell drops only that cell's Add, and
        ' its condition is silently left out of the WHERE.
        On Error Resume Next     'HATA DÜZELTME 
        ' Each item is a two-element ArrayList: element 0 holds the bracketed column name and
        ' element 1 the value text with ' doubled. The late-bound Item(0) and Item(1) calls below
        ' read them back.
        Dim ArrayALL As New ArrayList
        ' Only selected cells take part, not every filled one. A value typed in an unselected cell
        ' is ignored, while a selected empty cell still adds a condition.
        For Each C As DataGridViewCell In DataGridView1.SelectedCells
            ' Each selected cell yields a [column] and value pair. & "" turns an unset cell into
            ' an empty string. Doubling ' keeps a value such as D'ANGELO inside the literal as
            ' 'D''ANGELO%'. A % or _ typed in a cell still acts as a LIKE wildcard.
            ArrayALL.Add(New ArrayList From {"[" & DataGridView1.Columns(C.ColumnIndex).Name & "]", CStr(DataGridView1.Item(C.ColumnIndex, C.RowIndex).Value & "").Replace("'", "''")})
        Next
        ' One StringBuilder holds the statement, so the exact same text is run and stored in the
        ' history.
        Dim SB As New Text.StringBuilder
        ' Square brackets let a table name with spaces or a reserved word through. The name is
        ' read from ComboBox1 at click time.
        SB.Append("SELECT * FROM [" & ComboBox1.Text & "]")
        For I = 0 To ArrayALL.Count - 1
            ' The first pair opens the WHERE clause; each later pair is joined with OR.
            If I = 0 Then SB.Append(" WHERE " & ArrayALL(I).Item(0) & " LIKE " & "'" & ArrayALL(I).Item(1) & "%'")
            ' Through OLE DB the ACE engine reads % and _ as LIKE wildcards, so the appended %
            ' means any trailing text. On a numeric column such as YAS the test runs on the
            ' number's text form, so '3%' matches 3, 31 and 300.
            If I <> 0 Then SB.Append(" OR " & ArrayALL(I).Item(0) & " LIKE " & "'" & ArrayALL(I).Item(1) & "%'")
        Next
        ' Fill opens and closes the connection itself when it finds it closed.
        Dim CNN As New OleDb.OleDbConnection("PROVIDER=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text)
        ' The adapter takes the finished text as its select command. Values reach the engine only
        ' as literals inside that text, which is why the ' doubling above is needed.
        Dim ADP As New OleDb.OleDbDataAdapter(SB.ToString, CNN)
        ' A fresh DataTable is used for each run, so DataGridView2 never mixes rows or columns
        ' from an earlier query.
        Dim TABELLE As New DataTable
        ' If Fill fails, the following statements still run: DataGridView2 is bound to the empty
        ' table, and the failing SQL still enters the history.
        ADP.Fill(TABELLE) : DataGridView2.DataSource = TABELLE : CNN.Close()
        ' Every run is appended, duplicates included. Selecting the new entry raises
        ' ComboBox2_SelectedIndexChanged, which copies it into RichTextBox1.
        ComboBox2.Items.Add(SB.ToString) : ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
    End Sub

    ''' <summary>
    ''' AND search: built the same way, but joined with AND, so a row must prefix-match every
    ''' selected cell. The editor has only one row, so each column appears at most once.
    ''' </summary>
    Sub SQL_ARANAN_KAYITLARI_GÖSTER_AND() 'AND

        ' As in the OR search, any failing step is skipped, and the routine carries on to the
        ' history entry.
        On Error Resume Next     'HATA DÜZELTME 
        Dim ArrayALL As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.SelectedCells
            ArrayALL.Add(New ArrayList From {"[" & DataGridView1.Columns(C.ColumnIndex).Name & "]", CStr(DataGridView1.Item(C.ColumnIndex, C.RowIndex).Value & "").Replace("'", "''")})
        Next
        Dim SB As New Text.StringBuilder
        SB.Append("SELECT * FROM [" & ComboBox1.Text & "]")
        ' Example: selecting ADSOYAD=A and SEHIR=B gives SELECT * FROM [ELEMANLAR] WHERE [ADSOYAD]
        ' LIKE 'A%' AND [SEHIR] LIKE 'B%', so a row needs both prefixes. The term order follows
        ' SelectedCells, which does not change the result under AND.
        For I = 0 To ArrayALL.Count - 1
            ' An empty selected cell gives LIKE '%'. That passes every non-NULL value but drops
            ' rows where the column is NULL, so under AND a blank selected cell can still shrink
            ' the result.
            If I = 0 Then SB.Append(" WHERE " & ArrayALL(I).Item(0) & " LIKE " & "'" & ArrayALL(I).Item(1) & "%'")
            ' Each later term is joined with AND. With three selected cells the text holds one
            ' WHERE and two ANDs.
            If I <> 0 Then SB.Append(" AND " & ArrayALL(I).Item(0) & " LIKE " & "'" & ArrayALL(I).Item(1) & "%'")
        Next
        ' The connection is not opened here. Fill opens it for the query and leaves it closed
        ' again.
        Dim CNN As New OleDb.OleDbConnection("PROVIDER=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text)
        Dim ADP As New OleDb.OleDbDataAdapter(SB.ToString, CNN)
        Dim TABELLE As New DataTable
        ' If Fill fails, DataGridView2 shows an empty table and the failing statement still goes
        ' into the history.
        ADP.Fill(TABELLE) : DataGridView2.DataSource = TABELLE : CNN.Close()
        ' Selecting the last item raises ComboBox2_SelectedIndexChanged, which copies the
        ' statement into RichTextBox1 and colours its text red.
        ComboBox2.Items.Add(SB.ToString) : ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Lists the whole table. Its SQL goes into RichTextBox1 but not into the ComboBox2 history. An
    ''' empty ComboBox1 gives FROM [], which fails silently and leaves DataGridView2 on an empty
    ''' table.
    ''' </summary>
    Sub SQL_TÜM_KAYITLARI_GÖSTER() 'TÜMÜ
        ' This handler keeps errors inside this routine. Its callers (Form1_Load,
        ' ComboBox1_SelectedIndexChanged, Button12 and the update and delete routines) never see a
        ' failed refresh.
        On Error Resume Next     'HATA DÜZELTME 
        ' SQL is already a String, so the ToString below returns it unchanged.
        Dim SQL = "SELECT * FROM [" & ComboBox1.Text & "]"
        ' TextBox1.Text is used as the path exactly as it stands. An empty or wrong path makes
        ' Fill fail and leaves the grid on an empty table.
        Dim CNN As New OleDb.OleDbConnection("PROVIDER=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text)
        Dim ADP As New OleDb.OleDbDataAdapter(SQL, CNN)
        Dim TABELLE As New DataTable
        ' Each call rebinds DataGridView2 to a new table, so its columns follow whichever table
        ' ComboBox1 names at that moment.
        ADP.Fill(TABELLE) : DataGridView2.DataSource = TABELLE : CNN.Close()
        ' Writing RichTextBox1 here does not reset its colour, so text shown after a history pick
        ' stays red.
        RichTextBox1.Text = SQL.ToString

    End Sub

    ''' <summary>
    ''' Runs whatever is in RichTextBox1 through Fill, so statements that return no rows (INSERT,
    ''' UPDATE, DROP) execute too and leave an empty result grid. Errors are swallowed, and the text
    ''' is not added to the history.
    ''' </summary>
    Sub SQL_KOMUTU_ÇALIŞTIR()
        ' No success message is shown either; for a statement that changes data, an empty grid is
        ' the only visible result.
        On Error Resume Next     'HATA DÜZELTME 
        ' The whole text is sent as one command. The ACE engine takes one statement per command,
        ' so several statements pasted together fail as a whole, and with errors skipped nothing
        ' visible happens.
        Dim SQL = RichTextBox1.Text
        Dim CNN As New OleDb.OleDbConnection("PROVIDER=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text)
        ' Fill executes the text as the adapter's select command, so any statement type runs, not
        ' only SELECT.
        Dim ADP As New OleDb.OleDbDataAdapter(SQL, CNN)
        Dim TABELLE As New DataTable
        ' Rebinding to the new table clears the previous result, even when the statement returned
        ' no rows.
        ADP.Fill(TABELLE) : DataGridView2.DataSource = TABELLE : CNN.Close()
    End Sub

    ''' <summary>
    ''' Every editor column is listed in grid order, and every non-empty row 0 value is sent as a quoted
    ''' text literal, while an empty cell becomes NULL. Errors are swallowed. Example: INSERT
    ''' INTO [ELEMANLAR] ([ADSOYAD],[YAS])VALUES('X','30').
    ''' </summary>
    Sub SQL_KAYIT_EKLE()
        ' A rejected INSERT gives no message, for example a duplicate ADSOYAD or a TELEFON longer
        ' than 9 characters in ELEMANLAR. The statement is still added to the history and shown.
        On Error Resume Next     'HATA DÜZELTME
        Dim CNN As New OleDb.OleDbConnection("PROVIDER=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text)
        Dim SB As New Text.StringBuilder
        ' The same variable is used twice: first for the bracketed column names, then, once
        ' replaced by a new list, for the value literals.
        Dim ARRAY_SUTUN_NAMES As New ArrayList
        ' The target table comes from ComboBox1, while the column list comes from DataGridView1,
        ' which MDB_TABLO_SUTUNLARI built from that table. The two agree only while the editor was
        ' built for the current table.
        SB.Append("INSERT INTO [" & ComboBox1.Text & "] (")

        ARRAY_SUTUN_NAMES = New ArrayList
        Dim I As Integer
        ' Every editor column is listed, filled or not, so the column list and the value list
        ' always have the same length and order.
        For I = 0 To DataGridView1.ColumnCount - 1
            ARRAY_SUTUN_NAMES.Add("[" & DataGridView1.Columns(I).Name & "]")
        Next
        ' Join puts commas between the names, so columns ADSOYAD and SEHIR give [ADSOYAD],[SEHIR].
        SB.Append(Microsoft.VisualBasic.Join(ARRAY_SUTUN_NAMES.ToArray, ","))

        ' The closing ) of the column list directly precedes VALUES, so no space is needed between
        ' them.
        SB.Append(")VALUES(")
        ARRAY_SUTUN_NAMES = New ArrayList
        For I = 0 To DataGridView1.ColumnCount - 1
            ' Every non-empty value goes in as quoted text, numbers included, and the engine
            ' converts it to the column type; YAS typed as 30 becomes '30' and is stored as the
            ' integer 30. Leaving ADSOYAD empty sends NULL to the ELEMANLAR primary key, which the
            ' engine rejects.
            ARRAY_SUTUN_NAMES.Add(If(CStr(Me.DataGridView1.Item(I, 0).Value & "") = "", "NULL", "'" & CStr(Me.DataGridView1.Item(I, 0).Value & "").Replace("'", "''") & "'"))
        Next
        SB.Append(Microsoft.VisualBasic.Join(ARRAY_SUTUN_NAMES.ToArray, ","))
        SB.Append(")")
        Dim ADP As New OleDb.OleDbDataAdapter(SB.ToString, CNN)
        Dim TABELLE As New DataTable
        ' An INSERT returns no rows, so DataGridView2 is left on an empty table; the new row shows
        ' only after a refresh such as TÜMÜ.
        ADP.Fill(TABELLE) : DataGridView2.DataSource = TABELLE
        ' Fill found the connection closed and closed it again, so this Close has nothing left to
        ' do.
        CNN.Close()
        ' Selecting the new history item already copies the statement into RichTextBox1 through
        ' ComboBox2_SelectedIndexChanged; the next line writes the same text again.
        ComboBox2.Items.Add(SB.ToString) : ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
        RichTextBox1.Text = SB.ToString
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        SQL_KAYIT_GÜNCELLE()
    End Sub

    ''' <summary>
    ''' Unlike most SQL routines here, this one has no On Error Resume Next, so a failing statement
    ''' raises out of Button7_Click. Example with columns ADSOYAD and SEHIR: UPDATE [ELEMANLAR] SET
    ''' [ADSOYAD]='X',[SEHIR]='Y' WHERE [ADSOYAD]='X'.
    ''' </summary>
    Sub SQL_KAYIT_GÜNCELLE()

        ' This is the same provider and path as in the other routines, only split into two string
        ' parts.
        Dim CNN As New OleDb.OleDbConnection("PROVIDER=" & "Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text)
        Dim SB As New Text.StringBuilder
        Dim ARRAY_SUTUN_NAMES As New ArrayList
        ' SET lists every editor column, not only the changed ones, so the whole row is rewritten.
        SB.Append("UPDATE [" & ComboBox1.Text & "] SET ")

        ARRAY_SUTUN_NAMES = New ArrayList

        ' Each editor column gives one [name]=value pair, in grid order, and the pairs are joined
        ' by commas below.
        For I = 0 To DataGridView1.ColumnCount - 1
            ' An empty cell sets the column to NULL, so blanking a cell clears that column in the
            ' database. Example: SEHIR empty and YAS 31 give [SEHIR]=NULL,[YAS]='31'.
            ARRAY_SUTUN_NAMES.Add("[" & Me.DataGridView1.Columns(I).Name & "]" & "=" & If(CStr(DataGridView1(I, 0).Value & "") = "", "NULL", "'" & CStr(DataGridView1(I, 0).Value & "").Replace("'", "''") & "'"))
        Next
        ' Join turns the pairs into the comma-separated SET list.
        SB.Append(Microsoft.VisualBasic.Join(ARRAY_SUTUN_NAMES.ToArray, ","))


        ' The first grid column acts as the row key. The WHERE compares it with the value now in
        ' row 0, and SET rewrites that column too, so editing the key cell before pressing
        ' GÜNCELLE aims the update at a different row or at none. Every row whose first column
        ' equals that value is updated; in ELEMANLAR that column is the primary key, so at most
        ' one row is. An empty key cell gives WHERE [x]='', which matches empty strings but not
        ' NULLs.
        SB.Append(" WHERE " & "[" & Me.DataGridView1.Columns(0).Name & "]" & "=" & "'" & CStr(DataGridView1(0, 0).Value & "").Replace("'", "''") & "'")

        ' The UPDATE runs through an adapter's Fill, like every other statement in this form.
        Dim ADP As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(SB.ToString, CNN)
        Dim TABELLE As New DataTable
        ' With no error trap, a rejected UPDATE throws from Fill and nothing below runs: there is
        ' no history entry and no refresh.
        ADP.Fill(TABELLE) : DataGridView2.DataSource = TABELLE
        ' When Fill throws, this line is skipped, but Fill closes the connection it opened itself,
        ' so none stays open.
        CNN.Close()
        ' The entry is logged only after the statement succeeded, unlike in the insert and search
        ' routines.
        ComboBox2.Items.Add(SB.ToString) : ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
        ' The refresh writes its SELECT into RichTextBox1, so the UPDATE text is written back
        ' after it.
        SQL_TÜM_KAYITLARI_GÖSTER()
        RichTextBox1.Text = SB.ToString

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        SQL_KAYIT_SİL()
    End Sub

    ''' <summary>
    ''' Errors are not suppressed here either; they reach Button8_Click. "delete * from" is the
    ''' Access form of DELETE. Fill only runs the statement, and its table is discarded.
    ''' </summary>
    Sub SQL_KAYIT_SİL()

        ' This uses the same connection string as the update, built from TextBox1.
        Dim CNN As New OleDb.OleDbConnection("PROVIDER=" & "Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text)
        Dim SB As New Text.StringBuilder
        Dim ARRAY_SUTUN_NAMES As New ArrayList
        SB.Append("delete * from [" & ComboBox1.Text & "]")
        ' This uses the same key rule as the update. Every row whose first column equals row 0's
        ' value is deleted, with no confirmation. An empty key cell matches only rows that hold an
        ' empty string.
        SB.Append(" WHERE " & "[" & Me.DataGridView1.Columns(0).Name & "]" & "=" & "'" & CStr(DataGridView1(0, 0).Value & "").Replace("'", "''") & "'")
        Dim ADP As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(SB.ToString, CNN)
        Dim TABELLE As New DataTable
        ' A rejected DELETE throws here and leaves the result grid and the history unchanged.
        ADP.Fill(TABELLE)
        CNN.Close()
        ' Refresh first: it writes its SELECT into RichTextBox1, which the two lines after replace
        ' with the DELETE text.
        SQL_TÜM_KAYITLARI_GÖSTER()
        ' The entry is added only when the DELETE ran without an error, since any error above
        ' leaves the routine.
        ComboBox2.Items.Add(SB.ToString) : ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
        RichTextBox1.Text = SB.ToString

    End Sub

    ''' <summary>
    ''' Button2 creates a new database holding the ELEMANLAR table, but it does not load that
    ''' database into the form.
    ''' </summary>
    Private Sub Button2_MAKE_MDB_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MDB_TABLO_KAYDET()
    End Sub

    ''' <summary>
    ''' Despite its name, this runs for Button6, the SQL ÇALIŞTIR button.
    ''' </summary>
    Private Sub Button2_SQL_Click(sender As Object, e As EventArgs) Handles Button6.Click
        SQL_KOMUTU_ÇALIŞTIR()
    End Sub

    Private Sub Button3_KAYIT_EKLE_Click(sender As Object, e As EventArgs) Handles Button3.Click
        SQL_KAYIT_EKLE()
    End Sub

    ''' <summary>
    ''' Opens the folder of the current database, and only when that file exists.
    ''' </summary>
    Private Sub Button4_GÖZAT_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If IO.File.Exists(TextBox1.Text) Then Shell("EXPLORER " & IO.Path.GetDirectoryName(TextBox1.Text), AppWinStyle.MaximizedFocus) 'DOSYAYI ACAR
    End Sub
    ''' <summary>
    ''' Stores the path and table under the same key as the last dialog folder. Only Button1_Click
    ''' calls it, and REGISTRY_GETVALUE reads both values back at start.
    ''' </summary>
    Sub REGISTRY_SETVALUE()
        ' SetValue creates the VB1 key when it does not exist yet.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "TextBox1.Text", TextBox1.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "ComboBox1.Text", ComboBox1.Text)
    End Sub
    ''' <summary>
    ''' Restores the last path and table. ComboBox1 then holds only that one name until a database
    ''' is picked again, and DropDownList stops a table name being typed by hand.
    ''' </summary>
    Sub REGISTRY_GETVALUE()

        ' GetValue returns the default "" when the value name is missing, but Nothing when the VB1
        ' key itself is missing. Nothing assigned to Text leaves TextBox1 empty.
        TextBox1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "TextBox1.Text", "")
        ComboBox1.Items.Clear()
        ' The saved table name is added as the single item, even when it is the empty default.
        ComboBox1.Items.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "ComboBox1.Text", ""))
        ' Selecting the item raises ComboBox1_SelectedIndexChanged, which loads the columns and
        ' rows once before Form1_Load does the same again.
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    ''' <summary>
    ''' The saved path and table must be restored before the editor and result grids are filled from
    ''' them. Errors here and in the routines called from here are swallowed by On Error Resume
    ''' Next.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Under this handler a failure in REGISTRY_GETVALUE or MDB_TABLO_SUTUNLARI skips only that
        ' statement, and the grids may stay empty until a database is picked with Button1.
        On Error Resume Next     'HATA DÜZELTME
        ' Each control is stretched to end 50 pixels short of the form's right edge.
        ComboBox2.Width = Me.Width - ComboBox2.Left - 50
        ' Example: a form 1000 pixels wide with TextBox1 at Left 120 gives a width of 1000 - 120 -
        ' 50 = 830.
        TextBox1.Width = Me.Width - TextBox1.Left - 50
        ' TextBox1's height follows the same rule from the top, ending 50 pixels above the form's
        ' bottom edge.
        TextBox1.Height = Me.Height - TextBox1.Top - 50
        RichTextBox1.Width = Me.Width - RichTextBox1.Left - 50
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView2.Width = Me.Width - DataGridView2.Left - 50
        ' DataGridView2 is stretched downward as well, so the result grid takes the remaining
        ' height of the form.
        DataGridView2.Height = Me.Height - DataGridView2.Top - 50
        REGISTRY_GETVALUE()
        ' If MDB_TABLO_SUTUNLARI throws, the assignment does not happen and DataGridView1 keeps
        ' its previous DataSource.
        DataGridView1.DataSource = MDB_TABLO_SUTUNLARI()
        ' This call also writes the SELECT into RichTextBox1.
        SQL_TÜM_KAYITLARI_GÖSTER() 'TÜMÜ
    End Sub

    ''' <summary>
    ''' Lets the user pick an .mdb or .accdb file and returns its table names. Cancel returns an
    ''' empty list and leaves TextBox1 unchanged.
    ''' </summary>
    Function MDB_TABLOLARI() As ArrayList ': LİSTS TABLES
        ' After the dialog, errors are skipped. If the file cannot be opened as a database, the
        ' schema steps fail and the still empty LISTS is returned.
        On Error Resume Next     'HATA DÜZELTME 
        ' The dialog starts in the folder saved by this routine or by MDB_TABLO_KAYDET, or in the
        ' startup folder when none is saved.
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "OpenFileDialog1.FileName", Application.StartupPath & "\")
        ' There are two filter entries: one with both Access extensions joined by ;, and one for
        ' all files.
        OpenFileDialog1.Filter = "mdb|*.mdb;*.accdb|*.*|*.*"
        ' This is only a suggested file name for the dialog.
        OpenFileDialog1.FileName = "DOSYA.MDB"
        ' Anything other than OK returns a new empty list, so Button1 binds an empty list to
        ' ComboBox1.
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Return New ArrayList
        ' TextBox1 takes the path before the file is opened, so later SQL uses it even if reading
        ' the schema fails.
        TextBox1.Text = OpenFileDialog1.FileName
        ' The folder is saved at once, so the next open or save dialog starts here even if reading
        ' the file fails.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "OpenFileDialog1.FileName", IO.Path.GetDirectoryName(OpenFileDialog1.FileName))
        Dim CN As New OleDb.OleDbConnection
        CN.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & OpenFileDialog1.FileName
        'OLEDB
        CN.Open()
        ' Restricting TABLE_TYPE to "TABLE" leaves out system tables and views, so only user
        ' tables reach the list.
        Dim SCHEMA As DataTable = CN.GetSchema("TABLES", {Nothing, Nothing, Nothing, "TABLE"})
        Dim LISTS As New ArrayList
        For Each ROW As DataRow In SCHEMA.Rows
            ' Names are added in the order the provider returns them. That order sets ComboBox1's
            ' list and which table Button1 selects first.
            LISTS.Add(ROW.Item("TABLE_NAME"))
        Next
        ' This connection was opened explicitly, so it is closed explicitly before the list is
        ' returned.
        CN.Close()
        Return LISTS
    End Function
    ''' <summary>
    ''' Builds the editor row: a table with the chosen table's column names, all typed String, so
    ''' any text can go into any column. The whole table is read just to learn the column names.
    ''' There is no error trap, so failures reach the caller. An empty table name returns a table
    ''' with no columns.
    ''' </summary>
    Function MDB_TABLO_SUTUNLARI() As DataTable
        ' The returned empty table still rebinds DataGridView1, so the previous editor columns
        ' disappear.
        If ComboBox1.Text = "" Then Return New DataTable
        Dim CNN As New OleDb.OleDbConnection
        CNN.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text
        CNN.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text
        ' Because the connection is opened explicitly, Fill leaves it open, and the Finally below
        ' is what closes it.
        CNN.Open()
        Dim DAP As New OleDb.OleDbDataAdapter("select * from [" & ComboBox1.Text & "]", CNN)
        Dim TAB1 As New DataTable
        Try
            ' Any exception from Fill passes to the caller after Finally has closed the
            ' connection.
            DAP.Fill(TAB1)
        Finally
            CNN.Close()
        End Try
        ' Column names are copied, but not their types and no data rows.
        Dim TAB_SUTUNLAR As New DataTable
        For Each COL As DataColumn In TAB1.Columns
            ' Typing every column String lets the editor accept any text. Type checks happen only
            ' when the engine converts the SQL literals built from these cells.
            TAB_SUTUNLAR.Columns.Add(COL.ColumnName, GetType(String))
        Next
        ' This is exactly one row; the insert, update, delete and search routines read row 0 only.
        TAB_SUTUNLAR.Rows.Add()
        Return TAB_SUTUNLAR
    End Function

    ''' <summary>
    ''' Binding the table names selects the first one, which raises ComboBox1_SelectedIndexChanged
    ''' and loads its columns and rows. The history entry and registry save below therefore use that
    ''' first name.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Unbinding first drops the previous table list before the new one is bound.
        ComboBox1.DataSource = Nothing
        ' On Cancel, MDB_TABLOLARI returns an empty list and ComboBox1 ends up with no items and
        ' empty Text, so the registry write below is skipped.
        ComboBox1.DataSource = MDB_TABLOLARI.ToArray
        ' The history entry is added even then, as SELECT * FROM [] with an empty name.
        ComboBox2.Items.Add("SELECT * FROM [" & ComboBox1.Text & "]") : ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
        ' Only this handler writes the registry, so a table picked later from the list is not
        ' remembered at the next start.
        If ComboBox1.Text <> "" Then REGISTRY_SETVALUE()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Each table change rebuilds the editor from scratch, so values typed into DataGridView1
        ' are lost. This handler does not trap errors from MDB_TABLO_SUTUNLARI; while Form1_Load
        ' is running, they reach its On Error Resume Next.
        DataGridView1.DataSource = MDB_TABLO_SUTUNLARI()
        ' Reloads all rows of the newly chosen table into DataGridView2.
        SQL_TÜM_KAYITLARI_GÖSTER() 'TÜMÜ
    End Sub

    ''' <summary>
    ''' Copies the clicked result row into a fresh editor row by position, up to the smaller of the
    ''' two column counts. For example, 3 of 6 cells are copied when the result has 3 columns.
    ''' Positions line up only while DataGridView2 shows SELECT * of the same table; after a custom
    ''' query with other columns, the values land under the wrong names.
    ''' </summary>
    Private Sub DataGridView2_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView2.DoubleClick
        ' Rebuilding the editor first discards any values still typed in it, and reads the table
        ' once more for its column names.
        DataGridView1.DataSource = MDB_TABLO_SUTUNLARI()
        ' Both counts have 1 subtracted, so SUB_MIN is the last index to copy, not a count: 6
        ' editor cells and 3 result cells give Math.Min(5, 2) = 2, and indexes 0 to 2 are copied.
        ' If DataGridView2 has no current row, CurrentRow is Nothing and this line throws, as the
        ' handler has no error trap.
        Dim SUB_MIN As Integer = (Math.Min(Me.DataGridView1.CurrentRow.Cells.Count - 1, Me.DataGridView2.CurrentRow.Cells.Count - 1))
        For I = 0 To SUB_MIN
            Me.DataGridView1.Item(I, 0).Value = Me.DataGridView2.CurrentRow.Cells(I).Value
        Next
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        SQL_ARANAN_KAYITLARI_GÖSTER_AND()
    End Sub

    ''' <summary>
    ''' Sets every editor cell to an empty string, which the SQL builders treat the same as an unset
    ''' cell.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' CurrentRow supplies only the cell count, which is the same for every row; the loop
        ' always writes row 0. With no current row this line throws, since there is no error trap
        ' here.
        Dim SUB_MIN As Integer = Me.DataGridView1.CurrentRow.Cells.Count - 1
        For I = 0 To SUB_MIN
            ' After this, SQL_KAYIT_EKLE would send NULL for every column, and SQL_KAYIT_GÜNCELLE
            ' would set every column to NULL.
            Me.DataGridView1.Item(I, 0).Value = ""
        Next
    End Sub

    ''' <summary>
    ''' Picking a history entry puts it into RichTextBox1 for review or for SQL ÇALIŞTIR. The red
    ''' colour set here is never reset in this form.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        RichTextBox1.ForeColor = Color.Red
        ' ComboBox2.Text is the entry just selected, including entries added by the routines
        ' above.
        RichTextBox1.Text = ComboBox2.Text
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        SQL_ARANAN_KAYITLARI_GÖSTER_OR()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        SQL_TÜM_KAYITLARI_GÖSTER()
    End Sub

    ''' <summary>
    ''' Builds an RTF listing of a sample form and shows it in KODGÖSTER_KOPYALANIR. Nothing in the
    ''' listing is run.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' The whole listing is gathered here and handed to the viewer in one Rtf assignment at the
        ' end.
        Dim SB As New Text.StringBuilder

        ' The group opened here is closed by the final "}" line. \cfN picks colour N from the
        ' table on the next line, and \par ends each listed line. An unbalanced brace or a broken
        ' escape makes the Rtf assignment below throw, and this handler has no error trap.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat{\fonttbl{\f0\fnil\fcharset162 Arial;}{\f1\fnil\fcharset238 Arial;}{\f2\fnil\fcharset0 Arial;}}")
        ' Entry 0 of the colour table is the empty auto colour before the first ;, so \cf1 is
        ' green (0,128,0), \cf2 blue (0,0,255), \cf3 red (255,0,0) and \cf4 magenta (255,0,255),
        ' while \cf0 returns to the default. The listing uses blue for keywords, magenta for
        ' string literals, green for remarks and red for brackets.
        SB.AppendLine("{\colortbl ;\red0\green128\blue0;\red0\green0\blue255;\red255\green0\blue0;\red255\green0\blue255;}")
        SB.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' \pard resets paragraph formatting, \f0 picks the first font in the table, and \fs29 sets
        ' the size in half-points, so 29 gives 14.5 points. The line lists the ADOX Imports,
        ' followed by a green REM remark.
        SB.AppendLine("\pard\f0\fs29\lang1055 Imports ADOX \cf1 REM MUTLAKA \f1\u304?\'aaARETLE (PROJECT-Add Referance-[x]Microsoft ADO ext.6.0 for DLL and security\par")
        ' \cf0 returns the colour to the default after the green remark, and each listed line ends
        ' in \par.
        SB.AppendLine("\cf0 Imports System.Data.OleDb\par")
        SB.AppendLine("Imports System.Reflection\par")
        ' From here to the closing brace, names such as VT, grid_TABLO_OKU and KAYDET_DB2003
        ' belong to the listed class, not to this form. Inside these strings, "" puts a single
        ' double-quote into the listing.
        SB.AppendLine("\cf2 Public Class\cf0  OPT11_SQL\par")
        ' VT and TABLO, listed here, supply the database file and the table that the listed
        ' grid_TABLO_OKU puts into its connection string and DataTable name.
        SB.AppendLine(" \cf2 Function\cf0  VT\cf3 ()\cf2  As\cf0  String\par")
        SB.AppendLine("  Return \cf4 ""fabrika.mdb""\cf0\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine(" \cf2 Function\cf0  TABLO\cf3 ()\cf2  As\cf0  String\par")
        SB.AppendLine("  Return \cf4 ""ELEMANLAR""\cf0\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine(" \cf2 Function\cf0  PRIMARY\cf3 ()\cf2  As\cf0  String\par")
        SB.AppendLine("  Return \cf4 ""TC NO""\cf0\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine("\par")
        ' The listed KeyDown handler closes the listed form when KeyCode is 27, the value of
        ' Keys.Escape.
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Form1_KeyDown\cf3 (\cf2 ByVal\cf0  sender As \cf2 Object\cf0 , \cf2 ByVal\cf0  e As System.Windows.Forms.KeyEventArgs\cf3 )\cf0  \cf2 Handles\cf0  Me.KeyDown\par")
        SB.AppendLine("  \cf2 If\cf0  e.KeyCode = 27 \cf2 Then\cf0  Me.Close\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed Load handler selects the first sample in each combo box, sizes its controls
        ' with the same 50-pixel rule this form uses, and fills both lists.
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Form1_Load\cf3 (\cf2 ByVal\cf0  sender As System.\cf2 Object\cf0 , \cf2 ByVal\cf0  e As System.EventArgs\cf3 )\cf0  \cf2 Handles\cf0  MyBase.Load\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  ComboBox1.SelectedIndex = 0\par")
        SB.AppendLine("  ComboBox2.SelectedIndex = 0\par")
        SB.AppendLine("  DataGridView1.Width = Me.Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  Label1.Width = Me.Width - Label1.Left - 50\par")
        SB.AppendLine("  Label2.Width = Me.Width - Label2.Left - 50\par")
        SB.AppendLine("  ComboBox1.Width = Me.Width - ComboBox1.Left - 50\par")
        SB.AppendLine("  ComboBox2.Width = Me.Width - ComboBox2.Left - 50\par")
        SB.AppendLine("  ComboBox1_ADD\cf3 ()\cf0\par")
        SB.AppendLine("  ComboBox2_ADD\cf3 ()\cf0\par")
        ' This listed line is shown as a remark, in green and starting with ', so in the listed
        ' form the resource is not written out.
        SB.AppendLine("  \cf1 'IO.File.WriteAllBytes(\cf4 ""Interop.ADOX.dll""\cf1 , My.Resources.Interop_ADOX)\par")
        SB.AppendLine("\cf0  \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button1_Click_1\cf3 (\cf2 ByVal\cf0  sender As System.\cf2 Object\cf0 , \cf2 ByVal\cf0  e As System.EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button1.Click\par")
        ' In the listed form, Button1 runs the statement chosen in ComboBox1 through
        ' grid_TABLO_OKU.
        SB.AppendLine("  grid_TABLO_OKU\cf3 (\cf0 ComboBox1.Text\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button2_Click_1\cf3 (\cf2 ByVal\cf0  sender As System.\cf2 Object\cf0 , \cf2 ByVal\cf0  e As System.EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button2.Click\par")
        ' The listed Button2 runs ComboBox2's action statement, then reruns ComboBox1's query so
        ' the grid shows the data after the change.
        SB.AppendLine("  grid_TABLO_OKU\cf3 (\cf0 ComboBox2.Text\cf3 )\cf0\par")
        SB.AppendLine("  grid_TABLO_OKU\cf3 (\cf0 ComboBox1.Text\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button3_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button3.Click\par")
        ' The listed Button3 calls KAYDET_DB2003, which builds a new database with sample rows.
        SB.AppendLine("  KAYDET_DB2003\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button4_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button4.Click\par")
        SB.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & Application.StartupPath, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed ComboBox1_ADD fills ComboBox1 with sample SELECT statements over ELEMANLAR.
        SB.AppendLine(" \cf2 Sub\cf0  ComboBox1_ADD\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  A1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE ADSOYAD='KEMAL \f2\lang1033\'dcNAL'""\cf1 )\par")
        ' From here on, a line that follows one ending in \cf1 starts with "\cf0 " &, so the
        ' colour is reset before the next listed line's text.
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE ADSOYAD LIKE 'KEMAL%'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE ADSOYAD LIKE 'B%'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE SEHIR LIKE 'Z%'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE SEHIR='B\f1\u304?LEC\u304?K'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE SEHIR='B\u304?LEC\u304?K'AND YAS>25 ORDER BY YAS""\cf1 )\par")
        ' TOP 5 with ORDER BY MAAS picks the five lowest salaries, and the DESC sample after it
        ' picks the five highest.
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""SELECT TOP 5 * FROM ELEMANLAR ORDER BY MAAS""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT TOP 5 * FROM ELEMANLAR ORDER BY MAAS DESC""\cf3 )\cf0\par")
        ' DISTINCT lists each YAS value once, and the next sample does the same for SEHIR.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT DISTINCT YAS FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT DISTINCT SEHIR FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE SEHIR='B\u304?LEC\u304?K'OR SEHIR='ZONGULDAK'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR ORDER BY GIRIS""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR ORDER BY GIRIS ASC""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR ORDER BY GIRIS DESC""\cf3 )\cf0\par")
        ' Dates in the listed SQL are written between # signs, the Access form of a date literal,
        ' and BETWEEN includes both end dates.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE GIRIS BETWEEN #01/01/2005# AND #31/12/2010# ORDER BY GIRIS""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE GIRIS BETWEEN #01/01/2005# AND #31/12/2010# ORDER BY GIRIS DESC""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE GIRIS>= #01/01/2000# AND GIRIS<= #31/12/2004# ORDER BY GIRIS""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE GIRIS>= #01/01/2000# AND GIRIS<= #31/12/2004# ORDER BY GIRIS DESC""\cf3 )\cf0\par")
        ' BETWEEN 18 AND 22 includes both ends, so ages 18 and 22 are returned. The >= and <=
        ' samples below express the same kind of range.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE YAS BETWEEN 18 AND 22 ORDER BY YAS""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE YAS BETWEEN 24 AND 30 ORDER BY YAS DESC""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE YAS>= 32 AND YAS<= 34 ORDER BY YAS""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT * FROM ELEMANLAR WHERE YAS>= 25 AND YAS<=29 ORDER BY YAS DESC""\cf3 )\cf0\par")
        ' Each aggregate sample returns a single row: SUM and COUNT over MAAS here, and MIN, MAX
        ' and AVG further down.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT SUM (MAAS)FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT COUNT(MAAS)FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT COUNT(MAAS)FROM ELEMANLAR WHERE SEHIR='B\u304?LEC\u304?K'""\cf1 )\par")
        ' GROUP BY SEHIR gives one row per city, with the count and sum of MAAS and the average
        ' YAS. The next sample uses HAVING to keep only groups whose average YAS is above 20.
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""SELECT SEHIR,COUNT(MAAS),SUM(MAAS),AVG(YAS) FROM ELEMANLAR GROUP BY SEHIR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT SEHIR,COUNT(MAAS),SUM(MAAS),AVG(YAS) FROM ELEMANLAR GROUP BY SEHIR HAVING AVG(YAS)>20""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT MIN(MAAS)FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT MAX(MAAS)FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT AVG(YAS)FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT AVG(YAS)FROM ELEMANLAR WHERE SEHIR='B\u304?LEC\u304?K'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList\par")
        ' The listed code binds the sample list as an array, the same way Button1 here binds the
        ' table names.
        SB.AppendLine("  ComboBox1.DataSource = A1.ToArray\par")
        SB.AppendLine("  \cf2 If\cf0  ComboBox1.Items.Count > 0 \cf2 Then\cf0  ComboBox1.SelectedIndex = 0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  ComboBox1_MouseDown\cf3 (\cf0 sender As \cf2 Object\cf0 , e As MouseEventArgs\cf3 )\cf0  \cf2 Handles\cf0  ComboBox1.MouseDown\par")
        SB.AppendLine("  \cf2 If\cf0  e.Button = Windows.Forms.MouseButtons.Right \cf2 Then\cf0\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""KOPYALA""\cf3 )\cf0\par")
        ' In the listed code, the handler is attached to the item just added, found as the last
        ' index of the menu items.
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf KOPYALA1\par")
        SB.AppendLine("\par")
        ' The listed menu opens at the mouse position in screen coordinates.
        SB.AppendLine("   ContextMenuStrip1.Show\cf3 (\cf0 Control.MousePosition.X, Control.MousePosition.Y\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Sub\cf0  KOPYALA1\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        ' The listed KOPYALA1 puts every ComboBox1 item on its own line and places the result on
        ' the clipboard.
        SB.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  R In ComboBox1.Items\par")
        SB.AppendLine("   SB.AppendLine\cf3 (\cf0 R\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  ComboBox2_MouseDown\cf3 (\cf0 sender As \cf2 Object\cf0 , e As MouseEventArgs\cf3 )\cf0  \cf2 Handles\cf0  ComboBox2.MouseDown\par")
        SB.AppendLine("  \cf2 If\cf0  e.Button = Windows.Forms.MouseButtons.Right \cf2 Then\cf0\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""KOPYALA""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf KOPYALA2\par")
        SB.AppendLine("\par")
        SB.AppendLine("   ContextMenuStrip1.Show\cf3 (\cf0 Control.MousePosition.X, Control.MousePosition.Y\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Sub\cf0  KOPYALA2\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  R In ComboBox2.Items\par")
        SB.AppendLine("   SB.AppendLine\cf3 (\cf0 R\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  ComboBox1_SelectedIndexChanged\cf3 (\cf2 ByVal\cf0  sender As \cf2 Object\cf0 , \cf2 ByVal\cf0  e As System.EventArgs\cf3 )\cf0  \cf2 Handles\cf0  ComboBox1.SelectedIndexChanged\par")
        SB.AppendLine("  Label1.Text = ComboBox1.Text\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  ComboBox1_KeyDown\cf3 (\cf2 ByVal\cf0  sender As \cf2 Object\cf0 , \cf2 ByVal\cf0  e As System.Windows.Forms.KeyEventArgs\cf3 )\cf0  \cf2 Handles\cf0  ComboBox1.KeyDown\par")
        ' The listed KeyDown runs the selected statement when KeyCode is 13, the value of
        ' Keys.Enter.
        SB.AppendLine("  \cf2 If\cf0  e.KeyCode = 13 \cf2 Then\cf0  grid_TABLO_OKU\cf3 (\cf0 ComboBox1.Text\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        ' The listed ComboBox2_ADD fills ComboBox2 with statements that change data or structure:
        ' SELECT INTO, INSERT, DELETE, UPDATE, DROP and CREATE.
        SB.AppendLine(" \cf2 Sub\cf0  ComboBox2_ADD\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  A1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        ' SELECT ... INTO copies the rows of ELEMANLAR into a new table. The next sample copies
        ' only the rows whose ADSOYAD matches the prefix.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT ELEMANLAR.* INTO ELEMANLAR_YENI FROM ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""SELECT ELEMANLAR.* INTO ELEMANLAR_YENI FROM ELEMANLAR WHERE ADSOYAD LIKE 'KEMAL%'""\cf1 )\par")
        ' The listed INSERT names all six columns, and its date is written between # signs.
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""INSERT INTO ELEMANLAR (ADSOYAD,SEHIR, TELEFON,YAS,MAAS,GIRIS)VALUES('KEMAL \f2\'dcNAL','ZONGULDAK', '212 67 67','46','600',#06/11/1986#)""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""DELETE * FROM ELEMANLAR WHERE ADSOYAD LIKE 'KEMAL%'""\cf1 )\par")
        ' Running YAS=YAS+1 and then YAS=YAS-1 leaves every age where it was.
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET YAS=YAS+1""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET YAS=YAS-1""\cf3 )\cf0\par")
        ' MAAS*120/100 raises each salary by 20 percent, and MAAS*100/120 undoes it: 1000 becomes
        ' 1200 and then 1000 again.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET MAAS=MAAS*120/100""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET MAAS=MAAS*100/120""\cf3 )\cf0\par")
        ' MAAS*0.8 lowers each salary by 20 percent, so 1000 becomes 800. It is not the inverse of
        ' the 20 percent raise above, since 1200*0.8 is 960.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET MAAS=MAAS*0.8""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET YAS=YAS+1 WHERE ADSOYAD LIKE 'KEMAL%'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET YAS=YAS-1 WHERE ADSOYAD LIKE 'KEMAL%'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET YAS=30 WHERE ADSOYAD='KEMAL \'dcNAL'""\cf1 )\par")
        SB.AppendLine("\cf0 " & "  A1.Add\cf3 (\cf4 ""UPDATE ELEMANLAR SET YAS=0""\cf3 )\cf0\par")
        ' The DROP samples remove a whole table or an index.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""DROP TABLE ELEMANLAR""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""DROP TABLE ELEMANLAR_YENI""\cf3 )\cf0\par")
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""DROP INDEX NewIndex ON ELEMANLAR""\cf3 )\cf0\par")
        ' This listed CREATE TABLE uses SHORT and CURRENCY columns and has no primary key, unlike
        ' the ELEMANLAR table that MDB_TABLO_KAYDET creates here.
        SB.AppendLine("  A1.Add\cf3 (\cf4 ""CREATE TABLE ELEMANLAR(ADSOYAD  TEXT(50) ,SEHIR TEXT(50),TELEFON TEXT(9),YAS SHORT,MAAS CURRENCY,GIRIS DATE)""\cf3 )\cf0\par")
        SB.AppendLine("  ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList\par")
        SB.AppendLine("  ComboBox2.DataSource = A1.ToArray\par")
        SB.AppendLine("  \cf2 If\cf0  ComboBox2.Items.Count > 0 \cf2 Then\cf0  ComboBox2.SelectedIndex = 0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  ComboBox2_SelectedIndexChanged\cf3 (\cf2 ByVal\cf0  sender As System.\cf2 Object\cf0 , \cf2 ByVal\cf0  e As System.EventArgs\cf3 )\cf0  \cf2 Handles\cf0  ComboBox2.SelectedIndexChanged\par")
        SB.AppendLine("  Label2.Text = ComboBox2.Text\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  ComboBox2_KeyDown\cf3 (\cf2 ByVal\cf0  sender As \cf2 Object\cf0 , \cf2 ByVal\cf0  e As System.Windows.Forms.KeyEventArgs\cf3 )\cf0  \cf2 Handles\cf0  ComboBox2.KeyDown\par")
        SB.AppendLine("  \cf2 If\cf0  e.KeyCode = 13 \cf2 Then\cf0\par")
        SB.AppendLine("   grid_TABLO_OKU\cf3 (\cf0 ComboBox2.Text\cf3 )\cf0\par")
        SB.AppendLine("   grid_TABLO_OKU\cf3 (\cf0 ComboBox1.Text\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        ' The listed grid_TABLO_OKU takes its statement as an optional parameter, with a prefix
        ' search on SEHIR as the default, and binds the result to the listed DataGridView1.
        SB.AppendLine(" \cf2 Sub\cf0  grid_TABLO_OKU\cf3 (\cf0 Optional \cf2 ByVal\cf0  SQL = \cf4 ""SELECT * FROM ELEMANLAR WHERE SEHIR LIKE 'Z%'""\cf1 )\par")
        SB.AppendLine("\cf0   \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  cnn As \cf2 New\cf0  OleDbConnection\cf3 (\cf4 ""PROVIDER=Microsoft.ACE.OLEDB.12.0;Data Source=""\cf0  & VT\cf3 ())\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  TABLOSEC As \cf2 New\cf0  DataTable\cf3 (\cf0 TABLO\cf3 ())\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  adapter As \cf2 New\cf0  OleDbDataAdapter\cf3 (\cf0 SQL, cnn\cf3 )\cf0\par")
        SB.AppendLine("  TABLOSEC.Clear\cf3 ()\cf0\par")
        SB.AppendLine("  adapter.Fill\cf3 (\cf0 TABLOSEC\cf3 )\cf0\par")
        SB.AppendLine("  DataGridView1.DataSource = TABLOSEC\par")
        SB.AppendLine("  Label3.Text = \cf4 ""KAYIT SAYISI:""\cf0  & DataGridView1.RowCount - 1\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        ' The listed KAYDET_DB2003 creates a database file, a table with ADSOYAD as primary key,
        ' and a chosen number of random rows.
        SB.AppendLine(" \cf2 Sub\cf0  KAYDET_DB2003\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  SaveFileDialog1.FileName = VT\cf3 ()\cf0\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf4 ""\\""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf4 ""mdb files (*.mdb)|*.mdb|All files (*.*)|*.*""\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        ' Dir returns an empty string for a missing file, so Kill runs only when the chosen file
        ' already exists.
        SB.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  cat As Catalog = \cf2 New\cf0  Catalog\cf3 ()\cf0\par")
        ' Like MDB_TABLO_KAYDET here, the listed code creates the file with an ADOX Catalog before
        ' opening it through OLE DB.
        SB.AppendLine("  cat.Create\cf3 (\cf4 ""Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source='""\cf1  & SaveFileDialog1.FileName & \cf4 ""';""\cf1 )\par")
        SB.AppendLine("\cf0   cat = Nothing\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  baglanti As \cf2 New\cf0  OleDbConnection _\par")
        SB.AppendLine("      \cf3 (\cf4 ""Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source='""\cf1  & SaveFileDialog1.FileName & \cf4 ""'""\cf1 )\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  sql As \cf2 New\cf0  String\cf3 (\cf4 ""CREATE TABLE ""\cf0  & \cf4 ""ELEMANLAR""\cf0  & \cf4 ""(""\cf0  &\par")
        SB.AppendLine("                        \cf4 ""ADSOYAD  TEXT(50) PRIMARY KEY,SEHIR TEXT(50),""\cf0  &\par")
        SB.AppendLine("                        \cf4 ""TELEFON TEXT(9),YAS SHORT,MAAS CURRENCY,GIRIS DATE""\cf0  & \cf4 "")""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  komutnesnesi As \cf2 New\cf0  OleDb.OleDbCommand\cf3 (\cf0 sql, baglanti\cf3 )\cf0\par")
        ' The listed connection stays open for the CREATE TABLE and every INSERT in the loop, and
        ' is closed once afterwards.
        SB.AppendLine("  baglanti.Open\cf3 ()\cf0\par")
        SB.AppendLine("  komutnesnesi.ExecuteNonQuery\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  AD As Collection = C1_ADLAR\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  SOYAD As Collection = C1_SOYAD\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  \f1\u304?L As Collection = C1_\u304?LLER\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        ' Every first name is paired with every surname, so 20 first names and 30 surnames give
        ' 600 combinations.
        SB.AppendLine("  \cf2 Dim\cf0  ADSOYADLAR As \cf2 New\cf0  Collection\par")
        SB.AppendLine("  \cf2 For\cf0  M = 1 \cf2 To\cf0  AD.Count\par")
        SB.AppendLine("   \cf2 For\cf0  N = 1 \cf2 To\cf0  SOYAD.Count\par")
        SB.AppendLine("    ADSOYADLAR.Add\cf3 (\cf0 AD\cf3 (\cf0 M\cf3 )\cf0  & \cf4 "" ""\cf0  & SOYAD\cf3 (\cf0 N\cf3 ))\cf0\par")
        SB.AppendLine("   \cf2 Next\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        ' InputBox offers 2000 as the default count, and its text is converted to Integer on
        ' assignment.
        SB.AppendLine("  \cf2 Dim\cf0  ADET As Integer = InputBox\cf3 (\cf4 ""KAYIT SAYISI""\cf0 , \cf4 ""UYARI""\cf0 , \cf4 ""2000""\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  K = 1 \cf2 To\cf0  ADET\par")
        ' Int(Rnd() * Count) + 1 yields 1 to Count for the 1-based Collection; for example, Count
        ' 600 and Rnd 0.5 give 301. Removing each pick keeps names from repeating, so a count
        ' larger than the number of combinations runs out of names.
        SB.AppendLine("   \cf2 Dim\cf0  SEC As Integer = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * ADSOYADLAR.Count\cf3 )\cf0  + 1 : \cf2 Dim\cf0  AD1SOY1 As String = ADSOYADLAR\cf3 (\cf0 SEC\cf3 )\cf0  : ADSOYADLAR.Remove\cf3 (\cf0 SEC\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  \u304?L1 As String = \u304?L\cf3 (\cf0 Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \u304?L.Count\cf3 )\cf0  + 1\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  TELEFON As String = \cf4 ""212 ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  + 1 & \cf4 "" ""\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0  & Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * \cf3 (\cf0 9\cf3 ))\cf0\par")
        ' YAS ranges from 16 to 35, since Int(Rnd() * 20) gives 0 to 19 and 16 is added.
        SB.AppendLine("   \cf2 Dim\cf0  YAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0  + 16\par")
        ' MAAS ranges from 600 to 10599, since Int(Rnd() * 10000) gives 0 to 9999 and 600 is
        ' added.
        SB.AppendLine("   \cf2 Dim\cf0  MAAS As String = Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 10000\cf3 )\cf0  + 600\par")
        ' The entry date lies Int(Rnd()*365) * Int(Rnd()*20) days before today, at most 364 * 19 =
        ' 6916 days.
        SB.AppendLine("   \cf2 Dim\cf0  TARIH As Date = DateAdd\cf3 (\cf4 ""D""\cf0 , -1 * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 365\cf3 )\cf0  * Int\cf3 (\cf0 Rnd\cf3 ()\cf0  * 20\cf3 )\cf0 , Today\cf3 )\cf0\par")
        SB.AppendLine("   sql = \cf4 ""INSERT INTO ELEMANLAR (ADSOYAD,SEHIR, TELEFON,YAS,MAAS,GIRIS)VALUES(""\cf0  _\par")
        SB.AppendLine("   & \cf4 "" '""\cf1  & AD1SOY1 & \cf4 "" ',""\cf1  &\par")
        SB.AppendLine("\cf0     \cf4 "" '""\cf1  & \u304?L1 & \cf4 "" ',""\cf1  &\par")
        SB.AppendLine("\cf0    \cf4 "" '""\cf1  & TELEFON & \cf4 "" ',""\cf1  &\par")
        SB.AppendLine("\cf0    \cf4 "" '""\cf1  & YAS & \cf4 "" ',""\cf1  &\par")
        SB.AppendLine("\cf0    \cf4 "" '""\cf1  & MAAS & \cf4 "" ',""\cf1  &\par")
        SB.AppendLine("\cf0    \cf4 "" '""\cf1  & TARIH & \cf4 "" '""\cf1  &\par")
        SB.AppendLine("\cf0    \cf4 "")""\cf0\par")
        SB.AppendLine("   komutnesnesi = \cf2 New\cf0  OleDb.OleDbCommand\cf3 (\cf0 sql, baglanti\cf3 )\cf0\par")
        SB.AppendLine("   komutnesnesi.ExecuteNonQuery\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  baglanti.Close\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 MsgBox\cf3 (\cf4 ""DOSYA""\cf0  & \cf4 "" OLU\'aaTURULDU...""\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        ' The listed CellContentClick handler is empty.
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  DataGridView1_CellContentClick\cf3 (\cf0 sender As \cf2 Object\cf0 , e As DataGridViewCellEventArgs\cf3 )\cf0  \cf2 Handles\cf0  DataGridView1.CellContentClick\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed MouseDown builds a right-click menu with open, save and copy entries, each
        ' wired to its routine with AddHandler.
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  DataGridView1_MouseDown\cf3 (\cf0 sender As \cf2 Object\cf0 , e As MouseEventArgs\cf3 )\cf0  \cf2 Handles\cf0  DataGridView1.MouseDown\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 If\cf0  e.Button = Windows.Forms.MouseButtons.Right \cf2 Then\cf0\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear\cf3 ()\cf0\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""DataGridView1_OPEN""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf DataGridView1_OPEN\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""DataGridView1_SAVE""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf DataGridView1_SAVE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""SE\f2\'c7\f1\u304?M\u304? KOPYALA (TAB)""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf DATAGRIDVIEW1_SE\f2\'c7\f1\u304?M\u304?_KOPYALA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""T\f2\'dcM\'dcN\'dc KOPYALA (TAB)""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf DATAGRIDVIEW1_T\'dcM\'dcN\'dc_KOPYALA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""MY_SQL_KOPYALA""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf MY_SQL_KOPYALA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""MY_SQL_KAYDET""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf MY_SQL_KAYDET\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""MS_SQL_KOPYALA_yyyyMMdd""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf MS_SQL_KOPYALA_yyyyMMdd\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""MS_SQL_KAYDET_yyyyMMdd""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf MS_SQL_KAYDET_yyyyMMdd\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""VBA_SQL_KOPYALA_yyyyMMdd""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf VBA_SQL_KOPYALA_yyyyMMdd\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add\cf3 (\cf4 ""VBA_SQL_KAYDET_yyyyMMdd""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 AddHandler\cf0  ContextMenuStrip1.Items\cf3 (\cf0 ContextMenuStrip1.Items.Count - 1\cf3 )\cf0 .Click, AddressOf VBA_SQL_KAYDET_yyyyMMdd\par")
        SB.AppendLine("   ContextMenuStrip1.Show\cf3 (\cf0 Control.MousePosition.X, Control.MousePosition.Y\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed VBA_SQL_KOPYALA turns the grid into the text of an Access VBA Sub. That Sub
        ' drops and recreates the table and inserts each row with DoCmd.RunSQL, and the text is
        ' copied to the clipboard.
        SB.AppendLine(" \cf2 Sub\cf0  VBA_SQL_KOPYALA_yyyyMMdd\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf4 ""VBA_SQL_ELEMANLAR""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf4 ""\\""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf4 ""sql files (*.sql)|*.sql|All files (*.*)|*.*""\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  DOSYA = \cf4 ""VBA_SQL_ELEMANLAR""\cf0  & \cf4 "".SQL""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  TABLE As String = \cf4 ""ELEMANLAR""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DGV As DataGridView = DataGridView1\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUNLAR As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        ' Columns whose header text is blank after trimming are left out of the column list.
        SB.AppendLine("   \cf2 If\cf0  Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0\par")
        SB.AppendLine("    SUTUNLAR.Add\cf3 (\cf0 Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 ))\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  sb As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""SUB HAZIRLA_TABLO_KAYITLARI_""\cf0  & TABLE\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""On Error Resume Next""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""DoCmd.RunSQL """"DROP TABLE ""\cf0  & TABLE & \cf4 """"""""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""SQL=SQL & """"""\cf0  & \cf4 ""CREATE TABLE [""\cf0  & TABLE & \cf4 ""](""\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  S = 0 \cf2 To\cf0  SUTUNLAR.Count - 1\par")
        SB.AppendLine("   \cf2 If\cf0  S = 0 \cf2 Then\cf0\par")
        ' The first column is declared Text(64) PRIMARY KEY and every later one TEXT(64); each
        ' line appends to a SQL variable in the generated text.
        SB.AppendLine("    sb.AppendLine\cf3 (\cf4 ""SQL=SQL &""""""\cf0  & \cf4 ""[""\cf0  & SUTUNLAR\cf3 (\cf0 0\cf3 )\cf0  & \cf4 ""]""\cf0  & \cf4 "" Text(64) PRIMARY KEY""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Else\cf0\par")
        SB.AppendLine("    sb.AppendLine\cf3 (\cf4 ""SQL=SQL &""""""\cf0  & \cf4 "", ""\cf0  & \cf4 ""[""\cf0  & SUTUNLAR\cf3 (\cf0 S\cf3 )\cf0  & \cf4 ""]""\cf0  & \cf4 ""  TEXT(64)""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""SQL=SQL &""\cf0  & \cf4 """""")""""""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""DoCmd.RunSQL SQL""\cf3 )\cf0\par")
        ' DoCmd.SetWarnings False comes after the CREATE TABLE is run, so it affects only the
        ' inserts that follow.
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""DoCmd.SetWarnings False""\cf3 )\cf0\par")
        SB.AppendLine("  \cf1 REM INSERT INTO ELEMANLAR([AD SOYAD],[\f1\'aaEH\u304?R],[TELEFON],[YA\'aa],[MAA\'aa],[G\u304?R\u304?\'aa]) VALUES('\f2\'d6MER KAYA', 'KARAMAN', '212 53 26', '16', '8207', '20120818')\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  A1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  INSERT_TEXT = \cf4 ""DoCmd.RunSQL """"""\cf0  & \cf4 ""INSERT INTO ""\cf0  & TABLE & \cf4 ""([""\cf0  & Join\cf3 (\cf0 SUTUNLAR.ToArray, \cf4 ""],[""\cf3 )\cf0  & \cf4 ""]) VALUES""\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  r = 0 \cf2 To\cf0  DGV.Rows.Count - 1\par")
        SB.AppendLine("   A1 = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("   \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("    A1.Add\cf3 (\cf0 DGV\cf3 (\cf0 C, r\cf3 )\cf0 .Value\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Next\cf0  C\par")
        ' Each grid row becomes one DoCmd.RunSQL INSERT line, with every value quoted and joined
        ' by ', '.
        SB.AppendLine("   sb.AppendLine\cf3 (\cf0 INSERT_TEXT & \cf4 ""('""\cf1  & Join(A1.ToArray, \cf4 ""', '""\cf1 ) & \cf4 ""')""\cf1  & \cf4 """"""""\cf1 )\par")
        SB.AppendLine("\cf0   \cf2 Next\cf0  r\par")
        ' The generated Sub ends by showing Err.Number in a message box.
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""MsgBox ""\cf0  & \cf4 """"""""\cf0  & \cf4 ""HATA RAPORU: ""\cf0  & \cf4 """""" &""\cf0  & \cf4 ""Err.Number""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""End Sub""\cf3 )\cf0\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed VBA_SQL_KAYDET builds the same VBA text, then also writes it to the chosen
        ' file and opens it.
        SB.AppendLine(" \cf2 Sub\cf0  VBA_SQL_KAYDET_yyyyMMdd\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf4 ""VBA_SQL_ELEMANLAR""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf4 ""\\""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf4 ""sql files (*.sql)|*.sql|All files (*.*)|*.*""\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  DOSYA = \cf4 ""VBA_SQL_ELEMANLAR""\cf0  & \cf4 "".SQL""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  TABLE As String = \cf4 ""ELEMANLAR""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DGV As DataGridView = DataGridView1\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUNLAR As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("   \cf2 If\cf0  Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0\par")
        SB.AppendLine("    SUTUNLAR.Add\cf3 (\cf0 Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 ))\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  sb As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""SUB HAZIRLA_TABLO_KAYITLARI_""\cf0  & TABLE\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""On Error Resume Next""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""DoCmd.RunSQL """"DROP TABLE ""\cf0  & TABLE & \cf4 """"""""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""SQL=SQL & """"""\cf0  & \cf4 ""CREATE TABLE [""\cf0  & TABLE & \cf4 ""](""\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  S = 0 \cf2 To\cf0  SUTUNLAR.Count - 1\par")
        SB.AppendLine("   \cf2 If\cf0  S = 0 \cf2 Then\cf0\par")
        SB.AppendLine("    sb.AppendLine\cf3 (\cf4 ""SQL=SQL &""""""\cf0  & \cf4 ""[""\cf0  & SUTUNLAR\cf3 (\cf0 0\cf3 )\cf0  & \cf4 ""]""\cf0  & \cf4 "" Text(64) PRIMARY KEY""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Else\cf0\par")
        SB.AppendLine("    sb.AppendLine\cf3 (\cf4 ""SQL=SQL &""""""\cf0  & \cf4 "", ""\cf0  & \cf4 ""[""\cf0  & SUTUNLAR\cf3 (\cf0 S\cf3 )\cf0  & \cf4 ""]""\cf0  & \cf4 ""  TEXT(64)""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""SQL=SQL &""\cf0  & \cf4 """""")""""""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""DoCmd.RunSQL SQL""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""DoCmd.SetWarnings False""\cf3 )\cf0\par")
        SB.AppendLine("  \cf1 REM INSERT INTO ELEMANLAR([AD SOYAD],[\f1\'aaEH\u304?R],[TELEFON],[YA\'aa],[MAA\'aa],[G\u304?R\u304?\'aa]) VALUES('\f2\'d6MER KAYA', 'KARAMAN', '212 53 26', '16', '8207', '20120818')\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  A1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  INSERT_TEXT = \cf4 ""DoCmd.RunSQL """"""\cf0  & \cf4 ""INSERT INTO ""\cf0  & TABLE & \cf4 ""([""\cf0  & Join\cf3 (\cf0 SUTUNLAR.ToArray, \cf4 ""],[""\cf3 )\cf0  & \cf4 ""]) VALUES""\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  r = 0 \cf2 To\cf0  DGV.Rows.Count - 1\par")
        SB.AppendLine("   A1 = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("   \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("    A1.Add\cf3 (\cf0 DGV\cf3 (\cf0 C, r\cf3 )\cf0 .Value\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Next\cf0  C\par")
        SB.AppendLine("   sb.AppendLine\cf3 (\cf0 INSERT_TEXT & \cf4 ""('""\cf1  & Join(A1.ToArray, \cf4 ""', '""\cf1 ) & \cf4 ""')""\cf1  & \cf4 """"""""\cf1 )\par")
        SB.AppendLine("\cf0   \cf2 Next\cf0  r\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""MsgBox ""\cf0  & \cf4 """"""""\cf0  & \cf4 ""HATA RAPORU: ""\cf0  & \cf4 """""" &""\cf0  & \cf4 ""Err.Number""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""End Sub""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        ' UTF8Encoding(False) writes UTF-8 without a byte-order mark, and False for append
        ' overwrites any existing file.
        SB.AppendLine("  \cf2 Dim\cf0  writer As \cf2 New\cf0  System.IO.StreamWriter\cf3 (\cf0 SaveFileDialog1.FileName, False, \cf2 New\cf0  System.Text.UTF8Encoding\cf3 (\cf0 False\cf3 ))\cf0\par")
        SB.AppendLine("  writer.Write\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
        SB.AppendLine("  writer.Close\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
        ' Passing a file path to explorer opens that file in its associated program.
        SB.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed DataGridView1_OPEN loads a tab-separated UTF-8 text file into the listed
        ' grid.
        SB.AppendLine(" \cf2 Sub\cf0  DataGridView1_OPEN\cf3 ()\cf0\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = Application.StartupPath\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf4 ""txt|*.txt|*.*|*.*""\cf0\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf4 ""dosya.txt""\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  OpenFileDialog1.ShowDialog\cf3 ()\cf0  <> Windows.Forms.DialogResult.OK \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  P1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  line As String In System.IO.File.ReadAllLines\cf3 (\cf0 OpenFileDialog1.FileName, \cf2 New\cf0  System.Text.UTF8Encoding\cf3 (\cf0 False\cf3 ))\cf0\par")
        ' Chr(9) is the tab character, so each line becomes a list of its fields.
        SB.AppendLine("   P1.Add\cf3 (\cf2 New\cf0  \cf2 ArrayList\cf3 (\cf0 Split\cf3 (\cf0 line, Chr\cf3 (\cf0 9\cf3 ))))\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView1.Columns.Clear\cf3 ()\cf0\par")
        ' The first line, P1(0), supplies the column names.
        SB.AppendLine("  \cf2 Dim\cf0  SUTUN As \cf2 ArrayList\cf0  : SUTUN = \cf2 New\cf0  \cf2 ArrayList\cf0  : SUTUN.AddRange\cf3 (\cf0 P1\cf3 (\cf0 0\cf3 ))\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  C = 0 \cf2 To\cf0  SUTUN.Count - 1\par")
        SB.AppendLine("   DataGridView1.Columns.Add\cf3 (\cf0 SUTUN\cf3 (\cf0 C\cf3 )\cf0 , SUTUN\cf3 (\cf0 C\cf3 ))\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView1.Rows.Clear\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  SATIR As \cf2 ArrayList\cf0\par")
        ' Data rows start at index 1, after the header line.
        SB.AppendLine("  \cf2 For\cf0  R = 1 \cf2 To\cf0  P1.Count - 1\par")
        SB.AppendLine("   SATIR = \cf2 New\cf0  \cf2 ArrayList\cf0  : SATIR.AddRange\cf3 (\cf0 P1\cf3 (\cf0 R\cf3 ))\cf0\par")
        SB.AppendLine("   DataGridView1.Rows.Add\cf3 (\cf0 SATIR.ToArray\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0  R\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  R As DataGridViewRow In DataGridView1.Rows\par")
        ' Row headers are numbered from 1, so the row at index 0 shows 1.
        SB.AppendLine("   DataGridView1.Rows\cf3 (\cf0 R.Index\cf3 )\cf0 .HeaderCell.Value = \cf3 (\cf0 R.Index + 1\cf3 )\cf0 .ToString\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("  DataGridView1.AutoResizeRowHeadersWidth\cf3 (\cf0 DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = False\par")
        SB.AppendLine("  DataGridView1.AutoResizeColumns\cf3 ()\cf0  : DataGridView1.AutoResizeRows\cf3 ()\cf0\par")
        SB.AppendLine("  DataGridView1.Height = Me.Height - DataGridView1.Top - 50\par")
        SB.AppendLine("  DataGridView1.Width = Me.Width - DataGridView1.Left - 50\par")
        ' The current cell moves to the first column of the last row.
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1\cf3 (\cf0 0, DataGridView1.Rows.Count - 1\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        ' The listed DataGridView1_SAVE writes the header texts and then each row, tab-separated,
        ' as UTF-8 text, and then opens the file.
        SB.AppendLine(" \cf2 Sub\cf0  DataGridView1_SAVE\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf4 ""txt|*.txt|*.*|*.*""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf4 ""dosya.txt""\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  <> Windows.Forms.DialogResult.OK \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  sb As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUN As \cf2 ArrayList\cf0  : SUTUN = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        ' The header texts form the first line, joined by vbTab.
        SB.AppendLine("  \cf2 For\cf0  C = 0 \cf2 To\cf0  DataGridView1.ColumnCount - 1 : SUTUN.Add\cf3 (\cf0 DataGridView1.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 )\cf0  : \cf2 Next\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf0 Join\cf3 (\cf0 SUTUN.ToArray, vbTab\cf3 ))\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  SATIR As \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  \cf2 Each\cf0  R As DataGridViewRow In DataGridView1.Rows\par")
        SB.AppendLine("   SATIR = \cf2 New\cf0  \cf2 ArrayList\cf0  : \cf2 For\cf0  \cf2 Each\cf0  S As DataGridViewCell In R.Cells : SATIR.Add\cf3 (\cf0 S.Value\cf3 )\cf0  : \cf2 Next\cf0\par")
        SB.AppendLine("   sb.AppendLine\cf3 (\cf0 Join\cf3 (\cf0 SATIR.ToArray, vbTab\cf3 ))\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  writer As \cf2 New\cf0  System.IO.StreamWriter\cf3 (\cf0 SaveFileDialog1.FileName, False, \cf2 New\cf0  System.Text.UTF8Encoding\cf3 (\cf0 False\cf3 ))\cf0\par")
        SB.AppendLine("  writer.Write\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
        SB.AppendLine("  writer.Close\cf3 ()\cf0\par")
        SB.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed MY_SQL_KAYDET writes a backtick-quoted script: DROP TABLE IF EXISTS, a CREATE
        ' TABLE with VARCHAR(100) columns and the first column as primary key, and one INSERT
        ' holding every row.
        SB.AppendLine(" \cf2 Sub\cf0  MY_SQL_KAYDET\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf4 ""fabrika_dd_MM_yyyy_MY""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf4 ""\\""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf4 ""sql files (*.sql)|*.sql|All files (*.*)|*.*""\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  DOSYA = \cf4 ""ELEMANLAR""\cf0  & \cf4 "".SQL""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  tablo = \cf4 ""ELEMANLAR""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DGV As DataGridView = DataGridView1\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUNLAR As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("   \cf2 If\cf0  Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0\par")
        SB.AppendLine("    SUTUNLAR.Add\cf3 (\cf0 Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 ))\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""DROP TABLE IF EXISTS `""\cf0  & tablo & \cf4 ""`;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""CREATE TABLE `""\cf0  & tablo & \cf4 ""` (""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 For\cf0  r = 0 \cf2 To\cf0  SUTUNLAR.Count\par")
        SB.AppendLine("   SB.AppendLine\cf3 (\cf4 ""`""\cf0  & SUTUNLAR\cf3 (\cf0 r\cf3 )\cf0  & \cf4 ""`""\cf0  & \cf4 "" ""\cf0  & \cf4 ""VARCHAR(100),""\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""PRIMARY KEY (`""\cf0  & SUTUNLAR\cf3 (\cf0 0\cf3 )\cf0  & \cf4 ""`)""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        ' The CREATE TABLE ends with an engine and charset clause, followed by SET autocommit=1.
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 "") ENGINE=myisam DEFAULT CHARSET=utf8;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""SET autocommit=1;""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUNTEXT = \cf4 ""INSERT INTO `""\cf0  & tablo & \cf4 ""`(`""\cf0  & Join\cf3 (\cf0 SUTUNLAR.ToArray, \cf4 ""`,`""\cf3 )\cf0  & \cf4 ""`) VALUES""\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf0 SUTUNTEXT\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  A1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        ' Each row is read column by column, by index.
        SB.AppendLine("  \cf2 For\cf0  r = 0 \cf2 To\cf0  DGV.Rows.Count - 1\par")
        SB.AppendLine("   A1 = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("   \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("    A1.Add\cf3 (\cf0 DGV\cf3 (\cf0 C, r\cf3 )\cf0 .Value\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Next\cf0  C\par")
        ' Every row but the last ends with ), and the last with ) alone, so all rows form one
        ' multi-row VALUES list, with each value in double quotes.
        SB.AppendLine("   \cf2 If\cf0  r <> DGV.Rows.Count - 1 \cf2 Then\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""(""""""\cf0  & Join\cf3 (\cf0 A1.ToArray, \cf4 """",""""""\cf3 )\cf0  & \cf4 """"""),""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 ElseIf\cf0  r = DGV.Rows.Count - 1 \cf2 Then\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""(""""""\cf0  & Join\cf3 (\cf0 A1.ToArray, \cf4 """",""""""\cf3 )\cf0  & \cf4 """""")""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0  r\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  writer As \cf2 New\cf0  System.IO.StreamWriter\cf3 (\cf0 SaveFileDialog1.FileName, False, \cf2 New\cf0  System.Text.UTF8Encoding\cf3 (\cf0 False\cf3 ))\cf0\par")
        SB.AppendLine("  writer.Write\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine("  writer.Close\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed MS_SQL_KAYDET writes a bracket-quoted script: an OBJECT_ID check that drops
        ' the table if it exists, a CREATE TABLE with varchar(50) NULL columns, and one INSERT
        ' line per row. It copies the text to the clipboard, saves it and opens the file.
        SB.AppendLine(" \cf2 Sub\cf0  MS_SQL_KAYDET_yyyyMMdd\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf4 ""fabrika_dd_MM_yyyy_MS""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf4 ""\\""\cf0\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf4 ""sql files (*.sql)|*.sql|All files (*.*)|*.*""\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf3 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  Dir\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0  Kill\cf3 (\cf0 SaveFileDialog1.FileName\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  TABLE As String = \cf4 ""ELEMANLAR""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DGV As DataGridView = DataGridView1\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUNLAR As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("   \cf2 If\cf0  Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0\par")
        SB.AppendLine("    SUTUNLAR.Add\cf3 (\cf0 Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 ))\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  sb As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""IF OBJECT_ID('""\cf1  & TABLE & \cf4 ""','U') IS NOT NULL""\cf1 )\par")
        SB.AppendLine("\cf0   sb.AppendLine\cf3 (\cf4 ""DROP TABLE ""\cf0  & TABLE & \cf4 "";""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""CREATE TABLE [""\cf0  & TABLE & \cf4 ""](""\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  S = 0 \cf2 To\cf0  SUTUNLAR.Count - 1\par")
        ' Each column line ends with a comma except the last, whose ) closes the column list.
        SB.AppendLine("   \cf2 If\cf0  S <> SUTUNLAR.Count - 1 \cf2 Then\cf0\par")
        SB.AppendLine("    sb.AppendLine\cf3 (\cf4 ""[""\cf0  & SUTUNLAR\cf3 (\cf0 S\cf3 )\cf0  & \cf4 ""] [varchar](50) NULL,""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Else\cf0\par")
        SB.AppendLine("    sb.AppendLine\cf3 (\cf4 ""[""\cf0  & SUTUNLAR\cf3 (\cf0 S\cf3 )\cf0  & \cf4 ""] [varchar](50) NULL)""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 REM INSERT INTO ELEMANLAR([AD SOYAD],[\f1\'aaEH\u304?R],[TELEFON],[YA\'aa],[MAA\'aa],[G\u304?R\u304?\'aa]) VALUES('\f2\'d6MER KAYA', 'KARAMAN', '212 53 26', '16', '8207', '20120818')\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  A1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  INSERT_TEXT = \cf4 ""INSERT INTO ELEMANLAR([""\cf0  & Join\cf3 (\cf0 SUTUNLAR.ToArray, \cf4 ""],[""\cf3 )\cf0  & \cf4 ""]) VALUES""\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  r = 0 \cf2 To\cf0  DGV.Rows.Count - 1\par")
        SB.AppendLine("   A1 = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("   \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("    A1.Add\cf3 (\cf0 DGV\cf3 (\cf0 C, r\cf3 )\cf0 .Value\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Next\cf0  C\par")
        ' Each row gets its own INSERT, with all values in single quotes joined by ', '.
        SB.AppendLine("   sb.AppendLine\cf3 (\cf0 INSERT_TEXT & \cf4 ""('""\cf1  & Join(A1.ToArray, \cf4 ""', '""\cf1 ) & \cf4 ""')""\cf1 )\par")
        SB.AppendLine("\cf0   \cf2 Next\cf0  r\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  writer As \cf2 New\cf0  System.IO.StreamWriter\cf3 (\cf0 SaveFileDialog1.FileName, False, \cf2 New\cf0  System.Text.UTF8Encoding\cf3 (\cf0 False\cf3 ))\cf0\par")
        SB.AppendLine("  writer.Write\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
        SB.AppendLine("  writer.Close\cf3 ()\cf0\par")
        SB.AppendLine("\f0\lang1055\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
        SB.AppendLine("  Shell\cf3 (\cf4 ""explorer ""\cf0  & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed MS_SQL_KOPYALA builds the same script but only copies it to the clipboard.
        SB.AppendLine(" \cf2 Sub\cf0  MS_SQL_KOPYALA_yyyyMMdd\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  TABLE As String = \cf4 ""ELEMANLAR""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DGV As DataGridView = DataGridView1\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUNLAR As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("   \cf2 If\cf0  Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0\par")
        SB.AppendLine("    SUTUNLAR.Add\cf3 (\cf0 Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 ))\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  sb As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""IF OBJECT_ID('""\cf1  & TABLE & \cf4 ""','U') IS NOT NULL""\cf1 )\par")
        SB.AppendLine("\cf0   sb.AppendLine\cf3 (\cf4 ""DROP TABLE ""\cf0  & TABLE & \cf4 "";""\cf3 )\cf0\par")
        SB.AppendLine("  sb.AppendLine\cf3 (\cf4 ""CREATE TABLE [""\cf0  & TABLE & \cf4 ""](""\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  S = 0 \cf2 To\cf0  SUTUNLAR.Count - 1\par")
        SB.AppendLine("   \cf2 If\cf0  S <> SUTUNLAR.Count - 1 \cf2 Then\cf0\par")
        SB.AppendLine("    sb.AppendLine\cf3 (\cf4 ""[""\cf0  & SUTUNLAR\cf3 (\cf0 S\cf3 )\cf0  & \cf4 ""] [varchar](50) NULL,""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Else\cf0\par")
        SB.AppendLine("    sb.AppendLine\cf3 (\cf4 ""[""\cf0  & SUTUNLAR\cf3 (\cf0 S\cf3 )\cf0  & \cf4 ""] [varchar](50) NULL)""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 REM INSERT INTO ELEMANLAR([AD SOYAD],[\f1\'aaEH\u304?R],[TELEFON],[YA\'aa],[MAA\'aa],[G\u304?R\u304?\'aa]) VALUES('\f2\lang1033\'d6MER KAYA', 'KARAMAN', '212 53 26', '16', '8207', '20120818')\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  A1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  INSERT_TEXT = \cf4 ""INSERT INTO ELEMANLAR([""\cf0  & Join\cf3 (\cf0 SUTUNLAR.ToArray, \cf4 ""],[""\cf3 )\cf0  & \cf4 ""]) VALUES""\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  r = 0 \cf2 To\cf0  DGV.Rows.Count - 1\par")
        SB.AppendLine("   A1 = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("   \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("    A1.Add\cf3 (\cf0 DGV\cf3 (\cf0 C, r\cf3 )\cf0 .Value\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Next\cf0  C\par")
        SB.AppendLine("   sb.AppendLine\cf3 (\cf0 INSERT_TEXT & \cf4 ""('""\cf1  & Join(A1.ToArray, \cf4 ""', '""\cf1 ) & \cf4 ""')""\cf1 )\par")
        SB.AppendLine("\cf0   \cf2 Next\cf0  r\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 sb.ToString\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' The listed MY_SQL_KOPYALA builds the backtick-quoted script and copies it to the
        ' clipboard without saving a file.
        SB.AppendLine(" \cf2 Sub\cf0  MY_SQL_KOPYALA\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DOSYA = \cf4 ""ELEMANLAR""\cf0  & \cf4 "".SQL""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  tablo = \cf4 ""ELEMANLAR""\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DGV As DataGridView = DataGridView1\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUNLAR As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("   \cf2 If\cf0  Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 )\cf0  <> \cf4 """"\cf0  \cf2 Then\cf0\par")
        SB.AppendLine("    SUTUNLAR.Add\cf3 (\cf0 Trim\cf3 (\cf0 DGV.Columns\cf3 (\cf0 C\cf3 )\cf0 .HeaderText\cf3 ))\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""DROP TABLE IF EXISTS `""\cf0  & tablo & \cf4 ""`;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""CREATE TABLE `""\cf0  & tablo & \cf4 ""` (""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 For\cf0  r = 0 \cf2 To\cf0  SUTUNLAR.Count\par")
        SB.AppendLine("   SB.AppendLine\cf3 (\cf4 ""`""\cf0  & SUTUNLAR\cf3 (\cf0 r\cf3 )\cf0  & \cf4 ""`""\cf0  & \cf4 "" ""\cf0  & \cf4 ""VARCHAR(100),""\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""PRIMARY KEY (`""\cf0  & SUTUNLAR\cf3 (\cf0 0\cf3 )\cf0  & \cf4 ""`)""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 "") ENGINE=myisam DEFAULT CHARSET=utf8;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""SET autocommit=1;""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  SUTUNTEXT = \cf4 ""INSERT INTO `""\cf0  & tablo & \cf4 ""`(`""\cf0  & Join\cf3 (\cf0 SUTUNLAR.ToArray, \cf4 ""`,`""\cf3 )\cf0  & \cf4 ""`) VALUES""\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf0 SUTUNTEXT\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  A1 As \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("  \cf2 For\cf0  r = 0 \cf2 To\cf0  DGV.Rows.Count - 1\par")
        SB.AppendLine("   A1 = \cf2 New\cf0  \cf2 ArrayList\cf0\par")
        SB.AppendLine("   \cf2 For\cf0  C = 0 \cf2 To\cf0  DGV.Columns.Count - 1\par")
        SB.AppendLine("    A1.Add\cf3 (\cf0 DGV\cf3 (\cf0 C, r\cf3 )\cf0 .Value\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 Next\cf0  C\par")
        SB.AppendLine("   \cf2 If\cf0  r <> DGV.Rows.Count - 1 \cf2 Then\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""(""""""\cf0  & Join\cf3 (\cf0 A1.ToArray, \cf4 """",""""""\cf3 )\cf0  & \cf4 """"""),""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 ElseIf\cf0  r = DGV.Rows.Count - 1 \cf2 Then\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""(""""""\cf0  & Join\cf3 (\cf0 A1.ToArray, \cf4 """",""""""\cf3 )\cf0  & \cf4 """""")""\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Next\cf0  r\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' This listed routine selects every cell, copies them with header text to the clipboard,
        ' and clears the selection again.
        SB.AppendLine(" \cf2 Sub\cf0  DATAGRIDVIEW1_T\'dcM\'dcN\'dc_KOPYALA\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DG1 As DataGridView = DataGridView1\par")
        ' EnableAlwaysIncludeHeaderText adds the column headers to whatever is copied.
        SB.AppendLine("  DG1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  DG1.SelectAll\cf3 ()\cf0\par")
        SB.AppendLine("  Clipboard.SetDataObject\cf3 (\cf0 DG1.GetClipboardContent\cf3 )\cf0\par")
        SB.AppendLine("  DG1.ClearSelection\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' This listed routine copies only the current selection, with headers.
        SB.AppendLine(" \cf2 Sub\cf0  DATAGRIDVIEW1_SE\'c7\f1\u304?M\u304?_KOPYALA\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DG1 As DataGridView = DataGridView1\par")
        SB.AppendLine("  DG1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  Clipboard.SetDataObject\cf3 (\cf0 DG1.GetClipboardContent\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        ' Switches back to the first font and its language tag before the group closes.
        SB.AppendLine("\f0\lang1055\par")
        ' This brace closes the group opened on the first line and ends the document.
        SB.AppendLine("}")
        SB.AppendLine("")
        ' Rtf parses the whole string; invalid RTF raises ArgumentException.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = SB.ToString
        ' Zoom 1.0 shows the listing at normal size.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.0
        ' The default save name is this form's name plus .DOC.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' FORM_CALL gets the same form name that the default file name above is built from.
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show opens the viewer without blocking, so this form stays usable while the listing is
        ' open.
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
End Class
