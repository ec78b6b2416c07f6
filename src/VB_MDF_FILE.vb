Imports System.Data.SqlClient
''' <summary>
''' A Windows Forms form that keeps records of six text columns in one table of a LocalDB database
''' file stored beside the executable. On a fresh install the buttons must be used in order: Button1
''' creates the .MDF file, Button2 creates the table, and only then can Button3 to Button5 add,
''' update and delete rows, each followed by a reload of the grid. Double-clicking a grid row copies
''' it into TextBox1 to TextBox6, which the write methods read back, and typing in TextBox8 filters
''' the grid.
''' </summary>
Public Class VB_MDF_FILE
    ''' <summary>
    ''' This name is the base of the .MDF file name in VT(), the database and logical file name in
    ''' VERİ_TABANI_OLUŞTUR and the text of the window title and Button1, so one change here moves
    ''' all of them together.
    ''' </summary>
    Function DATABASE_NAME() As String
        Return "FABRİKA"
    End Function
    ''' <summary>
    ''' Every statement gets the table name from here except KAYIT_GÜNCELLE, which writes
    ''' [ELEMANLAR] literally, so both places must be changed together.
    ''' </summary>
    Function TABLO() As String
        Return "ELEMANLAR"
    End Function
    ''' <summary>
    ''' Builds the connection string used by every read and write. AttachDbFilename joins the
    ''' startup folder, DATABASE_NAME() and ".MDF", giving "&lt;startup folder&gt;\FABRİKA.MDF" with
    ''' the names above. That file must already exist, which is why VERİ_TABANI_OLUŞTUR connects
    ''' with its own string that has no AttachDbFilename.
    ''' </summary>
    Function VT() As String
        Dim SB As New System.Text.StringBuilder
        SB.Append("Data Source=(LocalDB)\MSSQLLocalDB;")
        SB.Append("AttachDbFilename=" & Application.StartupPath & "\" & DATABASE_NAME() & ".MDF" & ";")
        ' Connect Timeout is in seconds, so a LocalDB instance that cannot be reached makes Open
        ' fail after about 5 seconds, and the calling method's Catch shows the message.
        SB.AppendLine("Integrated Security=True;Connect Timeout=5")
        Return SB.ToString
    End Function
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With On Error Resume Next, any statement in this handler that fails is skipped and the
        ' next one runs, so one layout error does not stop the labels, buttons and first load from
        ' being set up.
        On Error Resume Next
        REM YAZILIM BAŞLATILDIĞINDA Form1_Load OTOMATİK ÇALIŞTIRILIR
        Me.Text = "MSSQL VERİ TABANI UYGULAMASI" & " (" & DATABASE_NAME() & ".MDF" & ">>>" & TABLO() & ")"
        ' The window is maximized before the grid is sized from the form's width and height,
        ' leaving a 50-pixel margin to the right and bottom of the grid's current left and top.
        Me.WindowState = FormWindowState.Maximized
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Hides the blank new-row line, so rows can only be added through Button3, and a
        ' double-click never lands on an empty placeholder row.
        DataGridView1.AllowUserToAddRows = False

        Label1.Text = "AD SOYAD"
        Label2.Text = "ŞEHİR"
        Label3.Text = "TELEFON"
        Label4.Text = "YAŞ"
        Label5.Text = "MAAŞ"
        Label6.Text = "GİRİŞ"
        ' Label1 to Label6 carry the six column names in the table's column order, Label7 is
        ' cleared, and Label8 labels the search box.
        Label7.Text = ""
        Label8.Text = "ARAMA"
        Button1.Text = DATABASE_NAME() & ".MDF" & vbCrLf & " VERİ TABANI OLUŞTUR"
        Button2.Text = TABLO() & vbCrLf & " TABLOSUNU KAYDET "
        Button3.Text = "EKLE"
        Button4.Text = "GÜNCELLE"
        Button5.Text = "SİL"
        Button6.Text = "GÖZAT"
        ' This is the first load of the grid. On a first run, before Button1 and Button2 have been
        ' used, the file or table is missing, so KAYITLARI_GÖSTER_TÜMÜ catches the error and shows
        ' its message instead of rows.
        KAYITLARI_GÖSTER_TÜMÜ()
    End Sub
    ''' <summary>
    ''' Reloads every row of the table by binding a new DataTable, which replaces whatever the grid
    ''' showed, search results included. It is declared with no return type, so it returns Object,
    ''' and no caller uses the empty string it returns.
    ''' </summary>
    Function KAYITLARI_GÖSTER_TÜMÜ()
        Dim SQL As String = "Select * from " & TABLO()
        Try
            Dim cnn As New SqlConnection
            cnn.ConnectionString = VT()
            cnn.Open()
            Dim DT As New DataTable
            ' The adapter gets the connection string from VT rather than cnn, so Fill opens and
            ' closes a connection of its own for this query.
            Dim DA As New SqlDataAdapter(SQL, VT)
            DA.Fill(DT)
            ' Binding a fresh DataTable names the grid's columns after the table's columns, and
            ' the double-click handler looks cells up by those names.
            DataGridView1.DataSource = DT
            cnn.Close()
            cnn = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Runs one SQL text and binds whatever result set it returns to the grid. TABLO_EKLE passes
    ''' CREATE TABLE here: Fill executes the statement but gets no result set, so the grid is left
    ''' bound to an empty table until the caller reloads.
    ''' </summary>
    Function SQL_ÇALIŞTIR(Optional SQL As String = "")
        ' With no argument or an empty string, it falls back to selecting every row, so
        ' SQL_ÇALIŞTIR() shows the same rows as KAYITLARI_GÖSTER_TÜMÜ.
        If SQL = "" Then SQL = "Select * from " & TABLO()
        Try
            Dim CNN As New SqlConnection
            CNN.ConnectionString = VT()
            CNN.Open()
            Dim DT As New DataTable
            Dim DA As New SqlDataAdapter(SQL, VT)
            DA.Fill(DT)
            DataGridView1.DataSource = DT
            CNN.Close()
            CNN = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Follows the same flow as SQL_ÇALIŞTIR, except that the adapter uses the opened CNN and its
    ''' SelectCommand carries the given parameters, so text from the boxes reaches the server as
    ''' values rather than as part of the SQL text. INSERT, UPDATE and DELETE also go through Fill
    ''' here, which leaves the grid bound to an empty table, and each caller then calls
    ''' KAYITLARI_GÖSTER_TÜMÜ to show the rows again.
    ''' </summary>
    Private Function SQL_PARAMETRELİ_ÇALIŞTIR(SQL As String, ParamArray PARAMETRELER() As SqlParameter)
        Try
            Dim CNN As New SqlConnection
            CNN.ConnectionString = VT()
            CNN.Open()
            Dim DT As New DataTable
            Dim DA As New SqlDataAdapter(SQL, CNN)
            ' Each parameter name must match a placeholder in the SQL exactly, such as @SEHIR. An
            ' SqlParameter object can belong to only one collection at a time, so every caller
            ' builds new parameter objects on each call.
            DA.SelectCommand.Parameters.AddRange(PARAMETRELER)
            ' CNN is already open, so Fill leaves it open, and the explicit Close below ends it.
            DA.Fill(DT)
            DataGridView1.DataSource = DT
            CNN.Close()
            CNN = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Creates the database file. It first drops any database registered under DATABASE_NAME() on
    ''' the LocalDB instance, together with its tables and rows, and then creates a new one whose
    ''' primary data file is written to the startup folder. Clicking Button1 again therefore starts
    ''' over with an empty database, and Button2 must be run again before any records can be stored.
    ''' </summary>
    Private Sub VERİ_TABANI_OLUŞTUR()
        REM MDF UZANTILI VERİ TABANI OLUŞTURMA
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("drop DATABASE If EXISTS " & DATABASE_NAME())
        SQL.AppendLine("CREATE DATABASE " & DATABASE_NAME() & " On PRIMARY ")
        SQL.AppendLine("(NAME = " & DATABASE_NAME() & ",")
        ' This path must point at the same file that VT() attaches. The extension is lower case
        ' here and upper case in VT, and both name the same file on the normally case-insensitive
        ' Windows file system.
        SQL.AppendLine("FILENAME = '" & Application.StartupPath & "\" & DATABASE_NAME() & ".mdf')")

        Try
            ' Connects to the instance itself, without AttachDbFilename, because the file does not
            ' exist yet.
            Dim CNN As New SqlConnection("Data Source=(LocalDB)\mssqllocaldb;Integrated Security=True")
            Dim CM As New SqlCommand(SQL.ToString, CNN)
            CNN.Open()
            ' The appended lines run as one batch in order, DROP first and then CREATE, so if
            ' CREATE fails the old database has already been dropped.
            CM.ExecuteNonQuery()
            CNN.Close()
            MsgBox(DATABASE_NAME() & ".mdf" & vbCrLf & "   OLUŞTURULDU...", MsgBoxStyle.Information)
            ' Opens the startup folder in the shell so the new file can be seen. This is reached
            ' only when the batch succeeds.
            Process.Start(Application.StartupPath)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds CREATE TABLE with six nullable varchar(64) columns, so ages and salaries are stored
    ''' and compared as text; '9' sorts after '10', for example. It must run after Button1 and only
    ''' once, because a second run fails on the existing table and SQL_ÇALIŞTIR shows the server's
    ''' message.
    ''' </summary>
    Private Sub TABLO_EKLE()
        Dim SB As New System.Text.StringBuilder
        ' These bracketed names, with their spaces and non-ASCII letters, are the exact names used
        ' later in INSERT, UPDATE, the search and the grid cell lookups, so renaming a column here
        ' means renaming it in all of those places.
        SB.AppendLine("CREATE TABLE [" & TABLO() & "](")
        SB.AppendLine("[AD SOYAD] [varchar](64) NULL,")
        SB.AppendLine("[ŞEHİR] [varchar](64) NULL,")
        SB.AppendLine("[TELEFON] [varchar](64) NULL,")
        SB.AppendLine("[YAŞ] [varchar](64) NULL,")
        SB.AppendLine("[MAAŞ] [varchar](64) NULL,")
        SB.AppendLine("[GİRİŞ] [varchar](64) NULL")
        SB.AppendLine(")")
        SQL_ÇALIŞTIR(SB.ToString)
    End Sub
    ''' <summary>
    ''' Inserts one row, with TextBox1 to TextBox6 going to the columns in table order. Values
    ''' travel as parameters, so quotes are stored as typed, and an empty box stores an empty
    ''' string, not NULL. Text longer than 64 characters does not fit varchar(64), so the server
    ''' rejects the insert and the message box shows its error.
    ''' </summary>
    Private Sub KAYIT_EKLE()
        Dim cnn As New SqlConnection
        cnn.ConnectionString = VT()
        Dim sb As New System.Text.StringBuilder
        ' Joining "INSERT INTO" and "[" gives "INSERT INTO[ELEMANLAR]" with no space, which the
        ' server accepts because the bracket delimits the name.
        sb.AppendLine("INSERT INTO" & "[" & TABLO() & "]")
        sb.AppendLine("([AD SOYAD], [ŞEHİR], [TELEFON], [YAŞ], [MAAŞ], [GİRİŞ])")
        sb.AppendLine("VALUES (")
        sb.AppendLine("@ADSOYAD" & ",")
        sb.AppendLine("@SEHIR" & ",")
        sb.AppendLine("@TELEFON" & ",")
        sb.AppendLine("@YAS" & ",")
        sb.AppendLine("@MAAS" & ",")
        sb.AppendLine("@GIRIS")
        sb.AppendLine(")")
        SQL_PARAMETRELİ_ÇALIŞTIR(sb.ToString,
            New SqlParameter("@ADSOYAD", TextBox1.Text),
            New SqlParameter("@SEHIR", TextBox2.Text),
            New SqlParameter("@TELEFON", TextBox3.Text),
            New SqlParameter("@YAS", TextBox4.Text),
            New SqlParameter("@MAAS", TextBox5.Text),
            New SqlParameter("@GIRIS", TextBox6.Text))
        ' Reloads the grid, because the insert left it bound to an empty result.
        KAYITLARI_GÖSTER_TÜMÜ()
    End Sub
    ''' <summary>
    ''' Deletes every row whose AD SOYAD equals the text in TextBox1. If two rows share that name,
    ''' both are removed, and a name with no match deletes nothing and shows no message.
    ''' </summary>
    Sub KAYIT_SİL()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("DELETE From [" & TABLO() & "]")
        sb.AppendLine("Where [AD SOYAD]=@ADSOYAD")
        SQL_PARAMETRELİ_ÇALIŞTIR(sb.ToString, New SqlParameter("@ADSOYAD", TextBox1.Text))
        KAYITLARI_GÖSTER_TÜMÜ()
    End Sub
    Private Sub KAYIT_GÜNCELLE()
        Dim sb As New System.Text.StringBuilder
        ' The table name is written literally here and must match TABLO().
        sb.AppendLine("Update [ELEMANLAR] SET")
        sb.AppendLine("[AD SOYAD]=" & "@ADSOYAD" & ",")
        sb.AppendLine("[ŞEHİR] =" & "@SEHIR" & ",")
        sb.AppendLine("[TELEFON] =" & "@TELEFON" & ",")
        sb.AppendLine("[YAŞ] =" & "@YAS" & ",")
        sb.AppendLine("[MAAŞ] =" & "@MAAS" & ",")
        sb.AppendLine("[GİRİŞ] =" & "@GIRIS")
        sb.AppendLine(" WHERE [AD SOYAD]=" & "@ADSOYAD")
        ' One @ADSOYAD parameter serves both places the name appears in the statement, so it is
        ' added only once.
        SQL_PARAMETRELİ_ÇALIŞTIR(sb.ToString,
            New SqlParameter("@ADSOYAD", TextBox1.Text),
            New SqlParameter("@SEHIR", TextBox2.Text),
            New SqlParameter("@TELEFON", TextBox3.Text),
            New SqlParameter("@YAS", TextBox4.Text),
            New SqlParameter("@MAAS", TextBox5.Text),
            New SqlParameter("@GIRIS", TextBox6.Text))
        KAYITLARI_GÖSTER_TÜMÜ()
    End Sub
    Private Sub KAYIT_ARAMA()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("Select * from " & TABLO())
        sb.AppendLine(" WHERE [AD SOYAD] LIKE " & "@ARAMA + '%'")
        sb.AppendLine(" OR [ŞEHİR] LIKE " & "@ARAMA + '%'")
        ' The grid is not reloaded afterwards, so it keeps showing the filtered rows until a write
        ' or another call to KAYITLARI_GÖSTER_TÜMÜ replaces them.
        SQL_PARAMETRELİ_ÇALIŞTIR(sb.ToString, New SqlParameter("@ARAMA", TextBox8.Text))
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        VERİ_TABANI_OLUŞTUR()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' After CREATE TABLE the grid is bound to an empty result, and this reload shows the new
        ' table with its named columns.
        TABLO_EKLE()
        KAYITLARI_GÖSTER_TÜMÜ()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' KAYIT_EKLE already reloads the grid at its end, so this call runs the same query a
        ' second time. Button4 and Button5 follow the same pattern.
        KAYIT_EKLE()
        KAYITLARI_GÖSTER_TÜMÜ()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        KAYIT_GÜNCELLE()
        KAYITLARI_GÖSTER_TÜMÜ()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        KAYIT_SİL()
        KAYITLARI_GÖSTER_TÜMÜ()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        GÖZAT()
    End Sub
    ''' <summary>
    ''' Opens the startup folder, where the .MDF file lives, in the shell.
    ''' </summary>
    Private Sub GÖZAT()
        Process.Start(Application.StartupPath)
    End Sub
    ''' <summary>
    ''' Copies the current row into TextBox1 to TextBox6 so that Button4 and Button5 act on it.
    ''' Cells are looked up by column name, so the grid must be bound to a result that has these
    ''' columns. A NULL cell holds DBNull, whose ToString gives an empty string, so it becomes an
    ''' empty box, and Trim removes leading and trailing spaces.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' This check covers a grid with no current row, for example an empty table.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TextBox1.Text = Trim(DataGridView1.CurrentRow.Cells("AD SOYAD").Value.ToString)
        TextBox2.Text = Trim(DataGridView1.CurrentRow.Cells("ŞEHİR").Value.ToString)
        TextBox3.Text = Trim(DataGridView1.CurrentRow.Cells("TELEFON").Value.ToString)
        TextBox4.Text = Trim(DataGridView1.CurrentRow.Cells("YAŞ").Value.ToString)
        TextBox5.Text = Trim(DataGridView1.CurrentRow.Cells("MAAŞ").Value.ToString)
        TextBox6.Text = Trim(DataGridView1.CurrentRow.Cells("GİRİŞ").Value.ToString)
    End Sub
    ''' <summary>
    ''' Runs one search query on every change to the text, so each keystroke is a database round
    ''' trip. Clearing the box runs the search with '%' rather than a plain reload.
    ''' </summary>
    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        KAYIT_ARAMA()
    End Sub
    ''' <summary>
    ''' Builds an RTF document from fixed text lines and shows it in RichTextBox1 of
    ''' KODGÖSTER_KOPYALANIR. Nothing in it is read from the database or from the boxes.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click


        Dim KOD As New System.Text.StringBuilder
        ' The whole text must be a single RTF group, opened by "{\rtf1" here and closed by the
        ' final "}" appended below. The font table defines \f0 to \f4, which the later lines
        ' select with \fN.
        KOD.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset162 Cascadia Mono;}{\f3\fnil\fcharset0 Cascadia Mono;}{\f4\fnil\fcharset162 Arial;}}")
        ' The leading ";" makes entry 0 of the color table the automatic color, so \cf1 selects
        ' the first RGB triple listed, \cf6 the sixth, and \cf0 returns to the default.
        KOD.AppendLine("{\colortbl ;\red0\green128\blue0;\red255\green0\blue0;\red0\green0\blue0;\red0\green0\blue255;\red43\green145\blue175;\red163\green21\blue21;}")
        KOD.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        KOD.AppendLine("\pard\cf1\f0\fs19 REM \cf2 VER\f1\u304?TABANI OLU\'aaTURMA ADIMLARI\cf3\par")
        KOD.AppendLine("\cf1 REM VIEW>>>OTHER WINDOWS>>>DATA SOURCE>\cf3\par")
        KOD.AppendLine("\cf1 REM ADD NEW DATASOURCE>>>DATABASE>>>NEXT\cf3\par")
        KOD.AppendLine("\cf1 REM DATASET>>>NEXT>>>NEW CONNECTION>>>Microsoft SQL Server Database File (SqlClient)\cf3\par")
        KOD.AppendLine("\cf1 REM DATABASE FILE NAME(NEW OR EXISTING)>>>\cf2 FABRIKA.MDF\cf1 >>>OK\cf3\par")
        KOD.AppendLine("\cf1 REM FILE DOES NOT EXISTING>>>WOULD YOU LIKE TO CREATE?>>>EVET\cf3\par")
        KOD.AppendLine("\cf1 REM NEXT>>>WOULD YOU LIKE TO COPY TO YOUR PROJECT?>>>EVET\cf3\par")
        KOD.AppendLine("\cf1 REM FABRIKAConnectionString>>>NEXT>>>fabrikaDataSet>>>FINISH\cf3\par")
        KOD.AppendLine("\cf1 REM TABLOSUZ VER\u304? TABANI OLU\'aaTURULDU\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("\cf1 REM \cf2 TABLO OLU\'aaTURMA ADIMLARI\cf3\par")
        KOD.AppendLine("\cf1 REM SERVER EXPLORER>>>FABRIKA.MDF>>>TABLES>>>ADD NEW TABLE\f2 >>>\cf2 ELEMANLAR\cf3\f1\par")
        KOD.AppendLine("\cf1 REM TABLO OLU\'aaTURMA SQL METN\u304? YAPI\'aaTIRILAB\u304?L\u304?R...\cf3\par")
        KOD.AppendLine("\cf1 REM VEYA TABLO YAPISI TASARIM EKRANINDA HAZIRLANIR\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("\cf4 Imports\cf3  System.Data.SqlClient\par")
        KOD.AppendLine("\cf4 Public\cf3  \cf4 Class\cf3  \cf5 VB_MDF_FILE\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Function\cf3  DATABASE_NAME() \cf4 As\cf3  \cf4 String\cf3\par")
        ' Doubled quotes inside a Visual Basic literal produce a single " in the RTF, so the
        ' displayed text shows normal quotation marks.
        KOD.AppendLine("  \cf4 Return\cf3  \cf6 ""FABR\u304?KA""\cf3\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Function\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Function\cf3  TABLO() \cf4 As\cf3  \cf4 String\cf3\par")
        KOD.AppendLine("  \cf4 Return\cf3  \cf6 ""ELEMANLAR""\cf3\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Function\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Function\cf3  VT() \cf4 As\cf3  \cf4 String\cf3\par")
        KOD.AppendLine("  \cf4 Dim\cf3  SB \cf4 As\cf3  \cf4 New\cf3  System.Text.StringBuilder\par")
        ' In RTF "\\" stands for one backslash, because a single backslash would start a control
        ' word.
        KOD.AppendLine("  SB.Append(\cf6 ""Data Source=(LocalDB)\\MSSQLLocalDB;""\cf3 )\par")
        KOD.AppendLine("  SB.Append(\cf6 ""AttachDbFilename=""\cf3  & Application.StartupPath & \cf6 ""\\""\cf3  & DATABASE_NAME() & \cf6 "".MDF""\cf3  & \cf6 "";""\cf3 )\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 ""Integrated Security=True;Connect Timeout=5""\cf3 )\par")
        KOD.AppendLine("  \cf4 Return\cf3  SB.ToString\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Function\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  Form1_Load(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  EventArgs) \cf4 Handles\cf3  \cf4 MyBase\cf3 .Load\par")
        KOD.AppendLine("  \cf4 On\cf3  \cf4 Error\cf3  \cf4 Resume\cf3  \cf4 Next\cf3\par")
        KOD.AppendLine("  \cf1 REM YAZILIM BA\'aaLATILDI\u286?INDA Form1_Load OTOMAT\u304?K \f3\'c7ALI\f1\'aaTIRILIR\cf3\par")
        KOD.AppendLine("  \cf4 Me\cf3 .Text = \cf6 ""MSSQL VER\u304? TABANI UYGULAMASI""\cf3  & \cf6 "" (""\cf3  & DATABASE_NAME() & \cf6 "".MDF""\cf3  & \cf6 "">>>""\cf3  & TABLO() & \cf6 "")""\cf3\par")
        KOD.AppendLine("  \cf4 Me\cf3 .WindowState = FormWindowState.Maximized\par")
        KOD.AppendLine("  DataGridView1.Width = \cf4 Me\cf3 .Width - DataGridView1.Left - 50\par")
        KOD.AppendLine("  DataGridView1.Height = \cf4 Me\cf3 .Height - DataGridView1.Top - 50\par")
        KOD.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        KOD.AppendLine("  DataGridView1.AllowUserToAddRows = \cf4 False\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  Label1.Text = \cf6 ""AD SOYAD""\cf3\par")
        KOD.AppendLine("  Label2.Text = \cf6 ""\'aaEH\u304?R""\cf3\par")
        KOD.AppendLine("  Label3.Text = \cf6 ""TELEFON""\cf3\par")
        KOD.AppendLine("  Label4.Text = \cf6 ""ADRES""\cf3\par")
        KOD.AppendLine("  Label5.Text = \cf6 ""YA\'aa""\cf3\par")
        KOD.AppendLine("  Label6.Text = \cf6 ""MAA\'aa""\cf3\par")
        KOD.AppendLine("  Label7.Text = \cf6 ""G\u304?R\u304?\'aa""\cf3\par")
        KOD.AppendLine("  Label8.Text = \cf6 ""ARAMA""\cf3\par")
        KOD.AppendLine("  Button1.Text = DATABASE_NAME() & \cf6 "".MDF""\cf3  & vbCrLf & \cf6 "" VER\u304? TABANI OLU\'aaTUR""\cf3\par")
        KOD.AppendLine("  Button2.Text = TABLO() & vbCrLf & \cf6 "" TABLOSUNU KAYDET ""\cf3\par")
        KOD.AppendLine("  Button3.Text = \cf6 ""EKLE""\cf3\par")
        KOD.AppendLine("  Button4.Text = \cf6 ""G\f3\'dcNCELLE""\cf3\par")
        KOD.AppendLine("  Button5.Text = \cf6 ""S\f1\u304?L""\cf3\par")
        KOD.AppendLine("  Button6.Text = \cf6 ""G\f3\'d6ZAT""\cf3\par")
        KOD.AppendLine("  KAYITLARI_G\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Function\cf3  KAYITLARI_G\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine("  \cf4 Dim\cf3  SQL \cf4 As\cf3  \cf4 String\cf3  = \cf6 ""Select * from ""\cf3  & TABLO()\par")
        KOD.AppendLine("  \cf4 Try\cf3\par")
        KOD.AppendLine("   \cf4 Dim\cf3  cnn \cf4 As\cf3  \cf4 New\cf3  SqlConnection\par")
        KOD.AppendLine("   cnn.ConnectionString = VT()\par")
        KOD.AppendLine("   cnn.Open()\par")
        KOD.AppendLine("   \cf4 Dim\cf3  DT \cf4 As\cf3  \cf4 New\cf3  DataTable\par")
        KOD.AppendLine("   \cf4 Dim\cf3  DA \cf4 As\cf3  \cf4 New\cf3  SqlDataAdapter(SQL, VT)\par")
        KOD.AppendLine("   DA.Fill(DT)\par")
        KOD.AppendLine("   DataGridView1.DataSource = DT\par")
        KOD.AppendLine("   cnn.Close()\par")
        KOD.AppendLine("   cnn = \cf4 Nothing\cf3\par")
        KOD.AppendLine("  \cf4 Catch\cf3  ex \cf4 As\cf3  Exception\par")
        KOD.AppendLine("   MsgBox(ex.Message)\par")
        KOD.AppendLine("  \cf4 End\cf3  \cf4 Try\cf3\par")
        KOD.AppendLine("  \cf4 Return\cf3  \cf6 """"\cf3\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Function\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Function\cf3  SQL_\'c7ALI\f1\'aaTIR(\cf4 Optional\cf3  SQL \cf4 As\cf3  \cf4 String\cf3  = \cf6 """"\cf3 )\par")
        KOD.AppendLine("  \cf4 If\cf3  SQL = \cf6 """"\cf3  \cf4 Then\cf3  SQL = \cf6 ""Select * from ""\cf3  & TABLO()\par")
        KOD.AppendLine("  \cf4 Try\cf3\par")
        KOD.AppendLine("   \cf4 Dim\cf3  CNN \cf4 As\cf3  \cf4 New\cf3  SqlConnection\par")
        KOD.AppendLine("   CNN.ConnectionString = VT()\par")
        KOD.AppendLine("   CNN.Open()\par")
        KOD.AppendLine("   \cf4 Dim\cf3  DT \cf4 As\cf3  \cf4 New\cf3  DataTable\par")
        KOD.AppendLine("   \cf4 Dim\cf3  DA \cf4 As\cf3  \cf4 New\cf3  SqlDataAdapter(SQL, VT)\par")
        KOD.AppendLine("   DA.Fill(DT)\par")
        KOD.AppendLine("   DataGridView1.DataSource = DT\par")
        KOD.AppendLine("   CNN.Close()\par")
        KOD.AppendLine("   CNN = \cf4 Nothing\cf3\par")
        KOD.AppendLine("  \cf4 Catch\cf3  ex \cf4 As\cf3  Exception\par")
        KOD.AppendLine("   MsgBox(ex.Message)\par")
        KOD.AppendLine("  \cf4 End\cf3  \cf4 Try\cf3\par")
        KOD.AppendLine("  \cf4 Return\cf3  \cf6 """"\cf3\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Function\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  VER\u304?_TABANI_OLU\'aaTUR()\par")
        KOD.AppendLine("  \cf1 REM MDF UZANTILI VER\u304? TABANI OLU\'aaTURMA\cf3\par")
        KOD.AppendLine("  \cf4 Dim\cf3  SQL \cf4 As\cf3  \cf4 New\cf3  System.Text.StringBuilder\par")
        KOD.AppendLine("  SQL.AppendLine(\cf6 ""drop DATABASE If EXISTS ""\cf3  & DATABASE_NAME())\par")
        KOD.AppendLine("  SQL.AppendLine(\cf6 ""CREATE DATABASE ""\cf3  & DATABASE_NAME() & \cf6 "" On PRIMARY ""\cf3 )\par")
        KOD.AppendLine("  SQL.AppendLine(\cf6 ""(NAME = ""\cf3  & DATABASE_NAME() & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  SQL.AppendLine(\cf6 ""FILENAME = '""\cf3  & Application.StartupPath & \cf6 ""\\""\cf3  & DATABASE_NAME() & \cf6 "".mdf')""\cf3 )\par")
        KOD.AppendLine("\par")
        KOD.AppendLine("  \cf4 Try\cf3\par")
        KOD.AppendLine("   \cf4 Dim\cf3  CNN \cf4 As\cf3  \cf4 New\cf3  SqlConnection(\cf6 ""Data Source=(LocalDB)\\mssqllocaldb;Integrated Security=True""\cf3 )\par")
        KOD.AppendLine("   \cf4 Dim\cf3  CM \cf4 As\cf3  \cf4 New\cf3  SqlCommand(SQL.ToString, CNN)\par")
        KOD.AppendLine("   CNN.Open()\par")
        KOD.AppendLine("   CM.ExecuteNonQuery()\par")
        KOD.AppendLine("   CNN.Close()\par")
        KOD.AppendLine("   MsgBox(DATABASE_NAME() & \cf6 "".mdf""\cf3  & vbCrLf & \cf6 ""   OLU\'aaTURULDU...""\cf3 , MsgBoxStyle.Information)\par")
        KOD.AppendLine("   Process.Start(Application.StartupPath, MaximizeBox)\par")
        KOD.AppendLine("  \cf4 Catch\cf3  ex \cf4 As\cf3  Exception\par")
        KOD.AppendLine("   MsgBox(ex.Message)\par")
        KOD.AppendLine("  \cf4 End\cf3  \cf4 Try\cf3\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  TABLO_EKLE()\par")
        KOD.AppendLine("  \cf4 Dim\cf3  SB \cf4 As\cf3  \cf4 New\cf3  System.Text.StringBuilder\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 ""CREATE TABLE [""\cf3  & TABLO() & \cf6 ""](""\cf3 )\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 ""[AD SOYAD] [varchar](64) NULL,""\cf3 )\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 ""[\'aaEH\u304?R] [varchar](64) NULL,""\cf3 )\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 ""[TELEFON] [varchar](64) NULL,""\cf3 )\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 ""[YA\'aa] [varchar](64) NULL,""\cf3 )\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 ""[MAA\'aa] [varchar](64) NULL,""\cf3 )\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 ""[G\u304?R\u304?\'aa] [varchar](64) NULL""\cf3 )\par")
        KOD.AppendLine("  SB.AppendLine(\cf6 "")""\cf3 )\par")
        KOD.AppendLine("  SQL_\f3\'c7ALI\f1\'aaTIR(SB.ToString)\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  KAYIT_EKLE()\par")
        KOD.AppendLine("  \cf4 Dim\cf3  cnn \cf4 As\cf3  \cf4 New\cf3  SqlConnection\par")
        KOD.AppendLine("  cnn.ConnectionString = VT()\par")
        KOD.AppendLine("  \cf4 Dim\cf3  sb \cf4 As\cf3  \cf4 New\cf3  System.Text.StringBuilder\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""INSERT INTO""\cf3  & \cf6 ""[""\cf3  & TABLO() & \cf6 ""]""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""([AD SOYAD], [\'aaEH\u304?R], [TELEFON], [YA\'aa], [MAA\'aa], [G\u304?R\u304?\'aa])""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""VALUES (""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""'""\cf3  & TextBox1.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""'""\cf3  & TextBox2.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""'""\cf3  & TextBox3.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""'""\cf3  & TextBox4.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""'""\cf3  & TextBox5.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""'""\cf3  & TextBox6.Text & \cf6 ""'""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 "")""\cf3 )\par")
        KOD.AppendLine("  SQL_\f3\'c7ALI\f1\'aaTIR(sb.ToString)\par")
        KOD.AppendLine("  KAYITLARI_G\f3\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Sub\cf3  KAYIT_S\f1\u304?L()\par")
        KOD.AppendLine("  \cf4 Dim\cf3  sb \cf4 As\cf3  \cf4 New\cf3  System.Text.StringBuilder\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""DELETE From [""\cf3  & TABLO() & \cf6 ""]""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""Where [AD SOYAD]='""\cf3  & TextBox1.Text & \cf6 ""'""\cf3 )\par")
        KOD.AppendLine("  SQL_\f3\'c7ALI\f1\'aaTIR(sb.ToString)\par")
        KOD.AppendLine("  KAYITLARI_G\f3\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  KAYIT_G\'dcNCELLE()\par")
        KOD.AppendLine("  \cf4 Dim\cf3  sb \cf4 As\cf3  \cf4 New\cf3  System.Text.StringBuilder\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""Update [ELEMANLAR] SET""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""[AD SOYAD]=""\cf3  & \cf6 ""'""\cf3  & TextBox1.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""[\f1\'aaEH\u304?R] =""\cf3  & \cf6 ""'""\cf3  & TextBox2.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""[TELEFON] =""\cf3  & \cf6 ""'""\cf3  & TextBox3.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""[YA\'aa] =""\cf3  & \cf6 ""'""\cf3  & TextBox4.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""[MAA\'aa] =""\cf3  & \cf6 ""'""\cf3  & TextBox5.Text & \cf6 ""'""\cf3  & \cf6 "",""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""[G\u304?R\u304?\'aa] =""\cf3  & \cf6 ""'""\cf3  & TextBox6.Text & \cf6 ""'""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 "" WHERE [AD SOYAD]=""\cf3  & \cf6 ""'""\cf3  & TextBox1.Text & \cf6 ""'""\cf3 )\par")
        KOD.AppendLine("  SQL_\f3\'c7ALI\f1\'aaTIR(sb.ToString)\par")
        KOD.AppendLine("  KAYITLARI_G\f3\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  KAYIT_ARAMA()\par")
        KOD.AppendLine("  \cf4 Dim\cf3  sb \cf4 As\cf3  \cf4 New\cf3  System.Text.StringBuilder\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 ""Select * from ""\cf3  & TABLO())\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 "" WHERE [AD SOYAD] LIKE ""\cf3  & \cf6 ""'""\cf3  & TextBox8.Text & \cf6 ""%'""\cf3 )\par")
        KOD.AppendLine("  sb.AppendLine(\cf6 "" OR [\f1\'aaEH\u304?R] LIKE ""\cf3  & \cf6 ""'""\cf3  & TextBox8.Text & \cf6 ""%'""\cf3 )\par")
        KOD.AppendLine("  SQL_\f3\'c7ALI\f1\'aaTIR(sb.ToString)\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  Button1_Click(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  EventArgs) \cf4 Handles\cf3  Button1.Click\par")
        KOD.AppendLine("  VER\u304?_TABANI_OLU\'aaTUR()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  Button2_Click(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  EventArgs) \cf4 Handles\cf3  Button2.Click\par")
        KOD.AppendLine("  TABLO_EKLE()\par")
        KOD.AppendLine("  KAYITLARI_G\f3\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  Button3_Click(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  EventArgs) \cf4 Handles\cf3  Button3.Click\par")
        KOD.AppendLine("  KAYIT_EKLE()\par")
        KOD.AppendLine("  KAYITLARI_G\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  Button4_Click(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  EventArgs) \cf4 Handles\cf3  Button4.Click\par")
        KOD.AppendLine("  KAYIT_G\'dcNCELLE()\par")
        KOD.AppendLine("  KAYITLARI_G\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  Button5_Click(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  EventArgs) \cf4 Handles\cf3  Button5.Click\par")
        KOD.AppendLine("  KAYIT_S\f1\u304?L()\par")
        KOD.AppendLine("  KAYITLARI_G\f3\'d6STER_T\'dcM\'dc()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  Button6_Click(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  EventArgs) \cf4 Handles\cf3  Button6.Click\par")
        KOD.AppendLine("  G\'d6ZAT()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  G\'d6ZAT()\par")
        KOD.AppendLine("  Process.Start(Application.StartupPath, MaximizeBox)\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  DataGridView1_CellDoubleClick(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  DataGridViewCellEventArgs) \cf4 Handles\cf3  DataGridView1.CellDoubleClick\par")
        KOD.AppendLine("  TextBox1.Text = Trim(DataGridView1.CurrentRow.Cells(\cf6 ""AD SOYAD""\cf3 ).Value.ToString)\par")
        KOD.AppendLine("  TextBox2.Text = Trim(DataGridView1.CurrentRow.Cells(\cf6 ""\f1\'aaEH\u304?R""\cf3 ).Value.ToString)\par")
        KOD.AppendLine("  TextBox3.Text = Trim(DataGridView1.CurrentRow.Cells(\cf6 ""TELEFON""\cf3 ).Value.ToString)\par")
        KOD.AppendLine("  TextBox4.Text = Trim(DataGridView1.CurrentRow.Cells(\cf6 ""YA\'aa""\cf3 ).Value.ToString)\par")
        KOD.AppendLine("  TextBox5.Text = Trim(DataGridView1.CurrentRow.Cells(\cf6 ""MAA\'aa""\cf3 ).Value.ToString)\par")
        KOD.AppendLine("  TextBox6.Text = Trim(DataGridView1.CurrentRow.Cells(\cf6 ""G\u304?R\u304?\'aa""\cf3 ).Value.ToString)\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\par")
        KOD.AppendLine(" \cf4 Private\cf3  \cf4 Sub\cf3  TextBox8_TextChanged(sender \cf4 As\cf3  \cf4 Object\cf3 , e \cf4 As\cf3  EventArgs) \cf4 Handles\cf3  TextBox8.TextChanged\par")
        KOD.AppendLine("  KAYIT_ARAMA()\par")
        KOD.AppendLine(" \cf4 End\cf3  \cf4 Sub\cf3\par")
        KOD.AppendLine("\cf4 End\cf3  \cf4 Class\cf3\par")
        KOD.AppendLine("")
        ' The last paragraph resets the color with \cf0 and changes font and size before the group
        ' is closed.
        KOD.AppendLine("\pard\cf0\f4\fs29\par")
        KOD.AppendLine("}")
        KOD.AppendLine("")

        ' Assigning Rtf parses the whole string at once, and text the control cannot read as RTF
        ' raises an exception here. The zoom is then set to 1.5, the save dialog's default name
        ' becomes this form's Name plus ".DOC", and FORM_CALL receives the same Name before the
        ' form is shown.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = KOD.ToString
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
End Class
