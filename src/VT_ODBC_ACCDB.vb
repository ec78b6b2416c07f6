' Keeps one personnel table in an Access database file reachable through an ODBC data source, and
' lets the user create that file, add the table, and insert, update, delete, search and list its
' rows from one form. Each record method builds its SQL in a StringBuilder, opens a new
' OdbcConnection on "DSN=" & VT(), and leaves the grid bound to a fresh DataTable, so the grid
' always shows the outcome of the last query. VT(), TABLO() and PRIMARY() are the shared settings
' that all of them read. The steps must come in order: create the file (Button1), register a DSN
' with the name VT() returns in the ODBC administrator (Button2), create the table (Button3), then
' work with records. TextBox1 to TextBox6 carry one row's fields in and out, TextBox7 drives the
' search and TextBox8 holds the DSN name.
Imports ADOX
Imports System.Data.OleDb
Imports System.Data.Odbc
Public Class VT_ODBC_ACCDB
    ''' <summary>
    ''' Returns the ODBC data source name that every "DSN=" connection string uses, and also the
    ''' file name the save dialogs suggest. An empty TextBox8 falls back to "fabrika.accdb", so with
    ''' the box cleared the connection string is "DSN=fabrika.accdb". Any other text is used exactly
    ''' as typed, spaces included.
    ''' </summary>
    Function VT() As String
        If TextBox8.Text <> "" Then Return TextBox8.Text
        Return "fabrika.accdb"
    End Function
    ''' <summary>
    ''' The table name is placed inside square brackets in every statement and in the form title.
    ''' The column lists are written out separately in each statement and do not follow it.
    ''' </summary>
    Function TABLO() As String
        Return "PERSONEL"
    End Function
    ''' <summary>
    ''' The key column name is used only in the WHERE clauses of the update and the delete. The
    ''' CREATE TABLE statements and the insert and search column lists name [TC NO] directly, so
    ''' this value must stay equal to that column or the WHERE clauses will find no rows.
    ''' </summary>
    Function PRIMARY() As String
        Return "TC NO"
    End Function

    ''' <summary>
    ''' Runs once when the form loads: it lays out the grid, sets the captions, resets the text
    ''' boxes and lists the whole table. With On Error Resume Next below, a statement that throws is
    ''' skipped and the following statements still run.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'UYGULAMA BAŞLATILDIĞINDA BURADAK KODLAR OTOMATİK ÇALIŞIR...
        On Error Resume Next
        Me.WindowState = FormWindowState.Maximized
        ' Stretches the grid to the right and bottom edges of the form, leaving a 50 pixel margin.
        ' For example, a form 1366 wide with the grid at Left 300 gives a grid 1016 wide.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        ' Fill mode splits the grid width among the columns, so the six table columns share the
        ' width worked out above.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Hides the empty new-row line at the bottom of the grid. Without this, a double-click on
        ' that row would reach .Value.ToString on cells that hold Nothing in the double-click
        ' handler.
        DataGridView1.AllowUserToAddRows = False
        Label1.Text = "TC NO"
        Label2.Text = "AD"
        Label3.Text = "SOYAD"
        Label4.Text = "ADRES"
        Label5.Text = "TELEFON"
        Label6.Text = "EMAİL"
        Label7.Text = "ARAMA"
        Label8.Text = "VERİ TABANIN HAZIRLANMASI"
        ' TextBox1 to TextBox6 hold TC NO, AD, SOYAD, ADRES, TELEFON and EMAİL in that order. This
        ' matches the labels above and the parameter order of the insert and update statements;
        ' TextBox7 holds the search text.
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        ' Seeds the DSN name box with the same value VT() falls back to, so the first listing
        ' below connects to "DSN=fabrika.accdb".
        TextBox8.Text = "fabrika.accdb"
        Button1.Text = "VERİ TABANI OLUŞTUR"
        Button1.ForeColor = Color.Red
        Button2.Text = "ODBC ile paylaşım"
        Button3.Text = "Tablo ekle"
        Button4.Text = "EKLE"
        Button5.Text = "GÜNCELLE"
        Button6.Text = "SİL"
        Button7.Text = "GÖZAT"
        ' With the default box, the title reads "ODBC>>>DSN=fabrika.accdb>>>PERSONEL"; it is built
        ' once, here.
        Me.Text = "ODBC>>>" & "DSN=" & VT() & ">>>" & TABLO()
        ' Loads the whole table into the grid. If the DSN or the table does not exist yet, the
        ' listing's own Try shows the driver message and does not bind the grid.
        KAYITLAR_TÜMÜNÜ_LİSTELE()
    End Sub
    ''' <summary>
    ''' Clears the six field boxes and reloads the full table. TextBox7 and TextBox8 keep their
    ''' text, so an old search text can stay visible while the grid shows every row again.
    ''' </summary>
    Private Sub TEMİZLE()
        'METİN KUTULARINI TEMİZLEMEK
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        KAYITLAR_TÜMÜNÜ_LİSTELE()
    End Sub
    ''' <summary>
    ''' Inserts one row built from TextBox1 to TextBox6. The ? markers are ODBC positional
    ''' placeholders: OdbcCommand binds parameters by their order in the Parameters collection, not
    ''' by the @ names, so the AddWithValue calls must stay in the column-list order. Because [TC
    ''' NO] is the primary key, a TC NO that already exists makes the driver throw; the Catch then
    ''' reports it and leaves the boxes untouched.
    ''' </summary>
    Private Sub KAYIT_EKLEME()
        'KAYIT EKLEME
        Dim SQL As New System.Text.StringBuilder
        ' This column list fixes the order in which the values are added below. Every column was
        ' created as TEXT, so each value is passed as the box's string.
        SQL.AppendLine("insert into [" & TABLO() & "]([TC NO],[AD],[SOYAD],[ADRES],[TELEFON],[EMAİL]) values")
        SQL.AppendLine("(")
        SQL.AppendLine("?,")
        SQL.AppendLine("?,")
        SQL.AppendLine("?,")
        SQL.AppendLine("?,")
        SQL.AppendLine("?,")
        SQL.AppendLine("?")
        SQL.AppendLine(")")
        Try
            ' Opening a new connection per call keeps nothing open between clicks. VT() is read at
            ' this moment, so editing TextBox8 sends the next statement to another data source.
            Dim CNN As New OdbcConnection("DSN=" & VT())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            cmd.Parameters.AddWithValue("@TCNO", TextBox1.Text)
            cmd.Parameters.AddWithValue("@AD", TextBox2.Text)
            cmd.Parameters.AddWithValue("@SOYAD", TextBox3.Text)
            cmd.Parameters.AddWithValue("@ADRES", TextBox4.Text)
            cmd.Parameters.AddWithValue("@TELEFON", TextBox5.Text)
            cmd.Parameters.AddWithValue("@EMAIL", TextBox6.Text)
            ' The insert runs through the adapter's Fill, which opens the closed connection itself
            ' and closes it again. An insert returns no result set, so DT comes back with no
            ' columns; the grid is bound to it only briefly before the full listing replaces it.
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            Dim DT As New DataTable
            da.Fill(DT)
            CNN.Close()
            DataGridView1.DataSource = DT
            ' Reloads the table so the new row is visible before the success message. TEMİZLE
            ' afterwards clears the boxes and reloads once more.
            KAYITLAR_TÜMÜNÜ_LİSTELE()
            MsgBox("Kayıt başarı ile eklenmiştir...", MsgBoxStyle.Information, "BİLGİ")
            TEMİZLE()
        Catch ex As Exception
            ' On failure the boxes keep their values, so the user can correct them and retry. The
            ' driver's message follows the fixed text on a new line.
            MsgBox("Kayıt eklenemedi" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites all six fields of the row whose TC NO equals TextBox1, after refusing an empty key.
    ''' TextBox1 feeds both SET [TC NO] and the WHERE key, so this path cannot change a row's key;
    ''' editing TextBox1 just targets another row. For example, with TextBox1 "123" the statement
    ''' sets TC NO to "123" on the row whose TC NO is "123".
    ''' </summary>
    Private Sub KAYIT_GÜNCELLEME()
        'KAYIT GÜNCELLEME
        If TextBox1.Text = "" Then
            MsgBox("KAYIT SEÇİMİ YAPILMADI...")
            Exit Sub
        End If
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("update [" & TABLO() & "] set ")
        ' Each SET item takes one ? marker. The order TC NO, AD, SOYAD, ADRES, TELEFON, EMAİL is
        ' the order in which the parameters are added below.
        SQL.AppendLine("[TC NO]=" & "?" & ",")
        SQL.AppendLine("[AD]=" & "?" & ",")
        SQL.AppendLine("[SOYAD]=" & "?" & ",")
        SQL.AppendLine("[ADRES]=" & "?" & ",")
        SQL.AppendLine("[TELEFON]=" & "?" & ",")
        SQL.AppendLine("[EMAİL]=" & "?")
        ' The WHERE placeholder is the seventh marker, so @KEY must be the last parameter added;
        ' ODBC ignores the @ names and binds strictly by position.
        SQL.AppendLine(" where " & "[" & PRIMARY() & "] = ?")

        Try
            Dim CNN As New OdbcConnection("DSN=" & VT())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            cmd.Parameters.AddWithValue("@TCNO", TextBox1.Text)
            cmd.Parameters.AddWithValue("@AD", TextBox2.Text)
            cmd.Parameters.AddWithValue("@SOYAD", TextBox3.Text)
            cmd.Parameters.AddWithValue("@ADRES", TextBox4.Text)
            cmd.Parameters.AddWithValue("@TELEFON", TextBox5.Text)
            cmd.Parameters.AddWithValue("@EMAIL", TextBox6.Text)
            cmd.Parameters.AddWithValue("@KEY", TextBox1.Text)
            Dim N As Integer
            ' The connection is opened here because ExecuteNonQuery, unlike Fill, needs an open
            ' connection. The Finally closes it even when the statement throws, and the exception
            ' then reaches the outer Catch.
            CNN.Open()
            Try
                ' N is the number of rows the driver reports as changed: 1 when a row has that key
                ' and 0 when none does, since TC NO is unique.
                N = cmd.ExecuteNonQuery()
            Finally
                CNN.Close()
            End Try
            ' The grid is reloaded before the count is checked, so it reflects the table whether
            ' or not a row matched.
            KAYITLAR_TÜMÜNÜ_LİSTELE()
            ' With no match the boxes are kept, so the user can see which number was not found.
            ' TEMİZLE runs only after an update that changed a row.
            If N = 0 Then
                MsgBox(TextBox1.Text & " NOLU KAYIT BULUNAMADI...", MsgBoxStyle.Critical, "Kayıt")
                Exit Sub
            End If
            MsgBox("Kayıt güncellendi", MsgBoxStyle.Information, "Kayıt")
            TEMİZLE()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Creates the table in the database behind the DSN after a Yes/No confirmation. The DDL runs
    ''' through the adapter's Fill, as the insert does, so the grid is bound to an empty DataTable
    ''' until Button3 reloads the listing. If the table already exists, the driver throws and the
    ''' Catch shows the message.
    ''' </summary>
    Private Sub KAYIT_TABLOSU_EKLEME()
        If MsgBox(TABLO() & vbCrLf & "  ADLI TABLO EKLENECEKTİR?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("CREATE TABLE " & "[" & TABLO() & "]")
        SQL.AppendLine("(")
        ' Every column is TEXT(64), so TC NO, phone numbers and the other fields are stored as
        ' text of at most 64 characters. The PRIMARY KEY on TC NO is what makes a duplicate insert
        ' fail.
        SQL.AppendLine("[TC NO] TEXT(64) PRIMARY KEY")
        SQL.AppendLine(",[AD] TEXT(64)")
        SQL.AppendLine(",[SOYAD] TEXT(64)")
        SQL.AppendLine(",[ADRES] TEXT(64)")
        SQL.AppendLine(",[TELEFON] TEXT(64)")
        SQL.AppendLine(",[EMAİL] TEXT(64)")
        SQL.AppendLine(")")
        Try
            Dim CNN As New OdbcConnection("DSN=" & VT())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            Dim DT As New DataTable
            ' Fill runs the CREATE TABLE, opening and closing the connection itself.
            da.Fill(DT)
            CNN.Close()
            DataGridView1.DataSource = DT
            MsgBox(TABLO() & " BAŞARI İLE OLUŞTURULDU")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the row whose TC NO equals TextBox1, after a warning box that names that number.
    ''' There is no empty check as in the update, so with TextBox1 blank the statement matches only
    ''' rows whose TC NO is an empty string. The boxes are not cleared afterwards; Button6 reloads
    ''' the grid, which is how the removed row disappears from view.
    ''' </summary>
    Private Sub KAYIT_SİLME()
        'KAYIT SİLME
        If MsgBox(TextBox1.Text & " NOLU KAYIT SİLİNECEKTİR!!!", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "UYARI") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Dim SQL As New System.Text.StringBuilder
        ' "delete from" is valid Access SQL and also what other ODBC drivers (SQLite) accept.
        SQL.AppendLine("delete from [" & TABLO() & "]")
        ' Append, not AppendLine, ends the statement here. Its single ? marker is bound by
        ' position to @KEY below.
        SQL.Append("  where " & "[" & PRIMARY() & "]=" & "?")
        Try
            Dim DT As New DataTable
            Dim CNN As New OdbcConnection("DSN=" & VT())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            cmd.Parameters.AddWithValue("@KEY", TextBox1.Text)
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            ' Fill runs the delete. No rows come back, so DT is empty until Button6 replaces it
            ' with the full listing. A key that matches nothing raises no error and shows no
            ' message.
            da.Fill(DT)
            CNN.Close()
            DataGridView1.DataSource = DT
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Reads every row and column of the table into a new DataTable and binds it to the grid,
    ''' replacing whatever the last query showed. Load, TEMİZLE, the insert, the update and Buttons
    ''' 3 and 6 all use it as the refresh step. On failure, such as an unknown DSN or a missing
    ''' table, the error is shown and the grid keeps its previous data source.
    ''' </summary>
    Sub KAYITLAR_TÜMÜNÜ_LİSTELE()
        'TÜM KAYITLARI LİSTELEME
        Try
            Dim SQL As New System.Text.StringBuilder
            SQL.AppendLine("SELECT * FROM [" & TABLO() & "]")
            Dim DT As New DataTable
            Dim CNN As New OdbcConnection("DSN=" & VT())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            ' Fill opens and closes the connection itself. DT takes its column names from the
            ' table, which is what lets the double-click handler find cells by "TC NO", "AD" and
            ' so on.
            da.Fill(DT)
            CNN.Close()
            DataGridView1.DataSource = DT
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Filters the grid to rows whose TC NO, AD or SOYAD begins with the text in TextBox7. The same
    ''' text plus % is bound to each of the three ? markers, % being the LIKE wildcard over ODBC.
    ''' For example, "12" becomes "12%" and matches a TC NO of "12345"; an empty box becomes "%",
    ''' which matches every row because TC NO, as the key, is never null.
    ''' </summary>
    Private Sub KAYIT_ARAMA()
        'KAYITLARI SEÇEREK LİSTELEMEK
        Dim SQL As New System.Text.StringBuilder
        ' AppendLine puts each clause on its own line, so the line break supplies the space
        ' between "where" and "[TC NO]".
        SQL.AppendLine("select * from [" & TABLO() & "] where")
        SQL.AppendLine("[TC NO] like ?")
        SQL.AppendLine(" OR [AD] like ?")
        SQL.AppendLine(" OR [SOYAD] like ?")
        Try
            Dim DT As New DataTable
            Dim CNN As New OdbcConnection("DSN=" & VT())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            ' Three parameters are needed even though they carry the same value, because each ?
            ' consumes one parameter in order.
            cmd.Parameters.AddWithValue("@TCNO", TextBox7.Text & "%")
            cmd.Parameters.AddWithValue("@AD", TextBox7.Text & "%")
            cmd.Parameters.AddWithValue("@SOYAD", TextBox7.Text & "%")
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            da.Fill(DT)
            CNN.Close()
            DataGridView1.DataSource = DT
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the current row's six cells into TextBox1 to TextBox6, so they can be edited and sent
    ''' back by the update or used as the delete key. Cells are looked up by column name, so this
    ''' works only while the grid shows a table with exactly these column names, as the listing and
    ''' the search produce. DBNull values become empty strings through ToString.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        'GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA ÇAĞIRMAK
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TextBox1.Text = DataGridView1.CurrentRow.Cells("TC NO").Value.ToString
        TextBox2.Text = DataGridView1.CurrentRow.Cells("AD").Value.ToString
        TextBox3.Text = DataGridView1.CurrentRow.Cells("SOYAD").Value.ToString
        TextBox4.Text = DataGridView1.CurrentRow.Cells("ADRES").Value.ToString
        TextBox5.Text = DataGridView1.CurrentRow.Cells("TELEFON").Value.ToString
        TextBox6.Text = DataGridView1.CurrentRow.Cells("EMAİL").Value.ToString
    End Sub
    ''' <summary>
    ''' Creates an empty Access database file through ADOX at a path chosen in the save dialog. The
    ''' dialog starts in the program folder with VT() as the suggested name. This step creates no
    ''' table and registers no DSN; the table comes from Button3, and the DSN is set up in the ODBC
    ''' administrator that Button2 opens.
    ''' </summary>
    Public Sub KAYIT_VERİ_TABANI_OLUŞTURMA()
        'DOSYA SEÇİMİ
        SaveFileDialog1.Title = VT() & " adlı veri tabanında " & TABLO() & " adlı tablo oluşturulacaktır..."
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "accdb files (*.accdb)|*.accdb|All files (*.*)|*.*"
        SaveFileDialog1.FileName = VT()
        ' Cancel leaves everything unchanged; any other dialog result goes on to create the file.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' An existing file at the chosen path is deleted first, because Catalog.Create fails when
        ' the target already exists. Picking an existing database therefore discards its contents.
        If IO.File.Exists(SaveFileDialog1.FileName) = True Then IO.File.Delete(SaveFileDialog1.FileName)
        'Catalog is not defined hatası çözümü!!!
        '(ADOX TANITMA) PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 For DDL And Security
        Try
            Dim MDB As Catalog = New Catalog()
            ' The connection string names the ACE OLE DB 12.0 provider and the chosen path. Create
            ' makes the file and leaves a connection open on it.
            MDB.Create("Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & SaveFileDialog1.FileName)
            ' Closing the catalog's connection releases the file, so the ODBC driver or the
            ' program started below can open it.
            MDB.ActiveConnection.Close()
            MDB = Nothing
            MsgBox(SaveFileDialog1.FileName & vbCrLf & "  ADLI VERİ TABANI OLUŞTURULDU...")
            ' Opens the new file by passing its path to Process.Start. An error here also lands in
            ' the Catch below, after the success message has already been shown.
            Process.Start(SaveFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Does in one pass what Button1 and Button3 do together, but without a DSN: it creates the
    ''' file through ADOX, then creates the table over an OleDb connection straight to that file.
    ''' The two steps have separate Try blocks, so a failure while creating the file is reported and
    ''' the table step still runs against whatever is at that path.
    ''' </summary>
    Public Sub MDB_TABLO_KAYDET()
        'DOSYA SEÇİM
        SaveFileDialog1.Title = VT() & " adlı veri tabanında " & TABLO() & " adlı tablo oluşturulacaktır..."
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "accdb files (*.accdb)|*.accdb|All files (*.*)|*.*"
        SaveFileDialog1.FileName = VT()
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If IO.File.Exists(SaveFileDialog1.FileName) = True Then IO.File.Delete(SaveFileDialog1.FileName)
        'Catalog is not defined hatası çözümü!!!
        '(ADOX TANITMA) PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 For DDL And Security
        Try
            Dim MDB As Catalog = New Catalog()
            MDB.Create("Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & SaveFileDialog1.FileName)
            MDB.ActiveConnection.Close()
            MDB = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        'TABLO EKLE
        Dim SQL As New System.Text.StringBuilder
        ' Uses the same column layout as KAYIT_TABLOSU_EKLEME, with the opening parenthesis on the
        ' first line. The two definitions must stay in step for the record methods to work on a
        ' database made either way.
        SQL.AppendLine("CREATE TABLE " & "[" & TABLO() & "]" & "(")
        SQL.AppendLine("[TC NO] TEXT(64) PRIMARY KEY")
        SQL.AppendLine(",[AD] TEXT(64)")
        SQL.AppendLine(",[SOYAD] TEXT(64)")
        SQL.AppendLine(",[ADRES] TEXT(64)")
        SQL.AppendLine(",[TELEFON] TEXT(64)")
        SQL.AppendLine(",[EMAİL] TEXT(64)")
        SQL.AppendLine(")")

        Try
            ' This connection goes to the file path directly rather than through a DSN. The path
            ' is wrapped in single quotes inside the connection string, so spaces or semicolons in
            ' it do not split the value.
            Dim CNN As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;" &
        "Data Source=" & "'" & SaveFileDialog1.FileName & "'")
            Dim KOMUT As New OleDb.OleDbCommand(SQL.ToString, CNN)
            ' ExecuteNonQuery needs the connection open, so Open, the CREATE TABLE and Close run
            ' in that order on one line.
            CNN.Open() : KOMUT.ExecuteNonQuery() : CNN.Close()
            ' The file is opened only after the table exists, so it already contains the table
            ' named by TABLO().
            Process.Start(SaveFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Creates the database file only. The table is added with Button3 once a DSN points at the
    ''' file.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        KAYIT_VERİ_TABANI_OLUŞTURMA()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' Starts the ODBC Data Source Administrator from its fixed system32 path. The data source
        ' created there must be named exactly as VT() returns, since every record method connects
        ' with "DSN=" & VT().
        Process.Start("C:\Windows\system32\odbcad32.exe")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The listing also runs when the table creation is declined or fails, replacing the empty
        ' table that the creation step bound to the grid.
        KAYIT_TABLOSU_EKLEME()
        KAYITLAR_TÜMÜNÜ_LİSTELE()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' KAYIT_EKLEME runs TEMİZLE itself, only after a successful insert, so the typed values
        ' are kept when the insert fails.
        KAYIT_EKLEME()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' After a successful update the list is loaded twice, inside KAYIT_GÜNCELLEME and by TEMİZLE.
        KAYIT_GÜNCELLEME()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' KAYIT_SİLME leaves the grid on an empty result, so this reload is what shows the table
        ' without the deleted row. It also runs when the deletion was declined.
        KAYIT_SİLME()
        KAYITLAR_TÜMÜNÜ_LİSTELE()
    End Sub

    ''' <summary>
    ''' The program folder is where both save dialogs start, and so where the database file goes by
    ''' default.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        'PROGRAM DİZİNİNE GÖZ ATMA
        Process.Start(Application.StartupPath)
    End Sub

    ''' <summary>
    ''' Every change to TextBox7 re-runs the search over a new connection, so the grid follows the
    ''' text as it is typed. Clearing the box brings back every row.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        KAYIT_ARAMA()
    End Sub

    Private Sub TextBox8_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox8.KeyUp
        ' KAYIT_ARAMA connects by the DSN name read from this box, so the search runs only when
        ' Enter is released after the name is typed. A name that matches no DSN raises the error
        ' box.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        KAYIT_ARAMA()

    End Sub

    ''' <summary>
    ''' Builds a fixed RTF document in a StringBuilder and shows it in the rich text box of the
    ''' KODGÖSTER_KOPYALANIR form, reached through its default instance. Nothing in the text depends
    ''' on the current data or settings; only this form's name is passed along.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim COMMENT As New System.Text.StringBuilder

        ' The first lines make up the RTF header: the character set, a font table whose \f0 to \f2
        ' entries the body switches between, and a colour table whose entries \cf1 to \cf4 select,
        ' with \cf0 the default colour. Inside these VB literals a backslash is an ordinary
        ' character, so the control words pass through unchanged, and each doubled quote becomes
        ' one quote mark.
        COMMENT.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat{\fonttbl{\f0\fnil\fcharset162 Arial;}{\f1\fnil\fcharset238 Arial;}{\f2\fnil\fcharset0 Arial;}}")
        COMMENT.AppendLine("{\colortbl ;\red0\green128\blue0;\red0\green0\blue255;\red255\green0\blue255;\red255\green0\blue0;}")
        COMMENT.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' Each AppendLine adds one paragraph of text. RTF ignores the line breaks that AppendLine
        ' adds, so the visible breaks come only from \par.
        COMMENT.AppendLine("\pard\cf1\f0\fs29\lang1055 REM \cf0 ACCESS DOSYALARININ ODBC \f1\u304?LE VER\u304?TABANI OLARAK KULLANILMASI\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine("\cf1 REM {\cf0{\field{\*\fldinst{HYPERLINK file:C:\\\\Windows\\\\system32\\\\odbcad32.exe }}{\fldrslt{file:C:\\Windows\\system32\\odbcad32.exe\ul0\cf0}}}}\f1\fs29  \f2\lang1033\'c7ALI\f1\'aaTIRILIR\par")
        COMMENT.AppendLine("REM ODBC VER\u304? KAYNAKLARI (64BIT)>>>SYSTEMDNS>>>fabrika.accdb\par")
        COMMENT.AppendLine("REM \cf3 ""fabrika.accdb""\cf1  ADLI VER\u304? TABANI TANIMI YAPILIR\par")
        COMMENT.AppendLine("\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine("\cf1 REM ***UYARI*** Catalog is not defined hatas\u305? \f2\'e7\'f6z\'fcm\'fc i\'e7in ADOX tan\f1\u305?t\u305?lmal\u305?d\u305?r!!!\par")
        COMMENT.AppendLine("REM ***ADOX TANITMA*** PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 for DLL and Security\par")
        COMMENT.AppendLine("\cf0 Imports ADOX\par")
        COMMENT.AppendLine("Imports System.Data.OleDb\par")
        COMMENT.AppendLine("Imports System.Data.Odbc\par")
        COMMENT.AppendLine("\cf2 Public Class\cf0  VT_ODBC_ACCDB\par")
        COMMENT.AppendLine(" \cf2 Function\cf0  VT\cf4 ()\cf2  As\cf0  String\par")
        COMMENT.AppendLine("  \cf2 If\cf0  TextBox8.Text <> \cf3 """"\cf0  \cf2 Then\cf0  Return TextBox8.Text\par")
        COMMENT.AppendLine("  Return \cf3 ""fabrika.accdb""\cf0\par")
        COMMENT.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        COMMENT.AppendLine(" \cf2 Function\cf0  TABLO\cf4 ()\cf2  As\cf0  String\par")
        COMMENT.AppendLine("  Return \cf3 ""PERSONEL""\cf0\par")
        COMMENT.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        COMMENT.AppendLine(" \cf2 Function\cf0  PRIMARY\cf4 ()\cf2  As\cf0  String\par")
        COMMENT.AppendLine("  Return \cf3 ""TC NO""\cf0\par")
        COMMENT.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Form1_Load\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  MyBase.Load\par")
        COMMENT.AppendLine("  \cf1 REM UYGULAMA BA\'aaLATILDI\u286?INDA BURADAK\u304? KODLAR OTOMAT\u304?K \f2\'c7ALI\f1\'aaIR...\par")
        COMMENT.AppendLine("\cf0   \cf2 On Error Resume Next\cf0\par")
        COMMENT.AppendLine("  Me.WindowState = FormWindowState.Maximized\par")
        COMMENT.AppendLine("  DataGridView1.Width = Me.Width - DataGridView1.Left - 50\par")
        COMMENT.AppendLine("  DataGridView1.Height = Me.Height - DataGridView1.Top - 50\par")
        COMMENT.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        COMMENT.AppendLine("  DataGridView1.AllowUserToAddRows = False\par")
        COMMENT.AppendLine("  Label1.Text = \cf3 ""TC NO""\cf0\par")
        COMMENT.AppendLine("  Label2.Text = \cf3 ""AD""\cf0\par")
        COMMENT.AppendLine("  Label3.Text = \cf3 ""SOYAD""\cf0\par")
        COMMENT.AppendLine("  Label4.Text = \cf3 ""ADRES""\cf0\par")
        COMMENT.AppendLine("  Label5.Text = \cf3 ""TELEFON""\cf0\par")
        COMMENT.AppendLine("  Label6.Text = \cf3 ""EMA\u304?L""\cf0\par")
        COMMENT.AppendLine("  Label7.Text = \cf3 ""ARAMA""\cf0\par")
        COMMENT.AppendLine("  Label8.Text = \cf3 ""VER\u304? TABANIN HAZIRLANMASI""\cf0\par")
        COMMENT.AppendLine("  TextBox1.Text = \cf3 """"\cf0\par")
        COMMENT.AppendLine("  TextBox2.Text = \cf3 """"\cf0\par")
        COMMENT.AppendLine("  TextBox3.Text = \cf3 """"\cf0\par")
        COMMENT.AppendLine("  TextBox4.Text = \cf3 """"\cf0\par")
        COMMENT.AppendLine("  TextBox5.Text = \cf3 """"\cf0\par")
        COMMENT.AppendLine("  TextBox6.Text = \cf3 """"\cf0\par")
        COMMENT.AppendLine("  TextBox7.Text = \cf3 """"\cf0\par")
        COMMENT.AppendLine("  TextBox8.Text = \cf3 ""fabrika.accdb""\cf0\par")
        COMMENT.AppendLine("  Button1.Text = \cf3 ""VER\u304? TABANI OLU\'aaTUR""\cf0\par")
        COMMENT.AppendLine("  Button1.ForeColor = Color.Red\par")
        COMMENT.AppendLine("  Button2.Text = \cf3 ""ODBC ile payla\'ba\u305?m""\cf0\par")
        COMMENT.AppendLine("  Button3.Text = \cf3 ""Tablo ekle""\cf0\par")
        COMMENT.AppendLine("  Button4.Text = \cf3 ""EKLE""\cf0\par")
        COMMENT.AppendLine("  Button5.Text = \cf3 ""G\f2\'dcNCELLE""\cf0\par")
        COMMENT.AppendLine("  Button6.Text = \cf3 ""S\f1\u304?L""\cf0\par")
        COMMENT.AppendLine("  Button7.Text = \cf3 ""G\f2\'d6ZAT""\cf0\par")
        COMMENT.AppendLine("  Me.Text = \cf3 ""ODBC>>>""\cf0  & \cf3 ""DSN=""\cf0  & VT\cf4 ()\cf0  & \cf3 "">>>""\cf0  & TABLO\cf4 ()\cf0\par")
        COMMENT.AppendLine("  KAYITLAR_T\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  TEM\u304?ZLE\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM MET\u304?N KUTULARINI TEM\u304?ZLEMEK\par")
        COMMENT.AppendLine("\cf0   TextBox1.Clear\cf4 ()\cf0\par")
        COMMENT.AppendLine("  TextBox2.Clear\cf4 ()\cf0\par")
        COMMENT.AppendLine("  TextBox3.Clear\cf4 ()\cf0\par")
        COMMENT.AppendLine("  TextBox4.Clear\cf4 ()\cf0\par")
        COMMENT.AppendLine("  TextBox5.Clear\cf4 ()\cf0\par")
        COMMENT.AppendLine("  TextBox6.Clear\cf4 ()\cf0\par")
        COMMENT.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_EKLEME\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM KAYIT EKLEME\par")
        COMMENT.AppendLine("\cf0   \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""insert into [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""]([TC NO],[AD],[SOYAD],[ADRES],[TELEFON],[EMA\u304?L]) values""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""(""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox1.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox2.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox3.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox4.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox5.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox6.Text & \cf3 ""'""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 "")""\cf4 )\cf0\par")
        COMMENT.AppendLine("  Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf3 ""DSN=""\cf0  & VT\cf4 ())\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        COMMENT.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        COMMENT.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        COMMENT.AppendLine("   DataGridView1.DataSource = DT\par")
        COMMENT.AppendLine("   KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf3 ""Kay\u305?t ba\'baar\u305? ile eklenmi\'batir...""\cf0 , MsgBoxStyle.Information, \cf3 ""B\u304?LG\u304?""\cf4 )\cf0\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf3 ""Kay\u305?t eklenemedi""\cf0  & vbCrLf & ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_G\f2\'dcNCELLEME\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM KAYIT G\'dcNCELLEME\par")
        COMMENT.AppendLine("\cf0   \cf2 If\cf0  TextBox1.Text = \cf3 """"\cf0  \cf2 Then\cf0\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf3 ""KAYIT SE\'c7\f1\u304?M\u304? YAPILMADI...""\cf4 )\cf0\par")
        COMMENT.AppendLine("   Exit \cf2 Sub\cf0\par")
        COMMENT.AppendLine("  \cf2 End If\cf0\par")
        COMMENT.AppendLine("  \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""update [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""] set ""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[TC NO]=""\cf0  & \cf3 ""'""\cf1  & TextBox1.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[AD]=""\cf0  & \cf3 ""'""\cf1  & TextBox2.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[SOYAD]=""\cf0  & \cf3 ""'""\cf1  & TextBox3.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[ADRES]=""\cf0  & \cf3 ""'""\cf1  & TextBox4.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[TELEFON]=""\cf0  & \cf3 ""'""\cf1  & TextBox5.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[EMA\u304?L]=""\cf0  & \cf3 ""'""\cf1  & TextBox6.Text & \cf3 ""'""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 "" where ""\cf0  & \cf3 ""[""\cf0  & PRIMARY\cf4 ()\cf0  & \cf3 ""] = '""\cf1  & TextBox1.Text & \cf3 ""'""\cf1 )\par")
        COMMENT.AppendLine("\cf0\par")
        COMMENT.AppendLine("  Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf3 ""DSN=""\cf0  & VT\cf4 ())\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        COMMENT.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        COMMENT.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        COMMENT.AppendLine("   DataGridView1.DataSource = DT\par")
        COMMENT.AppendLine("   KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf3 ""Kay\u305?t g\f2\'fcncellendi""\cf0 , MsgBoxStyle.Information, \cf3 ""Kay\f1\u305?t""\cf4 )\cf0\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_TABLOSU_EKLEME\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM KAYIT G\f2\'dcNCELLEME\par")
        COMMENT.AppendLine("\cf0   \cf2 If\cf0  \cf2 MsgBox\cf4 (\cf0 TABLO\cf4 ()\cf0  & vbCrLf & \cf3 ""  ADLI TABLO EKLENECEKT\f1\u304?R?""\cf0 , MsgBoxStyle.YesNo\cf4 )\cf0  <> MsgBoxResult.Yes \cf2 Then\cf0\par")
        COMMENT.AppendLine("   Exit \cf2 Sub\cf0\par")
        COMMENT.AppendLine("  \cf2 End If\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine("  \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""CREATE TABLE ""\cf0  & \cf3 ""[""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""]""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""(""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[TC NO] TEXT(64) PRIMARY KEY""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[AD] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[SOYAD] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[ADRES] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[TELEFON] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[EMA\u304?L] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "")""\cf4 )\cf0\par")
        COMMENT.AppendLine("  Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf3 ""DSN=""\cf0  & VT\cf4 ())\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        COMMENT.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        COMMENT.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        COMMENT.AppendLine("   DataGridView1.DataSource = DT\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 TABLO\cf4 ()\cf0  & \cf3 "" BA\'aaARI \u304?LE OLU\'aaTURULDU""\cf4 )\cf0\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_S\u304?LME\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM KAYIT S\u304?LME\par")
        COMMENT.AppendLine("\cf0   \cf2 If\cf0  \cf2 MsgBox\cf4 (\cf0 TextBox1.Text & \cf3 "" NOLU KAYIT S\u304?L\u304?NECEKT\u304?R!!!""\cf0 , MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, \cf3 ""UYARI""\cf4 )\cf0  <> MsgBoxResult.Yes \cf2 Then\cf0\par")
        COMMENT.AppendLine("   Exit \cf2 Sub\cf0\par")
        COMMENT.AppendLine("  \cf2 End If\cf0\par")
        COMMENT.AppendLine("  \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""delete * from [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""]""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.Append\cf4 (\cf3 ""  where [""\cf0  & PRIMARY\cf4 ()\cf0  & \cf3 ""]=""\cf0  & \cf3 ""'""\cf1  & TextBox1.Text & \cf3 ""'""\cf1 )\par")
        COMMENT.AppendLine("\cf0   Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf3 ""DSN=""\cf0  & VT\cf4 ())\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        COMMENT.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        COMMENT.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        COMMENT.AppendLine("   DataGridView1.DataSource = DT\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Sub\cf0  KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM T\f2\'dcM KAYITLARI L\f1\u304?STELEME\par")
        COMMENT.AppendLine("\cf0   Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        COMMENT.AppendLine("   SQL.AppendLine\cf4 (\cf3 ""SELECT * FROM [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""]""\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf3 ""DSN=""\cf0  & VT\cf4 ())\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        COMMENT.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        COMMENT.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        COMMENT.AppendLine("   DataGridView1.DataSource = DT\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_ARAMA\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM KAYITLARI SE\f2\'c7EREK L\f1\u304?STELEMEK\par")
        COMMENT.AppendLine("\cf0   \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""select * from [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""] where""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[TC NO] like '""\cf1  & TextBox7.Text & \cf3 ""%'""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 "" OR [AD] like '""\cf1  & TextBox7.Text & \cf3 ""%'""\cf1 )\par")
        COMMENT.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 "" OR [SOYAD] like '""\cf1  & TextBox7.Text & \cf3 ""%'""\cf1 )\par")
        COMMENT.AppendLine("\cf0   Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf3 ""DSN=""\cf0  & VT\cf4 ())\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        COMMENT.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        COMMENT.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        COMMENT.AppendLine("   DataGridView1.DataSource = DT\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  DataGridView1_CellDoubleClick\cf4 (\cf0 sender As \cf2 Object\cf0 , e As DataGridViewCellEventArgs\cf4 )\cf0  \cf2 Handles\cf0  DataGridView1.CellDoubleClick\par")
        COMMENT.AppendLine("  \cf1 REM G\f2\'dcNCELLEME AMACIYLA SATIR VER\f1\u304?LER\u304?N\u304? MET\u304?N KUTULARINA \f2\'c7A\f1\u286?IRMAK\par")
        COMMENT.AppendLine("\cf0   TextBox1.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""TC NO""\cf4 )\cf0 .Value.ToString\par")
        COMMENT.AppendLine("  TextBox2.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""AD""\cf4 )\cf0 .Value.ToString\par")
        COMMENT.AppendLine("  TextBox3.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""SOYAD""\cf4 )\cf0 .Value.ToString\par")
        COMMENT.AppendLine("  TextBox4.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""ADRES""\cf4 )\cf0 .Value.ToString\par")
        COMMENT.AppendLine("  TextBox5.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""TELEFON""\cf4 )\cf0 .Value.ToString\par")
        COMMENT.AppendLine("  TextBox6.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""EMA\u304?L""\cf4 )\cf0 .Value.ToString\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine(" \cf2 Sub\cf0  KAYIT_VER\u304?_TABANI_OLU\'aaTURMA\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM DOSYA SE\f2\'c7\f1\u304?M\u304?\par")
        COMMENT.AppendLine("\cf0   SaveFileDialog1.Title = VT\cf4 ()\cf0  & \cf3 "" adl\u305? veri taban\u305?nda ""\cf0  & TABLO\cf4 ()\cf0  & \cf3 "" adl\u305? tablo olu\'baturulacakt\u305?r...""\cf0\par")
        COMMENT.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf3 ""\\""\cf0\par")
        COMMENT.AppendLine("  SaveFileDialog1.Filter = \cf3 ""accdb files (*.accdb)|*.accdb|All files (*.*)|*.*""\cf0\par")
        COMMENT.AppendLine("  SaveFileDialog1.FileName = VT\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf4 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        COMMENT.AppendLine("  \cf2 If\cf0  IO.File.Exists\cf4 (\cf0 SaveFileDialog1.FileName\cf4 )\cf0  = \cf2 True\cf0  \cf2 Then\cf0  IO.File.Delete\cf4 (\cf0 SaveFileDialog1.FileName\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf1 REM Catalog is not defined hatas\u305? \f2\'e7\'f6z\'fcm\'fc!!!\par")
        COMMENT.AppendLine("\cf0   \cf1 REM (ADOX TANITMA) PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 For DDL And Security\par")
        COMMENT.AppendLine("\cf0   Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  MDB As Catalog = \cf2 New\cf0  Catalog\cf4 ()\cf0\par")
        COMMENT.AppendLine("   MDB.Create\cf4 (\cf3 ""Provider=Microsoft.ACE.OLEDB.12.0;""\cf0  & \cf3 ""Data Source=""\cf0  & SaveFileDialog1.FileName\cf4 )\cf0\par")
        COMMENT.AppendLine("   MDB = Nothing\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 SaveFileDialog1.FileName & vbCrLf & \cf3 ""  ADLI VER\f1\u304? TABANI OLU\'aaTURULDU...""\cf4 )\cf0\par")
        COMMENT.AppendLine("   Process.Start\cf4 (\cf0 SaveFileDialog1.FileName, MaximizeBox\cf4 )\cf0\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine(" \cf2 Sub\cf0  MDB_TABLO_KAYDET\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf1 REM DOSYA SE\f2\'c7\par")
        COMMENT.AppendLine("\cf0   SaveFileDialog1.Title = VT\cf4 ()\cf0  & \cf3 "" adl\f1\u305? veri taban\u305?nda ""\cf0  & TABLO\cf4 ()\cf0  & \cf3 "" adl\u305? tablo olu\'baturulacakt\u305?r...""\cf0\par")
        COMMENT.AppendLine("  SaveFileDialog1.InitialDirectory = Application.StartupPath & \cf3 ""\\""\cf0\par")
        COMMENT.AppendLine("  SaveFileDialog1.Filter = \cf3 ""accdb files (*.accdb)|*.accdb|All files (*.*)|*.*""\cf0\par")
        COMMENT.AppendLine("  SaveFileDialog1.FileName = VT\cf4 ()\cf0\par")
        COMMENT.AppendLine("  \cf2 If\cf0  SaveFileDialog1.ShowDialog\cf4 ()\cf0  = Windows.Forms.DialogResult.Cancel \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        COMMENT.AppendLine("  \cf2 If\cf0  IO.File.Exists\cf4 (\cf0 SaveFileDialog1.FileName\cf4 )\cf0  = \cf2 True\cf0  \cf2 Then\cf0  IO.File.Delete\cf4 (\cf0 SaveFileDialog1.FileName\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf1 REM Catalog is not defined hatas\u305? \f2\'e7\'f6z\'fcm\'fc!!!\par")
        COMMENT.AppendLine("\cf0   \cf1 REM (ADOX TANITMA) PROJECT>>>ADD REFERENCE>>>COM>>> Microsoft ADO Ext. 6.0 For DDL And Security\par")
        COMMENT.AppendLine("\cf0   Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  MDB As Catalog = \cf2 New\cf0  Catalog\cf4 ()\cf0\par")
        COMMENT.AppendLine("   MDB.Create\cf4 (\cf3 ""Provider=Microsoft.ACE.OLEDB.12.0;""\cf0  & \cf3 ""Data Source=""\cf0  & SaveFileDialog1.FileName\cf4 )\cf0\par")
        COMMENT.AppendLine("   MDB = Nothing\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine("  \cf1 REM TABLO EKLE\par")
        COMMENT.AppendLine("\cf0   \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""CREATE TABLE ""\cf0  & \cf3 ""[""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""]""\cf0  & \cf3 ""(""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[TC NO] TEXT(64) PRIMARY KEY""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[AD] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[SOYAD] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[ADRES] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[TELEFON] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "",""\cf0  & \cf3 ""[EMA\f1\u304?L] TEXT(64)""\cf4 )\cf0\par")
        COMMENT.AppendLine("  SQL.AppendLine\cf4 (\cf3 "")""\cf4 )\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine("  Try\par")
        COMMENT.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OleDb.OleDbConnection\cf4 (\cf3 ""Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;""\cf0  &\par")
        COMMENT.AppendLine("        \cf3 ""Data Source=""\cf0  & \cf3 ""'""\cf1  & SaveFileDialog1.FileName & \cf3 ""'""\cf1 )\par")
        COMMENT.AppendLine("\cf0    \cf2 Dim\cf0  KOMUT As \cf2 New\cf0  OleDb.OleDbCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        COMMENT.AppendLine("   CNN.Open\cf4 ()\cf0  : KOMUT.ExecuteNonQuery\cf4 ()\cf0  : CNN.Close\cf4 ()\cf0\par")
        COMMENT.AppendLine("   Process.Start\cf4 (\cf0 SaveFileDialog1.FileName, MaximizeBox\cf4 )\cf0\par")
        COMMENT.AppendLine("  Catch ex As Exception\par")
        COMMENT.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        COMMENT.AppendLine("  \cf2 End\cf0  Try\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button1_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button1.Click\par")
        COMMENT.AppendLine("  KAYIT_VER\u304?_TABANI_OLU\'aaTURMA\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button2_Click_1\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button2.Click\par")
        COMMENT.AppendLine("  Process.Start\cf4 (\cf3 ""C:\\Windows\\system32\\odbcad32.exe""\cf0 , MaximizeBox\cf4 )\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button3_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button3.Click\par")
        COMMENT.AppendLine("  KAYIT_TABLOSU_EKLEME\cf4 ()\cf0\par")
        COMMENT.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button4_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button4.Click\par")
        COMMENT.AppendLine("  KAYIT_EKLEME\cf4 ()\cf0\par")
        COMMENT.AppendLine("  TEM\u304?ZLE\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button5_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button5.Click\par")
        COMMENT.AppendLine("  KAYIT_G\f2\'dcNCELLEME\cf4 ()\cf0\par")
        COMMENT.AppendLine("  TEM\f1\u304?ZLE\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button6_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button6.Click\par")
        COMMENT.AppendLine("  KAYIT_S\u304?LME\cf4 ()\cf0\par")
        COMMENT.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button7_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button7.Click\par")
        COMMENT.AppendLine("  \cf1 REM PROGRAM D\u304?Z\u304?N\u304?NE G\f2\'d6Z ATMA\par")
        COMMENT.AppendLine("\cf0   Process.Start\cf4 (\cf0 Application.StartupPath, MaximizeBox\cf4 )\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  TextBox7_TextChanged\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  TextBox7.TextChanged\par")
        COMMENT.AppendLine("  KAYIT_ARAMA\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  TextBox8_KeyUp\cf4 (\cf0 sender As \cf2 Object\cf0 , e As KeyEventArgs\cf4 )\cf0  \cf2 Handles\cf0  TextBox8.KeyUp\par")
        COMMENT.AppendLine("  KAYIT_ARAMA\cf4 ()\cf0\par")
        COMMENT.AppendLine(" \cf2 End Sub\cf0\par")
        COMMENT.AppendLine("\par")
        COMMENT.AppendLine("\cf2 End Class\cf0\par")
        COMMENT.AppendLine("\f0\lang1055\par")
        ' This brace closes the group opened by {\rtf1 in the first line of the header.
        COMMENT.AppendLine("}")
        COMMENT.AppendLine("")

        ' Assigning the Rtf property parses the markup into formatted text, and the zoom factor
        ' enlarges the display by a fifth.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = COMMENT.ToString()
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.2!
        ' The suggested save name is this form's name with a .DOC extension, for example
        ' "VT_ODBC_ACCDB.DOC" if the form keeps its class name.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' FORM_CALL receives the same form name. Show opens the viewer without blocking, so this
        ' form stays usable while the viewer is open.
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()

    End Sub
End Class
