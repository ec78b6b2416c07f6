' Generates text: the source of a Visual Basic SQL Server record-management form, and a T-SQL
' CREATE TABLE script. Both are built from the field names in the first column of DG1_ALANLAR and
' the table, database, user and password text boxes. The first field always becomes the varchar
' primary key, and the generated form numbers its labels, text boxes and command parameters by
' each field's position in that list. VT_MDB fills the Access combo boxes, and the
' SelectedIndexChanged handler rebuilds the Access output in RT1_VBACCDB and on the clipboard
' whenever either combo changes.
Partial Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole generated form class as one string and returns it without writing it
    ''' anywhere. It needs at least two field rows, because the primary key uses VVERILER(0) and the
    ''' search uses VVERILER(1).
    ''' </summary>
    Function SQLSERVER_VERİ_DOSYASI_HAZIRLAMA2() As String
        ' Field names are read in grid row order, and that order fixes every generated control and
        ' parameter number. For example, fields ID, AD, SOYAD map to TextBox1..TextBox3 and
        ' @P1..@P3. TextBox4 and Label4 become the search box and its caption.
        Dim VVERILER As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            VVERILER.Add(ROW.Cells(0).Value)
        Next
        ' YAZ collects the generated source one line at a time; Chr(34) inserts the double quotes
        ' that make form values string literals in the output.
        Dim YAZ As New System.Text.StringBuilder
        YAZ.AppendLine("REM MS SQL SERVER VERİ TABANI KULLANILMASI")
        YAZ.AppendLine("Imports System.Data.SqlClient")
        YAZ.AppendLine("")
        YAZ.AppendLine("Public Class Form1")
        YAZ.AppendLine("")
        YAZ.AppendLine("Function SQL_CN() As String")
        YAZ.AppendLine("Dim SQL As New System.Text.StringBuilder")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "Server=" & Chr(34) & " & " & Chr(34) & ".\MSSQLSERVER2014" & Chr(34) & " & " & Chr(34) & ";" & Chr(34) & ")")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "Server=" & Chr(34) & " & My.Computer.Name & " & Chr(34) & ";" & Chr(34) & ")")
        ' The database, user and password values are copied verbatim into string literals inside
        ' the generated SQL_CN function.
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "Database = " & Chr(34) & " & " & Chr(34) & TB2_DATABASE.Text & Chr(34) & " & " & Chr(34) & ";" & Chr(34) & ")")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "User=" & Chr(34) & " & " & Chr(34) & TB4_USER.Text & Chr(34) & " & " & Chr(34) & ";" & Chr(34) & ")")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "Pwd=" & Chr(34) & " & " & Chr(34) & TB5_PWD.Text & Chr(34) & ")")
        YAZ.AppendLine("Return SQL.ToString")
        YAZ.AppendLine("End Function")
        YAZ.AppendLine("")
        YAZ.AppendLine("Function TABLO() As String")
        YAZ.AppendLine("Return " & Chr(34) & TB3_TABLOADI.Text & Chr(34))
        YAZ.AppendLine("End Function")
        YAZ.AppendLine("")
        YAZ.AppendLine("Dim VT_SQL As New SqlConnection( _")
        ' The connection the generated form actually uses for listing, search, insert, update and
        ' delete points at the master catalog on this machine's default instance with Windows
        ' authentication.
        YAZ.AppendLine(Chr(34) & "Data Source=" & Chr(34) & " & My.Computer.Name & " & Chr(34) & ";Initial Catalog=" & Chr(34) & " & " & Chr(34) & "master" & Chr(34) & " & " & Chr(34) & ";Integrated Security=True" & Chr(34) & ")")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub VT_SQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        ' Resume Next in the generated Load lets the form open even if the table does not exist
        ' yet, because the listing error is swallowed.
        YAZ.AppendLine("On Error Resume Next")
        YAZ.AppendLine("REM YAZILIM BAŞLATILDIĞINDA ÇALIŞTIRILDIĞINDAN İLK KOMUTLAR ")
        YAZ.AppendLine("Me.Text = " & Chr(34) & "SQL VERİ TABANI UYGULAMASI" & Chr(34))
        YAZ.AppendLine("Me.WindowState = FormWindowState.Maximized")
        YAZ.AppendLine("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        YAZ.AppendLine("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        YAZ.AppendLine("DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        YAZ.AppendLine("KAYIT_LİSTELEME()")
        ' If Fill fails inside KAYIT_LİSTELEME, execution resumes here, so this Close releases the
        ' connection that the failed listing left open.
        YAZ.AppendLine("VT_SQL.Close()")

        ' IndexOf returns the first match, so if a field name is duplicated, both copies get the
        ' same label number.
        For Each I As String In VVERILER
            YAZ.AppendLine("Label" & VVERILER.IndexOf(I) + 1 & ".Text = " & Chr(34) & I & Chr(34))
        Next
        ' The label one past the last field captions the search box, matching the TextBox number
        ' used in KAYIT_ARAMA and its TextChanged handler.
        YAZ.AppendLine("Label" & VVERILER.Count + 1 & ".Text=" & Chr(34) & "ARAMA" & Chr(34))
        YAZ.AppendLine("Button1.Text = " & Chr(34) & "EKLE" & Chr(34))
        YAZ.AppendLine("Button2.Text = " & Chr(34) & "GÜNCELLE" & Chr(34))
        YAZ.AppendLine("Button3.Text = " & Chr(34) & "SİL" & Chr(34))
        YAZ.AppendLine("Button4.Text = " & Chr(34) & "GÖZAT" & Chr(34))
        YAZ.AppendLine("Button5.Text = " & Chr(34) & "KAYDET SQL SERVER TABLE" & Chr(34))
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        ' The generated table-creation routine asks for confirmation, then drops and recreates the
        ' table in master with the same column layout as SQLSERVER_TABLO.
        YAZ.AppendLine("Private Sub KAYDET_SQL_SERVER_TABLE()")
        YAZ.AppendLine("On Error Resume Next")
        YAZ.AppendLine("If MsgBox(" & Chr(34) & TB3_TABLOADI.Text & " TABLOSU VARSA SİLİNECEK VE YENİDEN OLUŞTURULACAKTIR.." & Chr(34) & ", _")
        YAZ.AppendLine("MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, " & Chr(34) & "UYARI" & Chr(34) & ") <> MsgBoxResult.Yes Then")
        YAZ.AppendLine("Exit Sub")
        YAZ.AppendLine("End If")
        YAZ.AppendLine("")
        YAZ.AppendLine("Cursor = Cursors.WaitCursor")
        YAZ.AppendLine("Dim SQL As New System.Text.StringBuilder")
        ' OBJECT_ID returns NULL when no such object exists, so the DROP runs only for an existing
        ' table and the script can be re-run.
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "IF OBJECT_ID('[" & TB3_TABLOADI.Text & "]') IS NOT NULL DROP TABLE [" & TB3_TABLOADI.Text & "]" & Chr(34) & ")")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "CREATE TABLE [" & TB3_TABLOADI.Text & "](" & Chr(34) & ")")
        ' Only the first field is NOT NULL PRIMARY KEY. Every later field is added as a nullable
        ' varchar(50) with a leading comma, so the column list stays valid for any count of at
        ' least one.
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "[" & VVERILER(0) & "] [varchar](50) NOT NULL PRIMARY KEY" & Chr(34) & ")")

        For Each I As String In VVERILER
            If Not VVERILER.IndexOf(I) = 0 Then
                YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & ",[" & I & "] [varchar](50) NULL" & Chr(34) & ")")
            End If
        Next

        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & ")" & Chr(34) & ")")
        YAZ.AppendLine("")
        YAZ.AppendLine("Dim CN As New SqlConnection( _")
        YAZ.AppendLine(Chr(34) & "Server=" & Chr(34) & " & My.Computer.Name & " & Chr(34) & "; Database = " & Chr(34) & " & " & Chr(34) & "master" & Chr(34) & " & " & Chr(34) & "; Integrated Security = true" & Chr(34) & ")")
        YAZ.AppendLine("Dim CM As New SqlCommand(SQL.ToString, CN)")
        YAZ.AppendLine("CN.Open()")
        YAZ.AppendLine("CM.ExecuteNonQuery()")
        YAZ.AppendLine("CN.Close()")
        YAZ.AppendLine("Cursor = Cursors.Default")
        YAZ.AppendLine("MsgBox(" & Chr(34) & TB3_TABLOADI.Text & " VERİ TABANI BAŞARIYLA OLUŞTURULDU..." & Chr(34) & ", MsgBoxStyle.Information)")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        ' The search filters with a prefix LIKE on the second field and, only when there are three
        ' or more fields, also on the third, joined by OR. With ID, AD, SOYAD it becomes: AD LIKE
        ' @ARAMA + '%' OR SOYAD LIKE @ARAMA + '%'.
        YAZ.AppendLine("Sub KAYIT_ARAMA()")
        YAZ.AppendLine("REM KAYIT ARAMA")
        YAZ.AppendLine("VT_SQL.Open()")
        YAZ.AppendLine("Try")
        YAZ.AppendLine("Dim DT1 As New DataTable")
        YAZ.AppendLine("Dim SQL As New System.Text.StringBuilder")
        YAZ.AppendLine("SQL.Append(" & Chr(34) & "Select * from " & TB3_TABLOADI.Text & " Where " & Chr(34) & ")")
        YAZ.AppendLine("SQL.Append(" & Chr(34) & VVERILER(1) & " LIKE @ARAMA + '%'" & Chr(34) & ")")
        If VVERILER.Count > 2 Then
            YAZ.AppendLine("SQL.Append(" & Chr(34) & " OR " & Chr(34) & ")")
            YAZ.AppendLine("SQL.Append(" & Chr(34) & VVERILER(2) & " LIKE @ARAMA + '%'" & Chr(34) & ")")
        End If
        YAZ.AppendLine("Dim ADTR As New SqlDataAdapter(SQL.ToString, VT_SQL)")
        ' The search text is passed as a parameter; its text box number is the field count plus
        ' one.
        YAZ.AppendLine("ADTR.SelectCommand.Parameters.AddWithValue(" & Chr(34) & "@ARAMA" & Chr(34) & ", TextBox" & VVERILER.Count + 1 & ".Text)")
        YAZ.AppendLine("ADTR.Fill(DT1)")
        YAZ.AppendLine("DataGridView1.DataSource = DT1")
        ' Finally closes the shared connection even when Fill throws; with no Catch, the error
        ' still reaches the TextChanged handler.
        YAZ.AppendLine("Finally")
        YAZ.AppendLine("VT_SQL.Close()")
        YAZ.AppendLine("End Try")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        ' Insert is produced as a column list and a matching parameter list. For ID, AD, SOYAD it
        ' reads: insert into T( ID,AD,SOYAD ) values( @P1 ,@P2 ,@P3 ). Each @Pn is bound to
        ' TextBoxn.
        YAZ.AppendLine("Sub KAYIT_EKLEME()")
        YAZ.AppendLine("REM KAYIT EKLEME")
        YAZ.AppendLine("On Error Resume Next")
        YAZ.AppendLine("Dim SQL As New System.Text.StringBuilder")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "insert into " & TB3_TABLOADI.Text & "(" & Chr(34) & ")")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & Join(VVERILER.ToArray, ",") & Chr(34) & ")")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & ") values(" & Chr(34) & ")")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "@P1" & Chr(34) & ")")
        ' @P1 is written before the loop, so the loop skips index 0 and prefixes every later
        ' parameter with a comma.
        For Each I In VVERILER
            If Not VVERILER.IndexOf(I) = 0 Then
                YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & ",@P" & VVERILER.IndexOf(I) + 1 & Chr(34) & ")")
            End If
        Next
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & ")" & Chr(34) & ")")
        YAZ.AppendLine("VT_SQL.Open()")
        YAZ.AppendLine("Dim COMMAND As New SqlCommand")
        YAZ.AppendLine("COMMAND.CommandText = SQL.ToString")
        YAZ.AppendLine("COMMAND.Connection = VT_SQL")
        For Each I In VVERILER
            YAZ.AppendLine("COMMAND.Parameters.AddWithValue(" & Chr(34) & "@P" & VVERILER.IndexOf(I) + 1 & Chr(34) & ", TextBox" & VVERILER.IndexOf(I) + 1 & ".text)")
        Next
        YAZ.AppendLine("COMMAND.ExecuteNonQuery()")
        YAZ.AppendLine("VT_SQL.Close()")
        ' Because of Resume Next, the Close above still runs after a failed ExecuteNonQuery, and
        ' Err.Number is what chooses the success or failure message.
        YAZ.AppendLine("If Err.Number = 0 Then")
        YAZ.AppendLine("MsgBox(" & Chr(34) & "KAYIT EKLENDİ" & Chr(34) & ", MsgBoxStyle.Information)")
        YAZ.AppendLine("Else")
        YAZ.AppendLine("MsgBox(" & Chr(34) & "KAYIT EKLENEMEDİ" & Chr(34) & ", MsgBoxStyle.Critical)")
        YAZ.AppendLine("End If")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub KAYIT_GÜNCELLEME()")
        YAZ.AppendLine("REM KAYIT GÜNCELLEME")
        ' TextBox1 holds the primary key loaded by a grid double-click. If it is empty, the update
        ' stops before opening the connection.
        YAZ.AppendLine("If TextBox1.Text = " & Chr(34) & Chr(34) & " Then")
        YAZ.AppendLine("MsgBox(" & Chr(34) & "KAYIT SEÇİMİ YAPILMADI..." & Chr(34) & ")")
        YAZ.AppendLine("Exit Sub")
        YAZ.AppendLine("End If")
        YAZ.AppendLine("VT_SQL.Open()")
        YAZ.AppendLine("")
        YAZ.AppendLine("Dim SQL As New System.Text.StringBuilder")
        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "update " & TB3_TABLOADI.Text & " set " & Chr(34) & ")")
        ' The second field opens the SET list without a comma, and each field after it adds a
        ' leading comma. The first field is left out because it is the key. For ID, AD, SOYAD this
        ' gives: set AD=@P2 ,SOYAD=@P3 where ID=@P1.
        For Each I As String In VVERILER
            If VVERILER.IndexOf(I) = 1 Then
                YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & I & "=@P" & VVERILER.IndexOf(I) + 1 & Chr(34) & ")")
            End If
            If Not VVERILER.IndexOf(I) = 0 And Not VVERILER.IndexOf(I) = 1 Then
                YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & "," & I & "=@P" & VVERILER.IndexOf(I) + 1 & Chr(34) & ")")
            End If
        Next

        YAZ.AppendLine("SQL.AppendLine(" & Chr(34) & " where " & VVERILER(0) & "=@P1" & Chr(34) & ")")
        YAZ.AppendLine("Dim COMMAND As New SqlCommand")
        YAZ.AppendLine("COMMAND.CommandText = SQL.ToString")
        YAZ.AppendLine("COMMAND.Connection = VT_SQL")
        ' All fields, the key included, are bound as @P1..@Pn, so the WHERE clause and the SET
        ' list share one parameter set.
        For Each I As String In VVERILER
            YAZ.AppendLine("COMMAND.Parameters.AddWithValue(" & Chr(34) & "@P" & VVERILER.IndexOf(I) + 1 & Chr(34) & ", TextBox" & VVERILER.IndexOf(I) + 1 & ".Text)")
        Next
        YAZ.AppendLine("COMMAND.ExecuteNonQuery()")
        YAZ.AppendLine("VT_SQL.Close()")
        YAZ.AppendLine("")
        ' After a successful update, the text boxes are cleared and the grid is reloaded so it
        ' shows the stored values.
        YAZ.AppendLine("TEMİZLE()")
        YAZ.AppendLine("KAYIT_LİSTELEME()")
        YAZ.AppendLine("")
        YAZ.AppendLine("MsgBox(" & Chr(34) & "Kayıt güncellendi" & Chr(34) & ", MsgBoxStyle.Information)")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Sub KAYIT_LİSTELEME()")
        YAZ.AppendLine("REM TÜM KAYITLARI LİSTELEME")
        YAZ.AppendLine("VT_SQL.Open()")
        YAZ.AppendLine("Dim DT1 As New DataTable")
        YAZ.AppendLine("Dim ADTR As New SqlDataAdapter(" & Chr(34) & "Select * from " & TB3_TABLOADI.Text & Chr(34) & ", VT_SQL)")
        YAZ.AppendLine("ADTR.Fill(DT1)")
        YAZ.AppendLine("DataGridView1.DataSource = DT1")
        YAZ.AppendLine("VT_SQL.Close()")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        ' Clears only the field text boxes, TextBox1..TextBoxN; the search box, numbered N+1, is
        ' left as it is.
        YAZ.AppendLine("Private Sub TEMİZLE()")
        YAZ.AppendLine("REM METİN KUTULARINI TEMİZLEME")
        For Each I In VVERILER
            YAZ.AppendLine("TextBox" & VVERILER.IndexOf(I) + 1 & ".Clear()")
        Next
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub KAYIT_SİLME()")
        YAZ.AppendLine("REM KAYIT SİLME")
        YAZ.AppendLine("If TextBox1.Text = " & Chr(34) & Chr(34) & " Then")
        YAZ.AppendLine("MsgBox(" & Chr(34) & "KAYIT SEÇİMİ YAPILMADI..." & Chr(34) & ")")
        YAZ.AppendLine("Exit Sub")
        YAZ.AppendLine("End If")
        YAZ.AppendLine("")
        YAZ.AppendLine("VT_SQL.Open()")
        ' Delete matches only the primary key, the first field, bound to TextBox1; the grid is
        ' reloaded afterwards.
        YAZ.AppendLine("Dim SQL As String = " & Chr(34) & "Delete from " & TB3_TABLOADI.Text & " where " & VVERILER(0) & "=@P1" & Chr(34))
        YAZ.AppendLine("Dim COMMAND As New SqlCommand")
        YAZ.AppendLine("COMMAND.CommandText = SQL")
        YAZ.AppendLine("COMMAND.Connection = VT_SQL")
        YAZ.AppendLine("COMMAND.Parameters.AddWithValue(" & Chr(34) & "@P1" & Chr(34) & ", TextBox1.Text)")
        YAZ.AppendLine("COMMAND.ExecuteNonQuery()")
        YAZ.AppendLine("VT_SQL.Close()")
        YAZ.AppendLine("KAYIT_LİSTELEME()")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick")
        YAZ.AppendLine("REM GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA AKTARMAK")
        ' Cells are looked up by column name. This works because the listing uses Select *, whose
        ' column names equal the field names. Values are trimmed before they fill the boxes.
        For Each I In VVERILER
            YAZ.AppendLine("TextBox" & VVERILER.IndexOf(I) + 1 & ".Text = Trim(DataGridView1.CurrentRow.Cells(" & Chr(34) & I & Chr(34) & ").Value.ToString)")
        Next
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click")
        YAZ.AppendLine("REM KAYIT EKLEME")
        YAZ.AppendLine("KAYIT_EKLEME()")
        YAZ.AppendLine("KAYIT_LİSTELEME()")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click")
        YAZ.AppendLine("REM KAYIT GÜNCELLEME")
        YAZ.AppendLine("KAYIT_GÜNCELLEME()")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click")
        YAZ.AppendLine("REM KAYIT SİLME")
        YAZ.AppendLine("KAYIT_SİLME()")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click")
        YAZ.AppendLine("REM PROGRAM DİZİNİNE GÖZ ATMA")
        YAZ.AppendLine("Shell(" & Chr(34) & "explorer " & Chr(34) & " & Application.StartupPath, AppWinStyle.MaximizedFocus)")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        ' Every keystroke in the search box reruns KAYIT_ARAMA, so the grid filters as the user
        ' types.
        YAZ.AppendLine("Private Sub TextBox" & VVERILER.Count + 1 & "_TextChanged(sender As Object, e As EventArgs) Handles TextBox" & VVERILER.Count + 1 & ".TextChanged")
        YAZ.AppendLine("KAYIT_ARAMA()")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click")
        YAZ.AppendLine("KAYDET_SQL_SERVER_TABLE()")
        YAZ.AppendLine("End Sub")
        YAZ.AppendLine("")
        YAZ.AppendLine("End Class")
        YAZ.AppendLine("")
        YAZ.AppendLine("")
        YAZ.AppendLine("")

        ' The generated form refers to Label1..LabelN+1, TextBox1..TextBoxN+1, Button1..Button5
        ' and DataGridView1, so the target form must have controls with exactly these names.
        Return YAZ.ToString
    End Function
    ''' <summary>
    ''' Produces the stand-alone T-SQL script for the same table, returns it, and also places it on
    ''' the clipboard. With no fields, the loop never runs and only the CREATE TABLE header and
    ''' closing parenthesis are written.
    ''' </summary>
    Function SQLSERVER_TABLO()
        REM SQLSERVER
        On Error Resume Next
        Dim VERILER As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            VERILER.Add(ROW.Cells(0).Value)
        Next
        Dim YAZ As New System.Text.StringBuilder
        YAZ.AppendLine("IF OBJECT_ID('[" & TB3_TABLOADI.Text & "]') IS NOT NULL DROP TABLE [" & TB3_TABLOADI.Text & "]")
        YAZ.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        For Each I In VERILER
            ' The first field is recognised by comparing values, not positions, so any later field
            ' with the same name as the first is also written as a primary key line.
            If I = VERILER(0) Then
                YAZ.AppendLine("[" & VERILER(0) & "] [varchar](50) NOT NULL PRIMARY KEY")
            End If
            If Not I = VERILER(0) Then
                YAZ.AppendLine("," & "[" & I & "] [varchar](50) NULL")
            End If
        Next
        YAZ.AppendLine(")")
        ' The script goes to the clipboard as well as being returned, so callers get both.
        Clipboard.SetText(YAZ.ToString)
        Return YAZ.ToString
    End Function
    ''' <summary>
    ''' Refills the two Access combo boxes. Setting DataSource and SelectedIndex raises
    ''' SelectedIndexChanged, which runs the handler below and regenerates the Access output.
    ''' </summary>
    Sub VT_MDB()
        CB1_VBACCDB.DataSource = New ArrayList(New String() {"ACCESS VERİ TABANLI YAZILIM HAZIRLAMA"})
        CB1_VBACCDB.SelectedIndex = 0
        Dim ARR2 As New ArrayList
        For Each ROW As DataGridViewRow In DG1_ALANLAR.Rows
            ARR2.Add(ROW.Cells(0).Value)
        Next
        ' The primary-key choices are the field names in grid order. SelectedIndex 0 assumes at
        ' least one field row exists.
        CB2_VBACCDB_PRIMARY.DataSource = ARR2
        CB2_VBACCDB_PRIMARY.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' One handler serves both combo boxes, so changing either the generator choice or the primary
    ''' key rebuilds the output.
    ''' </summary>
    Private Sub CB1_MDB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1_VBACCDB.SelectedIndexChanged, CB2_VBACCDB_PRIMARY.SelectedIndexChanged
        ' The chosen primary-key field is copied into TB4_PRIMARY_KEY before generation runs.
        TB4_PRIMARY_KEY.Text = CB2_VBACCDB_PRIMARY.Text
        ' Output is produced only while the single Access entry is selected. Its text must match
        ' the string set in VT_MDB exactly.
        If CB1_VBACCDB.Text = "ACCESS VERİ TABANLI YAZILIM HAZIRLAMA" Then
            RT1_VBACCDB.Text = ACCRESS_SQL_VERİ_DOSYASI_HAZIRLAMA()
            ' The same generation function fills the rich text box and the clipboard, and it is
            ' called once for each.
            Clipboard.SetText(ACCRESS_SQL_VERİ_DOSYASI_HAZIRLAMA())
        End If
    End Sub
End Class
