' Wires the rich text boxes on the form's tabs to one shared right-click menu, which copies the
' selected text, copies all the text or saves it to a file. It also moves the current row of
' DG1_ALANLAR to the top, up, down or to the end, and fills TB1_SERVER from a left-click menu of
' preset server names. Every menu is built by clearing ContextMenuStrip1 and adding fresh items
' with new Click handlers, so all controls share one strip and only the last menu built is live.
' The copy and save actions are not given the clicked box; they look it up again from
' TabControl1's selected tab, so the tab on screen decides which box is used.
Imports System.IO
Imports System.Text

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the clicked link text to explorer through Shell, so the link opens maximized with
    ''' focus; the text is appended without quotes.
    ''' </summary>
    Private Sub RTB_LinkClicked2(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs)
        Call Shell("explorer " & e.LinkText, vbMaximizedFocus)
    End Sub
    Private Sub RTB_MouseDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The font is copied so the menu matches the form; only the right button builds the menu,
        ' and clearing the items first keeps items from an earlier menu off the shared strip.
        ContextMenuStrip1.Font = Font
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("KOPYALA")
            ' The item just added is always the last one, so Count - 1 finds it to attach the
            ' handler.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB_KOPYALA
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Runs from the KOPYALA item; it shows a message box and does not itself touch any text or the
    ''' clipboard.
    ''' </summary>
    Sub RTB_KOPYALA()
        MsgBox("KOD KOPYALANDI")
    End Sub
    ''' <summary>
    ''' Shared right-click handler for the result boxes; each of its three actions finds its target
    ''' box from the selected tab, not from sender.
    ''' </summary>
    Private Sub RTB_CONTEX1_GÖSTER(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ContextMenuStrip1.Font = Font
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SEÇİLENİ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB_SEÇİLENİ_KOPYALA

            ContextMenuStrip1.Items.Add("TÜMÜNÜ_KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB_TÜMÜNÜ_KOPYALA

            ContextMenuStrip1.Items.Add("KAYDET")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf RTB_KAYDET

            ContextMenuStrip1.Font = Font
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    Sub RTB_SEÇİLENİ_KOPYALA()
        ' Errors are skipped silently, so if there is no selected tab, RT stays the blank box
        ' created below.
        On Error Resume Next
        ' Starts as a new empty box so that, when no tab matches, the code below works on an empty
        ' box instead of Nothing.
        Dim RT As New RichTextBox
        ' Each tab page maps to one box by name; the checks are independent, so the last match
        ' wins.
        If TabControl1.SelectedTab.Name = TP_DB.Name Then
            RT = RT1_DB
        End If
        If TabControl1.SelectedTab.Name = TP_MYSQL.Name Then
            RT = RT1_MYSQL
        End If
        If TabControl1.SelectedTab.Name = TP_ASPMDB.Name Then
            RT = RT1_ASPMDB
        End If
        If TabControl1.SelectedTab.Name = TP_ASPMSSQL.Name Then
            RT = RT1_ASPMSSQL
        End If
        If TabControl1.SelectedTab.Name = TP_ASPX.Name Then
            RT = RT1_ASPX
        End If
        If TabControl1.SelectedTab.Name = TP_VBPOST.Name Then
            RT = RT1_VBNETPOST
        End If
        If TabControl1.SelectedTab.Name = TP_VBACCDB.Name Then
            RT = RT1_VBACCDB
        End If
        If TabControl1.SelectedTab.Name = TP_VBMSSQL.Name Then
            RT = RT1_VBMSSQL
        End If
        If TabControl1.SelectedTab.Name = TP_VBMYSQL.Name Then
            RT = RT1_VBMYSQL
        End If

        ' SelectionLength is an Integer used as a condition: any nonzero length copies, and zero
        ' clears the clipboard so an empty selection never leaves old content to paste.
        If RT.SelectionLength Then
            RT.Copy()
        Else
            Clipboard.Clear()
        End If

    End Sub
    Sub RTB_TÜMÜNÜ_KOPYALA()
        On Error Resume Next
        Dim RT As New RichTextBox
        If TabControl1.SelectedTab.Name = TP_DB.Name Then
            RT = RT1_DB
        End If
        If TabControl1.SelectedTab.Name = TP_MYSQL.Name Then
            RT = RT1_MYSQL
        End If
        If TabControl1.SelectedTab.Name = TP_ASPMDB.Name Then
            RT = RT1_ASPMDB
        End If
        If TabControl1.SelectedTab.Name = TP_ASPMSSQL.Name Then
            RT = RT1_ASPMSSQL
        End If
        If TabControl1.SelectedTab.Name = TP_ASPX.Name Then
            RT = RT1_ASPX
        End If
        If TabControl1.SelectedTab.Name = TP_VBPOST.Name Then
            RT = RT1_VBNETPOST
        End If
        If TabControl1.SelectedTab.Name = TP_VBACCDB.Name Then
            RT = RT1_VBACCDB
        End If
        If TabControl1.SelectedTab.Name = TP_VBMSSQL.Name Then
            RT = RT1_VBMSSQL
        End If
        If TabControl1.SelectedTab.Name = TP_VBMYSQL.Name Then
            RT = RT1_VBMYSQL
        End If

        ' Copy takes only the selection, so everything is selected first; setting the length back
        ' to 0 removes the highlight and leaves the caret at the start. With no matching tab this
        ' copies the empty new box.
        RT.SelectAll()
        RT.Copy()
        RT.SelectionLength = 0
    End Sub
    Sub RTB_KAYDET()
        On Error Resume Next
        Dim RT As New RichTextBox
        ' CB supplies the suggested file name; TP_DB has no combo box mapped below, so on that tab
        ' the name comes from an empty new ComboBox.
        Dim CB As New ComboBox
        If TabControl1.SelectedTab.Name = TP_DB.Name Then
            RT = RT1_DB
        End If
        If TabControl1.SelectedTab.Name = TP_MYSQL.Name Then
            RT = RT1_MYSQL
        End If
        If TabControl1.SelectedTab.Name = TP_ASPMDB.Name Then
            RT = RT1_ASPMDB
        End If
        If TabControl1.SelectedTab.Name = TP_ASPMSSQL.Name Then
            RT = RT1_ASPMSSQL
        End If
        If TabControl1.SelectedTab.Name = TP_ASPX.Name Then
            RT = RT1_ASPX
        End If
        If TabControl1.SelectedTab.Name = TP_VBPOST.Name Then
            RT = RT1_VBNETPOST
        End If
        If TabControl1.SelectedTab.Name = TP_VBACCDB.Name Then
            RT = RT1_VBACCDB
        End If
        If TabControl1.SelectedTab.Name = TP_VBMSSQL.Name Then
            RT = RT1_VBMSSQL
        End If
        If TabControl1.SelectedTab.Name = TP_VBMYSQL.Name Then
            RT = RT1_VBMYSQL
        End If

        If TabControl1.SelectedTab.Name = TP_MYSQL.Name Then
            CB = CB1_MYSQL
        End If
        If TabControl1.SelectedTab.Name = TP_ASPMDB.Name Then
            CB = CB1_ASPMDB
        End If
        If TabControl1.SelectedTab.Name = TP_ASPMSSQL.Name Then
            CB = CB1_ASPMSSQL
        End If
        If TabControl1.SelectedTab.Name = TP_ASPX.Name Then
            CB = CB1_ASPX
        End If
        If TabControl1.SelectedTab.Name = TP_VBPOST.Name Then
            CB = CB1_VBPOST
        End If
        If TabControl1.SelectedTab.Name = TP_VBACCDB.Name Then
            CB = CB1_VBACCDB
        End If
        If TabControl1.SelectedTab.Name = TP_VBMSSQL.Name Then
            CB = CB1_VBMSSQL
        End If
        If TabControl1.SelectedTab.Name = TP_VBMYSQL.Name Then
            CB = CB1_VBMYSQL
        End If

        SaveFileDialog1.FileName = CB.Text
        ' The filter lists every file, so the name typed in the dialog decides the extension.
        SaveFileDialog1.Filter = "*.*|*.*"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim SB As New StringBuilder
            SB.Append(RT.Text)
            ' Err is cleared so the next check sees only a failure to open the file; on failure a
            ' message appears and nothing is written.
            Err.Clear()
            ' False overwrites any existing file; the text is written with Encoding.Default.
            Dim sw As New StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
            If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical) : Exit Sub
            sw.Write(SB.ToString)
            sw.Close()
            ' A second check catches errors from writing or closing; only a save with no error
            ' goes on to open the file with the program the system associates with it.
            If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical) : Exit Sub
            Process.Start(SaveFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Works like the tab-based copy but always targets RT1_VBMYSQL, and it has no On Error, so any
    ''' exception reaches the caller.
    ''' </summary>
    Sub RTB7_SEÇİLENİ_KOPYALA()
        If RT1_VBMYSQL.SelectionLength Then
            RT1_VBMYSQL.Copy()
        Else
            Clipboard.Clear()
        End If
    End Sub
    Sub RTB7_TÜMÜNÜ_KOPYALA()
        On Error Resume Next
        RT1_VBMYSQL.SelectAll()
        RT1_VBMYSQL.Copy()
        RT1_VBMYSQL.SelectionLength = 0

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        FORM1_RTB()
    End Sub

    ''' <summary>
    ''' Each MouseDown handler below forwards to RTB_CONTEX1_GÖSTER; the menu actions then use the
    ''' selected tab, not this sender.
    ''' </summary>
    Private Sub RT1_SQL_TEXT_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_MYSQL.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub

    Private Sub RT2_MYSQLSERVER_TEXT_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_VBMYSQL.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub

    Private Sub RT3_ASP_TEXT_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_ASPMDB.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub

    Private Sub RT4_ASPX_TEXT_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_ASPX.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub

    Private Sub RT5_SQLSERVER_TEXT_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_VBMSSQL.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub
    Private Sub RT6_VBNET_TEXT_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_VBNETPOST.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub

    Private Sub RT7_MDB_TEXT_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_VBACCDB.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub
    Private Sub RTB01_SQL_METNİ_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_DB.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub

    ''' <summary>
    ''' Calls REGISTRY_SETVALUE during FormClosing, while the form's controls still exist.
    ''' </summary>
    Private Sub VT_OTOMASYON_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        REGISTRY_SETVALUE()
    End Sub

    ''' <summary>
    ''' Needs a current row: with none, CurrentRow is Nothing and this line throws. Only cell values
    ''' are kept, so the row put back is a new row built from those values.
    ''' </summary>
    Sub TAŞI_SATIR_BAŞA()
        Dim kolYer As Integer = DG1_ALANLAR.CurrentRow.Index
        Dim D As New ArrayList
        For Each cell As DataGridViewCell In DG1_ALANLAR.Rows(DG1_ALANLAR.CurrentRow.Index).Cells
            D.Add(cell.Value)
        Next
        DG1_ALANLAR.Rows.RemoveAt(kolYer)
        ' Index 0 puts the row first, and the current cell moves to column 0 of that row so the
        ' selection follows it.
        DG1_ALANLAR.Rows.Insert(0, D.ToArray)
        DG1_ALANLAR.CurrentCell = DG1_ALANLAR(0, 0)
    End Sub
    Sub TAŞI_SATIR_YUKARI()
        Dim kolYer As Integer = DG1_ALANLAR.CurrentRow.Index
        Dim D As New ArrayList
        For Each cell As DataGridViewCell In DG1_ALANLAR.Rows(DG1_ALANLAR.CurrentRow.Index).Cells
            D.Add(cell.Value)
        Next
        DG1_ALANLAR.Rows.RemoveAt(kolYer)
        ' Math.Max keeps the index at 0 or above: row 3 goes to index 2, while row 0 is put back
        ' at 0 and stays in place.
        DG1_ALANLAR.Rows.Insert(Math.Max(kolYer - 1, 0), D.ToArray)
        DG1_ALANLAR.CurrentCell = DG1_ALANLAR(0, Math.Max(kolYer - 1, 0))
    End Sub
    Sub TAŞI_SATIR_AŞAĞI()
        Dim kolYer As Integer = DG1_ALANLAR.CurrentRow.Index
        Dim D As New ArrayList
        For Each cell As DataGridViewCell In DG1_ALANLAR.Rows(DG1_ALANLAR.CurrentRow.Index).Cells
            D.Add(cell.Value)
        Next
        DG1_ALANLAR.Rows.RemoveAt(kolYer)
        ' Count is taken after the removal, so the clamp allows at most the end. With 5 rows, row
        ' 1 moves to index 2; row 4 leaves Count at 4, is put back at 4 and stays last.
        DG1_ALANLAR.Rows.Insert(Math.Min(kolYer + 1, DG1_ALANLAR.Rows.Count), D.ToArray)
        ' Count includes the row put back again, so Count - 1 is the last valid index.
        DG1_ALANLAR.CurrentCell = DG1_ALANLAR(0, Math.Min(kolYer + 1, DG1_ALANLAR.Rows.Count - 1))
    End Sub
    Sub TAŞI_SATIR_SONA()
        Dim kolYer As Integer = DG1_ALANLAR.CurrentRow.Index
        Dim D As New ArrayList
        For Each cell As DataGridViewCell In DG1_ALANLAR.Rows(DG1_ALANLAR.CurrentRow.Index).Cells
            D.Add(cell.Value)
        Next
        DG1_ALANLAR.Rows.RemoveAt(kolYer)
        ' Rows.Add appends the values as a new last row, and the current cell follows it.
        DG1_ALANLAR.Rows.Add(D.ToArray)
        DG1_ALANLAR.CurrentCell = DG1_ALANLAR(0, DG1_ALANLAR.Rows.Count - 1)
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        XAMP_YARDIM()
    End Sub
    Private Sub SQL_SERVER_2014_ÇALIŞTIR()
        ' Starts the program at a fixed install path; if the file is absent, Process.Start throws
        ' and nothing here handles it.
        Process.Start("C:\Program Files (x86)\Microsoft SQL Server\120\Tools\Binn\ManagementStudio\Ssms.exe")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SQL_SERVER_2014_ÇALIŞTIR()
    End Sub


    ''' <summary>
    ''' Button1 and Button10 both launch the same program.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        SQL_SERVER_2014_ÇALIŞTIR()
    End Sub

    Private Sub BT2_MYSQLSERVER_TABLOEKLE_Click(sender As Object, e As EventArgs) Handles BT2_MYSQLSERVER_TABLOEKLE.Click
        MYSQL_VERİTABANI_TABLO_EKLE()
    End Sub

    ''' <summary>
    ''' Unlike the text boxes' menus, this one opens on the left button, so a plain click in the
    ''' server box offers the presets.
    ''' </summary>
    Private Sub TB01_SERVER_ADI_MouseDown(sender As Object, e As MouseEventArgs) Handles TB1_SERVER.MouseDown
        If e.Button = MouseButtons.Left Then
            ContextMenuStrip1.Font = Font
            ContextMenuStrip1.Items.Clear()
            ' The label shows the machine name when the menu is built; SERVER_BİLGİSAYAR reads
            ' My.Computer.Name again when the item is chosen.
            ContextMenuStrip1.Items.Add("SERVER_BİLGİSAYAR: " & My.Computer.Name)
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_BİLGİSAYAR
            ContextMenuStrip1.Items.Add("SERVER_LOCAL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_LOCAL
            ContextMenuStrip1.Items.Add("SERVER_LOCALHOST")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_LOCALHOST
            ContextMenuStrip1.Items.Add("SERVER_MSSQLSERVER2014")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_MSSQLSERVER2014
            ContextMenuStrip1.Items.Add("SERVER_WINDOWS_www_dbhost_example_MSSQLSERVER2014")
            ' The labels and the handler names differ; each item runs the method given in
            ' AddressOf, whatever its label says.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_WINDOWS_www_telat_gen_MSSQLSERVER2014
            ContextMenuStrip1.Items.Add("SERVER_LINUX_www_dbhost11_example_11")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SERVER_LINUX_www_telat11_gen_11
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Sets a fixed address and then calls KULLANICI_BİLGİLERİNİ_RESETLE_XAMP_MYSQL_SERVER, so
    ''' choosing this preset also runs that routine; the local presets below change only the server
    ''' text.
    ''' </summary>
    Sub SERVER_LINUX_www_telat11_gen_11()
        TB1_SERVER.Text = "203.0.113.66"
        KULLANICI_BİLGİLERİNİ_RESETLE_XAMP_MYSQL_SERVER()
    End Sub

    Sub SERVER_WINDOWS_www_telat_gen_MSSQLSERVER2014()
        TB1_SERVER.Text = "203.0.113.18\MSSQLSERVER2014"
        KULLANICI_BİLGİLERİNİ_RESETLE_SQL_SERVER_2014()
    End Sub

    ''' <summary>
    ''' The leading dot means the local machine, so this names an instance on this computer.
    ''' </summary>
    Sub SERVER_MSSQLSERVER2014()
        TB1_SERVER.Text = ".\MSSQLSERVER2014"
    End Sub
    Sub SERVER_LOCAL()
        TB1_SERVER.Text = "(local)"
    End Sub
    Sub SERVER_LOCALHOST()
        TB1_SERVER.Text = "localhost"
    End Sub
    Sub SERVER_BİLGİSAYAR()
        TB1_SERVER.Text = My.Computer.Name
    End Sub

    Private Sub RTB1_ASP_MSSQL_MouseDown(sender As Object, e As MouseEventArgs) Handles RT1_ASPMSSQL.MouseDown
        RTB_CONTEX1_GÖSTER(sender, e)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        KAYDET_SQL_SERVER_TABLE()
    End Sub


End Class
