' Gives one Windows Forms screen that lists, searches, adds, updates and deletes rows of a single
' MySQL table through the MySql.Data client. TABLO supplies the table name and VT supplies the
' connection string. Each data method opens its own MySqlConnection from VT, runs one command or
' adapter fill, and closes it again, so no connection is shared between calls. A double-click
' copies a grid row into TextBox1–TextBox6. Those boxes feed the insert, update and delete
' commands as parameters, and every change is followed by KAYIT_LİSTELEME to reload the grid.
' Separate buttons create the database and table, open folders or programs, and show a fixed RTF
' text in another form.
Imports MySql.Data.MySqlClient
Public Class VT_MY_SQL
#Region "kullanılacak tablo ve veri tabanı belirleme alanı"
    ''' <summary>
    ''' Returns the table name used by the search, the insert and the setup prompt. The list,
    ''' update, delete and CREATE TABLE texts spell PERSONEL out as literals, so renaming the table
    ''' means changing those strings as well as this return value.
    ''' </summary>
    Function TABLO() As String
        Return "PERSONEL"
    End Function
    ''' <summary>
    ''' Builds the connection string with a database selected. Every data method except the
    ''' database-creation step passes this string to MySqlConnection. Each Append adds one key=value
    ''' pair ending in ';', so the result is a single line, and call sites that write VT.ToString
    ''' just get the same string back.
    ''' </summary>
    Function VT() As String
        Dim SB As New System.Text.StringBuilder
        SB.Append("host=localhost;")
        SB.Append("user=db_user;")    'MYSQLDE TANIMLANAN KULLANICI
        SB.Append("password=YOUR_PASSWORD;")   'MYSQLDE TANIMLANAN ŞİFRE
        SB.Append("database=weldaria_db;")   'MYSQLDE TANIMLANAN VERİ TABANI
        Return SB.ToString
    End Function
#End Region

    ''' <summary>
    ''' Runs once when the form loads. It sizes the grid, sets all captions, and then fills the
    ''' grid, so if the server cannot be reached, the error appears at startup through
    ''' KAYIT_LİSTELEME's message box.
    ''' </summary>
    Private Sub VT_SQL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        REM YAZILIM BAŞLATILDIĞINDA ÇALIŞTIRILDIĞINDAN İLK KOMUTLAR

        Me.Text = "SQL VERİ TABANI UYGULAMASI"
        Me.WindowState = FormWindowState.Maximized
        ' Stretches the grid to leave a 50-pixel margin on the right and bottom of the form. For
        ' example, a form 1200 wide with the grid at Left 20 gives a grid width of 1200 − 20 − 50
        ' = 1130; the height is worked out the same way from Top.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        ' Hiding the blank new-row line means rows cannot be typed into the grid; records are
        ' added only through the text boxes and Button1.
        DataGridView1.AllowUserToAddRows = False
        ' This AllCells setting lasts only until the first bind, because KAYIT_LİSTELEME and
        ' KAYIT_ARAMA switch the grid to Fill each time they set DataSource.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' Label1–Label6 caption the six entry boxes in the same order as the ID, AD, SOYAD, ADRES,
        ' TELEFON and EMAIL columns. The insert, update and double-click code map these columns to
        ' TextBox1–TextBox6 in that order. Label7 captions the search box TextBox7.
        Label1.Text = "ID"
        Label2.Text = "AD"
        Label3.Text = "SOYAD"
        Label4.Text = "ADRES"
        Label5.Text = "TELEFON"
        Label6.Text = "EMAIL"
        Label7.Text = "ARAMA"
        Button1.Text = "EKLE"
        Button2.Text = "GÜNCELLE"
        Button3.Text = "SİL"
        Button4.Text = "GÖZAT"
        ' vbCrLf splits the Button5 caption over two lines. The database and table names here are
        ' plain text and do not follow VT or TABLO if those change.
        Button5.Text = "VT(weldaria_db)" & vbCrLf & "TABLO(PERSONEL)"
        ' Button6 displays the executable path it launches. The caption and the path in
        ' Button6_Click are separate literals and have to be edited together.
        Button6.Text = "C:\xampp\xampp-control.exe"
        ' Loads the grid last, after the captions are set, so the form is fully labelled even when
        ' the load fails and shows an error.
        KAYIT_LİSTELEME()
    End Sub


    ''' <summary>
    ''' Runs setup in two independent steps, each behind its own Yes/No prompt: first it creates the
    ''' database, then it drops and recreates the table. Answering No to the first prompt, or a
    ''' failure inside it, still leads to the second prompt, so the table can be rebuilt in a
    ''' database that already exists.
    ''' </summary>
    Private Sub KAYDET_MYSQL_SERVER_DATABASE_TABLO()
        Dim CNN As MySqlConnection
        Dim CM As MySqlCommand
        Dim SB As New System.Text.StringBuilder
        ' The first prompt lists the connection settings, then the database name and a notice.
        ' This text is only shown to the user and is never used as a connection string, which is
        ' why it uses AppendLine rather than Append.
        SB = New System.Text.StringBuilder
        SB.AppendLine("host=localhost;")
        SB.AppendLine("user=db_user;")    'MYSQLDE TANIMLANAN KULLANICI
        SB.AppendLine("password=YOUR_PASSWORD;")   'MYSQLDE TANIMLANAN ŞİFRE
        SB.AppendLine("           tarafından")
        SB.AppendLine()
        SB.AppendLine("weldaria_db")
        SB.AppendLine("    adlı veritabanı oluşturulacaktır..")

        ' The two MsgBoxStyle flags are added into one style: Yes and No buttons with the Critical
        ' icon. Only Yes runs the Try block.
        If MsgBox(SB.ToString, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "UYARI") = MsgBoxResult.Yes Then
            Try
                ' This connection string deliberately has no database key, because the database
                ' about to be created may not exist yet. For that reason VT cannot be used for
                ' this step.
                SB = New System.Text.StringBuilder
                SB.Append("host=localhost;")
                SB.Append("user=db_user;")    'MYSQLDE TANIMLANAN KULLANICI
                SB.Append("password=YOUR_PASSWORD;")   'MYSQLDE TANIMLANAN ŞİFRE
                CNN = New MySqlConnection(SB.ToString)
                CNN.Open()
                ' CREATE DATABASE fails when the database already exists. That error is shown in
                ' the Catch, and the routine then goes on to the table step.
                CM = New MySqlCommand("CREATE DATABASE weldaria_db")
                CM.Connection = CNN
                CM.ExecuteNonQuery()
                CNN.Close()
            Catch ex As Exception
                ' CNN is Nothing if the failure happened before the connection object was built,
                ' so it is checked before Close is called.
                If CNN IsNot Nothing Then CNN.Close()
                MsgBox(ex.Message, MsgBoxStyle.Information)
            End Try
        End If

        ' Builds the second prompt from scratch. It warns that the table will be dropped and then
        ' names the table, taken from TABLO, that will be recreated.
        SB = New System.Text.StringBuilder
        SB = New System.Text.StringBuilder
        SB.AppendLine("host=localhost;")
        SB.AppendLine("user=db_user;")    'MYSQLDE TANIMLANAN KULLANICI
        SB.AppendLine("password=YOUR_PASSWORD;")   'MYSQLDE TANIMLANAN ŞİFRE
        SB.AppendLine("           tarafından")
        SB.AppendLine()
        SB.AppendLine("weldaria_db")
        SB.AppendLine("           adlı veri tabanında")
        SB.AppendLine("PERSONEL tablosu varsa silinecektir.")
        SB.AppendLine()
        SB.AppendLine()

        SB.AppendLine(TABLO)
        SB.AppendLine("           adlı tablo yeniden oluşturulacaktır")

        ' The same Yes/No and Critical prompt as the first step. A No here leaves the existing
        ' table and its rows untouched.
        If MsgBox(SB.ToString, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "UYARI") = MsgBoxResult.Yes Then
            Try
                ' DROP and CREATE are sent to the server as one command text, separated by ';'.
                ' All rows of the old table are therefore gone before the new empty table exists.
                SB = New System.Text.StringBuilder
                SB.AppendLine("DROP TABLE IF EXISTS `PERSONEL`;")
                SB.AppendLine("CREATE TABLE  `PERSONEL` (")
                ' Every column is VARCHAR, so IDs are stored and compared as text. For example,
                ' '10' and '010' are different keys, and the search's LIKE works on ID directly.
                SB.AppendLine("`ID` VARCHAR(100) ,")
                SB.AppendLine("`AD` VARCHAR(100) ,")
                SB.AppendLine("`SOYAD` VARCHAR(100) ,")
                SB.AppendLine("`ADRES` VARCHAR(100) ,")
                SB.AppendLine("`TELEFON` VARCHAR(100) ,")
                SB.AppendLine("`EMAIL` VARCHAR(100) ,")
                SB.AppendLine("`ZAMAN` VARCHAR(255),")
                ' Making ID the primary key causes an insert with a reused ID to fail with a
                ' duplicate-key error, which KAYIT_EKLEME's Catch shows. It also ensures that the
                ' update and delete, which filter on ID, touch at most one row.
                SB.AppendLine("PRIMARY KEY (`ID`)")
                ' MyISAM tables are not transactional, so each statement takes effect as soon as
                ' it runs.
                SB.AppendLine(") ENGINE=myisam DEFAULT CHARSET=utf8")
                ' Unlike the first step, this connection uses VT and therefore needs the database
                ' to exist, either from the step above or from an earlier run.
                CNN = New MySqlConnection(VT.ToString)
                CNN.Open()
                CM = New MySqlCommand(SB.ToString)
                CM.Connection = CNN
                CM.ExecuteNonQuery()
                CNN.Close()
                ' Reached only when the whole DROP and CREATE text ran without an exception.
                MsgBox(TABLO & " ADLIL TABLO BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
            Catch ex As Exception
                ' Any failure, such as a missing database or a refused login, is reported here.
                ' The caller, Button5_Click, still reloads the grid afterwards.
                MsgBox(ex.Message, MsgBoxStyle.Information)
            End Try
        End If
    End Sub


#Region "TEMEL KOMUTLAR"
    ''' <summary>
    ''' Filters the grid to rows whose ID, AD or SOYAD starts with the text in TextBox7. It runs on
    ''' every change to that box.
    ''' </summary>
    Sub KAYIT_ARAMA()
        ' On Error Resume Next makes any failing line fall through to the next one with no
        ' message. Typing into the search box therefore never raises a dialog, even while the
        ' server is unreachable.
        On Error Resume Next
        REM KAYIT ARAMA

        Dim SQL As New System.Text.StringBuilder
        ' The same @ARAMA name appears in all three LIKE conditions, so the single AddWithValue
        ' call below supplies the value for each of them.
        SQL.Append("Select * from " & TABLO() & " Where ")
        SQL.Append("ID" & " Like " & "@ARAMA")
        SQL.Append(" OR ")
        SQL.Append("AD" & " LIKE " & "@ARAMA")
        SQL.Append(" OR ")
        SQL.Append("SOYAD" & " LIKE " & "@ARAMA")

        Dim CNN As New MySqlConnection(VT.ToString)
        CNN.Open()
        Dim DT1 As New DataTable
        Dim ADTR As New MySqlDataAdapter(SQL.ToString, CNN)
        ' The value is the typed text plus '%', which makes a prefix match. Typing 'Al' sends
        ' 'Al%', which matches 'Ali' in AD or 'Alkan' in SOYAD. An empty box sends '%', which
        ' matches every row, because ID is the primary key and is never NULL. A '%' or '_' typed
        ' by the user also acts as a wildcard.
        ADTR.SelectCommand.Parameters.AddWithValue("@ARAMA", TextBox7.Text & "%")
        ADTR.Fill(DT1)
        ' Fill mode spreads the columns across the grid's width. It is set again on every search,
        ' just as in KAYIT_LİSTELEME.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Binding a new DataTable replaces the whole grid content. The double-click handler reads
        ' cells by these column names, so the SELECT must keep returning ID, AD, SOYAD, ADRES,
        ' TELEFON and EMAIL.
        DataGridView1.DataSource = DT1
        CNN.Close()
        VT_SQL.Close()
    End Sub

    ''' <summary>
    ''' Inserts one row built from TextBox1–TextBox6 plus a timestamp. It does not reload the grid
    ''' itself; Button1_Click calls KAYIT_LİSTELEME right after it.
    ''' </summary>
    Sub KAYIT_EKLEME()
        REM KAYIT EKLEME
        Dim SB As New System.Text.StringBuilder
        ' The column list and the seven placeholders must stay in the same order. Each placeholder
        ' is then filled by name below, and a placeholder with no matching AddWithValue makes the
        ' command fail.
        SB.Append("INSERT INTO `" & TABLO() & "`(`ID`,`AD`,`SOYAD`,`ADRES`,`TELEFON`,`EMAIL`,`ZAMAN`)VALUES")
        SB.Append("(")
        SB.Append("@ID" _
 & "," & "@AD" _
 & "," & "@SOYAD" _
 & "," & "@ADRES" _
 & "," & "@TELEFON" _
 & "," & "@EMAIL" _
 & "," & "@ZAMAN" _
& ");")

        ' Copies the SQL text to the clipboard. That text holds the @ placeholders, not the typed
        ' values.
        Clipboard.SetText(SB.ToString)

        Dim CNN As New MySqlConnection(VT.ToString)
        Try
            ' Open sits inside the Try, so an unreachable server is reported through the same
            ' Critical message box as a rejected insert, and no success message is shown.
            CNN.Open()
            Dim CM As New MySqlCommand(SB.ToString, CNN)
            ' Empty boxes are inserted as empty strings, not NULL. An empty ID is therefore
            ' accepted as a primary key value, but only once.
            CM.Parameters.AddWithValue("@ID", TextBox1.Text)
            CM.Parameters.AddWithValue("@AD", TextBox2.Text)
            CM.Parameters.AddWithValue("@SOYAD", TextBox3.Text)
            CM.Parameters.AddWithValue("@ADRES", TextBox4.Text)
            CM.Parameters.AddWithValue("@TELEFON", TextBox5.Text)
            CM.Parameters.AddWithValue("@EMAIL", TextBox6.Text)
            ' ZAMAN receives Now.ToString, the local date and time formatted by the current
            ' culture, stored as plain text. Rows saved under different culture settings can
            ' therefore hold differently formatted times.
            CM.Parameters.AddWithValue("@ZAMAN", Now.ToString)
            CM.ExecuteNonQuery()
            MsgBox("KAYIT BAŞARI İLE EKLENDİ...", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        ' Close runs after the Try whether the insert succeeded or failed.
        CNN.Close()
    End Sub

    ''' <summary>
    ''' Overwrites AD, SOYAD, ADRES, TELEFON and EMAIL of the row whose ID is in TextBox1, after a
    ''' Yes/No confirmation. ID and ZAMAN are not in the SET list, so an ID cannot be changed this
    ''' way, and the original creation time stays.
    ''' </summary>
    Private Sub KAYIT_GÜNCELLEME()
        REM KAYIT GÜNCELLEME

        If MsgBox(TextBox1.Text & " NOLU KAYIT GÜNCELLENECEKTRİ?", MsgBoxStyle.YesNo, "UYARI") _
 <> MsgBoxResult.Yes Then Exit Sub

        ' This text is built as a plain String; the SB.ToString call below just returns it
        ' unchanged. All values go in as parameters, so quotes typed in the boxes reach the
        ' database as ordinary characters.
        Dim SB As String =
        "update `PERSONEL` set " &
       "`AD`=" & "@AD" _
 & "," & "`SOYAD`=" & "@SOYAD" _
 & "," & "`ADRES`=" & "@ADRES" _
 & "," & "`TELEFON`=" & "@TELEFON" _
 & "," & "`EMAIL`=" & "@EMAIL" &
  " where ID=" & "@ID"

        Dim CNN As New MySqlConnection(VT.ToString)
        Try
            CNN.Open()
            Dim CM As New MySqlCommand(SB.ToString)
            CM.Connection = CNN
            CM.Parameters.AddWithValue("@AD", TextBox2.Text)
            CM.Parameters.AddWithValue("@SOYAD", TextBox3.Text)
            CM.Parameters.AddWithValue("@ADRES", TextBox4.Text)
            CM.Parameters.AddWithValue("@TELEFON", TextBox5.Text)
            CM.Parameters.AddWithValue("@EMAIL", TextBox6.Text)
            ' The row is chosen by the text in TextBox1. If no row has that ID, nothing changes,
            ' and that is reported.
            CM.Parameters.AddWithValue("@ID", TextBox1.Text)
            ' ExecuteNonQuery returns the number of rows the UPDATE reports. A result of 0 means
            ' no row carried that ID.
            If CM.ExecuteNonQuery() = 0 Then
                MsgBox(TextBox1.Text & " NOLU KAYIT BULUNAMADI...")
            Else
                MsgBox("KAYIT güncellendi...", MsgBoxStyle.Information)
                TEMİZLE()
            End If
        Catch ex As Exception
            ' Connection and SQL errors land here. In that case TEMİZLE is skipped, so the boxes
            ' keep what was typed.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        CNN.Close()

        ' The boxes are cleared only after a successful update, so typed values stay when it
        ' fails; the list is reloaded either way.
        KAYIT_LİSTELEME()

    End Sub

    ''' <summary>
    ''' Reloads every row of PERSONEL into the grid and ignores any text in the search box. It runs
    ''' at startup and after each insert, update, delete and setup, so a filtered view is reset by
    ''' any change.
    ''' </summary>
    Sub KAYIT_LİSTELEME()
        ' The wait cursor shows during the query. It is set back to the default at the end of the
        ' successful path.
        Cursor.Current = Cursors.WaitCursor
        REM TÜM KAYITLARI LİSTELEME

        Dim CNN As New MySqlConnection(VT.ToString)
        Try
            CNN.Open()
            Dim DT1 As New DataTable
            ' The table name is a literal here rather than a call to TABLO.
            Dim ADTR As New MySqlDataAdapter("Select * from PERSONEL", CNN)
            ADTR.Fill(DT1)
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DataGridView1.DataSource = DT1
            CNN.Close()
            CNN = Nothing
        Catch ex As Exception
            ' Close is also called on the failure path, so a connection that opened before Fill
            ' threw does not stay open.
            CNN.Close()
            MsgBox(ex.Message, MsgBoxStyle.Information)
            Exit Sub
        End Try
        Cursor.Current = Cursors.Default


    End Sub

    ''' <summary>
    ''' Empties the six entry boxes after a successful update. The search box TextBox7 is left
    ''' alone.
    ''' </summary>
    Private Sub TEMİZLE()
        REM METİN KUTULARINI TEMİZLEME
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
    End Sub

    ''' <summary>
    ''' Deletes the row whose ID equals TextBox1 after a Yes/No confirmation, then reloads the grid.
    ''' The success message appears whenever the command runs, because an ID with no matching row
    ''' simply deletes nothing without an error. The entry boxes are not cleared, so the removed
    ''' values stay visible.
    ''' </summary>
    Private Sub KAYIT_SİLME()
        If MsgBox(TextBox1.Text & " NOLU KAYIT SİLİNECEKTİR?", MsgBoxStyle.YesNo, "UYARI") _
 <> MsgBoxResult.Yes Then Exit Sub

        REM KAYIT SİLME
        Dim SB As New System.Text.StringBuilder
        ' ID is bound as text from TextBox1 and matched against the VARCHAR key, so the match must
        ' be exact; unlike the search, there is no wildcard.
        SB.Append("Delete from PERSONEL where ID=" & "@ID")

        Dim CNN As New MySqlConnection(VT.ToString)
        Try
            CNN.Open()
            Dim CM As New MySqlCommand(SB.ToString)
            CM.Connection = CNN
            CM.Parameters.AddWithValue("@ID", TextBox1.Text)
            CM.ExecuteNonQuery()
            MsgBox("KAYIT SİLİNDİ...", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        CNN.Close()

        ' The reload comes after Close and also runs when the user confirmed but the delete
        ' failed.
        KAYIT_LİSTELEME()
    End Sub
#End Region

    ''' <summary>
    ''' Copies the current row into TextBox1–TextBox6 so that a later update or delete can find that
    ''' row by ID. Cells are read by column name, so the grid must be bound to a table with exactly
    ''' these column names.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        REM GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA AKTARMAK
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Trim removes leading and trailing spaces, so a stored value with surrounding spaces is
        ' written back without them if the row is then updated. A DBNull cell turns into an empty
        ' string through ToString.
        TextBox1.Text = Trim(DataGridView1.CurrentRow.Cells("ID").Value.ToString)
        TextBox2.Text = Trim(DataGridView1.CurrentRow.Cells("AD").Value.ToString)
        TextBox3.Text = Trim(DataGridView1.CurrentRow.Cells("SOYAD").Value.ToString)
        TextBox4.Text = Trim(DataGridView1.CurrentRow.Cells("ADRES").Value.ToString)
        TextBox5.Text = Trim(DataGridView1.CurrentRow.Cells("TELEFON").Value.ToString)
        TextBox6.Text = Trim(DataGridView1.CurrentRow.Cells("EMAIL").Value.ToString)
    End Sub

    ''' <summary>
    ''' Inserts and then reloads. The grid refreshes even when the insert failed, which is harmless
    ''' because it only repeats the SELECT.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        REM KAYIT EKLEME
        KAYIT_EKLEME()
        KAYIT_LİSTELEME()
    End Sub

    ''' <summary>
    ''' No reload here, because KAYIT_GÜNCELLEME calls KAYIT_LİSTELEME itself at its end.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        REM KAYIT GÜNCELLEME
        KAYIT_GÜNCELLEME()
    End Sub

    ''' <summary>
    ''' Same arrangement as Button2: KAYIT_SİLME does its own reload.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        REM KAYIT SİLME
        KAYIT_SİLME()
    End Sub

    ''' <summary>
    ''' Opens the folder the program runs from in Explorer. The path is wrapped in double quotes so
    ''' that a folder name containing spaces is passed as one argument.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        REM PROGRAM DİZİNİNE GÖZ ATMA
        Shell("explorer """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Runs the two-step setup, then reloads the grid so a freshly created table shows as empty, or
    ''' so a failed setup shows its error.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        KAYDET_MYSQL_SERVER_DATABASE_TABLO()
        KAYIT_LİSTELEME()
    End Sub
    ''' <summary>
    ''' Starts the fixed executable. Process.Start raises an exception if no file exists at that
    ''' path.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Process.Start("C:\xampp\xampp-control.exe")
    End Sub
    ''' <summary>
    ''' Every keystroke, including deletions, runs a new query on a new connection through
    ''' KAYIT_ARAMA.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        KAYIT_ARAMA()
    End Sub

    ''' <summary>
    ''' Builds an RTF document line by line and shows it in KODGÖSTER_KOPYALANIR's RichTextBox. Each
    ''' AppendLine adds one line of RTF source. The braces must stay balanced from the opening
    ''' '{\rtf1' to the final '}', or assigning Rtf throws an exception.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim SB As New System.Text.StringBuilder
        ' The header sets code page 1254 and a font table. Later \f and \cf switches pick fonts
        ' and colours by their position in these tables, so adding or reordering entries changes
        ' how every later line looks.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat{\fonttbl{\f0\fnil\fcharset162 Arial;}{\f1\fnil\fcharset238 Arial;}{\f2\fnil\fcharset0 Arial;}}")
        SB.AppendLine("{\colortbl ;\red0\green128\blue0;\red0\green0\blue255;\red255\green0\blue0;\red255\green0\blue255;}")
        SB.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        SB.AppendLine("\pard\cf1\f0\fs29\lang1055 REM \cf0 PROGRAM YEDEKLER\f1\u304?: {{\field{\*\fldinst{HYPERLINK file:C:\\\\CNC\\\\PROGRAMLAR }}{\fldrslt{file:C:\\CNC\\PROGRAMLAR\ul0\cf0}}}}\f1\fs29\par")
        SB.AppendLine("\cf1 REM XAMP \u304?ND\u304?RME: \par")
        SB.AppendLine("REM {\cf0{\field{\*\fldinst{HYPERLINK https://www.apachefriends.org/tr/index.html }}{\fldrslt{https://www.apachefriends.org/tr/index.html\ul0\cf0}}}}\f1\fs29\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("\cf1 REM XAMP MYSQL VER\u304? TABANI BA\u286?LANTISI \u304?\f2\lang1033\'c7\f1\u304?N GEREKL\u304? PROGRAM:\par")
        SB.AppendLine("REM {\cf0{\field{\*\fldinst{HYPERLINK https://dev.mysql.com/downloads/connector/net/ }}{\fldrslt{https://dev.mysql.com/downloads/connector/net/\ul0\cf0}}}}\f1\fs29\par")
        SB.AppendLine("REM Windows (x86, 32-bit), MSI Installer \u304?ND\u304?R\u304?P KURURUNUZ\par")
        SB.AppendLine("REM DAHA SONRA MySql.Data.dll DOSYASINI TANITINIZ...\par")
        SB.AppendLine("REM PROJECT>>>ADD REFERENCE>>>C:\\Program Files (x86)\\MySQL\\MySQL Connector NET 9.0\\MySql.Data.dll\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("\cf1 REM XAMP CONTROL PROGRAMINDA APACHE VE MYSQL \u304? \f2\'c7ALI\f1\'aaTIRINIZ...\par")
        SB.AppendLine("REM {\cf0{\field{\*\fldinst{HYPERLINK file:C:\\\\xampp\\\\xampp-control.exe }}{\fldrslt{file:C:\\xampp\\xampp-control.exe\ul0\cf0}}}}\f1\fs29\par")
        SB.AppendLine("REM MYSQLDE KULLANICI: db_user  \par")
        SB.AppendLine("REM MYSQLDE \'aa\u304?FRE: YOUR_PASSWORD\par")
        SB.AppendLine("REM MYSQLDE VER\u304?TABANI: weldaria_db\par")
        SB.AppendLine("REM MYSQLDE TABLO: PERSONEL TABLOSUNU OLU\'aaTURUNUZ...\par")
        SB.AppendLine("\cf0\par")
        ' From here on the text is a colour-coded source listing. Each doubled quote in the VB
        ' literal produces one quote in the RTF, and \par ends each displayed line.
        SB.AppendLine("Imports System\par")
        SB.AppendLine("Imports System.Data\par")
        SB.AppendLine("Imports MySql.Data.MySqlClient\par")

        SB.AppendLine("\cf2 Public Class\cf0  VT_MY_SQL\par")
        SB.AppendLine(" \cf2 Function\cf0  TABLO\cf3 ()\cf2  As\cf0  String\par")
        SB.AppendLine("  Return \cf4 ""PERSONEL""\cf0\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine(" \cf2 Function\cf0  VT\cf3 ()\cf2  As\cf0  String\par")
        SB.AppendLine("  \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.Append\cf3 (\cf4 ""host=localhost;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.Append\cf3 (\cf4 ""user=db_user;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.Append\cf3 (\cf4 ""password=YOUR_PASSWORD;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.Append\cf3 (\cf4 ""database=weldaria_db;""\cf3 )\cf0\par")
        SB.AppendLine("  Return SB.ToString\par")
        SB.AppendLine(" \cf2 End\cf0  \cf2 Function\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  VT_SQL_Load\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  MyBase.Load\par")
        SB.AppendLine("  \cf1 'On Error Resume Next\par")
        SB.AppendLine("\cf0   \cf1 REM YAZILIM BA\'aaLATILDI\u286?INDA \f2\'c7ALI\f1\'aaTIRILDI\u286?INDAN \u304?LK KOMUTLAR \par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("  Me.Text = \cf4 ""SQL VER\u304? TABANI UYGULAMASI""\cf0\par")
        SB.AppendLine("  Me.WindowState = FormWindowState.Maximized\par")
        SB.AppendLine("  DataGridView1.Width = Me.Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  DataGridView1.Height = Me.Height - DataGridView1.Top - 50\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = False\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Label1.Text = \cf4 ""ID""\cf0\par")
        SB.AppendLine("  Label2.Text = \cf4 ""AD""\cf0\par")
        SB.AppendLine("  Label3.Text = \cf4 ""SOYAD""\cf0\par")
        SB.AppendLine("  Label4.Text = \cf4 ""ADRES""\cf0\par")
        SB.AppendLine("  Label5.Text = \cf4 ""TELEFON""\cf0\par")
        SB.AppendLine("  Label6.Text = \cf4 ""EMAIL""\cf0\par")
        SB.AppendLine("  Label7.Text = \cf4 ""ARAMA""\cf0\par")
        SB.AppendLine("  Button1.Text = \cf4 ""EKLE""\cf0\par")
        SB.AppendLine("  Button2.Text = \cf4 ""G\f2\'dcNCELLE""\cf0\par")
        SB.AppendLine("  Button3.Text = \cf4 ""S\f1\u304?L""\cf0\par")
        SB.AppendLine("  Button4.Text = \cf4 ""G\f2\'d6ZAT""\cf0\par")
        SB.AppendLine("  Button5.Text = \cf4 ""VT(weldaria_db)""\cf0  & vbCrLf & \cf4 ""TABLO(PERSONEL)""\cf0\par")
        SB.AppendLine("  Button6.Text = \cf4 ""C:\\xampp\\xampp-control.exe""\cf0\par")
        SB.AppendLine("  KAYIT_L\f1\u304?STELEME\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYDET_MYSQL_SERVER_DATABASE_TABLO\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  CNN As MySqlConnection\par")
        SB.AppendLine("  \cf2 Dim\cf0  CM As MySqlCommand\par")
        SB.AppendLine("  \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB = \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""host=localhost;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""user=db_user;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""password=YOUR_PASSWORD;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""           taraf\u305?ndan""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 ()\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""weldaria_db""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""    adl\u305? veritaban\u305? olu\'baturulacakt\u305?r..""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 If\cf0  \cf2 MsgBox\cf3 (\cf0 SB.ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, \cf4 ""UYARI""\cf3 )\cf0  = MsgBoxResult.Yes \cf2 Then\cf0\par")
        SB.AppendLine("   Try\par")
        SB.AppendLine("    SB = \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("    SB.Append\cf3 (\cf4 ""host=localhost;""\cf3 )\cf0\par")
        SB.AppendLine("    SB.Append\cf3 (\cf4 ""user=db_user;""\cf3 )\cf0\par")
        SB.AppendLine("    SB.Append\cf3 (\cf4 ""password=YOUR_PASSWORD;""\cf3 )\cf0\par")
        SB.AppendLine("    CNN = \cf2 New\cf0  MySqlConnection\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine("    CNN.Open\cf3 ()\cf0\par")
        SB.AppendLine("    CM = \cf2 New\cf0  MySqlCommand\cf3 (\cf4 ""CREATE DATABASE weldaria_db""\cf3 )\cf0\par")
        SB.AppendLine("    CM.Connection = CNN\par")
        SB.AppendLine("    CM.ExecuteNonQuery\cf3 ()\cf0\par")
        SB.AppendLine("    CNN.Close\cf3 ()\cf0\par")
        SB.AppendLine("   Catch ex As Exception\par")
        SB.AppendLine("    \cf2 MsgBox\cf3 (\cf0 ex.Message, MsgBoxStyle.Information\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 End\cf0  Try\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB = \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB = \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""host=localhost;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""user=db_user;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""password=YOUR_PASSWORD;""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""           taraf\u305?ndan""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 ()\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""weldaria_db""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""           adl\u305? veri taban\u305?nda""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""PERSONEL tablosu varsa silinecektir.""\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 ()\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 ()\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf0 TABLO\cf3 )\cf0\par")
        SB.AppendLine("  SB.AppendLine\cf3 (\cf4 ""           adl\u305? tablo yeniden olu\'baturulacakt\u305?r""\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  \cf2 MsgBox\cf3 (\cf0 SB.ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, \cf4 ""UYARI""\cf3 )\cf0  = MsgBoxResult.Yes \cf2 Then\cf0\par")
        SB.AppendLine("   Try\par")
        SB.AppendLine("    SB = \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""DROP TABLE IF EXISTS `PERSONEL`;""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""CREATE TABLE  `PERSONEL` (""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""`ID` VARCHAR(100) ,""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""`AD` VARCHAR(100) ,""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""`SOYAD` VARCHAR(100) ,""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""`ADRES` VARCHAR(100) ,""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""`TELEFON` VARCHAR(100) ,""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""`EMAIL` VARCHAR(100) ,""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""`ZAMAN` VARCHAR(255),""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 ""PRIMARY KEY (`ID`)""\cf3 )\cf0\par")
        SB.AppendLine("    SB.AppendLine\cf3 (\cf4 "") ENGINE=myisam DEFAULT CHARSET=utf8""\cf3 )\cf0\par")
        SB.AppendLine("    CNN = \cf2 New\cf0  MySqlConnection\cf3 (\cf0 VT.ToString\cf3 )\cf0\par")
        SB.AppendLine("    CNN.Open\cf3 ()\cf0\par")
        SB.AppendLine("    CM = \cf2 New\cf0  MySqlCommand\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine("    CM.Connection = CNN\par")
        SB.AppendLine("    CM.ExecuteNonQuery\cf3 ()\cf0\par")
        SB.AppendLine("    CNN.Close\cf3 ()\cf0\par")
        SB.AppendLine("    \cf2 MsgBox\cf3 (\cf0 TABLO\cf3 ()\cf0  & \cf4 "" ADLIL TABLO BA\'aaARIYLA OLU\'aaTURULDU...""\cf0 , MsgBoxStyle.Information\cf3 )\cf0\par")
        SB.AppendLine("   Catch ex As Exception\par")
        SB.AppendLine("    \cf2 MsgBox\cf3 (\cf0 ex.Message, MsgBoxStyle.Information\cf3 )\cf0\par")
        SB.AppendLine("   \cf2 End\cf0  Try\par")
        SB.AppendLine("  \cf2 End If\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Sub\cf0  KAYIT_ARAMA\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 On Error Resume Next\cf0\par")
        SB.AppendLine("  \cf1 REM KAYIT ARAMA\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  SQL As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.Append\cf3 (\cf4 ""Select * from ""\cf0  & TABLO\cf3 ()\cf0  & \cf4 "" Where ""\cf3 )\cf0\par")
        SB.AppendLine("  SQL.Append\cf3 (\cf4 ""ID""\cf0  & \cf4 "" Like ""\cf0  & \cf4 ""'""\cf1  & TextBox7.Text & \cf4 ""%'""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.Append\cf3 (\cf4 "" OR ""\cf3 )\cf0\par")
        SB.AppendLine("  SQL.Append\cf3 (\cf4 ""AD""\cf0  & \cf4 "" LIKE ""\cf0  & \cf4 ""'""\cf1  & TextBox7.Text & \cf4 ""%'""\cf1 )\par")
        SB.AppendLine("\cf0   SQL.Append\cf3 (\cf4 "" OR ""\cf3 )\cf0\par")
        SB.AppendLine("  SQL.Append\cf3 (\cf4 ""SOYAD""\cf0  & \cf4 "" LIKE ""\cf0  & \cf4 ""'""\cf1  & TextBox7.Text & \cf4 ""%'""\cf1 )\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  CNN As \cf2 New\cf0  MySqlConnection\cf3 (\cf0 VT.ToString\cf3 )\cf0\par")
        SB.AppendLine("  CNN.Open\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  DT1 As \cf2 New\cf0  DataTable\par")
        SB.AppendLine("  \cf2 Dim\cf0  ADTR As \cf2 New\cf0  MySqlDataAdapter\cf3 (\cf0 SQL.ToString, CNN\cf3 )\cf0\par")
        SB.AppendLine("  ADTR.Fill\cf3 (\cf0 DT1\cf3 )\cf0\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        SB.AppendLine("  DataGridView1.DataSource = DT1\par")
        SB.AppendLine("  VT_SQL.Close\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Sub\cf0  KAYIT_EKLEME\cf3 ()\cf0\par")
        SB.AppendLine("  \cf1 REM KAYIT EKLEME\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.Append\cf3 (\cf4 ""INSERT INTO `""\cf0  & TABLO\cf3 ()\cf0  & \cf4 ""`(`ID`,`AD`,`SOYAD`,`ADRES`,`TELEFON`,`EMAIL`,`ZAMAN`)VALUES""\cf3 )\cf0\par")
        SB.AppendLine("  SB.Append\cf3 (\cf4 ""(""\cf3 )\cf0\par")
        SB.AppendLine("  SB.Append\cf3 (\cf4 ""'""\cf1  & TextBox1.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0 & \cf4 "",""\cf0  & \cf4 ""'""\cf1  & TextBox2.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0 & \cf4 "",""\cf0  & \cf4 ""'""\cf1  & TextBox3.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0 & \cf4 "",""\cf0  & \cf4 ""'""\cf1  & TextBox4.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0 & \cf4 "",""\cf0  & \cf4 ""'""\cf1  & TextBox5.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0 & \cf4 "",""\cf0  & \cf4 ""'""\cf1  & TextBox6.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0  & \cf4 "",""\cf0  & \cf4 ""'""\cf1  & Now.ToString & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0 & \cf4 "");""\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Clipboard.SetText\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf2 Dim\cf0  CNN As \cf2 New\cf0  MySqlConnection\cf3 (\cf0 VT.ToString\cf3 )\cf0\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   CNN.Open\cf3 ()\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  CM As \cf2 New\cf0  MySqlCommand\cf3 (\cf0 SB.ToString, CNN\cf3 )\cf0\par")
        SB.AppendLine("   \cf1 'CM.Connection = CNN\par")
        SB.AppendLine("\cf0    CM.ExecuteNonQuery\cf3 ()\cf0\par")
        SB.AppendLine("   \cf2 MsgBox\cf3 (\cf4 ""KAYIT BA\'aaARI \u304?LE EKLEND\u304?...""\cf0 , MsgBoxStyle.Information\cf3 )\cf0\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf3 (\cf0 ex.Message, MsgBoxStyle.Critical\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine("\par")
        SB.AppendLine("  CNN.Close\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_G\f2\'dcNCELLEME\cf3 ()\cf0\par")
        SB.AppendLine("  \cf1 REM KAYIT G\'dcNCELLEME\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  \cf2 MsgBox\cf3 (\cf0 TextBox1.Text & \cf4 "" NOLU KAYIT G\'dcNCELLENECEKTR\f1\u304??""\cf0 , MsgBoxStyle.YesNo, \cf4 ""UYARI""\cf3 )\cf0  _\par")
        SB.AppendLine(" <> MsgBoxResult.Yes \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 REM KAYIT S\u304?LME\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  SB As String =\par")
        SB.AppendLine("  \cf4 ""update `PERSONEL` set ""\cf0  &\par")
        SB.AppendLine(" \cf4 ""`AD`=""\cf0  & \cf4 ""'""\cf1  & TextBox2.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0  & \cf4 "",""\cf0  & \cf4 ""`SOYAD`=""\cf0  & \cf4 ""'""\cf1  & TextBox3.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0  & \cf4 "",""\cf0  & \cf4 ""`ADRES`=""\cf0  & \cf4 ""'""\cf1  & TextBox4.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0  & \cf4 "",""\cf0  & \cf4 ""`TELEFON`=""\cf0  & \cf4 ""'""\cf1  & TextBox5.Text & \cf4 ""'""\cf1  _\par")
        SB.AppendLine("\cf0  & \cf4 "",""\cf0  & \cf4 ""`EMAIL`=""\cf0  & \cf4 ""'""\cf1  & TextBox6.Text & \cf4 ""'""\cf1  &\par")
        SB.AppendLine("\cf0  \cf4 "" where ID=""\cf0  & \cf4 ""'""\cf1  & TextBox1.Text & \cf4 ""'""\cf1\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("  \cf2 Dim\cf0  CNN As \cf2 New\cf0  MySqlConnection\cf3 (\cf0 VT.ToString\cf3 )\cf0\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   CNN.Open\cf3 ()\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  CM As \cf2 New\cf0  MySqlCommand\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine("   CM.Connection = CNN\par")
        SB.AppendLine("   CM.ExecuteNonQuery\cf3 ()\cf0\par")
        SB.AppendLine("   \cf2 MsgBox\cf3 (\cf4 ""KAYIT g\f2\'fcncellendi...""\cf0 , MsgBoxStyle.Information\cf3 )\cf0\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf3 (\cf0 ex.Message, MsgBoxStyle.Critical\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine("  CNN.Close\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  TEM\f1\u304?ZLE\cf3 ()\cf0\par")
        SB.AppendLine("  KAYIT_L\u304?STELEME\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Sub\cf0  KAYIT_L\u304?STELEME\cf3 ()\cf0\par")
        SB.AppendLine("  Cursor.Current = Cursors.WaitCursor\par")
        SB.AppendLine("  \cf1 REM T\f2\'dcM KAYITLARI L\f1\u304?STELEME\par")
        SB.AppendLine("\cf0\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   \cf2 Dim\cf0  CNN As \cf2 New\cf0  MySqlConnection\cf3 (\cf0 VT.ToString\cf3 )\cf0\par")
        SB.AppendLine("   CNN.Open\cf3 ()\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  DT1 As \cf2 New\cf0  DataTable\par")
        SB.AppendLine("   \cf2 Dim\cf0  ADTR As \cf2 New\cf0  MySqlDataAdapter\cf3 (\cf4 ""Select * from PERSONEL""\cf0 , CNN\cf3 )\cf0\par")
        SB.AppendLine("   ADTR.Fill\cf3 (\cf0 DT1\cf3 )\cf0\par")
        SB.AppendLine("   DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        SB.AppendLine("   DataGridView1.DataSource = DT1\par")
        SB.AppendLine("   CNN.Close\cf3 ()\cf0\par")
        SB.AppendLine("   CNN = Nothing\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf3 (\cf0 ex.Message, MsgBoxStyle.Information\cf3 )\cf0\par")
        SB.AppendLine("   Exit \cf2 Sub\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine("  Cursor.Current = Cursors.Default\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  TEM\u304?ZLE\cf3 ()\cf0\par")
        SB.AppendLine("  \cf1 REM MET\u304?N KUTULARINI TEM\u304?ZLEME\par")
        SB.AppendLine("\cf0   TextBox1.Clear\cf3 ()\cf0\par")
        SB.AppendLine("  TextBox2.Clear\cf3 ()\cf0\par")
        SB.AppendLine("  TextBox3.Clear\cf3 ()\cf0\par")
        SB.AppendLine("  TextBox4.Clear\cf3 ()\cf0\par")
        SB.AppendLine("  TextBox5.Clear\cf3 ()\cf0\par")
        SB.AppendLine("  TextBox6.Clear\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  KAYIT_S\u304?LME\cf3 ()\cf0\par")
        SB.AppendLine("  \cf2 If\cf0  \cf2 MsgBox\cf3 (\cf0 TextBox1.Text & \cf4 "" NOLU KAYIT S\u304?L\u304?NECEKT\u304?R?""\cf0 , MsgBoxStyle.YesNo, \cf4 ""UYARI""\cf3 )\cf0  _\par")
        SB.AppendLine(" <> MsgBoxResult.Yes \cf2 Then\cf0  Exit \cf2 Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 REM KAYIT S\u304?LME\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  SB As \cf2 New\cf0  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.Append\cf3 (\cf4 ""Delete from PERSONEL where ID=""\cf0  & \cf4 ""'""\cf1  & TextBox1.Text & \cf4 ""'""\cf1 )\par")
        SB.AppendLine("\cf0   \cf2 Dim\cf0  CNN As \cf2 New\cf0  MySqlConnection\cf3 (\cf0 VT.ToString\cf3 )\cf0\par")
        SB.AppendLine("  Try\par")
        SB.AppendLine("   CNN.Open\cf3 ()\cf0\par")
        SB.AppendLine("   \cf2 Dim\cf0  CM As \cf2 New\cf0  MySqlCommand\cf3 (\cf0 SB.ToString\cf3 )\cf0\par")
        SB.AppendLine("   CM.Connection = CNN\par")
        SB.AppendLine("   CM.ExecuteNonQuery\cf3 ()\cf0\par")
        SB.AppendLine("   \cf2 MsgBox\cf3 (\cf4 ""KAYIT S\u304?L\u304?ND\u304?...""\cf0 , MsgBoxStyle.Information\cf3 )\cf0\par")
        SB.AppendLine("  Catch ex As Exception\par")
        SB.AppendLine("   \cf2 MsgBox\cf3 (\cf0 ex.Message, MsgBoxStyle.Critical\cf3 )\cf0\par")
        SB.AppendLine("  \cf2 End\cf0  Try\par")
        SB.AppendLine("  CNN.Close\cf3 ()\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("  KAYIT_L\u304?STELEME\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  DataGridView1_CellDoubleClick\cf3 (\cf0 sender As \cf2 Object\cf0 , e As DataGridViewCellEventArgs\cf3 )\cf0  \cf2 Handles\cf0  DataGridView1.CellDoubleClick\par")
        SB.AppendLine("  \cf1 REM G\f2\'dcNCELLEME AMACIYLA SATIR VER\f1\u304?LER\u304?N\u304? MET\u304?N KUTULARINA AKTARMAK\par")
        SB.AppendLine("\cf0   TextBox1.Text = Trim\cf3 (\cf0 DataGridView1.CurrentRow.Cells\cf3 (\cf4 ""ID""\cf3 )\cf0 .Value.ToString\cf3 )\cf0\par")
        SB.AppendLine("  TextBox2.Text = Trim\cf3 (\cf0 DataGridView1.CurrentRow.Cells\cf3 (\cf4 ""AD""\cf3 )\cf0 .Value.ToString\cf3 )\cf0\par")
        SB.AppendLine("  TextBox3.Text = Trim\cf3 (\cf0 DataGridView1.CurrentRow.Cells\cf3 (\cf4 ""SOYAD""\cf3 )\cf0 .Value.ToString\cf3 )\cf0\par")
        SB.AppendLine("  TextBox4.Text = Trim\cf3 (\cf0 DataGridView1.CurrentRow.Cells\cf3 (\cf4 ""ADRES""\cf3 )\cf0 .Value.ToString\cf3 )\cf0\par")
        SB.AppendLine("  TextBox5.Text = Trim\cf3 (\cf0 DataGridView1.CurrentRow.Cells\cf3 (\cf4 ""TELEFON""\cf3 )\cf0 .Value.ToString\cf3 )\cf0\par")
        SB.AppendLine("  TextBox6.Text = Trim\cf3 (\cf0 DataGridView1.CurrentRow.Cells\cf3 (\cf4 ""EMAIL""\cf3 )\cf0 .Value.ToString\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button1_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button1.Click\par")
        SB.AppendLine("  \cf1 REM KAYIT EKLEME\par")
        SB.AppendLine("\cf0   KAYIT_EKLEME\cf3 ()\cf0\par")
        SB.AppendLine("  KAYIT_L\u304?STELEME\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button2_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button2.Click\par")
        SB.AppendLine("  \cf1 REM KAYIT G\f2\'dcNCELLEME\par")
        SB.AppendLine("\cf0   KAYIT_G\'dcNCELLEME\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button3_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button3.Click\par")
        SB.AppendLine("  \cf1 REM KAYIT S\f1\u304?LME\par")
        SB.AppendLine("\cf0   KAYIT_S\u304?LME\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button4_Click_1\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button4.Click\par")
        SB.AppendLine("  \cf1 REM PROGRAM D\u304?Z\u304?N\u304?NE G\f2\'d6Z ATMA\par")
        SB.AppendLine("\cf0   Shell\cf3 (\cf4 ""explorer ""\cf0  & Application.StartupPath, AppWinStyle.MaximizedFocus\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button5_Click_1\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button5.Click\par")
        SB.AppendLine("  KAYDET_MYSQL_SERVER_DATABASE_TABLO\cf3 ()\cf0\par")
        SB.AppendLine("  KAYIT_L\f1\u304?STELEME\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  Button6_Click\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  Button6.Click\par")
        SB.AppendLine("  Process.Start\cf3 (\cf4 ""C:\\xampp\\xampp-control.exe""\cf0 , MaximizeBox\cf3 )\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine(" \cf2 Private\cf0  \cf2 Sub\cf0  TextBox7_TextChanged\cf3 (\cf0 sender As \cf2 Object\cf0 , e As EventArgs\cf3 )\cf0  \cf2 Handles\cf0  TextBox7.TextChanged\par")
        SB.AppendLine("  KAYIT_ARAMA\cf3 ()\cf0\par")
        SB.AppendLine(" \cf2 End Sub\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf2 End Class\cf0\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("\f0\lang1055\par")
        SB.AppendLine("}")
        SB.AppendLine("")

        ' Assigning Rtf parses the whole string at once; with malformed RTF the form is not shown.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = SB.ToString()
        ' Sets the zoom after the text is loaded, so the 1.3 factor applies to the content just
        ' assigned.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.3
        ' Sets the save dialog's suggested file name to this form's Name plus '.DOC'.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        ' FORM_CALL receives this form's Name before Show, so the value is already in place when
        ' the other form opens.
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show opens the form without blocking, so this handler returns at once and both forms
        ' stay usable.
        KODGÖSTER_KOPYALANIR.Show()
    End Sub
End Class
