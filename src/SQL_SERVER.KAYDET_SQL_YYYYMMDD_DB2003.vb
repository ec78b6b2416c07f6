Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.Text

Partial Public Class SQL_SERVER
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a CREATE TABLE script followed by one INSERT per generated row into a UTF-8 file,
    ''' copies the same text to the clipboard, and opens the file. Under On Error Resume Next, a
    ''' failing statement is skipped and execution continues with the next one.
    ''' </summary>
    Sub KAYDET_fabrika_sql_yyyyMMdd()

        On Error Resume Next

        SaveFileDialog1.FileName = "fabrika_yyyyMMdd"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "sql files (*.sql)|*.sql|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Return
        ' An existing file at the chosen path is deleted first; StreamWriter is also opened with
        ' append set to False, so the output holds only this run's script.
        If Dir(SaveFileDialog1.FileName) <> "" Then Kill(SaveFileDialog1.FileName)
        Dim SQL As New StringBuilder
        SQL.AppendLine("CREATE TABLE [ELEMANLAR](")
        SQL.AppendLine("[AD SOYAD] [varchar](50) NOT NULL,")
        SQL.AppendLine("[ŞEHİR] [varchar](50) NULL,")
        SQL.AppendLine("[TELEFON] [varchar](50) NULL,")
        SQL.AppendLine("[YAŞ] [int] NULL,")
        SQL.AppendLine("[MAAŞ] [real] NULL,")
        ' GİRİŞ is varchar(8) because dates are written with the "yyyyMMdd" format, which is
        ' exactly eight characters, for example 20240105.
        SQL.AppendLine("[GİRİŞ] [varchar](8) NULL)")
        Dim C_ADLAR As Collection = C1_ADLAR()
        Dim C_SOYAD As Collection = C1_SOYAD()
        Dim C_İLLER As Collection = C1_İLLER()
        Dim C1_ADLARISOYADLARI As Collection = New Collection
        ' Builds the pool of every pairing, so it holds C_ADLAR.Count × C_SOYAD.Count entries.
        ' With 40 and 50 entries, the pool has 2000 entries, which equals the default record count
        ' offered below.
        For i = 1 To C_ADLAR.Count
            For k = 1 To C_SOYAD.Count
                C1_ADLARISOYADLARI.Add(C_ADLAR(i) & " " & C_SOYAD(k))
            Next
        Next

        Dim INPUT_SAYI As Integer = CInt(InputBox("KAYIT SAYISI", "UYARI", "2000"))

        For i = 1 To INPUT_SAYI

            ' Int(Rnd() * Count) + 1 yields an index from 1 to Count, which fits the 1-based
            ' Collection. Removing the drawn entry shrinks Count, so later draws never return the
            ' same entry. Asking for more records than the pool holds empties it and the next
            ' index fails.
            Dim KAYIT_NO As Integer = CInt(Int(Rnd() * C1_ADLARISOYADLARI.Count) + 1)
            Dim ADI_SOYADI As String = C1_ADLARISOYADLARI(KAYIT_NO)
            C1_ADLARISOYADLARI.Remove(KAYIT_NO)

            Dim ŞEHİR As String = C_İLLER(Int(Rnd() * C_İLLER.Count) + 1)
            ' Yields "212 " plus a digit 0–8, a digit 1–9, a space and two digits 0–8. Rnd values
            ' 0.5, 0.2, 0.9, 0.1 give "212 42 80", always nine characters.
            Dim TELEFON As String = "212 " & Int(Rnd() * 9) & CStr(Int(Rnd() * 9) + 1) & " " & Int(Rnd() * 9) & Int(Rnd() * 9)
            ' Age falls in 16–35 and amount in 600–10599. Both are stored in String variables and
            ' land quoted in the VALUES list.
            Dim YAŞ As String = Int(Rnd() * 20) + 16
            Dim MAAŞ As String = Int(Rnd() * 10000) + 600
            ' Goes back Int(Rnd*365) × Int(Rnd*20) days, between 0 and 364 × 19 = 6916. For
            ' example, 100 × 3 moves 300 days before today. Either factor being 0 gives today.
            Dim GİRİŞ As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)

            SQL.AppendLine("INSERT INTO ELEMANLAR([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ]) VALUES('" & ADI_SOYADI & "', '" & ŞEHİR & "', '" & TELEFON & "', '" & YAŞ & "', '" & MAAŞ & "', '" & Format(GİRİŞ, "yyyyMMdd") & "')")

        Next

        Dim sWriter As StreamWriter = New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        sWriter.WriteLine(SQL.ToString) : sWriter.Close() : Clipboard.SetText(SQL.ToString)
        Shell("explorer """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Creates a new .mdb file with ADOX, creates ELEMANLAR on it over OLE DB, and inserts the
    ''' requested rows one command at a time on a single open connection. Any error jumps to HATA,
    ''' which closes the connection and shows the error text.
    ''' </summary>
    Sub KAYDET_DB2003()

        On Error GoTo HATA

        SaveFileDialog1.FileName = "fabrika2"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Return
        ' The file is removed first so Catalog.Create can build the database at that path.
        If Dir(SaveFileDialog1.FileName) <> "" Then Kill(SaveFileDialog1.FileName)

        Dim New_Catalog As ADOX.Catalog : New_Catalog = New ADOX.Catalog
        New_Catalog.Create("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source=" & SaveFileDialog1.FileName & ";")
        New_Catalog = Nothing

        Dim CNN As System.Data.OleDb.OleDbConnection
        CNN = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source='" & SaveFileDialog1.FileName & "'")
        ' [AD SOYAD] is the primary key here, so the draw-without-replacement below is what keeps
        ' inserts from colliding. TEXT(9) matches the nine-character phone format.
        Dim SQL As String = New String("CREATE TABLE ELEMANLAR([AD SOYAD]  TEXT(50) PRIMARY KEY,[ŞEHİR] TEXT(50),[TELEFON] TEXT(9),[YAŞ] SHORT,[MAAŞ] CURRENCY,[GİRİŞ] DATE)")
        Dim COM As New OleDbCommand(SQL, CNN)
        CNN.Open() : COM.ExecuteNonQuery()

        Dim C_ADLAR As Collection = C1_ADLAR()
        Dim C_SOYAD As Collection = C1_SOYAD()
        Dim C_İLLER As Collection = C1_İLLER()
        Dim C1_ADLARISOYADLARI As Collection = New Collection

        For i = 1 To C_ADLAR.Count
            For k = 1 To C_SOYAD.Count
                C1_ADLARISOYADLARI.Add(C_ADLAR(i) & " " & C_SOYAD(k))
            Next
        Next

        ' TryParse leaves INPUT_SAYI at 0 for non-numeric input or a cancelled box, so the loop
        ' then inserts nothing.
        Dim INPUT_SAYI As Integer : Integer.TryParse(InputBox("KAYIT SAYISI", "UYARI", "2000"), INPUT_SAYI)

        For i = 1 To INPUT_SAYI

            Dim KAYIT_NO As Integer = CInt(Int(Rnd() * C1_ADLARISOYADLARI.Count) + 1)
            Dim ADI_SOYADI As String = C1_ADLARISOYADLARI(KAYIT_NO)
            C1_ADLARISOYADLARI.Remove(KAYIT_NO)

            Dim ŞEHİR As String = C_İLLER(Int(Rnd() * C_İLLER.Count) + 1)
            Dim TELEFON As String = "212 " & Int(Rnd() * 9) & CStr(Int(Rnd() * 9) + 1) & " " & Int(Rnd() * 9) & Int(Rnd() * 9)
            Dim YAŞ As String = Int(Rnd() * 20) + 16
            Dim MAAŞ As String = Int(Rnd() * 10000) + 600
            Dim GİRİŞ As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)

            ' GİRİŞ is concatenated with VB's default Date-to-String conversion, so the literal
            ' follows the current culture's date format rather than a fixed pattern.
            SQL = "INSERT INTO ELEMANLAR ([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ])VALUES( '" &
