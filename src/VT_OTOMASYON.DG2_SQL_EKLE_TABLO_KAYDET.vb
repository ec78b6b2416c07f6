' Turns the field list in column 0 of DG1_ALANLAR and the rows in DG2_SQL_EKLE into database
' tables, using TB3_TABLOADI as the table name throughout. VT_MYSQL_SQL_EKLE only returns a MySQL
' script as text. VT_MDB_TABLO_KAYDET creates an .mdb file through ADOX and then runs CREATE TABLE
' over OLE DB. KAYDET_SQL_SERVER_TABLE can create the database and can drop and recreate the table
' on SQL Server. DG2_SQL_EKLE is filled from a tab-separated file or from the clipboard, each time
' into a new DataTable whose columns are the DG1_ALANLAR field names; it can be saved back to text
' or have selected rows removed.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ADOX
Imports System.IO
Imports System.Management
Imports MySql.Data.MySqlClient
Imports System.Text
Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

#Region "VT_MYSQL_SQL_EKLE"
    ''' <summary>
    ''' Builds the script in three parts: a CREATE TABLE with one VARCHAR(100) column per field plus
    ''' a trailing ZAMAN column, one multi-row INSERT, and an ALTER that makes the first field the
    ''' key. With fields A,B and grid rows (1,x),(2,y), the INSERT lines are "INSERT INTO
    ''' `T`(`A`,`B`,`ZAMAN`) VALUES", "('1', 'x', '')," and "('2', 'y', '');", where ZAMAN always
    ''' gets ''.
    ''' </summary>
    Public Function VT_MYSQL_SQL_EKLE() As String
        Dim ALANLAR As New ArrayList
        Dim ALAN_TURLERI As New ArrayList
        Dim Satır As DataGridViewRow
        For Each Satır In DG1_ALANLAR.Rows
            ALANLAR.Add(Satır.Cells(0).Value)
        Next
        Dim SQL As New System.Text.StringBuilder
        SQL.AppendLine("CREATE TABLE `" & TB3_TABLOADI.Text & "` (")
        For Each a In ALANLAR
            SQL.AppendLine("`" & a & "` VARCHAR(100) ,")
        Next
        SQL.AppendLine("`ZAMAN` VARCHAR(255)")
        SQL.AppendLine(") ENGINE=myisam DEFAULT CHARSET=utf8;")
        SQL.AppendLine("SET autocommit=1;")
        SQL.AppendLine("")
        Dim ALLAR As New ArrayList
        For Each al In ALANLAR
            ALLAR.Add("`" & al & "`")
        Next
        ALLAR.Add("`ZAMAN`")
        ' The INSERT header is written only when there are rows, so an empty grid yields just
        ' CREATE and ALTER.
        If DG2_SQL_EKLE.Rows.Count > 0 Then SQL.AppendLine("INSERT INTO `" & TB3_TABLOADI.Text & "`(" & Join(ALLAR.ToArray, ",") & ") VALUES")
        For Each DG2_Satır As DataGridViewRow In DG2_SQL_EKLE.Rows
            Dim DEĞER_DİZİ As New ArrayList
            For Each DİZİ_ALANLAR As DataGridViewCell In DG2_Satır.Cells
                ' A null cell becomes '' through the & "" concatenation. Backslashes are doubled
                ' before quotes, so a\b'c becomes 'a\\b''c'.
                DEĞER_DİZİ.AddRange(New Object() {"'" & CStr(DİZİ_ALANLAR.Value & "").Replace("\", "\\").Replace("'", "''") & "'"})
            Next
            ' Only the last row ends with ';', which closes the single INSERT statement. After a
            ' load, AllowUserToAddRows is False, so the last index is a data row.
            If DG2_Satır.Index <> DG2_SQL_EKLE.Rows.Count - 1 Then
                SQL.AppendLine("(" & String.Join(", ", DEĞER_DİZİ.ToArray) & ", ''),")
            Else
                SQL.AppendLine("(" & String.Join(", ", DEĞER_DİZİ.ToArray) & ", '');")
            End If
        Next
        SQL.AppendLine("")
        SQL.AppendLine("ALTER TABLE `" & TB3_TABLOADI.Text & "`")
        ' ALANLAR(0) requires at least one field; with an empty DG1_ALANLAR this line throws.
        SQL.AppendLine("ADD PRIMARY KEY (`" & ALANLAR(0) & "`);")
        Return SQL.ToString
    End Function
#End Region

#Region "VT_MYSQL_DİZİNİNE_GÖZAT"
    Public Sub VT_MYSQL_DİZİNİNE_GÖZAT()
        ' Registry.GetValue returns the third argument when the value is absent, so Explorer then
        ' opens the application's startup folder.
        Shell("EXPLORER " & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT_OTOMASYON_MYSQL", "SaveFileDialog1.FileName", Application.StartupPath & "\"), AppWinStyle.MaximizedFocus, False, -1)
    End Sub
#End Region

#Region "VT_MDB_TABLO_KAYDET"
    Private Sub BT1_MDB_KAYDET_Click(sender As Object, e As EventArgs) Handles BT2_MDB_KAYDET.Click
        VT_MDB_TABLO_KAYDET()
    End Sub
    '                             MDB VERİ TABANI TABLOSU OLUŞTURMAK
    Public Sub VT_MDB_TABLO_KAYDET()
        ' Any error below stops the save and is shown to the user.
        On Error GoTo HATA
        Dim ALANLAR As New ArrayList
        Dim Satır As DataGridViewRow
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "mdb files (*.mdb)|*.mdb|All files (*.*)|*.*"
        SaveFileDialog1.FileName = Me.TB2_DATABASE.Text & ".mdb"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Any existing file is removed first, so Catalog.Create can make a fresh file at that
        ' path.
        If System.IO.File.Exists(SaveFileDialog1.FileName) Then
            System.IO.File.Delete(SaveFileDialog1.FileName)
        End If
        For Each Satır In DG1_ALANLAR.Rows
            ALANLAR.Add(Satır.Cells(0).Value)
        Next
        For i = 0 To ALANLAR.Count - 1
            ' Names are bracketed here, before the key check below, which brackets the combo text
            ' the same way.
            ALANLAR(i) = "[" & ALANLAR(i) & "]"
        Next
        Dim oCatalog As New ADOX.Catalog
        ' Creates the empty database file. The catalog's connection is closed and released before
        ' OleDbConnection opens the same file.
        oCatalog.Create("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & SaveFileDialog1.FileName & ";Jet OLEDB:Engine Type=5")
        oCatalog.ActiveConnection.Close()
        oCatalog = Nothing
        Dim adoCon As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & SaveFileDialog1.FileName & "'")
        Dim SQL = New System.Text.StringBuilder
        SQL.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        For i = 0 To ALANLAR.Count - 1
            ' The primary key is chosen by the combo text, which is bracketed to match the names.
            ' With combo "ID", "[ID]" becomes "[ID] TEXT(64) PRIMARY KEY". If the text matches no
            ' field, the table gets no key.
            If "[" & CB2_VBACCDB_PRIMARY.Text & "]" <> ALANLAR(i) Then
                ALANLAR(i) = ALANLAR(i) & " TEXT(64)"
            Else
                ALANLAR(i) = ALANLAR(i) & " TEXT(64)" & " PRIMARY KEY"
            End If
        Next
        For Each s As String In ALANLAR
            ' Only the entry at index 0 is written without a leading comma, so the column list
            ' stays comma-separated.
            If ALANLAR.IndexOf(s) = 0 Then SQL.AppendLine(s) Else SQL.AppendLine("," & s)
        Next
        SQL.AppendLine(")")
        ' The statement reaches the clipboard before execution, so it is available even when the
        ' CREATE fails.
        Clipboard.SetText(SQL.ToString)
        Dim CMD = New OleDb.OleDbCommand(SQL.ToString, adoCon)
        adoCon.Open()
        CMD.ExecuteNonQuery()
        adoCon.Close()
        Shell("EXPLORER " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus, False, -1)
        Exit Sub
HATA:
        ' adoCon is Nothing if the error came before its creation, for example while deleting the
        ' file or in Catalog.Create; hence the check.
        If adoCon IsNot Nothing Then adoCon.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub
#End Region

#Region "KAYDET_SQL_SERVER_TABLE"
    Private Sub BT2_SQLTABLE_KAYDET_Click(sender As Object, e As EventArgs) Handles BT2_SQLTABLE_KAYDET.Click
        KAYDET_SQL_SERVER_TABLE()
    End Sub
    ''' <summary>
    ''' Two separate confirmations follow. The first creates the database and the second drops and
    ''' recreates the table. Answering No to the first still leads to the second, so the table can
    ''' be rebuilt in an existing database.
    ''' </summary>
    Private Sub KAYDET_SQL_SERVER_TABLE()
        Dim SqlConn As New SqlConnection
        Dim SqLComm As New SqlCommand
        Dim CLP = New System.Text.StringBuilder
        CLP.AppendLine("User= " & Me.TB4_USER.Text & ";")
        CLP.AppendLine("Pwd=" & Me.TB5_PWD.Text & ";")
        CLP.AppendLine("          tarafından")
        CLP.AppendLine()
        CLP.AppendLine(Me.TB2_DATABASE.Text)
        CLP.AppendLine("          adlı veri tabanı ")
        CLP.AppendLine()
        CLP.AppendLine("""SQL Server 2014 Management Studio"" ortamında oluşturulacaktır")
        If MsgBox(CLP.ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "UYARI") = MsgBoxResult.Yes Then
            Dim CnStr = New System.Text.StringBuilder
            CnStr.AppendLine("Server = " & Me.TB1_SERVER.Text & ";")
            ' AppendKeyValuePair adds each key=value pair with the quoting the connection-string
            ' syntax needs, so values containing ';' or quotes stay intact.
            DbConnectionStringBuilder.AppendKeyValuePair(CnStr, "User", Me.TB4_USER.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(CnStr, "Pwd", Me.TB5_PWD.Text)
            Dim SQL2 As String
            ' This connection names no Database, so the CREATE DATABASE runs in the login's
            ' default database.
            SQL2 = "CREATE DATABASE " & Me.TB2_DATABASE.Text & ";"
            Try
                SqlConn = New SqlConnection(CnStr.ToString)
                SqLComm = New SqlCommand(SQL2.ToString, SqlConn)
                SqlConn.Open()
                SqLComm.ExecuteNonQuery()
                SqlConn.Close()
                MsgBox(Me.TB2_DATABASE.Text & " VERİ TABANI BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
            Catch exp As Exception
                MsgBox(exp.Message, MsgBoxStyle.Critical)
            Finally
                ' Close is called again here so the connection is closed after a failure too;
                ' closing an already closed SqlConnection does nothing.
                SqlConn.Close()
            End Try
        End If
        ''** Veri Tabanı Oluşudu yeniden oluşturulacak ise**
        Dim CLP3 = New System.Text.StringBuilder
        CLP3.AppendLine("User= " & Me.TB4_USER.Text & ";")
        CLP3.AppendLine("Pwd=" & Me.TB5_PWD.Text & ";")
        CLP3.AppendLine("          tarafından")
        CLP3.AppendLine()
        CLP3.AppendLine(Me.TB2_DATABASE.Text)
        CLP3.AppendLine("          adlı veri tabanında ")
        CLP3.AppendLine(Me.TB3_TABLOADI.Text)
        CLP3.AppendLine("          tablosu varsa silinecektir")
        CLP3.AppendLine()
        CLP3.AppendLine("sonra ""SQL Server 2014 Management Studio"" ortamında yeniden oluşturulacaktır ")
        If MsgBox(CLP3.ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "UYARI") = MsgBoxResult.Yes Then
            Dim CnStr = New System.Text.StringBuilder
            CnStr.AppendLine("Server = " & Me.TB1_SERVER.Text & ";")
            ' Unlike the first connection, this one names the database, so the CREATE TABLE lands
            ' inside it.
            DbConnectionStringBuilder.AppendKeyValuePair(CnStr, "Database", Me.TB2_DATABASE.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(CnStr, "User", Me.TB4_USER.Text)
            DbConnectionStringBuilder.AppendKeyValuePair(CnStr, "Pwd", Me.TB5_PWD.Text)
            Clipboard.SetText(CnStr.ToString)
            Dim ALANLAR As New ArrayList
            For Each DG1_Satır As DataGridViewRow In Me.DG1_ALANLAR.Rows
                ALANLAR.Add(DG1_Satır.Cells(0).Value)
            Next
            Dim SQL = New System.Text.StringBuilder
            ' OBJECT_ID drops any existing table of that name first, so the CREATE does not fail
            ' on a duplicate name, and the old table's rows are lost.
            SQL.AppendLine("IF OBJECT_ID('[" & Me.TB3_TABLOADI.Text & "]') IS NOT NULL DROP TABLE [" & Me.TB3_TABLOADI.Text & "]")
            SQL.AppendLine("CREATE TABLE [" & Me.TB3_TABLOADI.Text & "](")
            For Each SATIR As Object In ALANLAR
                ' The first field becomes the NOT NULL primary key; every other field is written
                ' as a nullable column with a leading comma.
                If SATIR = ALANLAR(0) Then SQL.AppendLine("[" & ALANLAR(0) & "] [varchar](50) NOT NULL PRIMARY KEY")
                If SATIR <> ALANLAR(0) Then SQL.AppendLine(",[" & SATIR & "] [varchar](50) NULL")
            Next
            SQL.AppendLine(")")
            Try
                SqlConn = New SqlConnection(CnStr.ToString)
                SqLComm = New SqlCommand(SQL.ToString, SqlConn)
                SqlConn.Open()
                SqLComm.ExecuteNonQuery()
                SqlConn.Close()
                MsgBox(Me.TB3_TABLOADI.Text & " ADLI TABLO BAŞARIYLA OLUŞTURULDU...", MsgBoxStyle.Information)
            Catch exp As Exception
                MsgBox(exp.Message, MsgBoxStyle.Critical)
            Finally
                SqlConn.Close()
            End Try
        End If
    End Sub
#End Region

#Region "SQL CONNECTION STRING DEĞİŞTİĞİNDE REGISTRY YE AKTARMAK = DEĞİŞKEN VERİ TABANI ADI"
    ''' <summary>
    ''' Runs on every key release in either box, so REGISTRY_SETVALUE is called once per keystroke.
    ''' </summary>
    Private Sub TB1_VERI_TABANI_ADI_KeyUp(sender As Object, e As KeyEventArgs) Handles TB2_DATABASE.KeyUp, TB1_SERVER.KeyUp
        REGISTRY_SETVALUE()
    End Sub
#End Region

#Region "DB2_SQL_EKLE_CellContentClick_MENULERIN_HAZIRLANMASI"
    Private Sub DG2_SQL_EKLE_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG2_SQL_EKLE.CellContentClick
    End Sub
    ''' <summary>
    ''' The menu is cleared and rebuilt on each right click, so items and their handlers never pile
    ''' up; each new item gets exactly one handler.
    ''' </summary>
    Private Sub DG2_SQL_EKLE_MouseDown(sender As Object, e As MouseEventArgs) Handles DG2_SQL_EKLE.MouseDown
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("DOSYA AÇ")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SQL_EKLE_AÇ
            ContextMenuStrip1.Items.Add("DOSYA KAYDET")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SQL_EKLE_KAYDET

            ContextMenuStrip1.Items.Add("YAPIŞTIR")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DG2_SQL_EKLE_YAPIŞTIR

            ContextMenuStrip1.Items.Add("SEÇİLİ SATIRLARI SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLİ_SATIRLARI_SİL

            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
#End Region

#Region " SEÇİLİ_SATIRLARI_SİL"
    ''' <summary>
    ''' Needs the grid to be bound to a DataTable, as DG2_SQL_EKLE_AÇ and DG2_SQL_EKLE_YAPIŞTIR
    ''' leave it; otherwise DT1 is Nothing. Several selected cells in one row count as one row
    ''' index.
    ''' </summary>
    Sub SEÇİLİ_SATIRLARI_SİL()
        Dim DT1 = CType(DG2_SQL_EKLE.DataSource, DataTable)
        Dim SAT_NO = New ArrayList
        For Each Cel As DataGridViewCell In DG2_SQL_EKLE.SelectedCells
            If Not SAT_NO.Contains(Cel.RowIndex) Then SAT_NO.Add(Cel.RowIndex)
        Next
        ' Rows are removed from the highest index down, so earlier removals do not shift rows
        ' still to be removed. With rows 1 and 3 selected, 3 goes first and index 1 still points
        ' to the same row.
        SAT_NO.Sort()
        SAT_NO.Reverse()
        For Each Row In SAT_NO
            DT1.Rows.Remove(CType(DG2_SQL_EKLE.Rows(Row).DataBoundItem, DataRowView).Row)
        Next
        ' Renumbers the row headers from 1 after the removal, since the old numbers would have
        ' gaps.
        For i = 0 To DG2_SQL_EKLE.Rows.Count - 1
            Me.DG2_SQL_EKLE.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub
#End Region

#Region "DG2_SQL_EKLE_AÇ KAYDET YAPIŞTIR ANA SAYFADA İŞLEMLER"
    ''' <summary>
    ''' Reads a tab-separated file into a new DataTable with one string column per DG1_ALANLAR
    ''' field. Duplicate field names make Columns.Add throw.
    ''' </summary>
    Public Sub DG2_SQL_EKLE_AÇ()
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = Me.TB3_TABLOADI.Text & ".TXT"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim YAZI As New ArrayList(File.ReadAllLines(OpenFileDialog1.FileName))
            Dim BASLIK_SATIRI = New ArrayList()
            For Each Satır1 As DataGridViewRow In DG1_ALANLAR.Rows
                BASLIK_SATIRI.Add(Satır1.Cells(0).Value)
            Next

            Dim DT1 As New DataTable
            Dim ARR1 As New ArrayList
            Dim ARR2 As Object() = New Object(2) {}
            For Each s0 As String In BASLIK_SATIRI
                DT1.Columns.Add(s0, GetType(String))
            Next
            For Each Satır As String In YAZI
                ARR2 = Split(Satır, vbTab)
                ' Each line is fitted to the field count. With three fields, "a<TAB>b" becomes
                ' {a,b,Nothing} and "a<TAB>b<TAB>c<TAB>d" loses d. Blank lines are then skipped.
                ReDim Preserve ARR2(BASLIK_SATIRI.Count - 1)
                ARR1 = New ArrayList(ARR2)
                If Trim(Satır) <> "" Then DT1.Rows.Add(ARR1.ToArray)
            Next
            DG2_SQL_EKLE.RowTemplate.MinimumHeight = 32
            ' Old columns are cleared before binding, so columns from a previous load or paste do
            ' not stay next to the new ones.
            DG2_SQL_EKLE.Columns.Clear()
            DG2_SQL_EKLE.DataSource = DT1
            DG2_SQL_EKLE.Width = Me.TabControl1.SelectedTab.Width - DG2_SQL_EKLE.Left - 50
            DG2_SQL_EKLE.Height = Me.TabControl1.SelectedTab.Height - DG2_SQL_EKLE.Top - 50
            DG2_SQL_EKLE.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
            ' Keeps the new-row placeholder out of Rows, so the save, delete and MySQL script
            ' loops see only data rows.
            DG2_SQL_EKLE.AllowUserToAddRows = False
            DG2_SQL_EKLE.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            DG2_SQL_EKLE.TopLeftHeaderCell.Value = "SIRA"
            DG2_SQL_EKLE.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            For i = 0 To DG2_SQL_EKLE.Rows.Count - 1
                Me.DG2_SQL_EKLE.Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
            DG2_SQL_EKLE.RowHeadersWidth = 90
            ' Scrolls to the last loaded row.
            If DG2_SQL_EKLE.Rows.Count > 0 Then DG2_SQL_EKLE.FirstDisplayedScrollingRowIndex = DG2_SQL_EKLE.Rows.Count - 1
            DG2_SQL_EKLE.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader
            DG2_SQL_EKLE.ScrollBars = ScrollBars.Both
        End If
    End Sub

    ''' <summary>
    ''' Writes each grid row as its cell values joined by tabs, which is the format DG2_SQL_EKLE_AÇ
    ''' reads back. Null cells become empty fields.
    ''' </summary>
    Private Sub DG2_SQL_EKLE_KAYDET()
        On Error GoTo HATA
        SaveFileDialog1.FileName = Me.TB3_TABLOADI.Text & ".TXT"
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\"
        SaveFileDialog1.Filter = "TXT|*.txt|Tüm dosyalar (*.*)|*.*"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If Dir(SaveFileDialog1.FileName) <> "" Then Kill(SaveFileDialog1.FileName)
        Dim ARR1 As ArrayList
        Dim CLP = New System.Text.StringBuilder
        For Each Satır As DataGridViewRow In Me.DG2_SQL_EKLE.Rows
            ARR1 = New ArrayList
            For Each HUCRE As DataGridViewCell In Satır.Cells
                ARR1.AddRange(New Object() {HUCRE.Value})
            Next
            CLP.AppendLine(String.Join(vbTab, ARR1.ToArray))
        Next
        Dim SW1 As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        ' WriteLine adds one more line break after the text's own final one. The blank last line
        ' this produces is skipped on reload.
        SW1.WriteLine(CLP.ToString)
        SW1.Close()
        ' An empty list is saved too; the clipboard takes no empty text.
        If CLP.Length > 0 Then Clipboard.SetText(CLP.ToString)
        Shell("explorer " & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus, False, -1)
        Exit Sub
HATA:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Works like DG2_SQL_EKLE_AÇ, but takes its rows from the clipboard text split on CR LF and
    ''' sized to DT1.Columns.Count.
    ''' </summary>
    Public Sub DG2_SQL_EKLE_YAPIŞTIR()
        Dim ALANLAR As New ArrayList
        For Each Satır1 As DataGridViewRow In Me.DG1_ALANLAR.Rows
            ALANLAR.Add(Satır1.Cells(0).Value)
        Next

        Dim DT1 As New DataTable
        For Each s0 As String In ALANLAR
            DT1.Columns.Add(s0, GetType(String))
        Next

        Dim STR As String = Clipboard.GetText
        Dim ARR1 As New ArrayList(Split(STR, vbNewLine))
        Dim ARR2 As String()
        For Each Satır As String In ARR1
            ARR2 = Split(Satır, vbTab)
            ReDim Preserve ARR2(DT1.Columns.Count - 1)
            If Trim(Satır) <> "" Then DT1.Rows.Add(ARR2)
        Next
        DG2_SQL_EKLE.RowTemplate.MinimumHeight = 32
        DG2_SQL_EKLE.Columns.Clear()
        DG2_SQL_EKLE.DataSource = DT1
        DG2_SQL_EKLE.Width = Me.TabControl1.SelectedTab.Width - DG2_SQL_EKLE.Left - 50
        DG2_SQL_EKLE.Height = Me.TabControl1.SelectedTab.Height - DG2_SQL_EKLE.Top - 50
        DG2_SQL_EKLE.AllowUserToAddRows = False
        ' Columns(0) requires at least one field in DG1_ALANLAR; with none, this line throws.
        DG2_SQL_EKLE.Columns(0).Width = 100
        DG2_SQL_EKLE.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DG2_SQL_EKLE.TopLeftHeaderCell.Value = "SIRA"
        DG2_SQL_EKLE.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For i = 0 To DG2_SQL_EKLE.Rows.Count - 1
            Me.DG2_SQL_EKLE.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
        DG2_SQL_EKLE.RowHeadersWidth = 90
        If DG2_SQL_EKLE.Rows.Count > 0 Then DG2_SQL_EKLE.FirstDisplayedScrollingRowIndex = DG2_SQL_EKLE.Rows.Count - 1
        DG2_SQL_EKLE.ScrollBars = ScrollBars.Both
    End Sub
#End Region

End Class
