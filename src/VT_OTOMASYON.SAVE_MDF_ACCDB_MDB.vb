' Builds database files from the field names in the first column of DG1_ALANLAR and the table name
' in TB3_TABLOADI. Access .mdb and .accdb files are made through ADOX and the ACE OLE DB provider,
' and SQL Server .mdf files through LocalDB. It can also fill the grid with the column names of a
' table read from an Access file, and save or load the grid as tab-separated text. Each routine
' first shows a file dialog and returns if it is cancelled, then often opens the result in
' Explorer or the file's associated program.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Data.OleDb

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates an .mdb with a fixed PERSONEL table: an INTEGER ID primary key and five TEXT(64)
    ''' columns. It does not read the grid.
    ''' </summary>
    Public Sub MDB_TABLO_KAYDET()
        Dim DBnew As ADOX.Catalog
        ' From here on, a failing Create, Open or ExecuteNonQuery does not stop the method; the
        ' next statement runs, so Explorer is still launched.
        On Error Resume Next
        SaveFileDialog1.InitialDirectory = Application.StartupPath + "\"
        SaveFileDialog1.Filter = "mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"
        SaveFileDialog1.FileName = "VT"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        'You need to add a REFERENCE to "Microsoft ADO Ext. 2.7 for DLL and Security" 
        '       as it is not listed in the .Net tab.  Instead under COM tab.

        'now create the database:

        DBnew = New ADOX.Catalog
        ' Engine Type=5 selects the Jet 4 .mdb format. Create only writes the empty file, and the
        ' catalog reference is dropped before OLE DB opens the same file.
        DBnew.Create("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & SaveFileDialog1.FileName & ";Jet OLEDB:Engine Type=5")
        DBnew = Nothing

        Dim TSQL As New System.Text.StringBuilder

        TSQL.AppendLine("CREATE TABLE PERSONEL(")
        TSQL.AppendLine("ID INTEGER PRIMARY KEY")
        TSQL.AppendLine(",AD TEXT(64)")
        TSQL.AppendLine(",SOYAD TEXT(64)")
        TSQL.AppendLine(",ADRES TEXT(64)")
        TSQL.AppendLine(",TELEFON TEXT(64)")
        TSQL.AppendLine(",EMAIL TEXT(64)")
        TSQL.AppendLine(")")


        Dim OledbConn As OleDbConnection = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & SaveFileDialog1.FileName & "'")
        ' The whole multi-line CREATE TABLE runs as one statement; the newlines from AppendLine
        ' are only whitespace to the SQL parser.
        Dim OledbCmd As OleDbCommand = New OleDbCommand(TSQL.ToString, OledbConn)
        OledbConn.Open()
        OledbCmd.ExecuteNonQuery()
        OledbConn.Close()


        ' Explorer hands the file to its associated program; the embedded quotes keep a path with
        ' spaces as one argument.
        Shell("EXPLORER """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)

    End Sub


    ''' <summary>
    ''' Works in two phases. First it connects to LocalDB with no database named and recreates a
    ''' database whose data file is the chosen path. Then it connects to that database by name and
    ''' creates a table from the grid fields.
    ''' </summary>
    Sub SAVE_MDF()
        SaveFileDialog1.Filter = "Mdf files (*.mdf)|*.mdf|All files (*.*)|*.*"
        SaveFileDialog1.FileName = TB2_DATABASE.Text & ".mdf"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim Conn As New SqlConnection
        Dim Cmd As New SqlCommand
        Dim kName As String = Path.GetFileNameWithoutExtension(SaveFileDialog1.FileName)
        ' The database name is the file name without extension, bracket-quoted with ] doubled. For
        ' example, C:\x\a]b.mdf gives kName "a]b" and kSql "[a]]b]". The same quoted name serves
        ' as the logical file NAME.
        Dim kSql As String = "[" & kName.Replace("]", "]]") & "]"

        Dim S As New StringBuilder
        ' An existing database of the same name is dropped first so CREATE DATABASE does not fail
        ' on a name clash. DROP DATABASE also deletes that database's files.
        S.AppendLine("drop DATABASE If EXISTS " & kSql)
        S.AppendLine("CREATE DATABASE " & kSql & " On PRIMARY ")
        S.AppendLine("(NAME = " & kSql & ",")
        ' Single quotes in the path are doubled because it sits inside a T-SQL string literal.
        S.AppendLine("FILENAME = '" & SaveFileDialog1.FileName.Replace("'", "''") & "')")
        Try
            Conn = New SqlClient.SqlConnection("Data Source=(LocalDB)\mssqllocaldb;Integrated Security=True")
            Cmd = New SqlCommand(S.ToString, Conn)
            Conn.Open()

            Cmd.ExecuteNonQuery()
            Conn.Close()
            MsgBox(SaveFileDialog1.FileName & vbNewLine & "  ADLI VERİ TABANI OLUŞTURULDU...", vbInformation)
        Catch ex As System.Exception
            ' The Catch does not exit, so the table phase still runs and reports its own error if
            ' the database was not created.
            Conn.Close()
            MsgBox(ex.Message)
        End Try

        '**********tablo oluştur
        Dim TB As New ArrayList
        For Each R As DataGridViewRow In DG1_ALANLAR.Rows
            ' Blank first-column cells are skipped, including the grid's new-row placeholder whose
            ' Value is Nothing. Spaces become underscores and ] is doubled, so "first name"
            ' becomes "first_name".
            If String.IsNullOrWhiteSpace(Convert.ToString(R.Cells(0).Value)) Then Continue For
            TB.Add(Replace(Replace(R.Cells(0).Value, " ", "_"), "]", "]]"))
        Next

        S = New StringBuilder
        S.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text.Replace("]", "]]") & "](")
        For Each a In TB
            ' Fields are compared to TB(0) by value. The first field becomes varchar(50) NOT NULL
            ' PRIMARY KEY, and the others become nullable varchar(50) lines with a leading comma.
            ' A later field equal to the first also takes the primary-key branch.
            If a = TB(0) Then
                S.AppendLine("[" & TB(0) & "]" + " [varchar](50) NOT NULL PRIMARY KEY")
            End If
            If a <> TB(0) Then
                S.AppendLine("," + "[" & a & "]" + " [varchar](50) NULL")
            End If
        Next
        S.AppendLine(")")

        Dim T As New StringBuilder
        T.Append("Data Source=(LocalDB)\MSSQLLocalDB;")
        ' This connection opens the database created above by name, so the table is created inside
        ' the new .mdf file.
        T.Append("Database=" & kName & ";")
        ' Connect Timeout=5 limits the wait for opening the new database to five seconds.
        T.AppendLine("Integrated Security=True;Connect Timeout=5")

        Try
            Conn = New SqlClient.SqlConnection(T.ToString)
            Cmd = New SqlCommand(S.ToString, Conn)
            Conn.Open()
            Cmd.ExecuteNonQuery()
            Conn.Close()
            MsgBox(TB3_TABLOADI.Text & vbNewLine & "  ADLI TABLO EKLENDİ...", vbInformation)
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        ' Opens the folder holding the .mdf in Explorer, whether or not the two phases succeeded.
        Process.Start(Path.GetDirectoryName(SaveFileDialog1.FileName))
    End Sub


    ''' <summary>
    ''' Creates the .accdb only when the file is missing; otherwise the existing file is reused. It
    ''' then adds a table from the grid with every field as TEXT(64) and the first as primary key.
    ''' All errors are collected by On Error Resume Next and reported once at the end.
    ''' </summary>
    Private Sub SAVE_ACCDB_2013_X64()
        On Error Resume Next
        SaveFileDialog1.Filter = "accdb files (*.accdb)|*.accdb|All files (*.*)|*.*"
        SaveFileDialog1.FileName = TB2_DATABASE.Text & ".accdb"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' If a table with this name already exists in a reused file, ExecuteNonQuery fails and
        ' sets Err.
        If Not File.Exists(SaveFileDialog1.FileName) Then
            Dim DBnew As New ADOX.Catalog
            DBnew.Create("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & SaveFileDialog1.FileName)
            DBnew = Nothing
        End If

        Dim alanlar As New ArrayList
        For Each r As DataGridViewRow In DG1_ALANLAR.Rows
            If String.IsNullOrWhiteSpace(Convert.ToString(r.Cells(0).Value)) Then Continue For

            ' Names are used exactly as typed: spaces stay inside the brackets and ] is not
            ' doubled, unlike SAVE_MDF.
            alanlar.Add(r.Cells(0).Value)
        Next
        Dim Smt As New System.Text.StringBuilder
        Smt.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        Smt.AppendLine("[" & alanlar(0) & "]" & "  TEXT(64) PRIMARY KEY")
        For Each ss As String In alanlar
            ' IndexOf returns the first match, so repeats of the first name are skipped while
            ' repeats of other names are each added. For example, fields A,B,B,A give columns A
            ' (key), B, B.
            If alanlar.IndexOf(ss) <> 0 Then
                Smt.AppendLine(",[" & ss & "]  TEXT(64)")
            End If
        Next
        Smt.AppendLine(")")

        Dim Conn As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & SaveFileDialog1.FileName & ";Persist Security Info=True")
        Conn.Open()

        Dim CMD = New OleDbCommand("", Conn)
        CMD.CommandText = Smt.ToString()
        CMD.ExecuteNonQuery()

        Conn.Close()

        ' Err keeps the code of the last error raised since On Error Resume Next, so any failing
        ' step reaches this point. The message shows the code plus setup advice: delete an
        ' existing file, install 64-bit Office, and target framework 4.8 with AnyCPU or x64.
        If Err.Number <> 0 Then
            Dim TMP As New System.Text.StringBuilder
            TMP.AppendLine("HATA KODU: " & Err.Number)
            TMP.AppendLine("DÜZELTMEK İÇİN:")
            TMP.AppendLine()
            TMP.AppendLine("Aynı adda dosya varsa veritabanı oluşturma öncesi silinmelidir...")
            TMP.AppendLine()
            TMP.AppendLine("Office programının 64 bit versiyonu yüklenmelidir...")
            TMP.AppendLine()
            TMP.AppendLine("PROJECT>>>PROPERTIES>>>Application>>>Target Framework>>>4.8 veya uyumlu olan olmalıdır...")
            TMP.AppendLine()
            TMP.AppendLine("PROJECT>>>PROPERTIES>>>COMPILE>>>AnyCPU>>>AnyCpu veya X64 ")
            TMP.AppendLine("seçili olmalıdır...")

            MsgBox(TMP.ToString, vbCritical, "UYARI")
        End If
        ' Opens the database file in its associated program, even after an error.
        Process.Start(SaveFileDialog1.FileName)
    End Sub
    ''' <summary>
    ''' Follows the same sequence as SAVE_ACCDB_2013_X64, but Engine Type=5 in both the create and
    ''' connection strings produces a Jet 4 .mdb.
    ''' </summary>
    Private Sub SAVE_MDB_2002_X64()
        On Error Resume Next
        SaveFileDialog1.Filter = "mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"
        SaveFileDialog1.FileName = TB2_DATABASE.Text & ".mdb"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        If Not File.Exists(SaveFileDialog1.FileName) Then
            Dim DBnew As New ADOX.Catalog
            DBnew.Create("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source=" & SaveFileDialog1.FileName)
            DBnew = Nothing
        End If

        Dim alanlar As New ArrayList
        For Each r As DataGridViewRow In DG1_ALANLAR.Rows
            If String.IsNullOrWhiteSpace(Convert.ToString(r.Cells(0).Value)) Then Continue For

            alanlar.Add(r.Cells(0).Value)
        Next
        Dim Smt As New System.Text.StringBuilder
        Smt.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        Smt.AppendLine("[" & alanlar(0) & "]" & "  TEXT(64) PRIMARY KEY")
        For Each ss As String In alanlar
            If alanlar.IndexOf(ss) <> 0 Then
                Smt.AppendLine(",[" & ss & "]  TEXT(64)")
            End If
        Next
        Smt.AppendLine(")")

        Dim Conn As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Engine Type=5;Data Source=" & SaveFileDialog1.FileName & ";Persist Security Info=True")
        Conn.Open()

        Dim CMD = New OleDbCommand("", Conn)
        CMD.CommandText = Smt.ToString()
        CMD.ExecuteNonQuery()

        Conn.Close()

        If Err.Number <> 0 Then
            Dim TMP As New System.Text.StringBuilder
            TMP.AppendLine("HATA KODU: " & Err.Number)
            TMP.AppendLine("DÜZELTMEK İÇİN:")
            TMP.AppendLine()
            TMP.AppendLine("Aynı adda dosya varsa veritabanı oluşturma öncesi silinmelidir...")
            TMP.AppendLine()
            TMP.AppendLine("Office programının 64 bit versiyonu yüklenmelidir...")
            TMP.AppendLine()
            TMP.AppendLine("PROJECT>>>PROPERTIES>>>Application>>>Target Framework>>>4.8 veya uyumlu olan olmalıdır...")
            TMP.AppendLine()
            TMP.AppendLine("PROJECT>>>PROPERTIES>>>COMPILE>>>AnyCPU>>>AnyCpu veya X64 ")
            TMP.AppendLine("seçili olmalıdır...")

            MsgBox(TMP.ToString, vbCritical, "UYARI")
        End If
        Process.Start(SaveFileDialog1.FileName)
    End Sub

    Sub MDB_DOSYASINDAN_TABLO_AL()

        ' The folder of the last opened file is kept under HKCU\SOFTWARE\VB1 and reused as the
        ' start folder. The startup path is the fallback when no value is stored.
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "OpenFileDialog1.FileName", Application.StartupPath + "\")
        ' *.mdb too: Mono's file dialog matches the patterns case-sensitively (the program's own files end in .mdb).
        OpenFileDialog1.Filter = "accdb|*.accdb;*.MDB;*.mdb|*.*|*.*"
        OpenFileDialog1.FileName = "DOSYA.MDB"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "OpenFileDialog1.FileName", Path.GetDirectoryName(OpenFileDialog1.FileName))
        Else
            Exit Sub
        End If

        Dim OLEDB_Conn As New OleDbConnection
        OLEDB_Conn.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + OpenFileDialog1.FileName

        OLEDB_Conn.Open()
        ' The fourth restriction matches TABLE_TYPE, so only rows of type TABLE are listed; system
        ' tables, views and linked tables are left out.
        Dim DT As DataTable = OLEDB_Conn.GetSchema("TABLES", {Nothing, Nothing, Nothing, "TABLE"})
        Dim MDBTABLO_ADLARI As New ArrayList

        For Each DR As DataRow In DT.Rows
            MDBTABLO_ADLARI.Add(DR.Item("TABLE_NAME"))
        Next
        OLEDB_Conn.Close()

        'Select a Table to 
        Dim ALAN_ADLARI As New ArrayList
        Dim TABLO As String = ""
        For Each X In MDBTABLO_ADLARI
            ' Asks about each table in order, and the first Yes picks it. If none is picked, TABLO
            ' stays empty and the method returns just below.
            If MsgBox(X & vbCr & "     TABLOSU SEÇİLSİN Mİ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim DG_AlanAdi As String = OpenFileDialog1.FileName
                TABLO = CType(X, String)
                Exit For
            End If
        Next
        '<-------Open
        If TABLO = "" Then Exit Sub
        ' Fill opens and closes the already-closed connection by itself. Only the DataTable's
        ' column names are used; its rows are not read afterward.
        Dim DA_MDBALANLAR = New OleDbDataAdapter("Select * from [" & TABLO & "]", OLEDB_Conn)
        Dim DT_MDBALANLAR As New DataTable
        DA_MDBALANLAR.Fill(DT_MDBALANLAR)
        OLEDB_Conn.Close()
        '--------
        For Each X As DataColumn In DT_MDBALANLAR.Columns
            ALAN_ADLARI.Add(X.ColumnName)
        Next
        '<------ALan adlari
        DG1_ALANLAR.Rows.Clear()
        ' Puts one column name per row in the grid's first cell, which the SAVE routines later
        ' read back as field names.
        For Each A In ALAN_ADLARI
            DG1_ALANLAR.Rows.Add(A)
        Next
        TB3_TABLOADI.Text = TABLO

        For Each r As DataGridViewRow In DG1_ALANLAR.Rows
            r.Height = 30
        Next
        DG1_ALANLAR.AutoResizeColumns()

    End Sub
    ''' <summary>
    ''' Sets the database, user and password boxes to fixed demo values and copies the selected
    ''' table name from CB01_TABLOLAR, then calls REGISTRY_SETVALUE.
    ''' </summary>
    Sub KULLANICI_BİLGİLERİNİ_RESETLE_SQL_SERVER_2014()
        TB2_DATABASE.Text = "demo_db"
        TB3_TABLOADI.Text = CB01_TABLOLAR.Text
        TB4_USER.Text = "demo_User1"
        TB5_PWD.Text = "YOUR_PASSWORD"
        REGISTRY_SETVALUE()
    End Sub
    Sub KULLANICI_BİLGİLERİNİ_RESETLE_XAMP_MYSQL_SERVER()
        TB2_DATABASE.Text = "demo111_db"
        TB3_TABLOADI.Text = CB01_TABLOLAR.Text
        TB4_USER.Text = "demo111_User1"
        TB5_PWD.Text = "YOUR_PASSWORD"
        REGISTRY_SETVALUE()
    End Sub
    ''' <summary>
    ''' Loads a tab-separated text file into the grid. The first line gives the column headers and
    ''' each later line becomes a row.
    ''' </summary>
    Sub CM_DG1_DOSYA_AÇ()
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = CB01_TABLOLAR.Text

        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim X As New ArrayList(File.ReadAllLines(OpenFileDialog1.FileName))

        For ix As Integer = 0 To X.Count - 1
            ' VB Trim removes only spaces, so leading or trailing tabs remain and empty edge
            ' fields survive the split. Each string in X is then replaced by an ArrayList of its
            ' fields.
            X(ix) = Trim(X(ix))
            X(ix) = New ArrayList(Split(X(ix), vbTab))
        Next

        With DG1_ALANLAR
            .DefaultCellStyle.Font = Font

            .Columns.Clear()

            For CNTR = 0 To X(0).count - 1
                .Columns.Add(X(0)(CNTR), X(0)(CNTR))
            Next
            .RowTemplate.MinimumHeight = 32

            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            Dim R As ArrayList
            For RCNTR As Integer = 1 To X.Count - 1
                R = X(RCNTR)
                .Rows.Add(R.ToArray)
            Next
            ' Sizes the grid to fill the form, leaving 50 pixels to the right and below.
            .Width = Me.Width - .Left - 50
            .Height = Me.Height - .Top - 50
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' Removing the placeholder new row makes Rows.Count count only loaded data rows for
            ' the numbering below.
            .AllowUserToAddRows = False

            .Columns(0).Width = 100

            .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

            .TopLeftHeaderCell.Value = "SIRA"

            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            For CNTR = 0 To .Rows.Count - 1
                ' Row headers show 1-based numbers, so the third row shows "3".
                .Rows(CNTR).HeaderCell.Value = (CNTR + 1).ToString
            Next

            .RowHeadersWidth = 90

            If .Rows.Count > 0 Then .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
        End With
    End Sub
    ''' <summary>
    ''' Writes the grid as tab-separated text in the layout CM_DG1_DOSYA_AÇ reads: a header line,
    ''' then one line per row. The last column ends the line instead of adding a tab, so headers
    ''' A,B,C give "A&lt;tab&gt;B&lt;tab&gt;C" plus a newline.
    ''' </summary>
    Sub CM_DG1_DOSYA_KAYDET()

        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "DOSYA.TXT"
        If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        With DG1_ALANLAR

            Dim SB = New StringBuilder

            For cnt = 0 To .ColumnCount - 1

                If cnt <> .ColumnCount - 1 Then SB.Append(.Columns(cnt).HeaderText & vbTab)
                If cnt = .ColumnCount - 1 Then SB.AppendLine(.Columns(cnt).HeaderText)
            Next

            ' When AllowUserToAddRows is on, the blank editing row is included and written as a
            ' line of empty fields.
            For Each R As DataGridViewRow In .Rows

                For Each D As DataGridViewCell In R.Cells

                    If D.ColumnIndex <> R.Cells.Count - 1 Then SB.Append(D.Value & vbTab)
                    ' A Nothing cell value concatenates as an empty string.
                    If D.ColumnIndex = R.Cells.Count - 1 Then SB.AppendLine(D.Value)
                Next
            Next
            ' UTF8Encoding(False) writes UTF-8 without a byte-order mark, and append=False
            ' overwrites any existing file.
            Dim SW As New StreamWriter(SaveFileDialog1.FileName, False, New UTF8Encoding(False))
            SW.Write(SB.ToString)
            SW.Close()
            Shell("EXPLORER """ + SaveFileDialog1.FileName + """", AppWinStyle.MaximizedFocus)
        End With
    End Sub

End Class