ADI_SOYADI & "', '" & ŞEHİR & "', '" & TELEFON & "', '" & YAŞ & "', '" & MAAŞ & "', '" & GİRİŞ & "')"
            COM = New OleDbCommand(SQL, CNN) : COM.ExecuteNonQuery()

        Next : CNN.Close() : MsgBox("DOSYA OLUŞTURULDU...")
        Exit Sub
HATA:
        ' CNN is still Nothing if the error happened before the connection was constructed, hence
        ' the check. Rows inserted before the error remain in the file.
        If CNN IsNot Nothing Then CNN.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' Fills DataGridView1 with the result of SQL run against VT(), then scrolls to the last row
    ''' and shows the row count in Label2.
    ''' </summary>
    Sub CNN_KAYIT_SEÇİMİ(Optional ByVal SQL As String = "Select * FROM ELEMANLAR")

        ' The grid is cleared first; because the catch block is empty, a failed query simply
        ' leaves the grid empty and the count reflects that.
        DataGridView1.DataSource = Nothing
        Try
            Using CNN As SqlConnection = New SqlConnection(VT().ToString)
                Dim DA As SqlDataAdapter = New SqlDataAdapter(SQL, CNN)
                CNN.Open()
                Dim DT As DataTable = New DataTable : DA.Fill(DT) : DataGridView1.DataSource = DT : CNN.Close()
            End Using
        Catch ex As Exception

        End Try
        If DataGridView1.Columns.Count > 0 Then
            DataGridView1.Columns(0).Width = 300
            If DataGridView1.Rows.Count > 0 Then DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1
        End If
        Label2.Text = CStr(DataGridView1.Rows.Count) & " adet"

    End Sub

    ''' <summary>
    ''' Runs one non-query statement on its own connection, reporting any exception in a message box
    ''' and returning normally. This lets callers keep going after a failed statement.
    ''' </summary>
    Sub CNN_KAYIT_GÜNCELLE(Optional ByVal SQL As String = "DELETE * FROM ELEMANLAR WHERE [AD SOYAD] LIKE 'TELAT%'")
        Try
            Using CNN As SqlConnection = New SqlConnection(VT())
                Dim COM As SqlCommand = New SqlCommand(SQL, CNN)
                CNN.Open() : COM.ExecuteNonQuery() : CNN.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' Label2 shows the grid's current row count, not the rows affected by this statement, so
        ' it stays unchanged until the grid is reloaded.
        Label2.Text = CStr(DataGridView1.Rows.Count) & " adet"

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Setup and inserts run first; afterwards the grid is loaded with whatever query text
        ' RichTextBox1 holds.
        KAYDET_SQL_SERVER_yyyyMMdd()
        CNN_KAYIT_SEÇİMİ(RichTextBox1.Text)

    End Sub

    ''' <summary>
    ''' Runs four independently confirmed stages: create the database, drop the table, recreate it,
    ''' and insert random rows. Answering No skips only that stage, and a failing stage reports its
    ''' error and lets the next prompt appear.
    ''' </summary>
    Sub KAYDET_SQL_SERVER_yyyyMMdd()

        Dim CNN As New SqlConnection
        Dim COM As New SqlCommand
        Dim SQL As New StringBuilder
        Dim FARK_SQL As New StringBuilder

        SQL = New StringBuilder
        ' The confirmation text shows USER(), PWD() and DATABASE() so the user sees which account
        ' and database the action targets.
        SQL.AppendLine("User= " & USER() & ";")
        SQL.AppendLine("Pwd=" & PWD() & ";")
        SQL.AppendLine("          tarafından")
        SQL.AppendLine()
        SQL.AppendLine(DATABASE())
        SQL.AppendLine("          adlı veri tabanı ")
        SQL.AppendLine()
        SQL.AppendLine("""SQL Server 2014 Management Studio"" ortamında oluşturulacaktır")

        If MsgBox(SQL.ToString, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then

            FARK_SQL = New StringBuilder("CREATE DATABASE " & DATABASE() & ";")

            Try
                ' CREATE DATABASE uses VTDB() as its connection string, while the table stages use
                ' VT().
                CNN = New SqlConnection(VTDB().ToString)
                COM = New SqlCommand(FARK_SQL.ToString, CNN)
                CNN.Open() : COM.ExecuteNonQuery() : CNN.Close()
                MsgBox(TB2_DATABASE.Text & " ADLI VERİ TABANI BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                ' Close also runs here after a successful Close in the Try block; calling Close on
                ' an already closed SqlConnection has no effect.
                CNN.Close()
            End Try

        End If

        SQL = New StringBuilder
        SQL.AppendLine("User= " & USER() & ";")
        SQL.AppendLine("Pwd=" & PWD() & ";")
        SQL.AppendLine("          tarafından")
        SQL.AppendLine()
        SQL.AppendLine(DATABASE())
        SQL.AppendLine("          adlı veri tabanında ")
        SQL.AppendLine(TB3_TABLOADI.Text)
        SQL.AppendLine("          tablosu varsa silinecektir")
        SQL.AppendLine()

        If MsgBox(SQL.ToString, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then

            FARK_SQL = New StringBuilder
            ' DROP TABLE fails if the table is absent. The error is shown, and the following
            ' create stage still runs.
            FARK_SQL.AppendLine("DROP TABLE [" & TABLO_ADI() & "]")
            Try
                CNN = New SqlConnection(VT().ToString)
                COM = New SqlCommand(FARK_SQL.ToString, CNN)
                CNN.Open() : COM.ExecuteNonQuery() : CNN.Close()
                MsgBox(TABLO_ADI() & " TABLOSU BAŞARIYLA SİLİNDİ...", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                CNN.Close()
            End Try

        End If

        SQL = New StringBuilder
        SQL.AppendLine("User= " & USER() & ";")
        SQL.AppendLine("Pwd=" & PWD() & ";")
        SQL.AppendLine("          tarafından")
        SQL.AppendLine()
        SQL.AppendLine(DATABASE())
        SQL.AppendLine("          adlı veri tabanında ")
        SQL.AppendLine(TB3_TABLOADI.Text)
        SQL.AppendLine("          tablosu yeniden oluşturulacaktır")
        SQL.AppendLine()
        SQL.AppendLine("sonra ""SQL Server 2014 Management Studio"" ortamında yeniden oluşturulacaktır ")

        If MsgBox(SQL.ToString, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then
            FARK_SQL = New StringBuilder
            FARK_SQL.AppendLine("CREATE TABLE [" & TABLO_ADI() & "](")
            FARK_SQL.AppendLine("[AD SOYAD] [varchar](50) NOT NULL,")
            FARK_SQL.AppendLine("[ŞEHİR] [varchar](50) NULL,")
            FARK_SQL.AppendLine("[TELEFON] [varchar](50) NULL,")
            FARK_SQL.AppendLine("[YAŞ] [int] NULL,")
            FARK_SQL.AppendLine("[MAAŞ] [real] NULL,")
            ' Here GİRİŞ is varchar(10) to hold the "yyyy-MM-dd" text used by the inserts below,
            ' for example 2024-01-05.
            FARK_SQL.AppendLine("[GİRİŞ] [varchar](10) NULL)")
            Try
                CNN = New SqlConnection(VT().ToString)
                COM = New SqlCommand(FARK_SQL.ToString, CNN)
                CNN.Open() : COM.ExecuteNonQuery() : CNN.Close()
                MsgBox(TABLO_ADI() & " TABLOSU BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                CNN.Close()
            End Try
        End If

        If MsgBox("KAYITLAR EKLENSİN Mİ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then

            ' Seeds Rnd from the system timer so each run produces different rows.
            Randomize()

            Dim S As ArrayList
            S = New ArrayList

            Dim C_ADLAR As Collection = C1_ADLAR()
            Dim C_SOYAD As Collection = C1_SOYAD()
            Dim C_İLLER As Collection = C1_İLLER()
            Dim C1_ADLARISOYADLARI As Collection = New Collection

            For i = 1 To C_ADLAR.Count
                For k = 1 To C_SOYAD.Count
                    C1_ADLARISOYADLARI.Add(C_ADLAR(i) & " " & C_SOYAD(k))
                Next
            Next

            Dim INPUT_SAYI As Integer : Integer.TryParse(InputBox("KAYIT SAYISI", "UYARI", "2000"), INPUT_SAYI)

            For i = 1 To INPUT_SAYI

                Dim KAYIT_NO As Integer = CInt(Int(Rnd() * C1_ADLARISOYADLARI.Count) + 1)
                Dim ADI_SOYADI As String = C1_ADLARISOYADLARI(KAYIT_NO)
                C1_ADLARISOYADLARI.Remove(KAYIT_NO)

                Dim ŞEHİR As String = C_İLLER(Int(Rnd() * C_İLLER.Count) + 1)
                Dim TELEFON As String = "212 " & Int(Rnd() * 9) & CStr(Int(Rnd() * 9) + 1) & " " & Int(Rnd() * 9) & Int(Rnd() * 9)
                Dim YAŞ As String = Int(Rnd() * 20) + 16
                Dim MAAŞ As String = Int(Rnd() * 10000) + 600
                Dim GİRİŞ As Date = DateAdd("D", -1 * Int(Rnd() * 365) * Int(Rnd() * 20), Today)

                FARK_SQL = New StringBuilder
                ' Inserts target the table named by TABLO_ADI().
                FARK_SQL.Append("INSERT INTO [" & TABLO_ADI() & "]" &
                                "([AD SOYAD],[ŞEHİR],[TELEFON],[YAŞ],[MAAŞ],[GİRİŞ])" &
                                " VALUES('" & ADI_SOYADI & "', '" &
                                ŞEHİR & "', '" & TELEFON & "', '" & YAŞ & "', '" & MAAŞ & "', '" & Format(GİRİŞ, "yyyy-MM-dd") & "')")
                ' Every statement is built before any runs, so generation errors occur before the
                ' database is touched.
                S.Add(FARK_SQL.ToString)

            Next

            ' Each insert opens its own connection through CNN_KAYIT_GÜNCELLE. A failing row shows
            ' a message box and the loop moves on to the next statement.
            For Each KOMUT As String In S
                CNN_KAYIT_GÜNCELLE(KOMUT)
            Next

        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub

    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown

        If e.Button = MouseButtons.Right Then
            ' The shared menu is emptied before new items are added, so handlers attached for
            ' other controls' menus do not fire from this one.
            ContextMenuStrip1.Items.Clear() : ContextMenuStrip1.Items.Add("SEÇİMİ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DATAGRIDVIEW1_SEÇİMİ_KOPYALA
            ContextMenuStrip1.Items.Add("TÜMÜNÜ KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DATAGRIDVIEW1_TÜMÜNÜ_KOPYALA
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If

    End Sub

    ''' <summary>
    ''' Selects every cell, copies it with header text to the clipboard, then clears the selection
    ''' so the grid is left unselected.
    ''' </summary>
    Sub DATAGRIDVIEW1_TÜMÜNÜ_KOPYALA()

        With DataGridView1
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            .SelectAll()
            Clipboard.SetDataObject(.GetClipboardContent())
            .ClearSelection()
        End With

    End Sub

    ''' <summary>
    ''' Copies only the cells currently selected, with headers. If nothing is selected,
    ''' GetClipboardContent gives no data to copy.
    ''' </summary>
    Sub DATAGRIDVIEW1_SEÇİMİ_KOPYALA()

        With DataGridView1
            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            Clipboard.SetDataObject(.GetClipboardContent())
        End With

    End Sub

    Private Sub TB1_SERVER_MouseDown(sender As Object, e As MouseEventArgs) Handles TB1_SERVER.MouseDown

        ' This menu opens on a left click, unlike the grid and ComboBox1 menus, which use the
        ' right button. Each item fills TB1_SERVER with a preset server name.
        If e.Button = MouseButtons.Left Then
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SERVER ADI: BİLGİSAYAR ADI: " & My.Computer.Name)
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_ADI
            ContextMenuStrip1.Items.Add("SERVER ADI: local")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_ADI_LOCAL

            ContextMenuStrip1.Items.Add("SERVER ADI: .\MSSQLSERVER2014")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_ADI_MSSQLSERVER2014

            ContextMenuStrip1.Items.Add("SERVER ADI: 203.0.113.10\MSSQLSERVER2014")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_ADI_IP_MSSQLSERVER2014
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If

    End Sub

    Sub SERVER_ADI_IP_MSSQLSERVER2014()

        TB1_SERVER.Text = "203.0.113.10\MSSQLSERVER2014"

    End Sub

    Sub SERVER_ADI_MSSQLSERVER2014()

        TB1_SERVER.Text = ".\MSSQLSERVER2014"

    End Sub

    Sub SERVER_ADI_LOCAL()

        TB1_SERVER.Text = "(local)"

    End Sub
    Sub SERVER_ADI()

        ' Uses the local machine's name as the server name.
        TB1_SERVER.Text = My.Computer.Name

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' Starts the management tool from a fixed install path; Process.Start throws if nothing
        ' exists there.
        System.Diagnostics.Process.Start("C:\Program Files (x86)\Microsoft SQL Server\120\Tools\Binn\ManagementStudio\Ssms.exe")

    End Sub

    Private Sub ComboBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles ComboBox1.MouseDown

        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Font = Me.Font
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA1
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If

    End Sub

    ''' <summary>
    ''' Joins every ComboBox1 item, one per line, and puts the text on the clipboard.
    ''' </summary>
    Sub KOPYALA1()

        Dim CLIPBOARD_STRING_BUILDER As New StringBuilder
        For Each ÖĞE As Object In ComboBox1.Items
            CLIPBOARD_STRING_BUILDER.AppendLine(ÖĞE)
        Next
        ' Clipboard.SetText throws on an empty string, so an empty list leaves the clipboard
        ' untouched.
        If CLIPBOARD_STRING_BUILDER.Length > 0 Then
            Clipboard.SetText(CLIPBOARD_STRING_BUILDER.ToString)
        End If


    End Sub


End Class
