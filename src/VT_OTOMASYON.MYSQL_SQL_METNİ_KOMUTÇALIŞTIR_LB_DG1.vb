' Builds SQL statement text from the field names listed in DG1_ALANLAR and the table name in
' TB3_TABLOADI, and writes the result into RT1_DB for the user to edit or run. Each SQL builder
' reads the grid, then fills value slots with a placeholder made from the field name followed by
' "1". The same grid has a right-click menu: K1_LB_DG1 supplies the command names,
' FARESAĞ_FORM_LİSTBOX_LB_DG1_GÖSTER shows them, and KOMUTÇALIŞTIR_LB_DG1 runs the chosen command
' by its text. Database and user names and the SQL dialect index are stored under one current-user
' registry key and read back from it.
Imports System.Data
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Management

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    'SELECT kısmı
    Public Sub MYSQL_SELECT_WHERE_OR() 'SEÇİLİ OLANLARIN HEPSİNDE OR VARDIR
        Dim LİSTE As New ArrayList
        ' The value of each selected cell is taken as a field name, so the selected cells decide
        ' the condition list. A value selected twice gives a repeated condition.
        For Each CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells
            LİSTE.Add(CELL.Value)
        Next
        Dim sb_SQL As New System.Text.StringBuilder
        sb_SQL.AppendLine("SELECT * FROM `" & TB3_TABLOADI.Text & "` ")
        For A = 0 To LİSTE.Count - 1
            If A = 0 Then
                ' The first name opens the WHERE clause and each later one adds an OR. For
                ' example, selecting "ad" and "soyad" gives WHERE `ad`='ad1' OR `soyad`='soyad1'.
                ' With nothing selected the text is only SELECT * FROM `table`.
                sb_SQL.AppendLine(" WHERE `" & LİSTE(A) & "`=" & "'" & LİSTE(A) & "1" & "'")
            Else
                sb_SQL.AppendLine(" OR `" & LİSTE(A) & "`=" & "'" & LİSTE(A) & "1" & "'")
            End If
        Next
        RT1_DB.Text = sb_SQL.ToString
    End Sub
    Public Sub MYSQL_SELECT_WHERE_LIKE_OR() 'SEÇİLİ OLANLARIN HEPSİNDE OR VARDIR
        Dim LİSTE As New ArrayList
        For Each CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells
            LİSTE.Add(CELL.Value)
        Next
        Dim sb_SQL As New System.Text.StringBuilder
        sb_SQL.AppendLine("SELECT * FROM `" & TB3_TABLOADI.Text & "` ")
        For A = 0 To LİSTE.Count - 1
            If A = 0 Then
                ' This uses a prefix pattern built from the field name, so "ad" becomes `ad` LIKE
                ' 'ad%'.
                sb_SQL.AppendLine(" WHERE `" & LİSTE(A) & "`" & " LIKE " & "'" & LİSTE(A) & "%" & "'")
            Else
                sb_SQL.AppendLine(" OR `" & LİSTE(A) & "`" & " LIKE " & "'" & LİSTE(A) & "%" & "'")
            End If
        Next
        RT1_DB.Text = sb_SQL.ToString
    End Sub
    Public Sub MYSQL_SELECT_WHERE_LIKE_AND() 'SEÇİLİ OLANLARIN HEPSİNDE AND VARDIR
        Dim LİSTE As New ArrayList
        For Each CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells
            LİSTE.Add(CELL.Value)
        Next
        Dim sb_SQL As New System.Text.StringBuilder
        sb_SQL.AppendLine("SELECT * FROM `" & TB3_TABLOADI.Text & "` ")
        For A = 0 To LİSTE.Count - 1
            If A = 0 Then
                ' This works like the OR version, but every condition after the first must also
                ' hold.
                sb_SQL.AppendLine(" WHERE `" & LİSTE(A) & "`" & " LIKE " & "'" & LİSTE(A) & "%" & "'")
            Else
                sb_SQL.AppendLine(" AND `" & LİSTE(A) & "`" & " LIKE " & "'" & LİSTE(A) & "%" & "'")
            End If
        Next
        RT1_DB.Text = sb_SQL.ToString
    End Sub
    Public Sub MYSQL_SELECT_WHERE_AND() 'SEÇİLİ OLANLARIN HEPSİNDE AND VARDIR
        Dim LİSTE As New ArrayList
        For Each CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells
            LİSTE.Add(CELL.Value)
        Next
        Dim sb_SQL As New System.Text.StringBuilder
        sb_SQL.AppendLine("SELECT * FROM `" & TB3_TABLOADI.Text & "` ")
        For A = 0 To LİSTE.Count - 1
            If A = 0 Then
                ' This matches the OR builder except that AND joins the equality conditions.
                sb_SQL.AppendLine(" WHERE `" & LİSTE(A) & "`=" & "'" & LİSTE(A) & "1" & "'")
            Else
                sb_SQL.AppendLine(" AND `" & LİSTE(A) & "`=" & "'" & LİSTE(A) & "1" & "'")
            End If
        Next
        RT1_DB.Text = sb_SQL.ToString
    End Sub
    Public Sub MYSQL_KAYIT_GÜNCELLE()
        Dim sb_SQL As New System.Text.StringBuilder
        Dim LİSTE_BAŞLIKLAR As New ArrayList
        Dim LİSTE As New ArrayList
        ' Every row is read, not only the selected ones. The field name comes from the first
        ' column of each row.
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            LİSTE_BAŞLIKLAR.Add(SATIR.Cells(0).Value)
        Next
        sb_SQL.AppendLine("UPDATE `" & TB3_TABLOADI.Text & "` SET ")
        For A = 0 To LİSTE_BAŞLIKLAR.Count - 1
            ' Every assignment except the last ends in ", ", so the SET list stays valid. For
            ' fields a and b the list is `a`='a1', then `b`='b1'.
            If Not A = LİSTE_BAŞLIKLAR.Count - 1 Then
                sb_SQL.AppendLine("`" & LİSTE_BAŞLIKLAR(A) & "`" & "=" & "'" & LİSTE_BAŞLIKLAR(A) & "1" & "'" & ", ")
            Else
                sb_SQL.AppendLine("`" & LİSTE_BAŞLIKLAR(A) & "`" & "=" & "'" & LİSTE_BAŞLIKLAR(A) & "1" & "'")
            End If
        Next
        ' The row is chosen by the field named in TB4_PRIMARY_KEY, with the same name-plus-"1"
        ' placeholder as its value.
        sb_SQL.AppendLine("WHERE `" & TB4_PRIMARY_KEY.Text & "`=" & "'" & TB4_PRIMARY_KEY.Text & "1" & "'" & ";")
        RT1_DB.Text = sb_SQL.ToString
    End Sub
    Public Sub MYSQL_KAYIT_EKLE()
        Dim sb_SQL As New System.Text.StringBuilder
        Dim LİSTE_BAŞLIKLAR As New ArrayList
        Dim LİSTE As New ArrayList
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            LİSTE_BAŞLIKLAR.Add(SATIR.Cells(0).Value)
        Next
        sb_SQL.AppendLine("INSERT INTO `" & TB3_TABLOADI.Text & "` ")
        ' Join puts "`, `" between the names, and the outer backticks close both ends. For
        ' example, ad and soyad give (`ad`, `soyad`).
        sb_SQL.AppendLine("(" & "`" & Join(LİSTE_BAŞLIKLAR.ToArray, "`, `") & "`" & ")")
        For Each i In LİSTE_BAŞLIKLAR
            ' Each value placeholder is quoted so it lines up one-to-one with the column list, for
            ' example 'ad1', 'soyad1'.
            LİSTE.Add("'" & i & "1" & "'")
        Next
        sb_SQL.AppendLine("VALUES ")
        sb_SQL.AppendLine("(" & Join(LİSTE.ToArray, ", ") & ");")
        RT1_DB.Text = sb_SQL.ToString
    End Sub
    Public Sub MYSQL_TABLO_EKLE()
        Dim sb_SQL As New System.Text.StringBuilder
        Dim LİSTE_BAŞLIKLAR As New ArrayList
        For Each SATIR As DataGridViewRow In DG1_ALANLAR.Rows
            LİSTE_BAŞLIKLAR.Add(SATIR.Cells(0).Value)
        Next
        ' A key that is not among the grid's field names only raises a warning. The CREATE
        ' statement is still built.
        If Not LİSTE_BAŞLIKLAR.Contains(TB4_PRIMARY_KEY.Text) Then
            MsgBox(TB4_PRIMARY_KEY.Text & " ADLI ALAN BULUNAMADI!!! (SQL KOMUTU ÇALIŞMAYACAKTIR", vbCritical)
        End If
        sb_SQL.AppendLine("CREATE TABLE `" & TB3_TABLOADI.Text & "` (")
        For Each i In LİSTE_BAŞLIKLAR
            ' Every column is typed VARCHAR(100).
            sb_SQL.AppendLine("`" & i & "` VARCHAR(100) ,")
        Next
        ' Every column line ends in a comma. The primary key line follows the last of them, or
        ' that last comma is removed when there is no key.
        If Not TB4_PRIMARY_KEY.Text = "" Then
            sb_SQL.AppendLine("PRIMARY KEY (" & "`" & TB4_PRIMARY_KEY.Text & "`)")
        ElseIf LİSTE_BAŞLIKLAR.Count > 0 Then
            ' Each line ends with "," and then a newline, so the comma sits at Length -
            ' NewLine.Length - 1. With a two-character newline and a length of 50, the character
            ' removed is at index 47.
            sb_SQL.Remove(sb_SQL.Length - Environment.NewLine.Length - 1, 1)
        End If
        ' The table is created with the MyISAM engine and the utf8 charset.
        sb_SQL.AppendLine(") ENGINE=myisam Default CHARSET=utf8;")
        RT1_DB.Text = sb_SQL.ToString
    End Sub
    Public Sub REGISTRY_SETVALUE()
        ' The value names are fixed strings, and REGISTRY_GETVALUE must use the same ones to read
        ' these settings back.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT", "TB1_VERI_TABANI_ADI.Text", TB2_DATABASE.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT", "TB3_KULLANICI_ADI.Text", TB4_USER.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT", "CB02_SQL_DİLİ.SelectedIndex", CB02_SQL_DİLİ.SelectedIndex)
    End Sub
    Public Sub REGISTRY_GETVALUE()
        ' The third argument is returned when the value has not been stored yet. It supplies
        ' first-run defaults.
        TB2_DATABASE.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT", "TB1_VERI_TABANI_ADI.Text", "ornek_db")
        TB4_USER.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT", "TB3_KULLANICI_ADI.Text", "ornek_kullanici")
        ' The stored value, or the string default "0", is converted implicitly to the integer
        ' SelectedIndex.
        CB02_SQL_DİLİ.SelectedIndex = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\VT", "CB02_SQL_DİLİ.SelectedIndex", "0")
    End Sub

    Private Sub DG1_ALANLAR_SelectionChanged(sender As Object, e As EventArgs) Handles DG1_ALANLAR.SelectionChanged
        ' Changing the selection in the grid rebuilds the SQL through SQL_HAZIRLA.
        SQL_HAZIRLA()
    End Sub

    Private Sub NESNE_MOUSEUP_LB_DG1(sender As Object, e As MouseEventArgs) Handles DG1_ALANLAR.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Only the right mouse button opens the command list, which is filled from K1_LB_DG1.
            FARESAĞ_FORM_LİSTBOX_LB_DG1_GÖSTER(K1_LB_DG1())
        End If
    End Sub

    ''' <summary>
    ''' Each name here is shown as a menu entry. A name acts only if KOMUTÇALIŞTIR_LB_DG1 compares
    ''' against the same exact string.
    ''' </summary>
    Public Function K1_LB_DG1() As ArrayList
        Dim L1 As New ArrayList
        L1.Add("CM_DG1_DOSYA_AÇ")
        L1.Add("CM_DG1_DOSYA_KAYDET")
        L1.Add("CM_DG1_ALANLAR_YAPISTIR")
        L1.Add("CM_DG1_KUCUK_HARF")
        L1.Add("CM_DG1_KUCUK_HARF2")
        L1.Add("CM_DG1_BUYUK_HARF")
        L1.Add("KOPYALA_DG1")
        L1.Add("PRIMARY_KEY_OLARAK_AYARLA")
        L1.Add("SATIR_ADLARINI_DUZELT_TÜRKÇE")
        L1.Add("SATIRLAR_DOSYA_ADI_DUZELT_ENG")
        L1.Add("TAŞI_SATIR_BAŞA")
        L1.Add("TAŞI_SATIR_YUKARI")
        L1.Add("TAŞI_SATIR_AŞAĞI")
        L1.Add("TAŞI_SATIR_SONA")
        L1.Add("SATIR_EKLE_ÖNCE")
        L1.Add("SATIR_EKLE_SONRA")
        L1.Add("SATIRLARIN_SEÇİLİ_OLANLARINI_SİL")
        L1.Add("SATIRLARIN_TÜMÜNÜ_SİL")
        L1.Add("KULLANICI_BİLGİLERİNİ_RESETLE_XAMP_MYSQL_SERVER")
        L1.Add("KULLANICI_BİLGİLERİNİ_RESETLE_SQL_SERVER_2014")
        L1.Add("MDB_DOSYASINDAN_TABLO_AL")
        L1.Add("SAVE_MDB_2002_X64")
        L1.Add("SAVE_ACCDB_2013_X64")
        L1.Add("SAVE_MDF")
        L1.Add("SUB_SAVE_ACCDB_2013_X64")
        L1.Add("SUB_SAVE_MDB_2002_X64")
        L1.Add("SUB_SAVE_MDB_2002_X86")
        L1.Add("SUB_YENİ_TABLO_TANIMLAMA")
        Return L1
    End Function

    Private Sub DG1_ALANLAR_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG1_ALANLAR.CellContentClick

    End Sub

    Public Sub KOMUTÇALIŞTIR_LB_DG1(sender As ListBox)
        ' A click that leaves no item selected does nothing.
        If sender.SelectedIndex = -1 Then Exit Sub
        Dim L1_ARRAY As ArrayList = K1_LB_DG1()
        ' The selected item's text picks the method to call. The names are distinct, so at most
        ' one of the following checks matches.
        Dim SECILEN_TEXT = sender.Text
        If SECILEN_TEXT = "CM_DG1_DOSYA_AÇ" Then CM_DG1_DOSYA_AÇ()
        If SECILEN_TEXT = "CM_DG1_DOSYA_KAYDET" Then CM_DG1_DOSYA_KAYDET()
        If SECILEN_TEXT = "CM_DG1_ALANLAR_YAPISTIR" Then CM_DG1_ALANLAR_YAPISTIR()
        If SECILEN_TEXT = "CM_DG1_KUCUK_HARF" Then CM_DG1_KUCUK_HARF()
        If SECILEN_TEXT = "CM_DG1_KUCUK_HARF2" Then CM_DG1_KUCUK_HARF2()
        If SECILEN_TEXT = "CM_DG1_BUYUK_HARF" Then CM_DG1_BUYUK_HARF()
        If SECILEN_TEXT = "SATIR_ADLARINI_DUZELT_TÜRKÇE" Then SATIR_ADLARINI_DUZELT_TÜRKÇE()
        If SECILEN_TEXT = "SATIRLAR_DOSYA_ADI_DUZELT_ENG" Then SATIRLAR_DOSYA_ADI_DUZELT_ENG()
        If SECILEN_TEXT = "KOPYALA_DG1" Then KOPYALA_DG1()
        If SECILEN_TEXT = "TAŞI_SATIR_BAŞA" Then TAŞI_SATIR_BAŞA()
        If SECILEN_TEXT = "TAŞI_SATIR_YUKARI" Then TAŞI_SATIR_YUKARI()
        If SECILEN_TEXT = "TAŞI_SATIR_AŞAĞI" Then TAŞI_SATIR_AŞAĞI()
        If SECILEN_TEXT = "TAŞI_SATIR_SONA" Then TAŞI_SATIR_SONA()
        If SECILEN_TEXT = "SATIR_EKLE_ÖNCE" Then SATIR_EKLE_ÖNCE()
        If SECILEN_TEXT = "SATIR_EKLE_SONRA" Then SATIR_EKLE_SONRA()
        If SECILEN_TEXT = "SATIRLARIN_SEÇİLİ_OLANLARINI_SİL" Then SATIRLARIN_SEÇİLİ_OLANLARINI_SİL()
        If SECILEN_TEXT = "SATIRLARIN_TÜMÜNÜ_SİL" Then SATIRLARIN_TÜMÜNÜ_SİL()
        If SECILEN_TEXT = "KULLANICI_BİLGİLERİNİ_RESETLE_XAMP_MYSQL_SERVER" Then KULLANICI_BİLGİLERİNİ_RESETLE_XAMP_MYSQL_SERVER()
        If SECILEN_TEXT = "KULLANICI_BİLGİLERİNİ_RESETLE_SQL_SERVER_2014" Then KULLANICI_BİLGİLERİNİ_RESETLE_SQL_SERVER_2014()
        If SECILEN_TEXT = "MDB_DOSYASINDAN_TABLO_AL" Then MDB_DOSYASINDAN_TABLO_AL()
        If SECILEN_TEXT = "SAVE_MDB_2002_X64" Then SAVE_MDB_2002_X64()
        If SECILEN_TEXT = "SAVE_ACCDB_2013_X64" Then SAVE_ACCDB_2013_X64()
        If SECILEN_TEXT = "SAVE_MDF" Then SAVE_MDF()
        If SECILEN_TEXT = "PRIMARY_KEY_OLARAK_AYARLA" Then PRIMARY_KEY_OLARAK_AYARLA()
        If SECILEN_TEXT = "SUB_SAVE_ACCDB_2013_X64" Then SUB_SAVE_ACCDB_2013_X64()
        If SECILEN_TEXT = "SUB_SAVE_MDB_2002_X64" Then SUB_SAVE_MDB_2002_X64()
        If SECILEN_TEXT = "SUB_SAVE_MDB_2002_X86" Then SUB_SAVE_MDB_2002_X86()
        If SECILEN_TEXT = "SUB_YENİ_TABLO_TANIMLAMA" Then SUB_YENİ_TABLO_TANIMLAMA()
    End Sub
    Public Sub SATIR_EKLE_ÖNCE()
        If DG1_ALANLAR.Rows.Count > 0 Then
            ' The blank row is inserted at the current row's index, which pushes the current row
            ' down by one. The focus then moves to the row one above the current row.
            DG1_ALANLAR.Rows.Insert(DG1_ALANLAR.CurrentRow.Index, 1)
            DG1_ALANLAR.CurrentCell = DG1_ALANLAR.Rows(DG1_ALANLAR.CurrentRow.Index - 1).Cells(0)
        End If
        ' An empty grid has no current row to insert beside, so one row is appended instead. After
        ' the branch above the count is already above zero, so this check does not also fire.
        If DG1_ALANLAR.Rows.Count = 0 Then
            DG1_ALANLAR.Rows.Add("")
        End If
    End Sub
    Public Sub SATIR_EKLE_SONRA()
        If DG1_ALANLAR.Rows.Count > 0 Then
            ' The blank row goes just below the current row, and the focus moves onto it.
            DG1_ALANLAR.Rows.Insert(DG1_ALANLAR.CurrentRow.Index + 1, 1)
            DG1_ALANLAR.CurrentCell = DG1_ALANLAR.Rows(DG1_ALANLAR.CurrentRow.Index + 1).Cells(0)
        End If
        If DG1_ALANLAR.Rows.Count = 0 Then
            DG1_ALANLAR.Rows.Add("")
        End If
    End Sub
    Public Sub SATIRLARIN_SEÇİLİ_OLANLARINI_SİL()
        Dim BR As New ArrayList
        For Each CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells
            ' Several selected cells can share a row, so each row index is recorded only once.
            If Not BR.Contains(CELL.RowIndex) Then BR.Add(CELL.RowIndex)
        Next
        ' Removing the highest indices first keeps the lower indices valid. For selected rows 1
        ' and 3, row 3 is removed before row 1.
        BR.Sort()
        BR.Reverse()
        For Each i In BR
            DG1_ALANLAR.Rows.RemoveAt(i)
        Next
    End Sub

    Public Sub SATIRLARIN_TÜMÜNÜ_SİL()
        ' All rows are cleared only after the user answers Yes. Any other answer leaves the grid
        ' unchanged.
        Dim RESULT = MsgBox("TÜM SATIRLAR SİLİNECEKTİR!", MsgBoxStyle.YesNo, "UYARI")
        If Not RESULT = vbYes Then Exit Sub
        DG1_ALANLAR.Rows.Clear()
    End Sub
End Class
