' Manages personnel records in a PERSONEL table through a Windows form: it can create the SQL
' Server database and the table, then insert, update, delete, list and prefix-search rows shown in
' DataGridView1. Every record operation opens a new OdbcConnection from VTCNN, whose DSN is the
' name VT reads from TextBox8, while database creation goes straight to the local server through
' SqlClient. The six entry boxes carry one record in and out: a grid double-click fills them,
' insert and update read them, and TEMİZLE clears them and reloads the grid. Inserts, updates,
' deletes and table creation are followed by a full listing so the grid matches the table, and
' database errors are caught in each operation and shown in message boxes. A separate button
' renders a colored source listing as RTF in another window.
Imports System.Data.Odbc
Imports System.Data.SqlClient
Public Class VT_ODBC_SQLSERVER

    ''' <summary>
    ''' Returns the database name typed into TextBox8, or DB_fabrika when the box is empty. The same
    ''' text is the DSN name in VTCNN and the database name in CREATE DATABASE, so one edit of
    ''' TextBox8 changes both where records are read and which database the create button makes.
    ''' </summary>
    Function VT() As String
        ' The box is read on every call rather than kept, so a name typed after startup applies to
        ' the next query without restarting; the window title set at load does not follow it.
        If TextBox8.Text <> "" Then Return TextBox8.Text
        Return "DB_fabrika"
    End Function
    ''' <summary>
    ''' Builds the ODBC connection string that every record operation passes to a new
    ''' OdbcConnection. Each key goes in through AppendLine, so each ends with a semicolon and a
    ''' line break; with TextBox8 holding DB_fabrika the string begins DSN=DB_fabrika; followed by
    ''' the user and password keys.
    ''' </summary>
    Function VTCNN() As String
        Dim SB As New System.Text.StringBuilder
        ' The DSN itself is registered in the ODBC administrator that Button2 opens; only its name
        ' comes from VT.
        SB.AppendLine("DSN=" & VT() & ";")
        SB.AppendLine("UID ='appuser';")
        SB.AppendLine("PWD ='YOUR_PASSWORD';")
        ' Every query in this form calls this.
        Return SB.ToString
    End Function

    ''' <summary>
    ''' Table name used by insert, update, delete, listing and search. KAYIT_TABLOSU_EKLEME writes
    ''' [PERSONEL] literally in its CREATE TABLE, so changing only this return makes the create
    ''' button build a table that the other statements no longer name.
    ''' </summary>
    Function TABLO() As String
        Return "PERSONEL"
    End Function

    ''' <summary>
    ''' Key column for the where clauses of update and delete. It matches the PRIMARY KEY column in
    ''' KAYIT_TABLOSU_EKLEME, while the insert, search and grid code spell [TC NO] literally, so
    ''' renaming the key means changing those places too.
    ''' </summary>
    Function PRIMARY() As String
        Return "TC NO"
    End Function

    ''' <summary>
    ''' Runs once when the form loads: sizes the grid, sets captions, seeds the text boxes and fills
    ''' the grid with the whole table. On Error Resume Next skips any failing statement and carries
    ''' on, so a layout error does not stop the form from opening, and a missing DSN or table only
    ''' shows the listing's own error box.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'UYGULAMA BAŞLATILDIĞINDA BURADAKİ KODLAR OTOMATİK ÇALIŞIR...
        On Error Resume Next
        Me.WindowState = FormWindowState.Maximized
        ' The grid is stretched to the form with a 50-pixel margin; for a form 1920 wide and a
        ' grid whose Left is 300, the width becomes 1920 - 300 - 50 = 1570.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        ' Same rule vertically: a form 1080 high with the grid's Top at 200 gives 1080 - 200 - 50
        ' = 830.
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' No blank new-row line is shown, so CurrentRow in the double-click handler refers to a
        ' loaded record and never to an empty placeholder row.
        DataGridView1.AllowUserToAddRows = False
        ' The first six captions are the column names that TextBox1 to TextBox6 carry, in that
        ' order, in insert and update.
        Label1.Text = "TC NO"
        Label2.Text = "AD"
        Label3.Text = "SOYAD"
        Label4.Text = "ADRES"
        Label5.Text = "TELEFON"
        Label6.Text = "EMAİL"
        Label7.Text = "ARAMA"
        Label8.Text = "VERİ TABANIN HAZIRLANMASI"
        ' TextBox1 to TextBox6 hold one record, TextBox7 the search text and TextBox8 the database
        ' name. Clearing TextBox7 raises its TextChanged handler only if its text actually
        ' changes, in which case a search runs before the full listing below.
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        ' Seeding TextBox8 makes VT return DB_fabrika at startup; the fallback in VT only matters
        ' once the user empties the box.
        TextBox8.Text = "DB_fabrika"
        Button1.Text = "VERİ TABANI OLUŞTUR"
        Button1.ForeColor = Color.Red
        Button2.Text = "ODBC(X64-paylaşım)"
        ' The caption includes TABLO(), so it shows the table name that the create button will ask
        ' about.
        Button3.Text = "Tablo ekle" & " (" & TABLO() & ")"
        ' Button4 gets this caption but launches Management Studio through Button9_Click; handler
        ' names and button numbers do not line up in this form, so go by each Handles clause.
        Button4.Text = "SQL SERVER 2014"
        Button5.Text = "EKLE"
        Button6.Text = "GÜNCELLE"
        Button7.Text = "SİL"
        Button8.Text = "GÖZAT"
        ' The title is built once here; a database name typed into TextBox8 later changes where
        ' queries go but not this title.
        Me.Text = "ODBC>>>" & "DSN=" & VT() & ">>>" & TABLO()
        ' Fills the grid at startup; the grid columns come from SELECT *, which the double-click
        ' handler reads by name.
        KAYITLAR_TÜMÜNÜ_LİSTELE()
    End Sub


    ''' <summary>
    ''' Empties the six record boxes but leaves the search text in TextBox7 and the database name in
    ''' TextBox8, then reloads the full table, which also replaces any search result shown in the
    ''' grid.
    ''' </summary>
    Private Sub TEMİZLE() ' METİN KUTULARINI TEMİZLEMEK
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        KAYITLAR_TÜMÜNÜ_LİSTELE()
    End Sub

    ''' <summary>
    ''' Inserts one row from TextBox1 to TextBox6. The statement uses six ? markers; the ODBC
    ''' provider binds parameters by position, not by name, so the AddWithValue calls below must
    ''' stay in the column order of the insert list.
    ''' </summary>
    Private Sub KAYIT_EKLEME() ' KAYIT EKLEME
        Dim SQL As New System.Text.StringBuilder
        ' Column names are bracketed because TC NO contains a space; EMAİL is spelled with the
        ' dotted capital İ and must match the CREATE TABLE and the grid cell name exactly.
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
            Dim CNN As New OdbcConnection(VTCNN())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            ' Each value is bound as text straight from its box, so an empty box stores an empty
            ' string rather than NULL. TC NO is the primary key, so a key already in the table, or
            ' a second empty key, makes the server reject the insert and the Catch below reports
            ' it.
            cmd.Parameters.AddWithValue("TCNO", TextBox1.Text)
            cmd.Parameters.AddWithValue("AD", TextBox2.Text)
            cmd.Parameters.AddWithValue("SOYAD", TextBox3.Text)
            cmd.Parameters.AddWithValue("ADRES", TextBox4.Text)
            cmd.Parameters.AddWithValue("TELEFON", TextBox5.Text)
            cmd.Parameters.AddWithValue("EMAIL", TextBox6.Text)
            ' The insert runs through a data adapter's Fill; an adapter opens a closed connection
            ' itself and closes it again, and since an insert returns no rows DT stays an empty
            ' table.
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            Dim DT As New DataTable
            da.Fill(DT)
            CNN.Close()
            ' The empty DT is shown only until the next line reloads the whole table into the
            ' grid.
            DataGridView1.DataSource = DT
            KAYITLAR_TÜMÜNÜ_LİSTELE()
            MsgBox("Kayıt başarı ile eklenmiştir...", MsgBoxStyle.Information, "BİLGİ")
            ' Reached only on success; on failure the Catch leaves the boxes filled so the entry
            ' can be corrected and tried again. TEMİZLE also reloads the table, so a successful
            ' insert reads the table twice.
            TEMİZLE()
        Catch ex As Exception
            ' The server's message follows the fixed text, so a duplicate key or an over-long
            ' value is shown in the server's own words.
            MsgBox("Kayıt eklenemedi" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the six boxes back to the row whose key equals TextBox1. It pairs with the grid
    ''' double-click, which fills the boxes from one row.
    ''' </summary>
    Private Sub KAYIT_GÜNCELLEME() ' KAYIT GÜNCELLEME
        ' Only an empty key is refused here. A key that matches no row is reported after the update.
        If TextBox1.Text = "" Then
            MsgBox("KAYIT SEÇİMİ YAPILMADI...")
            Exit Sub
        End If
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("update " & "[" & TABLO() & "] set ")
        SQL.AppendLine("[TC NO]=?,")
        SQL.AppendLine("[AD]=?,")
        SQL.AppendLine("[SOYAD]=?,")
        SQL.AppendLine("[ADRES]=?,")
        SQL.AppendLine("[TELEFON]=?,")
        SQL.AppendLine("[EMAİL]=?")
        ' PRIMARY() supplies the key column, so this where clause and the first entry of the set
        ' list both name TC NO.
        SQL.AppendLine(" where " & "[" & PRIMARY() & "] = ?")

        Try
            Dim CNN As New OdbcConnection(VTCNN)
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            ' The seven values fill the markers in order: six for the set list, then KEY for the
            ' where clause. TC NO is both set and matched from TextBox1, so this update never
            ' changes a key. If TextBox1 was edited after the double-click, the where clause looks
            ' for the new value and updates that row, or reports that none has it.
            cmd.Parameters.AddWithValue("TCNO", TextBox1.Text)
            cmd.Parameters.AddWithValue("AD", TextBox2.Text)
            cmd.Parameters.AddWithValue("SOYAD", TextBox3.Text)
            cmd.Parameters.AddWithValue("ADRES", TextBox4.Text)
            cmd.Parameters.AddWithValue("TELEFON", TextBox5.Text)
            cmd.Parameters.AddWithValue("EMAIL", TextBox6.Text)
            cmd.Parameters.AddWithValue("KEY", TextBox1.Text)
            ' The connection is opened explicitly here, unlike the adapter-based operations,
            ' because ExecuteNonQuery needs an open connection; it returns the number of rows
            ' changed.
            Dim N As Integer
            CNN.Open()
            Try
                ' For a table built by KAYIT_TABLOSU_EKLEME, whose TC NO is the primary key, N is
                ' 1 when the key exists and 0 when it does not.
                N = cmd.ExecuteNonQuery()
            Finally
                CNN.Close()
            End Try
            ' The grid is reloaded before N is checked, so it reflects the table whether or not a
            ' row matched.
            KAYITLAR_TÜMÜNÜ_LİSTELE()
            ' On no match the boxes are not cleared, so the typed key can be corrected and the
            ' update tried again.
            If N = 0 Then
                MsgBox(TextBox1.Text & " NOLU KAYIT BULUNAMADI...", MsgBoxStyle.Critical, "Kayıt")
                Exit Sub
            End If
            MsgBox("Kayıt güncellendi", MsgBoxStyle.Information, "Kayıt")
            ' Clears the boxes and lists the table again after a successful update.
            TEMİZLE()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the PERSONEL table in the database named by the DSN, after a Yes/No confirmation.
    ''' Every column is varchar(64) and TC NO is NOT NULL PRIMARY KEY, which is what makes duplicate
    ''' keys fail in insert and lets update match at most one row.
    ''' </summary>
    Private Sub KAYIT_TABLOSU_EKLEME()
        If MsgBox(TABLO() & vbCrLf & "  ADLI TABLO EKLENECEKTİR?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("CREATE TABLE [PERSONEL](")
        ' NOT NULL still allows an empty string, so one record with an empty TC NO can exist; the
        ' primary key stops a second one.
        SQL.AppendLine("[TC NO] [varchar](64) NOT NULL PRIMARY KEY,")
        ' The five other columns allow NULL, but this form never writes NULL: insert and update
        ' bind box text, and the double-click handler turns NULL into empty text when loading the
        ' boxes.
        SQL.AppendLine("[AD] [varchar](64) NULL,")
        SQL.AppendLine("[SOYAD] [varchar](64) NULL,")
        SQL.AppendLine("[ADRES] [varchar](64) NULL,")
        SQL.AppendLine("[TELEFON] [varchar](64) NULL,")
        SQL.AppendLine("[EMAİL] [varchar](64) NULL")
        SQL.AppendLine(")")

        Try
            Dim CNN As New OdbcConnection(VTCNN())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            Dim DT As New DataTable
            ' CREATE TABLE returns no rows, so Fill only executes it; if the table already exists
            ' the server raises an error and the Catch shows it.
            da.Fill(DT)
            CNN.Close()
            ' The grid gets the empty DT; Button3_Click then reloads the full listing.
            DataGridView1.DataSource = DT
            MsgBox(TABLO() & " BAŞARI İLE OLUŞTURULDU")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the row whose key equals TextBox1 after a Yes/No warning that shows the key. Unlike
    ''' update it does not refuse an empty key, so with an empty box the delete targets the row
    ''' whose TC NO is an empty string, if there is one.
    ''' </summary>
    Private Sub KAYIT_SİLME() ' KAYIT SİLME
        If MsgBox(TextBox1.Text & " NOLU KAYIT SİLİNECEKTİR!!!", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "UYARI") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("delete from " & "[" & TABLO() & "]")
        ' Append rather than AppendLine, so the statement has no trailing line break; the break
        ' from the line above separates the table name from the where clause.
        SQL.Append("  where " & "[" & PRIMARY() & "]=" & "?")
        ' Puts the statement text, with its ? marker and not the key value, on the clipboard,
        ' replacing whatever the user had copied.
        Clipboard.SetText(SQL.ToString)

        Try
            Dim DT As New DataTable
            Dim CNN As New OdbcConnection(VTCNN())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            ' The single marker is bound by position to the key text.
            cmd.Parameters.AddWithValue("KEY", TextBox1.Text)
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            ' Fill executes the delete; no row count is read, so a key that matches nothing gives
            ' no message.
            da.Fill(DT)
            CNN.Close()
            ' The grid briefly holds an empty table; Button6_Click reloads the full listing right
            ' after, and the record boxes are not cleared.
            DataGridView1.DataSource = DT
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Loads every row of TABLO() into the grid. It is called at load, after each change and by
    ''' TEMİZLE. The DataTable's columns, named after the table's columns, become the grid columns
    ''' that the double-click handler reads by name.
    ''' </summary>
    Sub KAYITLAR_TÜMÜNÜ_LİSTELE() ' TÜM KAYITLARI LİSTELEME
        Try
            Dim SQL As New System.Text.StringBuilder
            SQL.AppendLine("SELECT * FROM [" & TABLO() & "]")
            Dim DT As New DataTable
            Dim CNN As New OdbcConnection(VTCNN())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            ' Fill opens and closes the connection itself, so the Close below finds it already
            ' closed.
            da.Fill(DT)
            CNN.Close()
            DataGridView1.DataSource = DT
        Catch ex As Exception
            ' Each failed listing shows its own box, so with a missing DSN every call, including
            ' the one inside TEMİZLE, raises another message.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub

    ''' <summary>
    ''' Lists rows whose TC NO, AD or SOYAD starts with the text in TextBox7. The same pattern is
    ''' bound to all three markers; typing Ka binds Ka% three times and returns any row where one of
    ''' the three columns begins with Ka.
    ''' </summary>
    Private Sub KAYIT_ARAMA() ' KAYITLARI SEÇEREK LİSTELEMEK
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("select * from [" & TABLO() & "] where")
        ' LIKE treats % and _ typed by the user as wildcards, since the text is not escaped; with
        ' an empty box the pattern is just %, which matches every row because TC NO is never NULL.
        SQL.AppendLine("[TC NO] like ?")
        SQL.AppendLine(" OR [AD] like ?")
        SQL.AppendLine(" OR [SOYAD] like ?")
        Try
            Dim DT As New DataTable
            Dim CNN As New OdbcConnection(VTCNN())
            Dim cmd As New OdbcCommand(SQL.ToString, CNN)
            ' Three separate parameters are needed even though the values are equal, because each
            ' ? marker takes the next parameter by position.
            cmd.Parameters.AddWithValue("TCNO", TextBox7.Text & "%")
            cmd.Parameters.AddWithValue("AD", TextBox7.Text & "%")
            cmd.Parameters.AddWithValue("SOYAD", TextBox7.Text & "%")
            Dim da As New Odbc.OdbcDataAdapter(cmd)
            da.Fill(DT)
            CNN.Close()
            DataGridView1.DataSource = DT

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the current grid row into TextBox1 to TextBox6 so it can be updated or deleted. Cells
    ''' are found by column name, so these names must match the table's columns as loaded by SELECT
    ''' *, with EMAİL spelled with the dotted capital İ. NULL cells become empty text through
    ''' ToString.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        'GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA ÇAĞIRMAK
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' CurrentRow rather than the clicked row index is read, so a double-click on a column
        ' header copies whichever row is current.
        TextBox1.Text = DataGridView1.CurrentRow.Cells("TC NO").Value.ToString
        TextBox2.Text = DataGridView1.CurrentRow.Cells("AD").Value.ToString
        TextBox3.Text = DataGridView1.CurrentRow.Cells("SOYAD").Value.ToString
        TextBox4.Text = DataGridView1.CurrentRow.Cells("ADRES").Value.ToString
        TextBox5.Text = DataGridView1.CurrentRow.Cells("TELEFON").Value.ToString
        TextBox6.Text = DataGridView1.CurrentRow.Cells("EMAİL").Value.ToString
    End Sub
    ''' <summary>
    ''' Creates a database named by VT() on this computer's SQL Server through SqlClient, not
    ''' through the ODBC DSN. Server is set to the machine name with Windows integrated security,
    ''' which reaches the default instance under the current Windows account, and no database is
    ''' named, so the login's default database is current when CREATE DATABASE runs.
    ''' </summary>
    Sub KAYIT_VERİ_TABANI_OLUŞTURMA()
        ' CNN starts as an empty connection so the Finally below has an object to dispose even if
        ' an exception comes before the real connection is assigned.
        Dim CNN As New SqlConnection, CM As New SqlCommand
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine(VT())
        SB.AppendLine("  ADLI VERİ TABANI ")
        SB.AppendLine("SQL Server 2014 Management Studio")
        SB.AppendLine("   ORTAMINDA OLUŞTURULACAKTIR ")
        ' Answering No leaves before any connection is made.
        If MsgBox(SB.ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "UYARI") <> MsgBoxResult.Yes Then Exit Sub

        Try
            Dim SQL As New System.Text.StringBuilder
            ' The name is bracket-quoted and each ] is doubled, so a name such as a]b becomes
            ' [a]]b] and cannot end the identifier early; spaces in the name are allowed this way.
            SQL.AppendLine("CREATE DATABASE [" & VT().Replace("]", "]]") & "];")
            CNN = New SqlConnection("Server=" & My.Computer.Name & "; Integrated Security = true")
            CM = New SqlCommand(SQL.ToString, CNN)
            ' If the database already exists, or the account may not create databases, the server
            ' raises an error and the Catch shows it.
            CNN.Open()
            CM.ExecuteNonQuery()
            CNN.Close()
            MsgBox(VT() & " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Runs on success and failure alike, releasing the connection.
            CNN.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Button1 is the red database button captioned in Form1_Load.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        KAYIT_VERİ_TABANI_OLUŞTURMA()
    End Sub

    ''' <summary>
    ''' Opens the ODBC administrator, where the DSN named by VT() must exist for the record
    ''' operations to connect.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' On 64-bit Windows a 32-bit build of this program is redirected from system32 to SysWOW64
        ' for this path and so opens the 32-bit administrator.
        Process.Start("C:\Windows\system32\odbcad32.exe")
    End Sub
    ''' <summary>
    ''' The listing runs even when table creation was declined or failed, so the grid ends with the
    ''' current table or the listing's error.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        KAYIT_TABLOSU_EKLEME()
        KAYITLAR_TÜMÜNÜ_LİSTELE()
    End Sub
    ''' <summary>
    ''' Despite its name this handles Button5, captioned EKLE, and runs the insert.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button5.Click
        KAYIT_EKLEME()
    End Sub
    ''' <summary>
    ''' Handles Button6, captioned GÜNCELLE, and runs the update.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button6.Click
        KAYIT_GÜNCELLEME()
    End Sub

    ''' <summary>
    ''' Handles Button7, captioned SİL. The full listing replaces the empty table KAYIT_SİLME leaves
    ''' in the grid and also runs when the deletion is declined.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button7.Click
        KAYIT_SİLME()
        KAYITLAR_TÜMÜNÜ_LİSTELE()
    End Sub
    ''' <summary>
    ''' Handles Button8, captioned GÖZAT, and hands the program's startup folder to Process.Start.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button8.Click
        'PROGRAM DİZİNİNE GÖZ ATMA
        Process.Start(Application.StartupPath)

    End Sub
    ''' <summary>
    ''' Handles Button4, captioned SQL SERVER 2014, and starts Management Studio from a fixed
    ''' install path; a machine with it installed elsewhere needs this path changed.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Process.Start("C:\Program Files (x86)\Microsoft SQL Server\120\Tools\Binn\ManagementStudio\Ssms.exe")
    End Sub

    ''' <summary>
    ''' Runs a search on every change of TextBox7, so each keystroke is one query, and clearing the
    ''' box lists all rows again through the % pattern.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        KAYIT_ARAMA()
    End Sub

    ''' <summary>
    ''' The search runs only when Enter is pressed, so it uses the whole database name typed into
    ''' TextBox8 through VT().
    ''' </summary>
    Private Sub TextBox8_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox8.KeyDown
        ' Every key but Enter returns at once, so typing a database name does not query on each
        ' keystroke.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' KAYIT_ARAMA still takes its pattern from TextBox7; only the connection follows the new
        ' name, so Enter shows the current search against the database just typed.
        KAYIT_ARAMA()
    End Sub

    ''' <summary>
    ''' Assembles an RTF document holding a colored Visual Basic source listing and hands it to
    ''' KODGÖSTER_KOPYALANIR's RichTextBox. Each AppendLine adds one line of RTF; RTF ignores the
    ''' line breaks AppendLine adds, and \par marks each visible line break.
    ''' </summary>
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        Dim SB As New System.Text.StringBuilder
        ' Opens the outer RTF group and declares three fonts, chosen later by \f0, \f1 and \f2;
        ' the group stays open until the lone closing brace at the end.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat{\fonttbl{\f0\fnil\fcharset162 Arial;}{\f1\fnil\fcharset238 Arial;}{\f2\fnil\fcharset0 Arial;}}")
        ' Color table: \cf1 to \cf4 pick its entries in order and \cf0 returns to the default text
        ' color, which is how comments, keywords, strings and brackets get their colors below.
        SB.AppendLine("{\colortbl ;\red0\green128\blue0;\red0\green0\blue255;\red255\green0\blue255;\red255\green0\blue0;}")
        SB.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        SB.AppendLine("\pard\cf1\f0\fs29\lang1055 REM \cf0 SQL SERVER VER\f1\u304?TABANINA ODBC \u304?LE ER\u304?\'aa\u304?M\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf1 REM {\cf0{\field{\*\fldinst{HYPERLINK file:C:\\\\Windows\\\\system32\\\\odbcad32.exe }}{\fldrslt{file:C:\\Windows\\system32\\odbcad32.exe\ul0\cf0}}}}\f1\fs29  \f2\lang1033\'c7ALI\f1\'aaTIRILIR\par")
        SB.AppendLine("REM OBDC DRIVER 17 FOR SQL SERVER KULLANILMALIDIR\par")
        SB.AppendLine("REM ODBC VER\u304? KAYNAKLARI (64BIT)>>>SYSTEMDNS>>>DB_fabrika\par")
        SB.AppendLine("REM \cf3 ""DB_fabrika""\cf1  ADLI VER\u304? TABANI TANIMI YAPILIR\par")
        SB.AppendLine("\cf0\par")
        ' From here each line of the listing is one RTF paragraph ending in \par.
        SB.AppendLine("Imports System.Data.Odbc\par")
        SB.AppendLine("Imports System.Data.SqlClient\par")
        SB.AppendLine("\cf2 Public Class\cf0  VT_ODBC_SQLSERVER\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Function\cf0  VT\cf4 ()\cf2  As\cf0  String\par")
        ' Inside a VB string a doubled quote stands for one quote character, so """" here puts two
        ' quote characters into the RTF text.
        SB.AppendLine("  \cf2 If\cf0  TextBox8.Text <> \cf3 """"\cf0  \cf2 Then\cf0  Return TextBox8.Text\par")
        SB.AppendLine("  Return \cf3 ""DB_fabrika""\cf0\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Function\cf0  VTCNN\cf4 ()\cf2  As\cf0  String\par")
        SB.AppendLine("  \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.AppendLine\cf4 (\cf3 ""DSN=""\cf0  & VT\cf4 ()\cf0  & \cf3 "";""\cf4 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf4 (\cf3 ""UID ='appuser';""\cf1 )\par")
        SB.AppendLine("\cf0   SB.AppendLine\cf4 (\cf3 ""PWD ='YOUR_PASSWORD';""\cf1 )\par")
        SB.AppendLine("\cf0   Clipboard.SetText\cf4 (\cf0 SB.ToString\cf4 )\cf0\par")
        SB.AppendLine("  Return SB.ToString\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Function\cf0  TABLO\cf4 ()\cf2  As\cf0  String\par")
        SB.AppendLine("  Return \cf3 ""PERSONEL""\cf0\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Function\cf0  PRIMARY\cf4 ()\cf2  As\cf0  String\par")
        SB.AppendLine("  Return \cf3 ""TC NO""\cf0\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Form1_Load\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  MyBase.Load\par")
        SB.AppendLine("  \cf1 REM UYGULAMA BA\'aaLATILDI\u286?INDA BURADAK\u304? KODLAR OTOMAT\u304?K \f2\'c7ALI\f1\'aaIR...\par")
        SB.AppendLine("\cf0   \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  Me.WindowState = FormWindowState.Maximized\par")
        SB.AppendLine("  DataGridView1.Width = Me.Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  DataGridView1.Height = Me.Height - DataGridView1.Top - 50\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = False\par")
        SB.AppendLine("  Label1.Text = \cf3 ""TC NO""\cf0\par")
        SB.AppendLine("  Label2.Text = \cf3 ""AD""\cf0\par")
        SB.AppendLine("  Label3.Text = \cf3 ""SOYAD""\cf0\par")
        SB.AppendLine("  Label4.Text = \cf3 ""ADRES""\cf0\par")
        SB.AppendLine("  Label5.Text = \cf3 ""TELEFON""\cf0\par")
        SB.AppendLine("  Label6.Text = \cf3 ""EMA\u304?L""\cf0\par")
        SB.AppendLine("  Label7.Text = \cf3 ""ARAMA""\cf0\par")
        SB.AppendLine("  Label8.Text = \cf3 ""VER\u304? TABANIN HAZIRLANMASI""\cf0\par")
        SB.AppendLine("  TextBox1.Text = \cf3 """"\cf0\par")
        SB.AppendLine("  TextBox2.Text = \cf3 """"\cf0\par")
        SB.AppendLine("  TextBox3.Text = \cf3 """"\cf0\par")
        SB.AppendLine("  TextBox4.Text = \cf3 """"\cf0\par")
        SB.AppendLine("  TextBox5.Text = \cf3 """"\cf0\par")
        SB.AppendLine("  TextBox6.Text = \cf3 """"\cf0\par")
        SB.AppendLine("  TextBox7.Text = \cf3 """"\cf0\par")
        SB.AppendLine("  TextBox8.Text = \cf3 ""DB_fabrika""\cf0\par")
        SB.AppendLine("  Button1.Text = \cf3 ""VER\u304? TABANI OLU\'aaTUR""\cf0\par")
        SB.AppendLine("  Button1.ForeColor = Color.Red\par")
        SB.AppendLine("  Button2.Text = \cf3 ""ODBC(X64-payla\'ba\u305?m)""\cf0\par")
        SB.AppendLine("  Button3.Text = \cf3 ""Tablo ekle""\cf0  & \cf3 "" (""\cf0  & TABLO\cf4 ()\cf0  & \cf3 "")""\cf0\par")
        SB.AppendLine("  Button4.Text = \cf3 ""SQL SERVER 2014""\cf0\par")
        SB.AppendLine("  Button5.Text = \cf3 ""EKLE""\cf0\par")
        SB.AppendLine("  Button6.Text = \cf3 ""G\f2\'dcNCELLE""\cf0\par")
        SB.AppendLine("  Button7.Text = \cf3 ""S\f1\u304?L""\cf0\par")
        SB.AppendLine("  Button8.Text = \cf3 ""G\f2\'d6ZAT""\cf0\par")
        SB.AppendLine("  Me.Text = \cf3 ""ODBC>>>""\cf0  & \cf3 ""DSN=""\cf0  & VT\cf4 ()\cf0  & \cf3 "">>>""\cf0  & TABLO\cf4 ()\cf0\par")
        SB.AppendLine("  KAYITLAR_T\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  TEM\u304?ZLE\cf4 ()\cf0\par")
        SB.AppendLine("  \cf1 REM MET\u304?N KUTULARINI TEM\u304?ZLEMEK\par")
        SB.AppendLine("\cf0   TextBox1.Clear\cf4 ()\cf0\par")
        SB.AppendLine("  TextBox2.Clear\cf4 ()\cf0\par")
        SB.AppendLine("  TextBox3.Clear\cf4 ()\cf0\par")
        SB.AppendLine("  TextBox4.Clear\cf4 ()\cf0\par")
        SB.AppendLine("  TextBox5.Clear\cf4 ()\cf0\par")
        SB.AppendLine("  TextBox6.Clear\cf4 ()\cf0\par")
        SB.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_EKLEME\cf4 ()\cf0\par")
        SB.AppendLine("  \cf1 REM KAYIT EKLEME\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""insert into [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""]([TC NO],[AD],[SOYAD],[ADRES],[TELEFON],[EMA\u304?L]) values""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""(""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox1.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox2.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox3.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox4.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox5.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""'""\cf1  & TextBox6.Text & \cf3 ""'""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 "")""\cf4 )\cf0\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf0 VTCNN\cf4 ())\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        SB.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        SB.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("   KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf3 ""Kay\u305?t ba\'baar\u305? ile eklenmi\'batir...""\cf0 , MsgBoxStyle.Information, \cf3 ""B\u304?LG\u304?""\cf4 )\cf0\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf3 ""Kay\u305?t eklenemedi""\cf0  & vbCrLf & ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_G\f2\'dcNCELLEME\cf4 ()\cf0\par")
        SB.AppendLine("  \cf1 REM KAYIT G\'dcNCELLEME\par")
        SB.AppendLine("\cf0   \cf2 If\cf0  TextBox1.Text = \cf3 """"\cf0  \cf2 Then\cf0\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf3 ""KAYIT SE\'c7\f1\u304?M\u304? YAPILMADI...""\cf4 )\cf0\par")
        SB.AppendLine("   Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""update [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""] set ""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[TC NO]=""\cf0  & \cf3 ""'""\cf1  & TextBox1.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[AD]=""\cf0  & \cf3 ""'""\cf1  & TextBox2.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[SOYAD]=""\cf0  & \cf3 ""'""\cf1  & TextBox3.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[ADRES]=""\cf0  & \cf3 ""'""\cf1  & TextBox4.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[TELEFON]=""\cf0  & \cf3 ""'""\cf1  & TextBox5.Text & \cf3 ""'""\cf1  & \cf3 "",""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 ""[EMA\u304?L]=""\cf0  & \cf3 ""'""\cf1  & TextBox6.Text & \cf3 ""'""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 "" where ""\cf0  & \cf3 ""[""\cf0  & PRIMARY\cf4 ()\cf0  & \cf3 ""] = '""\cf1  & TextBox1.Text & \cf3 ""'""\cf1 )\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf0 VTCNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        SB.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        SB.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("   KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf3 ""Kay\u305?t g\f2\'fcncellendi""\cf0 , MsgBoxStyle.Information, \cf3 ""Kay\f1\u305?t""\cf4 )\cf0\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_TABLOSU_EKLEME\cf4 ()\cf0\par")
        SB.AppendLine("  \cf1 REM KAYIT G\f2\'dcNCELLEME\par")
        SB.AppendLine("\cf0   \cf2 If\cf0  \cf2 MsgBox\cf4 (\cf0 TABLO\cf4 ()\cf0  & vbCrLf & \cf3 ""  ADLI TABLO EKLENECEKT\f1\u304?R?""\cf0 , MsgBoxStyle.YesNo\cf4 )\cf0  <> MsgBoxResult.Yes \cf2 Then\cf0\par")
        SB.AppendLine("   Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""CREATE TABLE [PERSONEL](""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[TC NO] [varchar](64) NOT NULL PRIMARY KEY,""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[AD] [varchar](64) NULL,""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[SOYAD] [varchar](64) NULL,""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[ADRES] [varchar](64) NULL,""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[TELEFON] [varchar](64) NULL,""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[EMA\u304?L] [varchar](64) NULL""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 "")""\cf4 )\cf0\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf0 VTCNN\cf4 ())\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        SB.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        SB.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf0 TABLO\cf4 ()\cf0  & \cf3 "" BA\'aaARI \u304?LE OLU\'aaTURULDU""\cf4 )\cf0\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_S\u304?LME\cf4 ()\cf0\par")
        SB.AppendLine("  \cf1 REM KAYIT S\u304?LME\par")
        SB.AppendLine("\cf0   \cf2 If\cf0  \cf2 MsgBox\cf4 (\cf0 TextBox1.Text & \cf3 "" NOLU KAYIT S\u304?L\u304?NECEKT\u304?R!!!""\cf0 , MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, \cf3 ""UYARI""\cf4 )\cf0  <> MsgBoxResult.Yes \cf2 Then\cf0\par")
        SB.AppendLine("   Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""delete from [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""]""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.Append\cf4 (\cf3 ""  where [""\cf0  & PRIMARY\cf4 ()\cf0  & \cf3 ""]=""\cf0  & \cf3 ""'""\cf1  & TextBox1.Text & \cf3 ""'""\cf1 )\par")
        SB.AppendLine("\cf0   Clipboard.SetText\cf4 (\cf0 SQL.ToString\cf4 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        SB.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf0 VTCNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        SB.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        SB.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Sub\cf0  KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        SB.AppendLine("  \cf1 REM T\f2\'dcM KAYITLARI L\f1\u304?STELEME\par")
        SB.AppendLine("\cf0   Try\par")
        SB.AppendLine("   \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("   SQL.AppendLine\cf4 (\cf3 ""SELECT * FROM [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""]""\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        SB.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf0 VTCNN\cf4 ())\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        SB.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        SB.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_ARAMA\cf4 ()\cf0\par")
        SB.AppendLine("  \cf1 REM KAYITLARI SE\f2\'c7EREK L\f1\u304?STELEMEK\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""select * from [""\cf0  & TABLO\cf4 ()\cf0  & \cf3 ""] where""\cf4 )\cf0\par")
        SB.AppendLine("  SQL.AppendLine\cf4 (\cf3 ""[TC NO] like '""\cf1  & TextBox7.Text & \cf3 ""%'""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 "" OR [AD] like '""\cf1  & TextBox7.Text & \cf3 ""%'""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.AppendLine\cf4 (\cf3 "" OR [SOYAD] like '""\cf1  & TextBox7.Text & \cf3 ""%'""\cf1 )\par")
        SB.AppendLine("\cf0   Try\par")
        SB.AppendLine("   \cf2 Dim\cf0  DT As \cf2 New\cf0  DataTable\par")
        SB.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  OdbcConnection\cf4 (\cf0 VTCNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  cmd As \cf2 New\cf0  OdbcCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  da As \cf2 New\cf0  Odbc.OdbcDataAdapter\cf4 (\cf0 cmd\cf4 )\cf0\par")
        SB.AppendLine("   da.Fill\cf4 (\cf0 DT\cf4 )\cf0\par")
        SB.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  DataGridView1_CellDoubleClick\cf4 (\cf0 sender As \cf2 Object\cf0 , e As DataGridViewCellEventArgs\cf4 )\cf0  \cf2 Handles\cf0  DataGridView1.CellDoubleClick\par")
        SB.AppendLine("  \cf1 REM G\f2\'dcNCELLEME AMACIYLA SATIR VER\f1\u304?LER\u304?N\u304? MET\u304?N KUTULARINA \f2\'c7A\f1\u286?IRMAK\par")
        SB.AppendLine("\cf0   TextBox1.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""TC NO""\cf4 )\cf0 .Value.ToString\par")
        SB.AppendLine("  TextBox2.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""AD""\cf4 )\cf0 .Value.ToString\par")
        SB.AppendLine("  TextBox3.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""SOYAD""\cf4 )\cf0 .Value.ToString\par")
        SB.AppendLine("  TextBox4.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""ADRES""\cf4 )\cf0 .Value.ToString\par")
        SB.AppendLine("  TextBox5.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""TELEFON""\cf4 )\cf0 .Value.ToString\par")
        SB.AppendLine("  TextBox6.Text = DataGridView1.CurrentRow.Cells\cf4 (\cf3 ""EMA\u304?L""\cf4 )\cf0 .Value.ToString\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Sub\cf0  KAYIT_VER\u304?_TABANI_OLU\'aaTURMA\cf4 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  CNN As \cf2 New\cf0  SqlConnection, CM As \cf2 New\cf0  SqlCommand\par")
        SB.AppendLine("  \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.AppendLine\cf4 (\cf0 VT\cf4 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf4 (\cf3 ""  ADLI VER\u304? TABANI ""\cf4 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf4 (\cf3 ""SQL Server 2014 Management Studio""\cf4 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf4 (\cf3 ""   ORTAMINDA OLU\'aaTURULACAKTIR ""\cf4 )\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  \cf2 MsgBox\cf4 (\cf0 SB.ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, \cf3 ""UYARI""\cf4 )\cf0  <> MsgBoxResult.Yes \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("   SQL.AppendLine\cf4 (\cf3 ""CREATE DATABASE ""\cf0  & VT\cf4 ()\cf0  & \cf3 "";""\cf4 )\cf0\par")
        SB.AppendLine("   CNN = \cf2 New\cf0  SqlConnection\cf4 (\cf3 ""Server=""\cf0  & My.Computer.Name & \cf3 ""; Integrated Security = true""\cf4 )\cf0\par")
        SB.AppendLine("   CM = \cf2 New\cf0  SqlCommand\cf4 (\cf0 SQL.ToString, CNN\cf4 )\cf0\par")
        SB.AppendLine("   CNN.Open\cf4 ()\cf0\par")
        SB.AppendLine("   CM.ExecuteNonQuery\cf4 ()\cf0\par")
        SB.AppendLine("   CNN.Close\cf4 ()\cf0\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf0 VT\cf4 ()\cf0  & \cf3 "" VER\u304? TABANI BA\'aaARIYLA OLU\'aaTURULDU...""\cf0 , MsgBoxStyle.Information\cf4 )\cf0\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf4 (\cf0 ex.Message, MsgBoxStyle.Critical\cf4 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button1_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button1.Click\par")
        SB.AppendLine("  KAYIT_VER\u304?_TABANI_OLU\'aaTURMA\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button2_Click_1\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button2.Click\par")
        SB.AppendLine("  Process.Start\cf4 (\cf3 ""C:\\Windows\\system32\\odbcad32.exe""\cf0 , MaximizeBox\cf4 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button3_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button3.Click\par")
        SB.AppendLine("  KAYIT_TABLOSU_EKLEME\cf4 ()\cf0\par")
        SB.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button4_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button5.Click\par")
        SB.AppendLine("  KAYIT_EKLEME\cf4 ()\cf0\par")
        SB.AppendLine("  TEM\u304?ZLE\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button5_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button6.Click\par")
        SB.AppendLine("  KAYIT_G\f2\'dcNCELLEME\cf4 ()\cf0\par")
        SB.AppendLine("  TEM\f1\u304?ZLE\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button6_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button7.Click\par")
        SB.AppendLine("  KAYIT_S\u304?LME\cf4 ()\cf0\par")
        SB.AppendLine("  KAYITLAR_T\f2\'dcM\'dcN\'dc_L\f1\u304?STELE\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button7_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button8.Click\par")
        SB.AppendLine("  \cf1 REM PROGRAM D\u304?Z\u304?N\u304?NE G\f2\'d6Z ATMA\par")
        SB.AppendLine("\cf0   Process.Start\cf4 (\cf0 Application.StartupPath, MaximizeBox\cf4 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button9_Click\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  Button4.Click\par")
        SB.AppendLine("  Process.Start\cf4 (\cf3 ""C:\\Program Files (x86)\\Microsoft SQL Server\\120\\Tools\\Binn\\ManagementStudio\\Ssms.exe""\cf0 , MaximizeBox\cf4 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  TextBox7_TextChanged\cf4 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf4 )\cf0  \cf2 Handles\cf0  TextBox7.TextChanged\par")
        SB.AppendLine("  KAYIT_ARAMA\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  TextBox8_KeyDown\cf4 (\cf0 sender As \cf2 Object\cf0 , e As KeyEventArgs\cf4 )\cf0  \cf2 Handles\cf0  TextBox8.KeyDown\par")
        SB.AppendLine("  KAYIT_ARAMA\cf4 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf2 End Class\cf0\par")
        SB.AppendLine("\f0\lang1055\par")
        ' Closes the group opened in the header line; assigning malformed RTF to the Rtf property
        ' raises an ArgumentException, so braces added to any line above must stay balanced.
        SB.AppendLine("}")
        SB.AppendLine("")

        ' Assigning Rtf parses the text into formatted content, replacing whatever the box showed
        ' from an earlier click.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = SB.ToString
        ' 1.1 shows the text at 110 percent.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.1
        ' Suggests the form's name plus .DOC as the save name, for example VT_ODBC_SQLSERVER.DOC
        ' when the form keeps its class name.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' Passes this form's name to the viewer.
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name

        ' Show returns at once, so this form stays usable while the listing is open.
        KODGÖSTER_KOPYALANIR.Show()

    End Sub

End Class
