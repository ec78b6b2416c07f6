' Generates SQL statement text from the cells a user selects in a grid, inside a Windows Forms
' screen. On load it sizes the tab control and its grids and rich text boxes to the window, fills
' the table, dialect and template combo boxes, and calls REGISTRY_GETVALUE. Choosing a dialect in
' CB02_SQL_DİLİ rebinds CB03_METNİ to that dialect's nine template names. Choosing a template runs
' SQL_HAZIRLA, which calls the generator whose name equals the template text. Each generator shown
' reads the selected cells of DG1_ALANLAR and the table name in TB3_TABLOADI, then writes the
' statement into RT1_DB, which SQL_HAZIRLA passes to RENKLE.
Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form


    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.Text = "VERİ TABANLARI OTOMASYONU"
        ' Each control is sized to leave a 50 pixel margin inside its container; for example, a
        ' form width of 1000 with the tab control at left 10 gives a width of 940. The inner
        ' controls are measured from the tab control's new size, so these two tab control lines
        ' must run first.
        TabControl1.Width = Me.Width - TabControl1.Left - 50
        TabControl1.Height = Me.Height - TabControl1.Top - 50
        DG1_ALANLAR.Width = TabControl1.Width - DG1_ALANLAR.Left - 50
        DG1_ALANLAR.Height = TabControl1.Height - DG1_ALANLAR.Top - 50
        DG2_SQL_EKLE.Width = TabControl1.Width - DG2_SQL_EKLE.Left - 50
        DG2_SQL_EKLE.Height = TabControl1.Height - DG2_SQL_EKLE.Top - 50
        RT1_MYSQL.Width = TabControl1.Width - RT1_MYSQL.Left - 50
        RT1_MYSQL.Height = TabControl1.Height - RT1_MYSQL.Top - 50
        RT1_VBNETPOST.Width = TabControl1.Width - RT1_VBNETPOST.Left - 50
        RT1_VBNETPOST.Height = TabControl1.Height - RT1_VBNETPOST.Top - 50
        RT1_VBACCDB.Width = TabControl1.Width - RT1_VBACCDB.Left - 50
        RT1_VBACCDB.Height = TabControl1.Height - RT1_VBACCDB.Top - 50
        RT1_VBMSSQL.Width = TabControl1.Width - RT1_VBMSSQL.Left - 50
        RT1_VBMSSQL.Height = TabControl1.Height - RT1_VBMSSQL.Top - 50
        RT1_VBMYSQL.Width = TabControl1.Width - RT1_VBMYSQL.Left - 50
        RT1_VBMYSQL.Height = TabControl1.Height - RT1_VBMYSQL.Top - 50
        RT1_ASPMDB.Width = TabControl1.Width - RT1_ASPMDB.Left - 50
        RT1_ASPMDB.Height = TabControl1.Height - RT1_ASPMDB.Top - 50
        RT1_ASPX.Width = TabControl1.Width - RT1_ASPX.Left - 50
        RT1_ASPX.Height = TabControl1.Height - RT1_ASPX.Top - 50
        ' RT1_DB gets only a new height here, so its designed width is kept.
        RT1_DB.Height = TabControl1.Height - RT1_DB.Top - 50
        RT1_ASPMSSQL.Height = TabControl1.Height - RT1_ASPMSSQL.Top - 50
        RT1_ASPMSSQL.Width = TabControl1.Width - RT1_ASPMSSQL.Left - 50


        Dim alArrTABLOLAR = New ArrayList From {"ELEMANLAR", "PERSONEL", "MESAJ", "MESAJLAR", "STAJ", "ÖĞRENCİ", "SİPARİŞLER", "BAŞVURU", "SBEBASVURU", "LOGIN", "EKLE_PROJE", "EKLE_GÖREV"}
        CB01_TABLOLAR.DataSource = alArrTABLOLAR
        CB01_TABLOLAR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CB01_TABLOLAR.SelectedIndex = 0

        Dim alArrSQL_DİLİ = New ArrayList From {"MYSQL", "SQL", "MSSQL"}
        CB02_SQL_DİLİ.DataSource = alArrSQL_DİLİ
        CB02_SQL_DİLİ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CB02_SQL_DİLİ.SelectedIndex = 0


        ' A single empty entry makes index 0 valid for this box.
        Dim alArrMYSQL = New ArrayList From {""}
        CB1_MYSQL.DataSource = alArrMYSQL
        CB1_MYSQL.SelectedIndex = 0
        REGISTRY_GETVALUE()
    End Sub


    Private Sub CB02_SQL_DİLİ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB02_SQL_DİLİ.SelectedIndexChanged
        ' The template index is saved before rebinding, because a new DataSource resets the
        ' selection. The three template lists name the same nine operations in the same order, so
        ' restoring the index keeps the operation while changing the dialect; for example, index 3
        ' MYSQL_KAYIT_SİL becomes MSSQL_KAYIT_SİL. I3 is -1 when CB03_METNİ has no selection yet,
        ' and then the template stays at index 0.
        Dim I3 = CB03_METNİ.SelectedIndex

        If CB02_SQL_DİLİ.Text = "MYSQL" Then
            CB03_METNİ.DataSource = New ArrayList From {"MYSQL_TABLO_EKLE", "MYSQL_KAYIT_EKLE", "MYSQL_KAYIT_GÜNCELLE", "MYSQL_KAYIT_SİL", "MYSQL_TABLO_SİL", "MYSQL_SELECT_WHERE_AND", "MYSQL_SELECT_WHERE_OR", "MYSQL_SELECT_WHERE_LIKE_AND", "MYSQL_SELECT_WHERE_LIKE_OR"}
        End If
        If CB02_SQL_DİLİ.Text = "SQL" Then
            CB03_METNİ.DataSource = New ArrayList From {"SQL_TABLO_EKLE", "SQL_KAYIT_EKLE", "SQL_KAYIT_GÜNCELLE", "SQL_KAYIT_SİL", "SQL_TABLO_SİL", "SQL_SELECT_WHERE_AND", "SQL_SELECT_WHERE_OR", "SQL_SELECT_WHERE_LIKE_AND", "SQL_SELECT_WHERE_LIKE_OR"}
        End If
        If CB02_SQL_DİLİ.Text = "MSSQL" Then
            CB03_METNİ.DataSource = New ArrayList From {"MSSQL_TABLO_EKLE", "MSSQL_KAYIT_EKLE", "MSSQL_KAYIT_GÜNCELLE", "MSSQL_KAYIT_SİL", "MSSQL_TABLO_SİL", "MSSQL_SELECT_WHERE_AND", "MSSQL_SELECT_WHERE_OR", "MSSQL_SELECT_WHERE_LIKE_AND", "MSSQL_SELECT_WHERE_LIKE_OR"}
        End If

        CB03_METNİ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' Index 0 guarantees a valid selection first; a saved I3 is always below nine, so
        ' restoring it stays in range.
        CB03_METNİ.SelectedIndex = 0
        If I3 >= 0 Then CB03_METNİ.SelectedIndex = I3
        ' Focus goes back to the dialect box so the user can keep changing dialects.
        CB02_SQL_DİLİ.Select()
    End Sub


    Private Sub CB03_METNİ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB03_METNİ.SelectedIndexChanged
        SQL_HAZIRLA()
    End Sub
    Private Sub SQL_HAZIRLA()

        ' The names are distinct, so at most one generator runs. When no name matches, RT1_DB
        ' keeps its earlier text but is still passed to RENKLE.
        If CB03_METNİ.Text = "MYSQL_TABLO_EKLE" Then MYSQL_TABLO_EKLE()
        If CB03_METNİ.Text = "MYSQL_KAYIT_EKLE" Then MYSQL_KAYIT_EKLE()
        If CB03_METNİ.Text = "MYSQL_KAYIT_GÜNCELLE" Then MYSQL_KAYIT_GÜNCELLE()
        If CB03_METNİ.Text = "MYSQL_KAYIT_SİL" Then MYSQL_KAYIT_SİL()
        If CB03_METNİ.Text = "MYSQL_TABLO_SİL" Then MYSQL_TABLO_SİL()
        If CB03_METNİ.Text = "MYSQL_SELECT_WHERE_AND" Then MYSQL_SELECT_WHERE_AND()
        If CB03_METNİ.Text = "MYSQL_SELECT_WHERE_OR" Then MYSQL_SELECT_WHERE_OR()
        If CB03_METNİ.Text = "MYSQL_SELECT_WHERE_LIKE_AND" Then MYSQL_SELECT_WHERE_LIKE_AND()
        If CB03_METNİ.Text = "MYSQL_SELECT_WHERE_LIKE_OR" Then MYSQL_SELECT_WHERE_LIKE_OR()

        If CB03_METNİ.Text = "SQL_TABLO_EKLE" Then SQL_TABLO_EKLE()
        If CB03_METNİ.Text = "SQL_KAYIT_EKLE" Then SQL_KAYIT_EKLE()
        If CB03_METNİ.Text = "SQL_KAYIT_GÜNCELLE" Then SQL_KAYIT_GÜNCELLE()
        If CB03_METNİ.Text = "SQL_KAYIT_SİL" Then SQL_KAYIT_SİL()
        If CB03_METNİ.Text = "SQL_TABLO_SİL" Then SQL_TABLO_SİL()
        If CB03_METNİ.Text = "SQL_SELECT_WHERE_AND" Then SQL_SELECT_WHERE_AND()
        If CB03_METNİ.Text = "SQL_SELECT_WHERE_OR" Then SQL_SELECT_WHERE_OR()
        If CB03_METNİ.Text = "SQL_SELECT_WHERE_LIKE_AND" Then SQL_SELECT_WHERE_LIKE_AND()
        If CB03_METNİ.Text = "SQL_SELECT_WHERE_LIKE_OR" Then SQL_SELECT_WHERE_LIKE_OR()

        If CB03_METNİ.Text = "MSSQL_TABLO_EKLE" Then MSSQL_TABLO_EKLE()
        If CB03_METNİ.Text = "MSSQL_KAYIT_EKLE" Then MSSQL_KAYIT_EKLE()
        If CB03_METNİ.Text = "MSSQL_KAYIT_GÜNCELLE" Then MSSQL_KAYIT_GÜNCELLE()
        If CB03_METNİ.Text = "MSSQL_KAYIT_SİL" Then MSSQL_KAYIT_SİL()
        If CB03_METNİ.Text = "MSSQL_TABLO_SİL" Then MSSQL_TABLO_SİL()
        If CB03_METNİ.Text = "MSSQL_SELECT_WHERE_AND" Then MSSQL_SELECT_WHERE_AND()
        If CB03_METNİ.Text = "MSSQL_SELECT_WHERE_OR" Then MSSQL_SELECT_WHERE_OR()
        If CB03_METNİ.Text = "MSSQL_SELECT_WHERE_LIKE_AND" Then MSSQL_SELECT_WHERE_LIKE_AND()
        If CB03_METNİ.Text = "MSSQL_SELECT_WHERE_LIKE_OR" Then MSSQL_SELECT_WHERE_LIKE_OR()
        RENKLE(RT1_DB)
        CB03_METNİ.Select()

    End Sub
    ''' <summary>
    ''' Emits one LIKE condition per selected cell and uses the cell value both as the bracketed
    ''' column name and as a prefix pattern. For example, cells AD and SOYAD with table PERSONEL
    ''' give SELECT * FROM [PERSONEL], WHERE [AD] LIKE 'AD%', OR [SOYAD] LIKE 'SOYAD%'. The order
    ''' follows the enumeration of SelectedCells, and an empty selection leaves only the SELECT
    ''' line.
    ''' </summary>
    Public Sub MSSQL_SELECT_WHERE_LIKE_OR()
        Dim alArrDG1CELLS As New ArrayList
        ' Values are kept as Object; the & operator later turns Nothing into an empty string,
        ' giving [] LIKE '%'.
        For Each cel As DataGridViewCell In DG1_ALANLAR.SelectedCells
            alArrDG1CELLS.Add(cel.Value)
        Next

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("SELECT * FROM [" & TB3_TABLOADI.Text & "] ")
        For i = 0 To alArrDG1CELLS.Count - 1
            ' The first condition opens the WHERE clause, and every later one is joined with OR.
            If i = 0 Then sb.AppendLine(" WHERE [" & alArrDG1CELLS.Item(i) & "] LIKE " & "'" & alArrDG1CELLS.Item(i) & "%" & "'") Else sb.AppendLine(" OR [" & alArrDG1CELLS.Item(i) & "] LIKE " & "'" & alArrDG1CELLS.Item(i) & "%" & "'")
        Next
        RT1_DB.Text = sb.ToString
    End Sub

    ''' <summary>
    ''' Builds the same output as the LIKE OR variant, but joins the second and later conditions
    ''' with AND, so every selected column must match its prefix.
    ''' </summary>
    Public Sub MSSQL_SELECT_WHERE_LIKE_AND()
        Dim alArrDG1CELLS As New ArrayList
        For Each cel As DataGridViewCell In DG1_ALANLAR.SelectedCells
            alArrDG1CELLS.Add(cel.Value)
        Next

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("SELECT * FROM [" & TB3_TABLOADI.Text & "] ")
        For i = 0 To alArrDG1CELLS.Count - 1
            If i = 0 Then sb.AppendLine(" WHERE [" & alArrDG1CELLS.Item(i) & "] LIKE " & "'" & alArrDG1CELLS.Item(i) & "%" & "'") Else sb.AppendLine(" AND [" & alArrDG1CELLS.Item(i) & "] LIKE " & "'" & alArrDG1CELLS.Item(i) & "%" & "'")
        Next
        RT1_DB.Text = sb.ToString
    End Sub
    ''' <summary>
    ''' Uses equality instead of LIKE and compares each column with a sample value made of its own
    ''' name plus "1". For example, a cell AD gives WHERE [AD]='AD1', and each further cell adds an
    ''' OR line.
    ''' </summary>
    Public Sub MSSQL_SELECT_WHERE_OR()
        Dim alArrDG1CELLS As New ArrayList
        For Each cel As DataGridViewCell In DG1_ALANLAR.SelectedCells
            alArrDG1CELLS.Add(cel.Value)
        Next

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("SELECT * FROM [" & TB3_TABLOADI.Text & "] ")
        For i = 0 To alArrDG1CELLS.Count - 1
            If i = 0 Then sb.AppendLine(" WHERE [" & alArrDG1CELLS.Item(i) & "]=" & "'" & alArrDG1CELLS.Item(i) & "1" & "'") Else sb.AppendLine(" OR [" & alArrDG1CELLS.Item(i) & "]=" & "'" & alArrDG1CELLS.Item(i) & "1" & "'")
        Next
        RT1_DB.Text = sb.ToString
    End Sub

End Class
