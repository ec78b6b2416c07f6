' Builds, as one string, the VB source of a WinForms form class that creates, lists, searches,
' inserts, updates and deletes rows of a MySQL table, then puts that source on the clipboard and
' returns it. Field names come from the first column of DG1_ALANLAR; the table, database, user and
' password come from TB3, TB2, TB4 and TB5. The first field becomes the primary key, and an extra
' ZAMAN column holds a timestamp. Parallel lists of field names, TextBoxN names and TextBoxN.Text
' expressions keep field i tied to TextBox(i+1), and the box after the last field is the search
' box.
Imports MySql.Data.MySqlClient
Imports System.Text

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every section below emits code that calls the generated TABLO() and VT(), so their
    ''' definitions come first. Statements joined with ":" are two separate AppendLine calls on one
    ''' source line. Chr(34) emits a double quote and Chr(96) a backtick, which quotes MySQL
    ''' identifiers.
    ''' </summary>
    Function MYSQL_SERVER_VERİ_TABANLI_YAZILIM_HAZIRLAMA() As String
        'MySQL ORM VT TANIMI
        '##################################################################################################################################################################################################################################################################
        '##################################################################################################################################################################################################################################################################

        Dim ALANLAR As New ArrayList
        ' Each grid row gives one field name from its first cell, and the row order decides the
        ' column order, the TextBox numbering and the primary key (row 0).
        For Each DR As DataGridViewRow In DG1_ALANLAR.Rows
            ALANLAR.Add(DR.Cells(0).Value)
        Next
        ' Both lists are filled from the field count before ZAMAN is added, so for three fields
        ' they hold TextBox1..TextBox3 and "TextBox1.Text".."TextBox3.Text". No entry is made for
        ' the search box.
        Dim textboxs, sqlparams As ArrayList
        textboxs = New ArrayList
        For i = 0 To ALANLAR.Count - 1
            textboxs.Add("TextBox" & i + 1)
        Next
        sqlparams = New ArrayList
        For i = 0 To ALANLAR.Count - 1
            sqlparams.Add("TextBox" & i + 1 & ".Text")
        Next


        'BU SATIRLAR ELE TAŞINMAYACAKTIR.
        Dim SB As New StringBuilder

        ' These lines become REM comments at the top of the generated text. They list setup steps
        ' and the MySQL credentials typed into the form.
        SB.AppendLine("REM XAMP PHP ve MYSQL SERVER SİSTEMİNİN KURULMASI")
        SB.AppendLine("REM XAMP (PHP ve MYSQL SERVER sunucusudur) Hazırlayan: Valritia VELLEDEX (17/02/2024)")
        SB.AppendLine("")
        SB.AppendLine("REM XAMP İNDİRME: https://www.apachefriends.org/tr/index.html")
        SB.AppendLine("REM file:C:\xampp\xampp-control.exe PROGRAMINI ÇALIŞTIRINIZ")
        SB.AppendLine("REM XAMP CONTROL PROGRAMINDA APACHE VE MYSQL İ ÇALIŞTIRINIZ...")
        SB.AppendLine("REM MYSQLDE KULLANICI: " & TB4_USER.Text)
        SB.AppendLine("REM MYSQLDE ŞİFRE: " & TB5_PWD.Text)
        SB.AppendLine("REM MYSQLDE VERİTABANI: " & TB2_DATABASE.Text)
        SB.AppendLine("REM MYSQLDE TABLO ADI" & TB3_TABLOADI.Text)
        SB.AppendLine("REM GİBİ GEREKLİ TÜM TANIMLAMALARI YAPINIZ")

        SB.AppendLine("")
        SB.AppendLine("REM XAMP MYSQL VERİ TABANI BAĞLANTISI İÇİN GEREKLİ PROGRAM:")
        SB.AppendLine("REM https://dev.mysql.com/downloads/connector/net/")
        SB.AppendLine("REM Windows (x86, 32-bit), MSI Installer İNDİRİP KURURUNUZ")
        SB.AppendLine("REM DAHA SONRA MySql.Data.dll DOSYASINI TANITINIZ...")
        SB.AppendLine("REM PROJECT>>>ADD REFERENCE>>>C:\Program Files (x86)\MySQL\MySQL Connector NET 9.0\MySql.Data.dll")
        SB.AppendLine("")

        ' The generated class handles MyBase.Load and refers to Label, TextBox, Button1..Button5
        ' and DataGridView1 controls, so it only compiles inside a form that has controls with
        ' those names.
        SB.AppendLine("Imports System")
        SB.AppendLine("Imports System.Data")
        SB.AppendLine("Imports MySql.Data.MySqlClient")
        SB.AppendLine("Public Class VT_MYSQL_SERVER")
        SB.AppendLine("Function TABLO() As String")
        ' The typed table name is placed verbatim inside a generated string literal, so it must
        ' not contain a double quote.
        SB.AppendLine("Return " & Chr(34) & TB3_TABLOADI.Text & Chr(34)) : SB.AppendLine("End Function")
        SB.AppendLine("Function VT() As String")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        ' The generated VT() joins "host=localhost;user=...;password=...;database=...;" from the
        ' typed values, and every generated routine opens its connection with it.
        SB.AppendLine("SB.Append(" & Chr(34) & "host=localhost;" & Chr(34) & ")")
        SB.AppendLine("SB.Append(" & Chr(34) & "user=" & TB4_USER.Text & ";" & Chr(34) & ")")
        SB.AppendLine("SB.Append(" & Chr(34) & "password=" & TB5_PWD.Text & ";" & Chr(34) & ")")
        SB.AppendLine("SB.Append(" & Chr(34) & "database=" & TB2_DATABASE.Text & ";" & Chr(34) & ")")
        SB.AppendLine("Return SB.ToString") : SB.AppendLine("End Function")


        'MYSQL SERVER VERİTABANI OLUŞTURMA
        '##################################################################################################################################################################################################################################################################
        '##################################################################################################################################################################################################################################################################

        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("Private Sub VT_SQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load")

        ' Any error in the generated Load routine is skipped silently, including a failure in the
        ' final KAYIT_LİSTELEME call.
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("REM YAZILIM BAŞLATILDIĞINDA ÇALIŞTIRILDIĞINDAN İLK KOMUTLAR")
        SB.AppendLine("")
        SB.AppendLine("Me.Text = " & Chr(34) & "SQL VERİ TABANI UYGULAMASI" & Chr(34))
        SB.AppendLine("Me.WindowState = FormWindowState.Maximized")
        SB.AppendLine("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        SB.AppendLine("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        SB.AppendLine("DataGridView1.AllowUserToAddRows = False")
        SB.AppendLine("DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells")
        SB.AppendLine("")
        ' With fields A, B, C this emits Label1..Label3 = "A".."C" and Label4 = "ARAMA", which
        ' labels the search box TextBox4.
        For i = 0 To ALANLAR.Count - 1
            SB.AppendLine("Label" & i + 1 & ".Text = " & Chr(34) & ALANLAR.Item(i) & Chr(34))
        Next
        SB.AppendLine("Label" & ALANLAR.Count + 1 & ".Text=" & Chr(34) & "ARAMA" & Chr(34))
        For i = 0 To ALANLAR.Count - 1
            SB.AppendLine("TextBox" & i + 1 & ".Text=" & Chr(34) & Chr(34))
        Next
        SB.AppendLine("TextBox" & ALANLAR.Count + 1 & ".Text=" & Chr(34) & Chr(34))

        SB.AppendLine("Button1.Text = " & Chr(34) & "EKLE" & Chr(34))
        SB.AppendLine("Button2.Text = " & Chr(34) & "GÜNCELLE" & Chr(34))
        SB.AppendLine("Button3.Text = " & Chr(34) & "SİL" & Chr(34))
        SB.AppendLine("Button4.Text = " & Chr(34) & "GÖZAT" & Chr(34))
        SB.AppendLine("Button5.Text = " & Chr(34) & "KAYDET SQL SERVER TABLE" & Chr(34))
        ' The generated form shows the table's current rows as soon as it loads.
        SB.AppendLine("KAYIT_LİSTELEME()") : SB.AppendLine("End Sub")

        SB.AppendLine("")
        SB.AppendLine("Private Sub KAYDET_SQL_SERVER_TABLE()")
        SB.AppendLine("")
        ' The doubled quotes inside this literal become single quotes in the output. The generated
        ' If spans this line and the next one through implicit continuation after the trailing
        ' comma.
        SB.AppendLine("If MsgBox( TABLO()& "" TABLOSU VARSA SİLİNECEK VE YENİDEN OLUŞTURULACAKTIR.."",")
        SB.AppendLine("MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, " & Chr(34) & "UYARI" & Chr(34) & ") <> MsgBoxResult.Yes Then")
        SB.AppendLine("Exit Sub")
        SB.AppendLine("End If")
        SB.AppendLine("")
        ' Each generated routine opens and closes its own connection, and none of them shares a
        ' connection.
        SB.AppendLine("Dim CNN As New MySqlConnection(VT.ToString)")
        SB.AppendLine("Try") : SB.AppendLine("CNN.Open()")
        SB.AppendLine("")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        ' The emitted line is SB.AppendLine("DROP TABLE IF EXISTS " & "`" & TABLO() & "`" & ";"),
        ' so the table is quoted at run time from TABLO().
        SB.AppendLine("SB.AppendLine(" & Chr(34) & "DROP TABLE IF EXISTS " & Chr(34) & " & " & Chr(34) & Chr(96) & Chr(34) & " & TABLO() & " & Chr(34) & Chr(96) & Chr(34) & " & " & Chr(34) & ";" & Chr(34) & ")")
        SB.AppendLine("SB.AppendLine(" & Chr(34) & "CREATE TABLE " & Chr(34) & " & " & Chr(34) & Chr(96) & Chr(34) & " & TABLO() & " & Chr(34) & Chr(96) & Chr(34) & " & " & Chr(34) & "(" & Chr(34) & ")")

        ' Every user field becomes VARCHAR(100), and each line ends with a comma because ZAMAN and
        ' the PRIMARY KEY clause always follow.
        For Each alan In ALANLAR
            SB.AppendLine("SB.AppendLine(" & Chr(34) & Chr(96) & alan & Chr(96) & " VARCHAR(100) ," & Chr(34) & ")")
        Next

        SB.AppendLine("SB.AppendLine(" & Chr(34) & Chr(96) & "ZAMAN" & Chr(96) & " VARCHAR(255)," & Chr(34) & ")")

        ' For fields A, B the emitted SQL reads CREATE TABLE `T`( `A` VARCHAR(100) , `B`
        ' VARCHAR(100) , `ZAMAN` VARCHAR(255), PRIMARY KEY (`A`) ) ENGINE= myisam Default
        ' CHARSET=utf8. With an empty field grid, Item(0) throws before anything is returned.
        SB.AppendLine("SB.AppendLine(" & Chr(34) & "PRIMARY KEY (" & Chr(96) & ALANLAR.Item(0) & Chr(96) & ")" & Chr(34) & ")")
        SB.AppendLine("SB.AppendLine(" & Chr(34) & ") ENGINE= myisam Default CHARSET=utf8" & Chr(34) & ")")
        SB.AppendLine("")
        SB.AppendLine("Dim CM As New MySqlCommand(SB.ToString)")
        SB.AppendLine("CM.Connection = CNN")
        SB.AppendLine("CM.ExecuteNonQuery()")
        SB.AppendLine("MsgBox(TABLO() & " & Chr(34) & " VERİ TABANI BAŞARIYLA OLUŞTURULDU..." & Chr(34) & ", MsgBoxStyle.Information)")
        SB.AppendLine("Catch ex As Exception")
        SB.AppendLine("MsgBox(ex.Message)")

        SB.AppendLine("End Try") : SB.AppendLine("")
        ' The Catch only shows the message, so the Close after End Try runs on both the success
        ' path and the error path.
        SB.AppendLine("CNN.Close()")


        SB.AppendLine("End Sub") : SB.AppendLine("")

        'MYSQL SERVER VERİ TABANI ARAMA
        '##################################################################################################################################################################################################################################################################
        '##################################################################################################################################################################################################################################################################
        SB.AppendLine("Sub KAYIT_ARAMA()")
        ' Errors in the generated search routine are ignored silently, which leaves the grid as it
        ' was.
        SB.AppendLine("On Error Resume Next") : SB.AppendLine("REM KAYIT ARAMA") : SB.AppendLine("")
        SB.AppendLine("Dim SQL As New System.Text.StringBuilder")
        SB.AppendLine("SQL.Append(" & Chr(34) & "Select * from " & Chr(34) & " & " & Chr(34) & Chr(96) & Chr(34) & " & TABLO() & " & Chr(34) & Chr(96) & Chr(34) & " & " & Chr(34) & " Where " & Chr(34) & ")")

        ' The search covers at most the first three fields. With five fields it emits `F1` Like
        ' @ARAMA Or `F2` Like @ARAMA Or `F3` Like @ARAMA, and with one field it emits only the
        ' first condition.
        For i = 0 To Math.Min(ALANLAR.Count - 1, 2)
            If i <> 0 Then SB.AppendLine("SQL.Append(" & Chr(34) & " Or " & Chr(34) & ")")
            SB.AppendLine("SQL.Append(" & Chr(34) & Chr(96) & ALANLAR.Item(i) & Chr(96) & Chr(34) & " & " & Chr(34) & " Like @ARAMA" & Chr(34) & ")")
        Next
        'KOMUTLAR

        SB.AppendLine("") : SB.AppendLine("Dim CNN As New MySqlConnection(VT.ToString)")
        SB.AppendLine("CNN.Open()") : SB.AppendLine("Dim DT1 As New DataTable")
        SB.AppendLine("Dim ADTR As New MySqlDataAdapter(SQL.ToString, CNN)")
        ' The search text is bound as a parameter with "%" appended, so typing "ab" matches values
        ' that start with "ab". The box number is the field count plus one, computed before ZAMAN
        ' is appended.
        SB.AppendLine("ADTR.SelectCommand.Parameters.AddWithValue(" & Chr(34) & "@ARAMA" & Chr(34) & ", TextBox" & ALANLAR.Count + 1 & ".Text & " & Chr(34) & "%" & Chr(34) & ")")
        SB.AppendLine("ADTR.Fill(DT1)")
        SB.AppendLine("DataGridView1.DataSource = DT1") : SB.AppendLine("CNN.Close()")
        SB.AppendLine("End Sub") : SB.AppendLine("")

        'MYSQL SERVER VERİ TABANINA KAYIT EKLEME
        '##################################################################################################################################################################################################################################################################
        '##################################################################################################################################################################################################################################################################

        SB.AppendLine("Sub KAYIT_EKLEME()")
        SB.AppendLine("REM KAYIT EKLEME")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")

        ' ALANLAR1 refers to the same ArrayList as ALANLAR, so adding ZAMAN here also grows
        ' ALANLAR. Every later use of ALANLAR.Count and ALANLAR.Item therefore includes ZAMAN as
        ' its last entry.
        Dim ALANLAR1 = ALANLAR
        ALANLAR1.Add("ZAMAN")
        ' For fields A, B, C this produces "`A`,`B`,`C`,`ZAMAN`". sqlparams still holds three
        ' entries, which gives "@P1,@P2,@P3,@ZAMAN" for the VALUES list.
        Dim VT_alanlist As String = "`" + Join(ALANLAR1.ToArray(), "`,`") + "`"
        Dim VT_paramlist As New ArrayList
        For i = 0 To sqlparams.Count - 1
            VT_paramlist.Add("@P" & i + 1)
        Next
        VT_paramlist.Add("@ZAMAN")


        ' The emitted text is SB.Append("INSERT INTO " & "`" & TABLO()&"`" &
        ' "(`A`,`B`,`C`,`ZAMAN`)VALUES"), and the next three appends wrap the parameter list in
        ' parentheses.
        SB.AppendLine("SB.Append(" & Chr(34) & "INSERT INTO " & Chr(34) & " & " & Chr(34) & Chr(96) & Chr(34) & " & TABLO()&" & Chr(34) & Chr(96) & Chr(34) & " & " & Chr(34) & "(" & VT_alanlist & ")VALUES" & Chr(34) & ")")
        SB.AppendLine("SB.Append(" & Chr(34) & "(" & Chr(34) & ")")

        SB.AppendLine("SB.Append(" & Chr(34) & Join(VT_paramlist.ToArray(), ",") & Chr(34) & ")")

        SB.AppendLine("SB.Append(" & Chr(34) & ");" & Chr(34) & ")")
        SB.AppendLine("")
        SB.AppendLine("Dim CNN As New MySqlConnection(VT.ToString)")
        SB.AppendLine("Try")
        SB.AppendLine("CNN.Open()")
        SB.AppendLine("Dim CM As New MySqlCommand(SB.ToString, CNN)")
        ' Parameter @P(i+1) takes TextBox(i+1).Text, which matches the column order in the INSERT.
        ' ZAMAN is filled from the run-time clock as text.
        For i = 0 To sqlparams.Count - 1
            SB.AppendLine("CM.Parameters.AddWithValue(" & Chr(34) & "@P" & i + 1 & Chr(34) & ", " & sqlparams.Item(i) & ")")
        Next
        SB.AppendLine("CM.Parameters.AddWithValue(" & Chr(34) & "@ZAMAN" & Chr(34) & ", Now.ToString)")
        ' The command constructor on the emitted line above already receives the connection, so
        ' this assignment is emitted only as a comment.
        SB.AppendLine("'CM.Connection = CNN")
        SB.AppendLine("CM.ExecuteNonQuery()")
        SB.AppendLine("MsgBox(" & Chr(34) & "KAYIT BAŞARI İLE EKLENDİ..." & Chr(34) & ", MsgBoxStyle.Information)")
        SB.AppendLine("Catch ex As Exception")
        SB.AppendLine("MsgBox(ex.Message, MsgBoxStyle.Critical)")
        SB.AppendLine("End Try")
        SB.AppendLine("")
        SB.AppendLine("CNN.Close()")
        SB.AppendLine("End Sub")

        'MYSQL SERVER VERİ TABANI KAYIT GÜNCELLEME
        '##################################################################################################################################################################################################################################################################
        '##################################################################################################################################################################################################################################################################

        SB.AppendLine("")
        SB.AppendLine("Private Sub KAYIT_GÜNCELLEME()")
        SB.AppendLine("REM KAYIT GÜNCELLEME") : SB.AppendLine("")

        ' TextBox1 holds the first field, which is the key, so the prompt names the record by its
        ' key value.
        SB.AppendLine("If MsgBox(TextBox1.Text & " & Chr(34) & " NOLU KAYIT GÜNCELLENECEKTRİ?" & Chr(34) & ", MsgBoxStyle.YesNo, " & Chr(34) & "UYARI" & Chr(34) & ") _")
        SB.AppendLine("<> MsgBoxResult.Yes Then Exit Sub")

        SB.AppendLine("")
        ' The generated SET list comes out as one string expression over several lines, joined by
        ' & and explicit or implicit continuations.
        SB.AppendLine("Dim SB As String =")
        SB.AppendLine(Chr(34) & "update " & Chr(34) & " & " & Chr(34) & Chr(96) & Chr(34) & " & TABLO() & " & Chr(34) & Chr(96) & Chr(34) & " & " & Chr(34) & "Set " & Chr(34) & " &")

        ' Index 0 is skipped because the key goes in the WHERE clause. Because ZAMAN was appended,
        ' fields A, B, C give update `T`Set `B`=@P2,`C`=@P3,`ZAMAN`=@P4 where `A`=@P1.
        For i = 1 To ALANLAR.Count - 1
            If i = 1 Then SB.AppendLine(Chr(34) & Chr(96) & ALANLAR.Item(i) & Chr(96) & "=@P" & i + 1 & Chr(34) & "  & _")
            If i <> 1 Then SB.AppendLine(Chr(34) & "," & Chr(34) & " & " & Chr(34) & Chr(96) & ALANLAR.Item(i) & Chr(96) & "=@P" & i + 1 & Chr(34) & "  & _")
        Next
        SB.AppendLine(Chr(34) & " where " & Chr(96) & ALANLAR.Item(0) & Chr(96) & "=@P1" & Chr(34))


        SB.AppendLine("")
        SB.AppendLine("Dim CNN As New MySqlConnection(VT.ToString)")
        SB.AppendLine("Try")
        SB.AppendLine("CNN.Open()")

        SB.AppendLine("Dim CM As New MySqlCommand(SB.ToString)")
        SB.AppendLine("CM.Connection = CNN")
        ' This binds @P1..@P3 to TextBox1..TextBox3. ALANLAR.Count is now 4, so @P4, the ZAMAN
        ' slot, gets the current time.
        For i = 0 To ALANLAR.Count - 2
            SB.AppendLine("CM.Parameters.AddWithValue(" & Chr(34) & "@P" & i + 1 & Chr(34) & ", TextBox" & i + 1 & ".Text)")
        Next
        SB.AppendLine("CM.Parameters.AddWithValue(" & Chr(34) & "@P" & ALANLAR.Count & Chr(34) & ", Now.ToString)")
        SB.AppendLine("CM.ExecuteNonQuery()")
        SB.AppendLine("MsgBox(" & Chr(34) & "KAYIT güncellendi..." & Chr(34) & ", MsgBoxStyle.Information)")
        SB.AppendLine("Catch ex As Exception")
        SB.AppendLine("MsgBox(ex.Message, MsgBoxStyle.Critical)")
        SB.AppendLine("End Try")
        SB.AppendLine("CNN.Close()")

        SB.AppendLine("")
        ' After an update the text boxes are cleared and the grid is reloaded, so the buttons do
        ' not have to list again.
        SB.AppendLine("TEMİZLE()")
        SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("")
        SB.AppendLine("End Sub")

        'MYSQL SERVER VERİ TABANINDAKİ TÜM KAYITLARI LİSTELEME
        '##################################################################################################################################################################################################################################################################
        '##################################################################################################################################################################################################################################################################


        SB.AppendLine("Sub KAYIT_LİSTELEME()")
        ' A failure here, for example before the table exists, is skipped silently and the grid is
        ' left unchanged.
        SB.AppendLine("On Error Resume Next") : SB.AppendLine("")
        SB.AppendLine("REM TÜM KAYITLARI LİSTELEME")
        SB.AppendLine("Dim CNN As New MySqlConnection(VT.ToString)")
        SB.AppendLine("CNN.Open()") : SB.AppendLine("")
        SB.AppendLine("Dim DT1 As New DataTable")
        ' The emitted code builds "Select * from " & "`" & TABLO() & "`", so the grid columns are
        ' named after the table fields. The double-click handler depends on those names.
        SB.AppendLine("Dim ADTR As New MySqlDataAdapter(" & Chr(34) & "Select * from " & Chr(34) & " & " & Chr(34) & Chr(96) & Chr(34) & " & TABLO() & " & Chr(34) & Chr(96) & Chr(34) & "  , CNN)")
        SB.AppendLine("ADTR.Fill(DT1)") : SB.AppendLine("DataGridView1.DataSource = DT1")
        SB.AppendLine("CNN.Close()") : SB.AppendLine("End Sub")


        SB.AppendLine("") : SB.AppendLine("Private Sub TEMİZLE()")
        SB.AppendLine("REM METİN KUTULARINI TEMİZLEME")
        ' Only the field boxes are cleared, because textboxs was built from the original field
        ' count and leaves out the search box.
        For Each txt In textboxs
            SB.AppendLine(txt & ".Clear()")
        Next
        SB.AppendLine("End Sub")

        SB.AppendLine("") : SB.AppendLine("Private Sub KAYIT_SİLME()")
        SB.AppendLine("If MsgBox(TextBox1.Text & " & Chr(34) & " NOLU KAYIT SİLİNECEKTİR?" & Chr(34) & ", MsgBoxStyle.YesNo, " & Chr(34) & "UYARI" & Chr(34) & ") _")
        SB.AppendLine("<> MsgBoxResult.Yes Then Exit Sub")
        SB.AppendLine("") : SB.AppendLine("REM KAYIT SİLME")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        ' Rows are deleted by the key field alone, bound from TextBox1, and the list is reloaded
        ' after the attempt whether it succeeded or not.
        SB.AppendLine("SB.Append(" & Chr(34) & "Delete from " & Chr(34) & " & " & Chr(34) & Chr(96) & Chr(34) & " & TABLO() &" & Chr(34) & Chr(96) & Chr(34) & " & " & Chr(34) & " where " & Chr(96) & ALANLAR.Item(0) & Chr(96) & "=@P1" & Chr(34) & ")")
        SB.AppendLine("Dim CNN As New MySqlConnection(VT.ToString)")
        SB.AppendLine("Try")
        SB.AppendLine("CNN.Open()")
        SB.AppendLine("Dim CM As New MySqlCommand(SB.ToString)")
        SB.AppendLine("CM.Connection = CNN")
        SB.AppendLine("CM.Parameters.AddWithValue(" & Chr(34) & "@P1" & Chr(34) & ", TextBox1.Text)")
        SB.AppendLine("CM.ExecuteNonQuery()")
        SB.AppendLine("MsgBox(" & Chr(34) & "KAYIT SİLİNDİ..." & Chr(34) & ", MsgBoxStyle.Information)")
        SB.AppendLine("Catch ex As Exception")
        SB.AppendLine("MsgBox(ex.Message, MsgBoxStyle.Critical)")
        SB.AppendLine("End Try")
        SB.AppendLine("CNN.Close()")
        SB.AppendLine("") : SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("End Sub")

        SB.AppendLine("") : SB.AppendLine("Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick")
        SB.AppendLine("REM GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA AKTARMAK")
        ' sqlparams has the original field count and ALANLAR has one more, so the Min stops before
        ' ZAMAN. Each box is filled from the current row cell whose column name matches the field.
        For i = 0 To Math.Min(sqlparams.Count - 1, ALANLAR.Count - 1)
            SB.AppendLine("" & sqlparams.Item(i) & " = Trim(DataGridView1.CurrentRow.Cells(" & Chr(34) & ALANLAR.Item(i) & Chr(34) & ").Value.ToString)")
        Next
        SB.AppendLine("End Sub")
        ' Insert does not reload on its own, so the button handler lists the rows after it.
        SB.AppendLine("") : SB.AppendLine("Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click")
        SB.AppendLine("REM KAYIT EKLEME") : SB.AppendLine("KAYIT_EKLEME()")
        SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("End Sub")

        SB.AppendLine("") : SB.AppendLine("Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click")
        SB.AppendLine("REM KAYIT GÜNCELLEME")
        SB.AppendLine("KAYIT_GÜNCELLEME()")
        SB.AppendLine("End Sub") : SB.AppendLine("")
        SB.AppendLine("Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click")
        SB.AppendLine("REM KAYIT SİLME")
        SB.AppendLine("KAYIT_SİLME()")
        SB.AppendLine("End Sub") : SB.AppendLine("")

        SB.AppendLine("Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click")
        SB.AppendLine("REM PROGRAM DİZİNİNE GÖZ ATMA")
        ' The emitted handler opens the generated program's startup folder in Explorer.
        SB.AppendLine("Shell(" & Chr(34) & "explorer " & Chr(34) & " & Application.StartupPath, AppWinStyle.MaximizedFocus)")
        SB.AppendLine("End Sub") : SB.AppendLine("")

        ' Recreating the table drops all existing rows after the confirmation, and the grid is
        ' reloaded straight away.
        SB.AppendLine("Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click")
        SB.AppendLine("KAYDET_SQL_SERVER_TABLE()")
        SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("End Sub") : SB.AppendLine("")

        ' ALANLAR.Count already includes ZAMAN here, so it equals the original count plus one. It
        ' names the same search box that Load cleared and KAYIT_ARAMA reads.
        SB.AppendLine("Private Sub TextBox" & ALANLAR.Count & "_TextChanged(sender As Object, e As EventArgs) Handles TextBox" & ALANLAR.Count & ".TextChanged")
        SB.AppendLine("KAYIT_ARAMA()")
        SB.AppendLine("End Sub")

        SB.AppendLine("End class")


        ' The generated source is copied to the clipboard so it can be pasted into a form, and the
        ' same text is returned to the caller.
        Clipboard.SetText(SB.ToString)
        Return SB.ToString
    End Function


    ''' <summary>
    ''' The clicked link text is passed to Explorer, which opens it with the system's default
    ''' handler.
    ''' </summary>
    Private Sub RT7_MYSQLSERVER_TEXT_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RT1_VBMYSQL.LinkClicked
        Shell("explorer " & e.LinkText, AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' The button passes table creation on to MYSQL_VERİTABANI_TABLO_EKLE and does nothing else.
    ''' </summary>
    Private Sub BT1_MYSQLSERVER_TABLOEKLE_Click(sender As Object, e As EventArgs) Handles BT1_MYSQLSERVER_TABLOEKLE.Click
        MYSQL_VERİTABANI_TABLO_EKLE()
    End Sub
End Class
