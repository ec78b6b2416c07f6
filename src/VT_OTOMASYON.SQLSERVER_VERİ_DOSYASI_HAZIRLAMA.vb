' Generates the source of a complete Visual Basic WinForms form named Form1 that lists, searches,
' inserts, updates, deletes and re-creates rows of one SQL Server table. The field names come from
' the first column of DG1_ALANLAR, and the table, database, user and password come from the text
' boxes on this form. Everything is appended to one StringBuilder in generated-file order. The
' first field becomes the primary key and the key for update and delete. TextBoxN and LabelN pair
' with field N, and the box after the last field drives the search. The result goes to the
' clipboard and is returned.
Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the generated source text, which is also placed on the clipboard. Every index into
    ''' LISTF below assumes at least one field row, because LISTF(0) is read unconditionally.
    ''' </summary>
    Public Function SQLSERVER_VERİ_DOSYASI_HAZIRLAMA() As String
        ' Field names in grid order. The position of each name in this list decides its label,
        ' text box and @P parameter numbers in the generated form.
        Dim LISTF = New ArrayList
        For Each d As DataGridViewRow In DG1_ALANLAR.Rows
            LISTF.Add(d.Cells(0).Value)
        Next
        Dim SB = New System.Text.StringBuilder
        SB.AppendLine("Imports System.Data.SqlClient")
        SB.AppendLine("Public Class Form1")
        ' The table name is baked into the generated code as a literal returned by TABLO, and
        ' every generated SQL statement brackets it.
        SB.AppendLine("Function TABLO() As String")
        SB.AppendLine("Return """ & TB3_TABLOADI.Text & """")
        SB.AppendLine("End Function")
        SB.AppendLine("")
        ' The generated VT builds its connection string at runtime from the machine name plus the
        ' database, user and password typed here, one semicolon-terminated part per line.
        SB.AppendLine("Function VT() As String")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        SB.AppendLine("SB.AppendLine(""Server="" & "".\MSSQLSERVER2014"" & "";"")")
        SB.AppendLine("SB.AppendLine(""Server = "" & My.Computer.Name &  "";"")")
        SB.AppendLine("SB.AppendLine(""Database= "" & """ & TB2_DATABASE.Text & """ & "";"")")
        SB.AppendLine("SB.AppendLine(""User= "" & """ & TB4_USER.Text & """ & "";"")")
        SB.AppendLine("SB.AppendLine(""Pwd="" & """ & TB5_PWD.Text & """)")
        SB.AppendLine("Return SB.ToString")
        SB.AppendLine("End Function")
        SB.AppendLine("")

        SB.AppendLine("Private Sub VT_SQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load")
        ' In the generated load handler, errors such as a missing table during the first listing
        ' are skipped rather than stopping the form from opening.
        SB.AppendLine("On Error Resume Next")
        SB.AppendLine("REM YAZILIM BAŞLATILDIĞINDA ÇALIŞTIRILDIĞINDAN İLK KOMUTLAR")
        SB.AppendLine("Me.Text = ""MS SQL VERİ TABANI UYGULAMASI"" & ""("" & TABLO() & "")""")
        SB.AppendLine("Me.AutoScaleMode = AutoScaleMode.None")
        SB.AppendLine("Me.Font = New Font(""ARIAL"", 14)")
        SB.AppendLine("Me.WindowState = FormWindowState.Maximized")
        ' The grid is sized only after the window is maximized, so it fills the remaining area
        ' with a 50-pixel margin on the right and bottom.
        SB.AppendLine("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        SB.AppendLine("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        SB.AppendLine("DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        SB.AppendLine("DataGridView1.AllowUserToAddRows = False")

        SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("")
        ' IndexOf returns the first match, so a repeated field name reuses the first occurrence's
        ' label number. For example, fields ID, AD, SOYAD give Label1 to Label3.
        For Each d As String In LISTF
            SB.AppendLine("Label" & LISTF.IndexOf(d) + 1 & ".Text = """ & d & """")
        Next
        ' The label after the last field captions the search box. With three fields this is
        ' Label4.
        SB.AppendLine("Label" & (LISTF.Count + 1) & ".Text=""ARAMA""")
        SB.AppendLine("Button1.Text = ""EKLE""")
        SB.AppendLine("Button2.Text = ""GÜNCELLE""")
        SB.AppendLine("Button3.Text = ""SİL""")
        SB.AppendLine("Button4.Text = ""GÖZAT""")
        SB.AppendLine("Button5.Text = ""KAYDET SQL SERVER TABLE""")

        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Private Sub KAYDET_SQL_SERVER_TABLE()")
        SB.AppendLine("")
        ' The confirmation call is split over two generated lines, and the trailing comma lets
        ' Visual Basic continue the statement implicitly.
        SB.AppendLine("If MsgBox( TABLO() & "" TABLOSU VARSA SİLİNECEK VE YENİDEN OLUŞTURULACAKTIR.."",")
        SB.AppendLine("MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, ""UYARI"") <> MsgBoxResult.Yes Then")
        SB.AppendLine("Exit Sub")
        SB.AppendLine("End If")
        SB.AppendLine("")
        SB.AppendLine("Dim SQL As New System.Text.StringBuilder")
        ' Any existing table of that name is dropped before CREATE, so re-creating it discards all
        ' of its rows.
        SB.AppendLine("SQL.AppendLine(""IF OBJECT_ID('["" & TABLO() & ""]') IS NOT NULL DROP TABLE [""& TABLO()&""]"")")

        SB.AppendLine("SQL.AppendLine(""CREATE TABLE ["" & TABLO() & ""]("")")

        ' All columns are varchar(50). The first field is NOT NULL PRIMARY KEY, and the loop below
        ' adds each later field as a nullable column with a leading comma.
        SB.AppendLine("SQL.AppendLine(""[" & LISTF(0) & "] [varchar](50) NOT NULL PRIMARY KEY"")")
        For Each d As String In LISTF
            If LISTF.IndexOf(d) <> 0 Then SB.AppendLine("SQL.AppendLine("",[" & d & "] [varchar](50) NULL"")")
        Next
        SB.AppendLine("SQL.AppendLine("")"")")
        SB.AppendLine("")
        ' The generated code opens the connection before Try, so only the command execution is
        ' covered by the message-box error handler.
        SB.AppendLine("Dim CN As New SqlConnection(VT)")
        SB.AppendLine("Dim CM As New SqlCommand")
        SB.AppendLine("CN.Open()")
        SB.AppendLine("Try")
        SB.AppendLine("CM = New SqlCommand(SQL.ToString, CN)")
        SB.AppendLine("CM.ExecuteNonQuery()")
        SB.AppendLine("MsgBox(TABLO() & "" VERİ TABANI BAŞARIYLA OLUŞTURULDU..."", MsgBoxStyle.Information)")
        SB.AppendLine("Catch ex As Exception")
        SB.AppendLine("MsgBox(ex.Message)")
        SB.AppendLine("End Try")
        SB.AppendLine("CN.Close()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Sub KAYIT_ARAMA()")
        SB.AppendLine("REM KAYIT ARAMA")
        SB.AppendLine("")
        SB.AppendLine("Dim SQL As New System.Text.StringBuilder")
        ' The search matches rows where any of the first three fields starts with the search text.
        ' Fields beyond the third are never searched.
        SB.AppendLine("SQL.Append(""Select * from ["" & TABLO() & ""] Where "")")
        SB.AppendLine("SQL.Append(""[" & LISTF(0) & "] LIKE @ARAMA + '%'"")")
        If LISTF.Count > 1 Then
            SB.AppendLine("SQL.Append("" OR "")")

            SB.AppendLine("SQL.Append(""[" & LISTF(1) & "] LIKE @ARAMA + '%'"")")
        End If
        If LISTF.Count > 2 Then
            SB.AppendLine("SQL.Append("" OR "")")
            SB.AppendLine("SQL.Append(""[" & LISTF(2) & "] LIKE @ARAMA + '%'"")")

        End If
        SB.AppendLine("Dim CNN As New SqlConnection(VT.ToString)")
        SB.AppendLine("CNN.Open()")
        SB.AppendLine("Try")
        SB.AppendLine("Dim DT1 As New DataTable")
        SB.AppendLine("Dim ADTR As New SqlDataAdapter(SQL.ToString, CNN)")
        ' The search text box number is the field count plus one. For example, three fields bind
        ' @ARAMA to TextBox4.Text.
        SB.AppendLine("ADTR.SelectCommand.Parameters.AddWithValue(""@ARAMA"", TextBox" & LISTF.Count + 1 & ".Text)")
        SB.AppendLine("ADTR.Fill(DT1)")
        SB.AppendLine("DataGridView1.DataSource = DT1")
        SB.AppendLine("Finally")
        SB.AppendLine("CNN.Close()")
        SB.AppendLine("End Try")
        SB.AppendLine("")
        SB.AppendLine("End Sub")
        SB.AppendLine("Sub KAYIT_LİSTELEME()")
        SB.AppendLine("REM TÜM KAYITLARI LİSTELEME")

        SB.AppendLine("")
        ' The full listing is reused after load, insert, update, delete and table creation to
        ' refresh DataGridView1.
        SB.AppendLine("Dim SQL As String = ""Select * from "" & ""["" & TABLO() &""]""")
        SB.AppendLine("Dim CNN As New SqlConnection(VT.ToString)")
        SB.AppendLine("CNN.Open()")
        SB.AppendLine("Try")
        SB.AppendLine("Dim DT1 As New DataTable")
        SB.AppendLine("Dim ADTR As New SqlDataAdapter(Sql.ToString, CNN)")
        SB.AppendLine("ADTR.Fill(DT1)")
        SB.AppendLine("DataGridView1.DataSource = DT1")
        SB.AppendLine("Finally")
        SB.AppendLine("CNN.Close()")
        SB.AppendLine("End Try")
        SB.AppendLine("End Sub")
        SB.AppendLine("Sub KAYIT_EKLEME()")
        SB.AppendLine("REM KAYIT EKLEME")
        SB.AppendLine("Dim SQL As New System.Text.StringBuilder")
        SB.AppendLine("SQL.AppendLine(""insert into [""&TABLO()&""]("")")
        ' Join yields the bracketed column list. For example, ID, AD, SOYAD becomes
        ' [ID],[AD],[SOYAD].
        SB.AppendLine("SQL.AppendLine(""[" & Join(LISTF.ToArray, "],[") & "]"")")
        SB.AppendLine("SQL.AppendLine("") values("")")

        ' The placeholders are @P1 to @Pn in field order, matching the parameters added below.
        SB.AppendLine("SQL.AppendLine(""@P1"")")
        For Each add In LISTF
            If LISTF.IndexOf(add) <> 0 Then SB.AppendLine("SQL.AppendLine("",@P" & LISTF.IndexOf(add) + 1 & """)")
        Next
        SB.AppendLine("SQL.AppendLine("")"")")
        SB.AppendLine("")
        SB.AppendLine("Dim CN As New SqlConnection(VT)")
        SB.AppendLine("Dim CM As New SqlCommand")
        SB.AppendLine("CN.Open()")
        SB.AppendLine("Try")
        SB.AppendLine("CM = New SqlCommand(SQL.ToString, CN)")
        ' Each @P number binds to the text box with the same number, so field order, placeholder
        ' order and text box order must stay aligned.
        For i = 0 To LISTF.Count - 1
            SB.AppendLine("CM.Parameters.AddWithValue(""@P" & i + 1 & """, TextBox" & i + 1 & ".Text)")
        Next
        SB.AppendLine("CM.ExecuteNonQuery()")
        SB.AppendLine("MsgBox(TABLO() & ""KAYIT BAŞARIYLA EKLENDİ..."", MsgBoxStyle.Information)")
        SB.AppendLine("Catch ex As Exception")
        SB.AppendLine("MsgBox(ex.Message)")
        SB.AppendLine("End Try")
        SB.AppendLine("CN.Close()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Private Sub KAYIT_GÜNCELLEME()")
        SB.AppendLine("REM KAYIT GÜNCELLEME")
        ' The generated update requires a key in TextBox1, normally filled by double-clicking a
        ' grid row.
        SB.AppendLine("If TextBox1.Text = """" Then")
        SB.AppendLine("MsgBox(""KAYIT SEÇİMİ YAPILMADI..."")")
        SB.AppendLine("Exit Sub")
        SB.AppendLine("End If")
        SB.AppendLine("")

        SB.AppendLine("Dim SQL As New System.Text.StringBuilder")
        SB.AppendLine("SQL.AppendLine(""update ["" & TABLO() & ""] set "")")
        ' The first SET clause has no leading comma and each later one has one. The key column is
        ' also set to @P1, which is the same value the WHERE clause matches.
        For i = 0 To LISTF.Count - 1
            If i = 0 Then SB.AppendLine("SQL.AppendLine(""[" & LISTF(i) & "]=@P" & i + 1 & """)")
            If i <> 0 Then SB.AppendLine("SQL.AppendLine("",[" & LISTF(i) & "]=@P" & i + 1 & """)")

        Next
        SB.AppendLine("SQL.AppendLine("" where [" & LISTF(0) & "]=@P1"")")

        SB.AppendLine("")
        SB.AppendLine("Dim CN As New SqlConnection(VT)")
        SB.AppendLine("Dim CM As New SqlCommand")
        SB.AppendLine("CN.Open()")
        SB.AppendLine("Try")
        SB.AppendLine("CM = New SqlCommand(SQL.ToString, CN)")
        For i = 0 To LISTF.Count - 1
            SB.AppendLine("CM.Parameters.AddWithValue(""@P" & i + 1 & """, TextBox" & i + 1 & ".Text)")
        Next
        SB.AppendLine("CM.ExecuteNonQuery()")
        SB.AppendLine("MsgBox(TABLO() & "" VERİ TABANI BAŞARIYLA GÜNCELLENDİ..."", MsgBoxStyle.Information)")
        SB.AppendLine("Catch ex As Exception")
        SB.AppendLine("MsgBox(ex.Message)")
        SB.AppendLine("End Try")
        SB.AppendLine("CN.Close()")
        SB.AppendLine("")
        ' After an update the field boxes are cleared and the grid is reloaded. The generated
        ' insert only reloads and leaves the boxes filled.
        SB.AppendLine("TEMİZLE()")
        SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("Private Sub TEMİZLE()")
        SB.AppendLine("REM METİN KUTULARINI TEMİZLEME")
        ' Only the field boxes 1 to n are cleared, so the search box keeps its text.
        For i = 0 To LISTF.Count - 1
            SB.AppendLine("TextBox" & i + 1 & ".Clear")
        Next
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Private Sub KAYIT_SİLME()")
        SB.AppendLine("REM KAYIT SİLME")
        SB.AppendLine("If TextBox1.Text = """" Then")
        SB.AppendLine("MsgBox(""KAYIT SEÇİMİ YAPILMADI..."")")
        SB.AppendLine("Exit Sub")
        SB.AppendLine("End If")
        SB.AppendLine("")
        ' Rows are deleted by the first field only, with TextBox1 bound as @P1.
        SB.AppendLine("Dim SQL As String = ""Delete from ["" & TABLO() & ""] where [" & LISTF(0) & "]=@P1""")

        SB.AppendLine("Dim CN As New SqlConnection(VT)")
        SB.AppendLine("Dim CM As New SqlCommand")
        SB.AppendLine("CN.Open()")
        SB.AppendLine("Try")
        SB.AppendLine("CM = New SqlCommand(SQL.ToString, CN)")
        SB.AppendLine("CM.Parameters.AddWithValue(""@P1"", TextBox1.Text)")
        SB.AppendLine("CM.ExecuteNonQuery()")
        SB.AppendLine("MsgBox(TABLO() & "" VERİ TABANINDAN KAYIT SİLİNDİ..."", MsgBoxStyle.Information)")
        SB.AppendLine("Catch ex As Exception")
        SB.AppendLine("MsgBox(ex.Message)")
        SB.AppendLine("End Try")
        SB.AppendLine("CN.Close()")
        SB.AppendLine("")
        SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick")
        SB.AppendLine("REM GÜNCELLEME AMACIYLA SATIR VERİLERİNİ METİN KUTULARINA AKTARMAK")
        For i = 0 To LISTF.Count - 1
            ' Row values are read by column name, not position, so each grid column must carry the
            ' field's name as returned by SELECT *. Values are trimmed before being shown.
            SB.AppendLine("TextBox" & i + 1 & ".Text = Trim(DataGridView1.CurrentRow.Cells(""" & LISTF(i) & """).Value.ToString)")
        Next
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        ' The generated Button1 handler inserts and then reloads the grid so the new row appears.
        SB.AppendLine("Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click")
        SB.AppendLine("REM KAYIT EKLEME")
        SB.AppendLine("KAYIT_EKLEME()")
        SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click")
        SB.AppendLine("REM KAYIT GÜNCELLEME")
        SB.AppendLine("KAYIT_GÜNCELLEME()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click")
        SB.AppendLine("REM KAYIT SİLME")
        SB.AppendLine("KAYIT_SİLME()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click")
        SB.AppendLine("REM PROGRAM DİZİNİNE GÖZ ATMA")
        ' Opens Windows Explorer on the generated program's startup folder.
        SB.AppendLine("Shell(""explorer "" & Application.StartupPath, AppWinStyle.MaximizedFocus)")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        ' The handler name and its Handles target are both built from the field count, so every
        ' keystroke in the search box reruns KAYIT_ARAMA.
        SB.AppendLine("Private Sub TextBox" & LISTF.Count + 1 & "_TextChanged(sender As Object, e As EventArgs) Handles TextBox" & LISTF.Count + 1 & ".TextChanged")

        SB.AppendLine("KAYIT_ARAMA()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        ' Re-creates the table after confirmation and then lists it, which shows an empty grid
        ' when creation succeeds.
        SB.AppendLine("Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click")
        SB.AppendLine("KAYDET_SQL_SERVER_TABLE()")
        SB.AppendLine("KAYIT_LİSTELEME()")
        SB.AppendLine("End Sub")
        SB.AppendLine("")
        SB.AppendLine("End Class")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("")
        SB.AppendLine("")

        ' The same text is both copied to the clipboard for pasting into a new project and
        ' returned to the caller.
        Clipboard.SetText(SB.ToString)
        Return SB.ToString
    End Function

End Class
