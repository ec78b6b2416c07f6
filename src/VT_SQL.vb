' Runs a Windows Forms screen that creates a SQL Server database and a fixed six-column table,
' then lists, searches, inserts, updates and deletes rows of that table through DataGridView1. All
' table work connects through VT, which is built from the server box (or the machine name) and the
' database box. Database creation connects through VTDB, which has no database in it. Every
' statement gets its table name from TABLO_ADI, so they all target the same table. TextBox1 to
' TextBox6 carry one row between the grid, which fills them on double-click, and the insert,
' update and delete methods, which read them as parameters; after each change KAYIT_LİSTELEME
' reloads the grid. The database must exist before the table can be created, and the table before
' any listing works, so on a new server Button1 and then Button2 have to be pressed in that order.
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' The form's controls are its only state. TB01_SERVER_ADI, TB02_Veri_Tabanı and TB03_TABLO_ADI
''' feed the connection and the table name. TextBox1 to TextBox6 hold the ID, AD, SOYAD, ADRES,
''' TELEFON and EMAIL of one row, and TextBox7 holds the search prefix.
''' </summary>
Public Class VT_SQL
    ''' <summary>
    ''' Any non-empty text in the server box wins, even a single space. Only a box holding exactly
    ''' "" falls back to the local machine name.
    ''' </summary>
    Function SERVER() As String
        If TB01_SERVER_ADI.Text <> "" Then Return TB01_SERVER_ADI.Text
        Return My.Computer.Name
    End Function

    Function TABLO_ADI() As String
        ' Writes the fixed name into the box before reading it back. Anything typed into that box
        ' is overwritten on the next call, so the result is always "PERSONEL" and the box only
        ' shows the name in use.
        TB03_TABLO_ADI.Text = "PERSONEL"
        Return TB03_TABLO_ADI.Text
    End Function
    ''' <summary>
    ''' VT and VTDB share these credentials, so the same SQL login is used both for table work and
    ''' for the server-level CREATE DATABASE.
    ''' </summary>
    Function USER() As String
        Return "db_user1"
    End Function
    Function PWD() As String
        Return "YOUR_PASSWORD"
    End Function
    ''' <summary>
    ''' Builds the connection string for all table work. With the server box holding PC1 and the
    ''' database box holding DB1, it gives Server=PC1; then Database = DB1; then the User and Pwd
    ''' pairs. AppendLine ends each pair with a line break.
    ''' </summary>
    Function VT() As String
        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("Server=" & SERVER() & ";")
        SB.AppendLine("Database = " & TB02_Veri_Tabanı.Text & ";")
        SB.AppendLine("User=" & USER() & ";")
        SB.AppendLine("Pwd=" & PWD())
        Return SB.ToString
    End Function
    ''' <summary>
    ''' Uses the same server and login as VT but has no Database key, so the connection opens in the
    ''' login's default database. This lets CREATE DATABASE run before the target database exists.
    ''' The pairs are joined with Append, so this string is a single line.
    ''' </summary>
    Function VTDB() As String
        Dim SB As New System.Text.StringBuilder
        SB.Append("Server=" & SERVER() & ";")
        SB.Append("User=" & USER() & ";")
        SB.Append("Pwd=" & PWD() & ";")
        Return SB.ToString
    End Function
    ''' <summary>
    ''' Sets layout and captions, then loads the grid. Because of On Error Resume Next, any
    ''' statement that throws is skipped and the next one runs, so a failing caption or size never
    ''' stops the closing listing.
    ''' </summary>
    Private Sub VT_SQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next 'YAZILIM BAŞLATILDIĞINDA ÇALIŞTIRILDIĞINDAN İLK KOMUTLAR 
        Me.Text = "SQL VERİ TABANI UYGULAMASI"
        Me.WindowState = FormWindowState.Maximized
        ' The grid is sized from the form's current size and leaves a 50-pixel margin. For
        ' example, a form 1600 wide with the grid at Left 300 gives a grid 1600 - 300 - 50 = 1250
        ' wide. The height follows the same rule using Top.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        ' With the new-row line hidden, CurrentRow is never that blank line, whose cells hold no
        ' values for the double-click handler to read.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        Label1.Text = "ID"
        Label2.Text = "AD"
        Label3.Text = "SOYAD"
        Label4.Text = "ADRES"
        Label5.Text = "TELEFON"
        Label6.Text = "EMAIL"
        Label7.Text = "ARAMA"
        ' These captions take the two boxes as they are right now, and later edits to the boxes do
        ' not update them. TABLO_ADI has not run yet, so the table caption shows the designer's
        ' text, not "PERSONEL".
        Button1.Text = "KAYDET VERİ TABANI" & "(" & TB02_Veri_Tabanı.Text & ")"
        Button2.Text = "KAYDET TABLO" & "(" & TB03_TABLO_ADI.Text & ")"
        Button3.Text = "SQL SERVER 2014"
        Button4.Text = "EKLE"
        Button5.Text = "GÜNCELLE"
        Button6.Text = "SİL"
        Button7.Text = "GÖZAT"
        ' Replaces any designer value, so SERVER() starts out returning the local machine name.
        TB01_SERVER_ADI.Text = My.Computer.Name
        ' Runs last, after the server box is set. Its call to TABLO_ADI is the first point where
        ' the table box gets the fixed name. If the database or the table is missing, its error
        ' box appears at start-up.
        KAYIT_LİSTELEME()
    End Sub
    ''' <summary>
    ''' Asks first; any answer other than Yes returns without touching the server.
    ''' </summary>
    Private Sub KAYITLAR_SQL_SERVER_TABLOSU_KAYDET()

        If MsgBox(TABLO_ADI() & " TABLOSU EKLENECEKTİR..",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "UYARI") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim SQL As New System.Text.StringBuilder
        ' Produces one CREATE TABLE with six varchar(50) columns. ID is the primary key, so it
        ' cannot be NULL and no two rows may share one, which is why a repeated ID makes the
        ' insert fail. Running this again while the table exists makes the server raise an error,
        ' and the Catch shows it.
        SQL.AppendLine("CREATE TABLE [" & TABLO_ADI() & "](")
        SQL.AppendLine("[ID] [varchar](50) NOT NULL PRIMARY KEY")
        SQL.AppendLine(",[AD] [varchar](50) NULL")
        SQL.AppendLine(",[SOYAD] [varchar](50) NULL")
        SQL.AppendLine(",[ADRES] [varchar](50) NULL")
        SQL.AppendLine(",[TELEFON] [varchar](50) NULL")
        SQL.AppendLine(",[EMAIL] [varchar](50) NULL)")

        Try
            ' Uses VT, so the table is created in the database named in the database box. The
            ' Using block disposes the connection even when ExecuteNonQuery throws, and the
            ' success message is skipped in that case.
            Using CNN As New SqlConnection(VT)
                Dim CM As New SqlCommand(SQL.ToString, CNN)
                CNN.Open()
                CM.ExecuteNonQuery()
                CNN.Close()
            End Using
            MsgBox(TABLO_ADI() & " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Sub KAYIT_ARAMA()
        'REM KAYIT ARAMA

        Dim SQL As New System.Text.StringBuilder
        SQL.Append("Select * from " & TABLO_ADI() & " Where ")
        ' The pattern is joined on the server as @ARAMA + '%': "AB" becomes 'AB%', which matches
        ' "ABC" but not "XAB". An empty box gives '%', which matches every row where AD or SOYAD
        ' is not NULL; a row with both NULL never matches. Typed %, _ or [ characters still act as
        ' LIKE wildcards.
        SQL.Append("AD" & " LIKE " & "@ARAMA + '%'")
        SQL.Append(" OR ")
        SQL.Append("SOYAD" & " LIKE " & "@ARAMA + '%'")
        Try
            Dim CNN As New SqlConnection(VT)
            ' Fill opens the closed connection itself and closes it again afterwards, so no
            ' explicit Open is needed here.
            Dim DA As New SqlDataAdapter(SQL.ToString, CNN)
            DA.SelectCommand.Parameters.AddWithValue("@ARAMA", TextBox7.Text)
            Dim DT As New DataTable
            DA.Fill(DT)
            ' Replaces the grid's data with the search result. The next full listing, after an
            ' insert, update or delete, replaces it again.
            DataGridView1.DataSource = DT
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Inserts one row taken from the six boxes. AddWithValue sends each box as a string, so an
    ''' empty box is stored as an empty string rather than NULL. An empty ID is therefore accepted
    ''' once, and a second empty ID fails the primary key.
    ''' </summary>
    Sub KAYIT_EKLEME()
        'REM KAYIT EKLEME
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("insert into " & TABLO_ADI() & "(ID,AD,SOYAD,ADRES,TELEFON,EMAIL) values")
        SQL.AppendLine("(")
        SQL.AppendLine("@ID" & ",")
        SQL.AppendLine("@AD" & ",")
        SQL.AppendLine("@SOYAD" & ",")
        SQL.AppendLine("@ADRES" & ",")
        SQL.AppendLine("@TELEFON" & ",")
        SQL.AppendLine("@EMAIL")
        SQL.AppendLine(")")

        Try
            Dim CNN As New SqlConnection(VT)
            ' The INSERT runs as the adapter's SelectCommand. Fill executes it, receives no result
            ' set, and leaves DT with no columns.
            Dim DA As New SqlDataAdapter(SQL.ToString, CNN)
            DA.SelectCommand.Parameters.AddWithValue("@ID", TextBox1.Text)
            DA.SelectCommand.Parameters.AddWithValue("@AD", TextBox2.Text)
            DA.SelectCommand.Parameters.AddWithValue("@SOYAD", TextBox3.Text)
            DA.SelectCommand.Parameters.AddWithValue("@ADRES", TextBox4.Text)
            DA.SelectCommand.Parameters.AddWithValue("@TELEFON", TextBox5.Text)
            DA.SelectCommand.Parameters.AddWithValue("@EMAIL", TextBox6.Text)
            Dim DT As New DataTable
            DA.Fill(DT)
            ' Binding that empty table blanks the grid for a moment; the listing on the next line
            ' then binds the real rows.
            DataGridView1.DataSource = DT
            KAYIT_LİSTELEME()
            ' The message and the clearing run only if nothing threw. A duplicate ID or a server
            ' error jumps to the Catch, so the boxes keep their values for correction.
            MsgBox("KAYIT EKLENDİ...")
            TEMİZLE()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub
    ''' <summary>
    ''' Sets all six columns from the boxes and uses the affected-row count to tell a found row from
    ''' a missing one.
    ''' </summary>
    Private Sub KAYIT_GÜNCELLEME()
        'REM KAYIT GÜNCELLEME
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("update " & TABLO_ADI() & " set ")
        SQL.AppendLine("ID=" & "@ID" & ",")
        SQL.AppendLine("AD=" & "@AD" & ",")
        SQL.AppendLine("SOYAD=" & "@SOYAD" & ",")
        SQL.AppendLine("ADRES=" & "@ADRES" & ",")
        SQL.AppendLine("TELEFON=" & "@TELEFON" & ",")
        SQL.AppendLine("EMAIL=" & "@EMAIL")
        ' The row is found by the ID in TextBox1, and ID is set to that same value, so the key
        ' never changes here. If no row has that ID, nothing changes and that is reported.
        SQL.AppendLine(" where ID=" & "@ID")

        Try
            Dim CNN As New SqlConnection(VT)
            Dim DA As New SqlDataAdapter(SQL.ToString, CNN)
            ' This method calls ExecuteNonQuery directly on the adapter's command, which returns
            ' the number of rows changed. ExecuteNonQuery does not open the connection itself the
            ' way Fill does, so CNN is opened by hand first.
            DA.SelectCommand.Parameters.AddWithValue("@ID", TextBox1.Text)
            DA.SelectCommand.Parameters.AddWithValue("@AD", TextBox2.Text)
            DA.SelectCommand.Parameters.AddWithValue("@SOYAD", TextBox3.Text)
            DA.SelectCommand.Parameters.AddWithValue("@ADRES", TextBox4.Text)
            DA.SelectCommand.Parameters.AddWithValue("@TELEFON", TextBox5.Text)
            DA.SelectCommand.Parameters.AddWithValue("@EMAIL", TextBox6.Text)
            Dim N As Integer
            CNN.Open()
            ' The inner Finally closes the connection whether the statement succeeds or throws. An
            ' exception then carries on to the outer Catch and its message box.
            Try
                N = DA.SelectCommand.ExecuteNonQuery()
            Finally
                CNN.Close()
            End Try
            ' The grid is reloaded before either message, so it shows the table as it stands after
            ' the statement, whether or not a row matched.
            KAYIT_LİSTELEME()
            ' N is 0 when no row has the ID in TextBox1, for example after that row was deleted
            ' elsewhere. It is also 0 when TextBox1 is empty and no row has an empty ID.
            If N = 0 Then
                MsgBox(TextBox1.Text & " NOLU KAYIT BULUNAMADI...")
                Exit Sub
            End If
            MsgBox("KAYIT GÜNCELLENDİ...")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Loads every row of the table into the grid. Start-up and every data-changing action call it
    ''' to refresh the view.
    ''' </summary>
    Sub KAYIT_LİSTELEME()
        'REM TÜM KAYITLARI LİSTELEME
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("Select * from " & TABLO_ADI())

        Try
            ' Here the connection is opened before Fill, so Fill leaves it open and the explicit
            ' Close shuts it. The Using block still disposes it if Fill throws.
            Using CNN As New SqlConnection(VT.ToString)
                CNN.Open()
                Dim DA As New SqlDataAdapter(SQL.ToString, CNN)
                Dim DT As New DataTable
                DA.Fill(DT)
                ' Each call binds a new DataTable and replaces whatever the grid showed, including
                ' an earlier search result, although TextBox7 keeps its text.
                DataGridView1.DataSource = DT
                CNN.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Clears only the six row boxes. TextBox7 is not touched, so clearing never starts a new
    ''' search through its TextChanged handler.
    ''' </summary>
    Private Sub TEMİZLE()
        'REM METİN KUTULARINI TEMİZLEME
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
    End Sub
    ''' <summary>
    ''' Deletes the row whose ID equals TextBox1, with no confirmation step. An ID that matches no
    ''' row deletes nothing.
    ''' </summary>
    Private Sub KAYIT_SİLME()
        'REM KAYIT SİLME
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("Delete from " & TABLO_ADI() & " where ID=" & "@ID")

        Try
            Dim CNN As New SqlConnection(VT)
            ' As in the insert method, Fill runs the DELETE through the SelectCommand. The
            ' affected-row count is not read, so the same message follows whether or not a row was
            ' removed.
            Dim DA As New SqlDataAdapter(SQL.ToString, CNN)
            DA.SelectCommand.Parameters.AddWithValue("@ID", TextBox1.Text)
            Dim DT As New DataTable
            DA.Fill(DT)
            DataGridView1.DataSource = DT
            ' The listing drops the deleted row from the grid. The boxes are not cleared, so the
            ' deleted values stay on screen.
            KAYIT_LİSTELEME()
            MsgBox("KAYIT SİLİNDİ...")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the current row into the six boxes so that update or delete act on it. Cells are
    ''' looked up by column name, so the grid must show a table with ID, AD, SOYAD, ADRES, TELEFON
    ''' and EMAIL columns, as the listing and the search both provide.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        'REM GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA AKTARMAK
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The row used is CurrentRow, not the clicked row index. A NULL column arrives as DBNull,
        ' whose ToString is an empty string, so a NULL field shows as an empty box. Trim then
        ' removes outer spaces, so " 42 " becomes "42".
        TextBox1.Text = Trim(DataGridView1.CurrentRow.Cells("ID").Value.ToString)
        TextBox2.Text = Trim(DataGridView1.CurrentRow.Cells("AD").Value.ToString)
        TextBox3.Text = Trim(DataGridView1.CurrentRow.Cells("SOYAD").Value.ToString)
        TextBox4.Text = Trim(DataGridView1.CurrentRow.Cells("ADRES").Value.ToString)
        TextBox5.Text = Trim(DataGridView1.CurrentRow.Cells("TELEFON").Value.ToString)
        TextBox6.Text = Trim(DataGridView1.CurrentRow.Cells("EMAIL").Value.ToString)
    End Sub

    ''' <summary>
    ''' The second listing runs even when the insert failed, so the grid always ends on the table's
    ''' current rows.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        'REM KAYIT EKLEME
        KAYIT_EKLEME()
        KAYIT_LİSTELEME()
    End Sub

    ''' <summary>
    ''' Queries the server on every change of the text, so each typed or deleted character refreshes
    ''' the grid for the new prefix.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        KAYIT_ARAMA()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        KAYITLAR_VERİ_TABANI_OLUŞTUR()
    End Sub
    ''' <summary>
    ''' The listing runs even when table creation was declined or failed; if there is no table, it
    ''' shows the server's error.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        KAYITLAR_SQL_SERVER_TABLOSU_KAYDET()
        KAYIT_LİSTELEME()
    End Sub
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        ' Starts the executable at this fixed absolute path, with no arguments.
        Process.Start("C:\Program Files (x86)\Microsoft SQL Server\120\Tools\Binn\ManagementStudio\Ssms.exe")
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'REM KAYIT GÜNCELLEME
        KAYIT_GÜNCELLEME()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'REM KAYIT SİLME
        KAYIT_SİLME()
    End Sub

    ''' <summary>
    ''' The start-up folder is wrapped in quotes so that a path with spaces reaches Explorer as one
    ''' argument. For C:\My App, the command becomes explorer "C:\My App".
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        'REM PROGRAM DİZİNE GÖZ ATMA
        Shell("explorer """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then creates the database named in the database box. It connects
    ''' through VTDB, because the target database does not exist yet.
    ''' </summary>
    Sub KAYITLAR_VERİ_TABANI_OLUŞTUR()
        Dim SB As New System.Text.StringBuilder
        SB = New System.Text.StringBuilder
        ' The prompt shows the database name on its own line, followed by three fixed lines.
        SB.AppendLine(TB02_Veri_Tabanı.Text)
        SB.AppendLine("     ADLI VERİ TABANI ")
        SB.AppendLine("SQL Server 2014 Management Studio")
        SB.AppendLine("     ORTAMINDA OLUŞTURULACAKTIR ")

        ' Only Yes continues; any other answer skips everything without a message.
        If MsgBox(SB.ToString, MsgBoxStyle.YesNo Or
            MsgBoxStyle.Critical, "UYARI") = MsgBoxResult.Yes Then

            Try
                Dim SQL As New System.Text.StringBuilder
                ' The name is bracket-quoted, and each ] is doubled so it stays inside the
                ' brackets: a]b gives CREATE DATABASE [a]]b];. An empty box gives [], which the
                ' server rejects, and a name that already exists also fails; both errors reach the
                ' Catch.
                SQL.AppendLine("CREATE DATABASE [" & TB02_Veri_Tabanı.Text.Replace("]", "]]") & "];")
                ' The Using block disposes the connection even if ExecuteNonQuery throws.
                Using CNN As New SqlConnection(VTDB)
                    Dim CM As New SqlCommand(SQL.ToString, CNN)
                    CNN.Open()
                    CM.ExecuteNonQuery()
                    CNN.Close()
                End Using
                MsgBox(TB02_Veri_Tabanı.Text & " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' On each left press the menu is rebuilt. Clear drops the earlier item, one new item naming
    ''' this machine is added, its Click is wired to SERVER_ADI, and the menu opens at the cursor.
    ''' Because the item is new each time, handlers never pile up on one item. Other buttons do
    ''' nothing here.
    ''' </summary>
    Private Sub TB01_SERVER_ADI_MouseDown(sender As Object, e As MouseEventArgs) Handles TB01_SERVER_ADI.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SERVER ADI BİLGİSAYAR ADI OLMALIDIR: " & My.Computer.Name)
            ' Items(Count - 1) is the item just added, which after Clear is index 0. SERVER_ADI
            ' takes no parameters, and Visual Basic's relaxed delegate conversion still lets it
            ' handle Click.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_ADI
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Puts this machine's name back into the server box, which SERVER() then returns for the next
    ''' connection.
    ''' </summary>
    Sub SERVER_ADI()
        TB01_SERVER_ADI.Text = My.Computer.Name
    End Sub

    ''' <summary>
    ''' Builds an RTF document as text, one AppendLine per line. It then shows the document in a
    ''' RichTextBox on KODGÖSTER_KOPYALANIR and opens that form with a suggested file name.
    ''' </summary>
    Private Sub Button99_Click(sender As Object, e As EventArgs) Handles Button99.Click
        Dim SB As New StringBuilder
        ' In the RTF header, \ansicpg1254 sets the code page used to read the \'hh byte escapes
        ' below. \deff0 makes font 0 the default, and the font table defines f0 to f3 for the \f
        ' switches in the body.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\nouicompat\deflang1055{\fonttbl{\f0\fnil Cascadia Mono;}{\f1\fnil\fcharset238 Cascadia Mono;}{\f2\fnil\fcharset0 Cascadia Mono;}{\f3\fnil\fcharset162 Arial;}}")
        ' The color table starts with an empty entry, so \cf0 is the default color and \cf1 to
        ' \cf5 are the listed entries in order: 0,128,0; 0,0,0; 0,0,255; 43,145,175; and
        ' 163,21,21.
        SB.AppendLine("{\colortbl ;\red0\green128\blue0;\red0\green0\blue0;\red0\green0\blue255;\red43\green145\blue175;\red163\green21\blue21;}")
        SB.AppendLine("{\*\generator Riched20 10.0.19041}\viewkind4\uc1 ")
        ' \pard resets paragraph formatting, and \fs19 sets the size in half-points, so the text
        ' is 9.5 points. Each \par ends a displayed line. In the body, \cf3 marks keywords, \cf5
        ' string literals, \cf1 comment lines and \cf4 the class name, and \cf2 switches back to
        ' black.
        SB.AppendLine("\pard\cf1\f0\fs19 REM MS SQL SERVER VER\f1\u304? TABANI KULLANILMASI\cf2\par")
        SB.AppendLine("\cf3 Imports\cf2  System.Data.SqlClient\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf3 Public\cf2  \cf3 Class\cf2  \cf4 VT_SQL\cf2\par")
        SB.AppendLine(" \cf3 Function\cf2  SERVER() \cf3 As\cf2  \cf3 String\cf2\par")
        ' Visual Basic doubles a quote inside a literal, so """" here puts "" into the RTF, which
        ' displays as two quote characters.
        SB.AppendLine("  \cf3 If\cf2  TB01_SERVER_ADI.Text <> \cf5 """"\cf2  \cf3 Then\cf2  \cf3 Return\cf2  TB01_SERVER_ADI.Text\par")
        SB.AppendLine("  \cf3 Return\cf2  My.Computer.Name\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Function\cf2  TABLO_ADI() \cf3 As\cf2  \cf3 String\cf2\par")
        SB.AppendLine("  TB03_TABLO_ADI.Text = \cf5 ""PERSONEL""\cf2\par")
        SB.AppendLine("  \cf3 Return\cf2  TB03_TABLO_ADI.Text\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Function\cf2  USER() \cf3 As\cf2  \cf3 String\cf2\par")
        SB.AppendLine("  \cf3 Return\cf2  \cf5 ""db_user1""\cf2\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Function\cf2  PWD() \cf3 As\cf2  \cf3 String\cf2\par")
        SB.AppendLine("  \cf3 Return\cf2  \cf5 ""YOUR_PASSWORD""\cf2\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Function\cf2  VT() \cf3 As\cf2  \cf3 String\cf2\par")
        SB.AppendLine("  \cf3 Dim\cf2  SB \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""Server=""\cf2  & SERVER() & \cf5 "";""\cf2 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""Database = ""\cf2  & TB02_Veri_Taban\u305?.Text & \cf5 "";""\cf2 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""User=""\cf2  & USER() & \cf5 "";""\cf2 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""Pwd=""\cf2  & PWD())\par")
        SB.AppendLine("  \cf3 Return\cf2  SB.ToString\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Function\cf2  VTDB() \cf3 As\cf2  \cf3 String\cf2\par")
        SB.AppendLine("  \cf3 Dim\cf2  SB \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.Append(\cf5 ""Server=""\cf2  & SERVER() & \cf5 "";""\cf2 )\par")
        SB.AppendLine("  SB.Append(\cf5 ""User=""\cf2  & USER() & \cf5 "";""\cf2 )\par")
        SB.AppendLine("  SB.Append(\cf5 ""Pwd=""\cf2  & PWD() & \cf5 "";""\cf2 )\par")
        SB.AppendLine("  \cf3 Return\cf2  SB.ToString\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Function\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  VT_SQL_Load(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  \cf3 MyBase\cf2 .Load\par")
        SB.AppendLine("  \cf3 On\cf2  \cf3 Error\cf2  \cf3 Resume\cf2  \cf3 Next\cf2\par")
        ' \f2 and \f1 switch the font in the middle of a word, changing only the characters that
        ' follow to that font table entry and its charset.
        SB.AppendLine("  \cf1 REM YAZILIM BA\'aaLATILDI\u286?INDA \f2\'c7ALI\f1\'aaTIRILDI\u286?INDAN \u304?LK KOMUTLAR \cf2\par")
        SB.AppendLine("  \cf3 Me\cf2 .Text = \cf5 ""SQL VER\u304? TABANI UYGULAMASI""\cf2\par")
        SB.AppendLine("  \cf3 Me\cf2 .WindowState = FormWindowState.Maximized\par")
        SB.AppendLine("  DataGridView1.Width = \cf3 Me\cf2 .Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  DataGridView1.Height = \cf3 Me\cf2 .Height - DataGridView1.Top - 50\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf3 False\cf2\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Label1.Text = \cf5 ""ID""\cf2\par")
        SB.AppendLine("  Label2.Text = \cf5 ""AD""\cf2\par")
        SB.AppendLine("  Label3.Text = \cf5 ""SOYAD""\cf2\par")
        SB.AppendLine("  Label4.Text = \cf5 ""ADRES""\cf2\par")
        SB.AppendLine("  Label5.Text = \cf5 ""TELEFON""\cf2\par")
        SB.AppendLine("  Label6.Text = \cf5 ""EMAIL""\cf2\par")
        SB.AppendLine("  Label7.Text = \cf5 ""ARAMA""\cf2\par")
        SB.AppendLine("  Button1.Text = \cf5 ""KAYDET VER\u304? TABANI""\cf2  & \cf5 ""(""\cf2  & TB02_Veri_Taban\u305?.Text & \cf5 "")""\cf2\par")
        SB.AppendLine("  Button2.Text = \cf5 ""KAYDET TABLO""\cf2  & \cf5 ""(""\cf2  & TB03_TABLO_ADI.Text & \cf5 "")""\cf2\par")
        SB.AppendLine("  Button3.Text = \cf5 ""SQL SERVER 2014""\cf2\par")
        SB.AppendLine("  Button4.Text = \cf5 ""EKLE""\cf2\par")
        SB.AppendLine("  Button5.Text = \cf5 ""G\f2\'dcNCELLE""\cf2\par")
        SB.AppendLine("  Button6.Text = \cf5 ""S\f1\u304?L""\cf2\par")
        SB.AppendLine("  Button7.Text = \cf5 ""G\f2\'d6ZAT""\cf2\par")
        SB.AppendLine("  TB01_SERVER_ADI.Text = My.Computer.Name\par")
        SB.AppendLine("  KAYIT_L\f1\u304?STELEME()\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  KAYITLAR_SQL_SERVER_TABLOSU_KAYDET()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 If\cf2  MsgBox(TABLO_ADI() & \cf5 "" TABLOSU EKLENECEKT\u304?R..""\cf2 ,\par")
        SB.AppendLine("            MsgBoxStyle.YesNo \cf3 Or\cf2  MsgBoxStyle.Critical, \cf5 ""UYARI""\cf2 ) <> MsgBoxResult.Yes \cf3 Then\cf2\par")
        SB.AppendLine("   \cf3 Exit\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  \cf1 'SQL.AppendLine(""IF OBJECT_ID('[PERSONEL]') IS NOT NULL DROP TABLE [PERSONEL]"")\cf2\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""CREATE TABLE [""\cf2  & TABLO_ADI() & \cf5 ""](""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""[ID] [varchar](50) NOT NULL PRIMARY KEY""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 "",[AD] [varchar](50) NULL""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 "",[SOYAD] [varchar](50) NULL""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 "",[ADRES] [varchar](50) NULL""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 "",[TELEFON] [varchar](50) NULL""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 "",[EMAIL] [varchar](50) NULL)""\cf2 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 Try\cf2\par")
        SB.AppendLine("   \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  SqlConnection(VT())\par")
        SB.AppendLine("   \cf3 Dim\cf2  CM \cf3 As\cf2  \cf3 New\cf2  SqlCommand(SQL.ToString, CNN)\par")
        SB.AppendLine("   CNN.Open()\par")
        SB.AppendLine("   CM.ExecuteNonQuery()\par")
        SB.AppendLine("   CNN.Close()\par")
        SB.AppendLine("   MsgBox(TABLO_ADI() & \cf5 "" VER\u304? TABANI BA\'aaARIYLA OLU\'aaTURULDU...""\cf2 , MsgBoxStyle.Information)\par")
        SB.AppendLine("  \cf3 Catch\cf2  ex \cf3 As\cf2  Exception\par")
        SB.AppendLine("   MsgBox(ex.Message, MsgBoxStyle.Critical)\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 Try\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Sub\cf2  KAYIT_ARAMA()\par")
        SB.AppendLine("  \cf1 REM KAYIT ARAMA\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.Append(\cf5 ""Select * from ""\cf2  & TABLO_ADI() & \cf5 "" Where ""\cf2 )\par")
        SB.AppendLine("  SQL.Append(\cf5 ""AD""\cf2  & \cf5 "" LIKE ""\cf2  & \cf5 ""'""\cf2  & TextBox7.Text & \cf5 ""%'""\cf2 )\par")
        SB.AppendLine("  SQL.Append(\cf5 "" OR ""\cf2 )\par")
        SB.AppendLine("  SQL.Append(\cf5 ""SOYAD""\cf2  & \cf5 "" LIKE ""\cf2  & \cf5 ""'""\cf2  & TextBox7.Text & \cf5 ""%'""\cf2 )\par")
        SB.AppendLine("  \cf3 Try\cf2\par")
        SB.AppendLine("   \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  SqlConnection(VT())\par")
        SB.AppendLine("   \cf3 Dim\cf2  DA \cf3 As\cf2  \cf3 New\cf2  SqlDataAdapter(SQL.ToString, CNN)\par")
        SB.AppendLine("   \cf3 Dim\cf2  DT \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        SB.AppendLine("   DA.Fill(DT)\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("  \cf3 Catch\cf2  ex \cf3 As\cf2  Exception\par")
        SB.AppendLine("   MsgBox(ex.Message, MsgBoxStyle.Critical)\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 Try\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Sub\cf2  KAYIT_EKLEME()\par")
        SB.AppendLine("  \cf1 REM KAYIT EKLEME\cf2\par")
        SB.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""insert into ""\cf2  & TABLO_ADI() & \cf5 ""(ID,AD,SOYAD,ADRES,TELEFON,EMAIL) values""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""(""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox2.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox3.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox4.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox5.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""'""\cf2  & TextBox6.Text & \cf5 ""'""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 "")""\cf2 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 Try\cf2\par")
        SB.AppendLine("   \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  SqlConnection(VT())\par")
        SB.AppendLine("   \cf3 Dim\cf2  DA \cf3 As\cf2  \cf3 New\cf2  SqlDataAdapter(SQL.ToString, CNN)\par")
        SB.AppendLine("   \cf3 Dim\cf2  DT \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        SB.AppendLine("   DA.Fill(DT)\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("   KAYIT_L\u304?STELEME()\par")
        SB.AppendLine("   MsgBox(\cf5 ""KAYIT EKLEND\u304?...""\cf2 )\par")
        SB.AppendLine("  \cf3 Catch\cf2  ex \cf3 As\cf2  Exception\par")
        SB.AppendLine("   MsgBox(ex.Message, MsgBoxStyle.Critical)\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 Try\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  KAYIT_G\f2\'dcNCELLEME()\par")
        SB.AppendLine("  \cf1 REM KAYIT G\'dcNCELLEME\cf2\par")
        SB.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""update ""\cf2  & TABLO_ADI() & \cf5 "" set ""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""ID=""\cf2  & \cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""AD=""\cf2  & \cf5 ""'""\cf2  & TextBox2.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""SOYAD=""\cf2  & \cf5 ""'""\cf2  & TextBox3.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""ADRES=""\cf2  & \cf5 ""'""\cf2  & TextBox4.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""TELEFON=""\cf2  & \cf5 ""'""\cf2  & TextBox5.Text & \cf5 ""'""\cf2  & \cf5 "",""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""EMAIL=""\cf2  & \cf5 ""'""\cf2  & TextBox6.Text & \cf5 ""'""\cf2 )\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 "" where ID=""\cf2  & \cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 Try\cf2\par")
        SB.AppendLine("   \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  SqlConnection(VT())\par")
        SB.AppendLine("   \cf3 Dim\cf2  DA \cf3 As\cf2  \cf3 New\cf2  SqlDataAdapter(SQL.ToString, CNN)\par")
        SB.AppendLine("   \cf3 Dim\cf2  DT \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        SB.AppendLine("   DA.Fill(DT)\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("   KAYIT_L\f1\u304?STELEME()\par")
        SB.AppendLine("   MsgBox(\cf5 ""KAYIT G\f2\'dcNCELLEND\f1\u304?...""\cf2 )\par")
        SB.AppendLine("  \cf3 Catch\cf2  ex \cf3 As\cf2  Exception\par")
        SB.AppendLine("   MsgBox(ex.Message, MsgBoxStyle.Critical)\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 Try\cf2\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Sub\cf2  KAYIT_L\u304?STELEME()\par")
        SB.AppendLine("  \cf1 REM T\f2\'dcM KAYITLARI L\f1\u304?STELEME\cf2\par")
        SB.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""Select * from ""\cf2  & TABLO_ADI())\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 Try\cf2\par")
        SB.AppendLine("   \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  SqlConnection(VT.ToString)\par")
        SB.AppendLine("   CNN.Open()\par")
        SB.AppendLine("   \cf3 Dim\cf2  DA \cf3 As\cf2  \cf3 New\cf2  SqlDataAdapter(SQL.ToString, CNN)\par")
        SB.AppendLine("   \cf3 Dim\cf2  DT \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        SB.AppendLine("   DA.Fill(DT)\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("   CNN.Close()\par")
        SB.AppendLine("  \cf3 Catch\cf2  ex \cf3 As\cf2  Exception\par")
        SB.AppendLine("   MsgBox(ex.Message, MsgBoxStyle.Critical)\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 Try\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  TEM\u304?ZLE()\par")
        SB.AppendLine("  \cf1 REM MET\u304?N KUTULARINI TEM\u304?ZLEME\cf2\par")
        SB.AppendLine("  TextBox1.Clear()\par")
        SB.AppendLine("  TextBox2.Clear()\par")
        SB.AppendLine("  TextBox3.Clear()\par")
        SB.AppendLine("  TextBox4.Clear()\par")
        SB.AppendLine("  TextBox5.Clear()\par")
        SB.AppendLine("  TextBox6.Clear()\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  KAYIT_S\u304?LME()\par")
        SB.AppendLine("  \cf1 REM KAYIT S\u304?LME\cf2\par")
        SB.AppendLine("  \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SQL.AppendLine(\cf5 ""Delete from ""\cf2  & TABLO_ADI() & \cf5 "" where ID=""\cf2  & \cf5 ""'""\cf2  & TextBox1.Text & \cf5 ""'""\cf2 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 Try\cf2\par")
        SB.AppendLine("   \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  SqlConnection(VT())\par")
        SB.AppendLine("   \cf3 Dim\cf2  DA \cf3 As\cf2  \cf3 New\cf2  SqlDataAdapter(SQL.ToString, CNN)\par")
        SB.AppendLine("   \cf3 Dim\cf2  DT \cf3 As\cf2  \cf3 New\cf2  DataTable\par")
        SB.AppendLine("   DA.Fill(DT)\par")
        SB.AppendLine("   DataGridView1.DataSource = DT\par")
        SB.AppendLine("   KAYIT_L\u304?STELEME()\par")
        SB.AppendLine("   MsgBox(\cf5 ""KAYIT S\u304?L\u304?ND\u304?...""\cf2 )\par")
        SB.AppendLine("  \cf3 Catch\cf2  ex \cf3 As\cf2  Exception\par")
        SB.AppendLine("   MsgBox(ex.Message, MsgBoxStyle.Critical)\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 Try\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  DataGridView1_CellDoubleClick(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  DataGridViewCellEventArgs) \cf3 Handles\cf2  DataGridView1.CellDoubleClick\par")
        SB.AppendLine("  \cf1 REM G\f2\'dcNCELLEME AMACIYLA SATIR VER\f1\u304?LER\u304?N\u304? MET\u304?N KUTULARINA AKTARMAK\cf2\par")
        SB.AppendLine("  TextBox1.Text = Trim(DataGridView1.CurrentRow.Cells(\cf5 ""ID""\cf2 ).Value.ToString)\par")
        SB.AppendLine("  TextBox2.Text = Trim(DataGridView1.CurrentRow.Cells(\cf5 ""AD""\cf2 ).Value.ToString)\par")
        SB.AppendLine("  TextBox3.Text = Trim(DataGridView1.CurrentRow.Cells(\cf5 ""SOYAD""\cf2 ).Value.ToString)\par")
        SB.AppendLine("  TextBox4.Text = Trim(DataGridView1.CurrentRow.Cells(\cf5 ""ADRES""\cf2 ).Value.ToString)\par")
        SB.AppendLine("  TextBox5.Text = Trim(DataGridView1.CurrentRow.Cells(\cf5 ""TELEFON""\cf2 ).Value.ToString)\par")
        SB.AppendLine("  TextBox6.Text = Trim(DataGridView1.CurrentRow.Cells(\cf5 ""EMAIL""\cf2 ).Value.ToString)\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button4_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button4.Click\par")
        SB.AppendLine("  \cf1 REM KAYIT EKLEME\cf2\par")
        SB.AppendLine("  KAYIT_EKLEME()\par")
        SB.AppendLine("  TEM\u304?ZLE()\par")
        SB.AppendLine("  KAYIT_L\u304?STELEME()\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  TextBox7_TextChanged(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  TextBox7.TextChanged\par")
        SB.AppendLine("  KAYIT_ARAMA()\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button1_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button1.Click\par")
        SB.AppendLine("  KAYITLAR_VER\u304?_TABANI_OLU\'aaTUR()\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button2_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button2.Click\par")
        SB.AppendLine("  KAYITLAR_SQL_SERVER_TABLOSU_KAYDET()\par")
        SB.AppendLine("  KAYIT_L\u304?STELEME()\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button3_Click_1(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button3.Click\par")
        ' RTF treats a backslash as the start of a control word, so a literal backslash is written
        ' \\. Visual Basic does not escape backslashes, so both characters reach the RTF unchanged
        ' and the path displays with single backslashes.
        SB.AppendLine("  Process.Start(\cf5 ""C:\\Program Files (x86)\\Microsoft SQL Server\\120\\Tools\\Binn\\ManagementStudio\\Ssms.exe""\cf2 , MaximizeBox)\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button5_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button5.Click\par")
        SB.AppendLine("  \cf1 REM KAYIT G\f2\'dcNCELLEME\cf2\par")
        SB.AppendLine("  KAYIT_G\'dcNCELLEME()\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button6_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button6.Click\par")
        SB.AppendLine("  \cf1 REM KAYIT S\f1\u304?LME\cf2\par")
        SB.AppendLine("  KAYIT_S\u304?LME()\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  Button7_Click(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  EventArgs) \cf3 Handles\cf2  Button7.Click\par")
        SB.AppendLine("  \cf1 REM PROGRAM D\u304?Z\u304?N\u304?NE G\f2\'d6Z ATMA\cf2\par")
        SB.AppendLine("  Shell(\cf5 ""explorer ""\cf2  & Application.StartupPath, AppWinStyle.MaximizedFocus)\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine(" \cf3 Sub\cf2  KAYITLAR_VER\f1\u304?_TABANI_OLU\'aaTUR()\par")
        SB.AppendLine("  \cf3 Dim\cf2  SB \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SB = \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("  SB.AppendLine(TB02_Veri_Taban\u305?.Text)\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""     ADLI VER\u304? TABANI ""\cf2 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""SQL Server 2014 Management Studio""\cf2 )\par")
        SB.AppendLine("  SB.AppendLine(\cf5 ""     ORTAMINDA OLU\'aaTURULACAKTIR ""\cf2 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf3 If\cf2  MsgBox(SB.ToString, MsgBoxStyle.YesNo \cf3 Or\cf2  MsgBoxStyle.Critical, \cf5 ""UYARI""\cf2 ) = MsgBoxResult.Yes \cf3 Then\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("   \cf3 Try\cf2\par")
        SB.AppendLine("    \cf3 Dim\cf2  SQL \cf3 As\cf2  \cf3 New\cf2  System.Text.StringBuilder\par")
        SB.AppendLine("    SQL.AppendLine(\cf5 ""CREATE DATABASE ""\cf2  & TB02_Veri_Taban\u305?.Text & \cf5 "";""\cf2 )\par")
        SB.AppendLine("    \cf3 Dim\cf2  CNN \cf3 As\cf2  \cf3 New\cf2  SqlConnection(VTDB)\par")
        SB.AppendLine("    \cf3 Dim\cf2  CM \cf3 As\cf2  \cf3 New\cf2  SqlCommand(SQL.ToString, CNN)\par")
        SB.AppendLine("    CNN.Open()\par")
        SB.AppendLine("    CM.ExecuteNonQuery()\par")
        SB.AppendLine("    CNN.Close()\par")
        SB.AppendLine("    MsgBox(TB02_Veri_Taban\u305?.Text & \cf5 "" VER\u304? TABANI BA\'aaARIYLA OLU\'aaTURULDU...""\cf2 , MsgBoxStyle.Information)\par")
        SB.AppendLine("   \cf3 Catch\cf2  ex \cf3 As\cf2  Exception\par")
        SB.AppendLine("    MsgBox(ex.Message, MsgBoxStyle.Critical)\par")
        SB.AppendLine("   \cf3 End\cf2  \cf3 Try\cf2\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Private\cf2  \cf3 Sub\cf2  TB01_SERVER_ADI_MouseDown(sender \cf3 As\cf2  \cf3 Object\cf2 , e \cf3 As\cf2  MouseEventArgs) \cf3 Handles\cf2  TB01_SERVER_ADI.MouseDown\par")
        SB.AppendLine("  \cf3 If\cf2  e.Button = Windows.Forms.MouseButtons.Left \cf3 Then\cf2\par")
        SB.AppendLine("   ContextMenuStrip1.Font = \cf3 Me\cf2 .Font\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SERVER ADI B\u304?LG\u304?SAYAR ADI OLMALIDIR: ""\cf2  & My.Computer.Name)\par")
        SB.AppendLine("   \cf3 AddHandler\cf2  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf3 AddressOf\cf2  SERVER_ADI\par")
        SB.AppendLine("   ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)\par")
        SB.AppendLine("  \cf3 End\cf2  \cf3 If\cf2\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf3 Sub\cf2  SERVER_ADI()\par")
        SB.AppendLine("  TB01_SERVER_ADI.Text = My.Computer.Name\par")
        SB.AppendLine(" \cf3 End\cf2  \cf3 Sub\cf2\par")
        SB.AppendLine("\cf3 End\cf2  \cf3 Class\cf2\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("")
        ' The last paragraph switches to font f3 at \fs29, which is 14.5 points.
        SB.AppendLine("\pard\cf0\f3\fs29\par")
        ' This brace closes the group opened by {\rtf1; the braces must balance for the text to
        ' parse as one RTF document.
        SB.AppendLine("}")
        SB.AppendLine("")

        ' Setting Rtf parses the whole string and replaces the box's content.
        KODGÖSTER_KOPYALANIR.RichTextBox1.Rtf = SB.ToString
        ' A ZoomFactor of 1.5 displays the text at 150 percent without changing the stored font
        ' sizes.
        KODGÖSTER_KOPYALANIR.RichTextBox1.ZoomFactor = 1.5
        ' Only a suggested name is set here: the form's Name followed by .DOC, which gives
        ' VT_SQL.DOC for a form named VT_SQL. FORM_CALL then receives the same Name.
        KODGÖSTER_KOPYALANIR.SaveFileDialog1.FileName = Me.Name & ".DOC"
        KODGÖSTER_KOPYALANIR.FORM_CALL = Me.Name
        ' Show opens the form modelessly, so this form stays usable while the text is displayed.
        KODGÖSTER_KOPYALANIR.Show()

    End Sub
End Class
