' Keeps customer records in a grid bound to a DataTable. At startup the records are loaded from a
' tab-separated text file in the application folder, or ten sample rows are seeded when that file
' is absent. The grid is written back to the same file whenever a key is released on the form or
' the save menu is chosen. A right-click menu, rebuilt on each click, drives the row commands:
' moving, inserting, deleting, sorting and copying rows, and several of them renumber the row
' headers afterwards. The field DOSYA_OKUNAMADI links reading and saving, because a failed read
' blocks every later save until a read succeeds. Clicking a row header sends four fields of that
' row to FATURA_MENU.DataGridView3 and closes the form, while Button1 builds a fixed RTF text and
' shows it on KOD_GÖSTER_RTF.
Imports System.Text
Imports System.IO

''' <summary>
''' Customer card form. The grid is bound to a DataTable whose rows are stored as tab-separated
''' lines in MÜŞTERİ.TXT. Grid row indexes are used directly as DataTable row indexes in the
''' insert helpers.
''' </summary>
Public Class FATURA_MÜŞTERİ_TANITIM_KARTI
    ''' <summary>
    ''' Set by DOSYA_AÇ_DGV to True when it could not read the file, and back to False after a
    ''' successful read. While it is True, DOSYA_KAYDET_DGV returns without writing, so a file that
    ''' failed to load is not overwritten with whatever the grid holds. It starts False, so saving
    ''' works after Load seeds the sample rows.
    ''' </summary>
    Private DOSYA_OKUNAMADI As Boolean
    ''' <summary>
    ''' Because Load sets KeyPreview, the form also receives key releases that start in the grid.
    ''' Each released key therefore rewrites the whole file with the current grid contents.
    ''' </summary>
    Private Sub FATURA_MÜŞTERİ_TANITIM_KARTI_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        DOSYA_KAYDET_DGV()
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Without KeyPreview, keys pressed while the grid has focus would not reach the form's
        ' KeyUp handler, and the automatic save would not run.
        Me.KeyPreview = True

        ' This is the same file that DOSYA_AÇ_DGV reads and DOSYA_KAYDET_DGV writes: MÜŞTERİ.TXT
        ' in the startup folder. Seeding the sample rows does not create the file; it first
        ' appears on the next save.
        If IO.File.Exists(Application.StartupPath & "\MÜŞTERİ.TXT") = False Then
            DT1_MÜŞTERİ()
        Else
            ' This runs only when the file exists, so at startup the read fails only if the file
            ' cannot be opened or read.
            DOSYA_AÇ_DGV()
        End If
    End Sub
    ''' <summary>
    ''' Builds a new ten-column string table with ten sample rows and binds it to the grid,
    ''' replacing any earlier source. The column list and order must match DOSYA_AÇ_DGV, because the
    ''' saved file carries no header row and its fields are matched to columns by position only.
    ''' </summary>
    Sub DT1_MÜŞTERİ()
        ' Any grid setting that fails is skipped, so the remaining setup still runs.
        On Error Resume Next
        Dim Dt1 As New DataTable
        Dt1.Columns.Add("MÜŞTERİ KODU", GetType(String))
        Dt1.Columns.Add("HİTAP", GetType(String))
        Dt1.Columns.Add("MÜŞTERİ ADI", GetType(String))
        Dt1.Columns.Add("ADRESA", GetType(String))
        Dt1.Columns.Add("ADRESB", GetType(String))
        Dt1.Columns.Add("ADRESC", GetType(String))
        Dt1.Columns.Add("İL", GetType(String))
        Dt1.Columns.Add("TELEFON", GetType(String))
        Dt1.Columns.Add("VERGİ DAİRESİ", GetType(String))
        Dt1.Columns.Add("HESAP NO", GetType(String))
        ' Each Rows.Add takes ten values in column order, one per column. The first value is the
        ' sequential code 1 to 10.
        Dt1.Rows.Add("1", "SAYIN", "İSİM01", "ADRESA1", "ADRESB1", "ADRESC1", "BİLECİK", "2121234", "BİLECİK", "12345678")
        Dt1.Rows.Add("2", "SAYIN", "İSİM02", "ADRESA2", "ADRESB2", "ADRESC2", "BİLECİK", "2121235", "BİLECİK", "12345679")
        Dt1.Rows.Add("3", "SAYIN", "İSİM03", "ADRESA3", "ADRESB3", "ADRESC3", "BİLECİK", "2121236", "BİLECİK", "12345680")
        Dt1.Rows.Add("4", "SAYIN", "İSİM04", "ADRESA4", "ADRESB4", "ADRESC4", "BİLECİK", "2121237", "BİLECİK", "12345681")
        Dt1.Rows.Add("5", "SAYIN", "İSİM05", "ADRESA5", "ADRESB5", "ADRESC5", "BİLECİK", "2121238", "BİLECİK", "12345682")
        Dt1.Rows.Add("6", "SAYIN", "İSİM06", "ADRESA6", "ADRESB6", "ADRESC6", "BİLECİK", "2121239", "BİLECİK", "12345683")
        Dt1.Rows.Add("7", "SAYIN", "İSİM07", "ADRESA7", "ADRESB7", "ADRESC7", "BİLECİK", "2121240", "BİLECİK", "12345684")
        Dt1.Rows.Add("8", "SAYIN", "İSİM08", "ADRESA8", "ADRESB8", "ADRESC8", "BİLECİK", "2121241", "BİLECİK", "12345685")
        Dt1.Rows.Add("9", "SAYIN", "İSİM09", "ADRESA9", "ADRESB9", "ADRESC9", "BİLECİK", "2121242", "BİLECİK", "12345686")
        Dt1.Rows.Add("10", "SAYIN", "İSİM10", "ADRESA10", "ADRESB10", "ADRESC10", "BİLECİK", "2121243", "BİLECİK", "12345687")
        ' This is set before binding so that the rows generated from the table pick up the
        ' 32-pixel minimum height.
        DataGridView1.RowTemplate.MinimumHeight = 32
        DataGridView1.DataSource = Dt1
        ' Sizes the grid to the form's current width and height, less the grid's own offset and a
        ' 50-pixel margin on each side.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        ' Fill spreads the columns across the full grid width.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Keeps the blank new-row placeholder out of Rows. The header numbering loops and the save
        ' loop all walk Rows, so they see only real records.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns(0).Width = 100
        ' With this mode, copies made through KOPYALA include the column headers as their first
        ' line.
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Header numbers are 1-based, so grid row 0 shows 1. They are plain text written once, so
        ' any change in row order or row count needs this loop to run again.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
        ' Scrolls so the last row is visible. The guard avoids setting the index to -1 on an empty
        ' grid.
        If DataGridView1.Rows.Count > 0 Then DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1
    End Sub
    ''' <summary>
    ''' Renumbers every time the grid gains focus, so the headers catch up with row changes made
    ''' while focus was elsewhere. Unlike the full renumbering block, this leaves the top-left text
    ''' and the header width unchanged.
    ''' </summary>
    Private Sub DataGridView1_GotFocus(sender As Object, e As EventArgs) Handles DataGridView1.GotFocus
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
    End Sub
    ''' <summary>
    ''' Reads the current row rather than e.RowIndex. Cells 1 to 4 are HİTAP, MÜŞTERİ ADI, ADRESA
    ''' and ADRESB in table column order; the customer code in cell 0 and the later columns are not
    ''' sent.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' Clears the target grid first, so it holds only the lines of the chosen customer.
        FATURA_MENU.DataGridView3.Rows.Clear()
        Dim ROW As DataGridViewRow
        ROW = DataGridView1.Rows(DataGridView1.CurrentRow.Index)
        ' Each field becomes its own one-cell row in the target grid. Rows.Add with a single value
        ' requires DataGridView3 to have at least one column.
        FATURA_MENU.DataGridView3.Rows.Add(ROW.Cells(1).Value)
        FATURA_MENU.DataGridView3.Rows.Add(ROW.Cells(2).Value)
        FATURA_MENU.DataGridView3.Rows.Add(ROW.Cells(3).Value)
        FATURA_MENU.DataGridView3.Rows.Add(ROW.Cells(4).Value)
        ' This handler does not save before closing, so the file keeps whatever the last key
        ' release or menu save wrote.
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    ''' <summary>
    ''' Reacts to the right button only. The menu is cleared and rebuilt on every right press, so
    ''' each item is new and carries exactly one Click handler. Without the Clear, items and
    ''' handlers would pile up with each click.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SATIR_BAŞA_TAŞI")
            ' The handler subs take no parameters. VB's relaxed delegate conversion lets AddressOf
            ' attach them to the Click event's sender-and-args signature. Each AddHandler hooks
            ' the item just added, found at index Count - 1.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_BAŞA_TAŞI
            ContextMenuStrip1.Items.Add("SATIR_YUKARI_TAŞI")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_YUKARI_TAŞI
            ContextMenuStrip1.Items.Add("SATIR_AŞAĞI_TAŞI")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_AŞAĞI_TAŞI
            ContextMenuStrip1.Items.Add("SATIR_SONA_TAŞI")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_SONA_TAŞI
            ContextMenuStrip1.Items.Add("SATIR_ÖNE_EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_ÖNE_EKLE
            ContextMenuStrip1.Items.Add("SATIR_ALTA_EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_ALTA_EKLE
            ContextMenuStrip1.Items.Add("SATIR SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_SİL
            ContextMenuStrip1.Items.Add("SATIRLARI SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_SİL
            'SATIR NUMARALARINI GÜNCELLE
            ContextMenuStrip1.Items.Add("SATIR NUMARALARINI GÜNCELLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_NUMARALARINI_GÜNCELLE
            ContextMenuStrip1.Items.Add("ARTAN SIRALAMA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ARTAN_SIRALAMA
            ContextMenuStrip1.Items.Add("AZALAN SIRALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf AZALAN_SIRALA
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA
            ' Control.MousePosition is in screen coordinates, which is what Show(x, y) expects, so
            ' the menu opens at the cursor.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Menu command that redoes the header numbering, sets the top-left text to SIRA and the header
    ''' width to 90. The other row commands repeat this same block inline.
    ''' </summary>
    Sub SATIR_NUMARALARINI_GÜNCELLE()
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90

    End Sub
    ''' <summary>
    ''' Moves the current record to the top of the table by inserting a copy at position 0 and then
    ''' removing the original.
    ''' </summary>
    Sub SATIR_BAŞA_TAŞI()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The cast assumes the grid is bound to a DataTable, which both loaders ensure.
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' R1 is the table position of the bound DataRow, found through IndexOf. It stays correct
        ' even when a sort makes the grid index differ from the table index.
        Dim R1 As Integer = DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        Dim A1 As New ArrayList
        ' Collects the cell values in grid column order. Assigning them to ItemArray relies on the
        ' generated grid columns matching the table columns one to one and in the same order.
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        ' NewRow only creates a detached row with the table's schema; the row joins the table at
        ' InsertAt.
        Dim RV1 As DataRow = DT1.NewRow
        RV1.ItemArray = A1.ToArray
        DT1.Rows.InsertAt(RV1, 0)
        ' The original is now one index lower in the table, so it is removed at R1 + 1. For example,
        ' with R1 = 4 the copy goes to 0 and the original, now at 5, is removed. With R1 = 0 the
        ' order does not change.
        DT1.Rows.RemoveAt(R1 + 1)
        ' With no sort active, this leaves the moved record selected at row 0. Under a sort, the
        ' view decides where the record appears.
        DataGridView1.CurrentCell = DataGridView1(0, 0)
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Swaps the current row's values with those of the row above. The writes go through the grid
    ''' cells into the bound rows. The current cell then moves up, so repeated clicks keep moving
    ''' the same record.
    ''' </summary>
    Sub SATIR_YUKARI_TAŞI()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Declaring TEMP as Object carries a DBNull value through the swap unchanged.
        Dim TEMP As Object = ""
        ' R0 is clamped at 0, so on the first row it equals R1 and the swap leaves the row as it
        ' is.
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        ' Swaps column by column through an Object temporary. For example, with the current row at
        ' 3, row 2 takes row 3's values and row 3 takes row 2's.
        For C = 0 To DataGridView1.Columns.Count - 1
            TEMP = DataGridView1(C, R0).Value
            DataGridView1(C, R0).Value = DataGridView1(C, R1).Value
            DataGridView1(C, R1).Value = TEMP
        Next
        ' Follows the moved values to their new row.
        DataGridView1.CurrentCell = DataGridView1(0, R0)
    End Sub
    ''' <summary>
    ''' Mirror of SATIR_YUKARI_TAŞI: swaps the current row's values with the row below and follows
    ''' them down.
    ''' </summary>
    Sub SATIR_AŞAĞI_TAŞI()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim TEMP As Object = ""
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        ' R2 is clamped to the last index, so on the last row nothing moves. For example, with 10
        ' rows and the current row at 9, R2 = Min(10, 9) = 9 and the row is swapped with itself.
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For C = 0 To DataGridView1.Columns.Count - 1
            TEMP = DataGridView1(C, R2).Value
            DataGridView1(C, R2).Value = DataGridView1(C, R1).Value
            DataGridView1(C, R1).Value = TEMP
        Next
        ' Moves the current cell to the row that now holds the moved values.
        DataGridView1.CurrentCell = DataGridView1(0, R2)
    End Sub
    ''' <summary>
    ''' Moves the current record to the end of the table by appending a copy and then removing the
    ''' original at R1. The append lands after R1, so the original's index does not change before
    ''' the removal. For example, with 10 rows and R1 = 3, the copy goes to 10, row 3 is removed,
    ''' and the copy ends up at 9.
    ''' </summary>
    Sub SATIR_SONA_TAŞI()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' R1 is the table position found through the bound DataRow, as in SATIR_BAŞA_TAŞI.
        Dim R1 As Integer = DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        Dim A1 As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim RV1 As DataRow = DT1.NewRow
        RV1.ItemArray = A1.ToArray
        ' Adds the collected values directly in column order; this relies on the same
        ' grid-to-table column match as the copy to the top.
        DT1.Rows.Add(A1.ToArray)
        DT1.Rows.RemoveAt(R1)
        ' Selects the last grid row, which holds the moved record when no sort is active.
        DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)

        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Copies the selected cells to the clipboard as text only, with the header line added by
    ''' ClipboardCopyMode. GetClipboardContent returns Nothing when no cell is selected, and the
    ''' check skips that case. The False argument means the clipboard data is not kept after the
    ''' application exits.
    ''' </summary>
    Sub KOPYALA()
        If DataGridView1.GetClipboardContent IsNot Nothing Then Clipboard.SetDataObject(DataGridView1.GetClipboardContent.GetText, False)
    End Sub
    ''' <summary>
    ''' Sorts by the current cell's column in descending order by setting the table's DefaultView
    ''' sort, which the bound grid displays. All columns are strings, so the order is textual. For
    ''' example, "9", "2" and "10" come out in that order, because "10" sorts by its leading "1".
    ''' </summary>
    Sub AZALAN_SIRALA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' A current cell is required to pick the column to sort by.
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' The column name is looked up by the grid's column index, so the grid and table columns
        ' must be in the same order. The sort stays on the view afterwards, so grid indexes stop
        ' matching table indexes until it is replaced. The save loop walks grid rows, so a save
        ' after sorting writes the records in this sorted order.
        DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & " DESC"
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Same as AZALAN_SIRALA but ascending. In text order "10" comes before "2", because the
    ''' comparison goes character by character.
    ''' </summary>
    Sub ARTAN_SIRALAMA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & " ASC"
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Removes the record bound to the current grid row. The record is found through DataBoundItem,
    ''' so the right record is removed under a sort as well.
    ''' </summary>
    Sub SATIR_SİL()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        DT1.Rows.Remove(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Empties the table. It needs no current row and does not renumber, since no rows are left to
    ''' number. The next save then writes a file with no records.
    ''' </summary>
    Sub SATIRLARI_SİL()
        Dim DT1 As DataTable = DataGridView1.DataSource
        DT1.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Inserts a blank record into the table before the current one. Every field of the new row is
    ''' DBNull, which the save writes as empty fields.
    ''' </summary>
    Sub SATIR_ÖNE_EKLE()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        ' With no sort active and the current row at 4, the blank row goes to index 4 and the
        ' current record moves to 5.
        DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index)
        DataGridView1.CurrentCell = DataGridView1(0, Math.Max(DataGridView1.CurrentRow.Index - 1, 0))
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Inserts a blank record right after the current one, with all fields DBNull.
    ''' </summary>
    Sub SATIR_ALTA_EKLE()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        ' The position is clamped to Rows.Count, which InsertAt accepts as an append. For example,
        ' with 10 rows and the current row at 9, the position is Min(10, 10) = 10 and the blank
        ' row goes at the end.
        DT1.Rows.InsertAt(R1, Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count))
        ' Moves the current cell down one row, capped at the last grid index.
        DataGridView1.CurrentCell = DataGridView1(0, _
                                                Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1))
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Writes every grid row, in displayed order, as one tab-joined line in the file in the startup
    ''' folder.
    ''' </summary>
    Sub DOSYA_KAYDET_DGV()
        ' Errors are skipped. If the writer cannot be opened, the remaining lines fail too and
        ' nothing is written; the error is shown in a message at the end.
        On Error Resume Next
        ' Keeps the file as it is while its last read has failed.
        If DOSYA_OKUNAMADI Then Exit Sub
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        ' The dialog is never shown, so this name is combined with the startup folder when the
        ' file is written; InitialDirectory has no effect on it.
        SaveFileDialog1.FileName = "MÜŞTERİ.TXT"
        SaveFileDialog1.InitialDirectory = Application.StartupPath

        ' A1 is replaced with a new list for each row, so no fields carry over from one row to the
        ' next.
        Dim SB As New System.Text.StringBuilder, A1 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                ' DBNull, as left by the insert commands, becomes an empty field so that Join
                ' receives text. Cell text must not contain tabs or line breaks, because those
                ' separate fields and records when the file is read back.
                If Not IsDBNull(C.Value) Then A1.Add(C.Value) Else A1.Add("")
            Next
            ' Each record ends with a line break. For example, a row with ten values gives ten
            ' fields joined by nine tabs.
            SB.AppendLine(Join(A1.ToArray, vbTab))
        Next

        ' False overwrites the file instead of appending to it. Encoding.Default is also the
        ' encoding DOSYA_AÇ_DGV reads with, so the text round-trips between the two routines.
        Dim writer As New System.IO.StreamWriter(IO.Path.Combine(Application.StartupPath, SaveFileDialog1.FileName), False, System.Text.Encoding.Default)
        ' WriteLine adds one more line break after the last record, so the file ends with an empty
        ' line; the reader skips it as a blank line.
        writer.WriteLine(SB.ToString)
        ' Close flushes the buffered text to disk and releases the file.
        writer.Close()
        ' Err keeps the most recent error raised anywhere above, so this single message reports
        ' the last failure of the whole routine.
        If Err.Number <> 0 Then MessageBox.Show(Err.Description)
    End Sub

    ''' <summary>
    ''' Menu save; it runs the same routine that every key release calls.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        DOSYA_KAYDET_DGV()
    End Sub

    ''' <summary>
    ''' Menu open; it re-reads the file and replaces the grid's table. If the read fails,
    ''' DOSYA_OKUNAMADI blocks saving until a later read succeeds.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        DOSYA_AÇ_DGV()
    End Sub
    ''' <summary>
    ''' Reads the file into a new ten-column table and binds it to the grid. Its column list must
    ''' match DT1_MÜŞTERİ, so that both paths give the same layout and the save writes the same
    ''' fields.
    ''' </summary>
    Sub DOSYA_AÇ_DGV()
        ' With errors skipped, a failed read leaves DOSYA1 as Nothing, because the assignment on
        ' that line never completes.
        On Error Resume Next
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        ' The dialog is never shown, so this name is read from Application.StartupPath, where
        ' Load checks for the file.
        OpenFileDialog1.FileName = "MÜŞTERİ.TXT"
        ' ReadAllLines returns every line at once and closes the file before returning; the
        ' ArrayList wraps that array for the loop below.
        Dim DOSYA1 As ArrayList = New ArrayList(IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, OpenFileDialog1.FileName), System.Text.Encoding.Default))
        ' Stores the result of the read for DOSYA_KAYDET_DGV.
        DOSYA_OKUNAMADI = DOSYA1 Is Nothing
        ' On a failed read the grid keeps its current table.
        If DOSYA_OKUNAMADI Then Exit Sub
        Dim Dt1 As New DataTable

        Dt1.Columns.Add("MÜŞTERİ KODU", GetType(String))
        Dt1.Columns.Add("HİTAP", GetType(String))
        Dt1.Columns.Add("MÜŞTERİ ADI", GetType(String))
        Dt1.Columns.Add("ADRESA", GetType(String))
        Dt1.Columns.Add("ADRESB", GetType(String))
        Dt1.Columns.Add("ADRESC", GetType(String))
        Dt1.Columns.Add("İL", GetType(String))
        Dt1.Columns.Add("TELEFON", GetType(String))
        Dt1.Columns.Add("VERGİ DAİRESİ", GetType(String))
        Dt1.Columns.Add("HESAP NO", GetType(String))

        ' A single list is reused for every line. ToArray copies it, so each row gets its own
        ' values.
        Dim A1 As New ArrayList
        For Each R As String In DOSYA1
            A1.Clear()
            ' Split keeps empty fields, so two adjacent tabs produce an empty string in that
            ' column.
            A1.AddRange(Split(R, vbTab))
            ' Removes fields beyond the column count, starting from the end, because Rows.Add
            ' throws when given more values than there are columns. For example, 12 fields with 10
            ' columns runs C from 11 down to 10 and removes two. Lines with fewer fields pass
            ' through, and their missing columns stay empty.
            For C = A1.Count - 1 To Dt1.Columns.Count Step -1 : A1.RemoveAt(C) : Next
            ' Blank or whitespace-only lines add no row, including the empty last line that the
            ' save writes.
            If Trim(R) <> "" Then Dt1.Rows.Add(A1.ToArray)
        Next
        DataGridView1.RowTemplate.MinimumHeight = 32
        ' Replaces the grid's source, so any sort set on the previous table's view no longer
        ' applies.
        DataGridView1.DataSource = Dt1
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SEÇİM"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
        ' Scrolls so the last row is visible, guarded against an empty file.
        If DataGridView1.Rows.Count > 0 Then DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1
    End Sub

    ''' <summary>
    ''' Builds an RTF text from fixed lines and shows it in KOD_GÖSTER_RTF.RichTextBox1. Each
    ''' doubled quote inside a VB literal becomes a single quote character in the text.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim SB As New System.Text.StringBuilder
        ' Font table; the \fN switches in the later lines select entries from it by number.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}" & "{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Colour table: the leading semicolon leaves entry 0 as the default, and the following
        ' entries are the ones that \cf1 to \cf6 and \highlight2 refer to.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;" & "\red163\green21\blue21;\red0\green128\blue0;}")
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 FATURA_M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 _TANITIM_KARTI\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  FATURA_M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 _TANITIM_KARTI_KeyUp(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyUp\par")
        SB.AppendLine("  DOSYA_KAYDET_DGV()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        SB.AppendLine("  \cf1 Me\cf3 .KeyPreview = \cf1 True\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 If\cf3  IO.\cf4 File\cf3 .Exists(\cf4 Application\cf3 .StartupPath & \cf5 ""\\M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 .TXT""\cf3 ) = \cf1 False\cf3  \cf1 Then\cf3\par")
        SB.AppendLine("   DT1_M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 ()\par")
        SB.AppendLine("  \cf1 Else\cf3\par")
        SB.AppendLine("   DOSYA_A\f1\'c7\f0 _DGV()\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DT1_M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 ()\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0  KODU""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""H\f2\u304?\f0 TAP""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0  ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""ADRESA""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""ADRESB""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""ADRESC""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""\f2\u304?\f0 L""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""TELEFON""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""VERG\f2\u304?\f0  DA\f2\u304?\f0 RES\f2\u304?\f0 ""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""HESAP NO""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M01""\cf3 , \cf5 ""ADRESA1""\cf3 , \cf5 ""ADRESB1""\cf3 , \cf5 ""ADRESC1""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121234""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345678""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M02""\cf3 , \cf5 ""ADRESA2""\cf3 , \cf5 ""ADRESB2""\cf3 , \cf5 ""ADRESC2""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121235""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345679""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M03""\cf3 , \cf5 ""ADRESA3""\cf3 , \cf5 ""ADRESB3""\cf3 , \cf5 ""ADRESC3""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121236""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345680""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M04""\cf3 , \cf5 ""ADRESA4""\cf3 , \cf5 ""ADRESB4""\cf3 , \cf5 ""ADRESC4""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121237""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345681""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""5""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M05""\cf3 , \cf5 ""ADRESA5""\cf3 , \cf5 ""ADRESB5""\cf3 , \cf5 ""ADRESC5""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121238""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345682""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""6""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M06""\cf3 , \cf5 ""ADRESA6""\cf3 , \cf5 ""ADRESB6""\cf3 , \cf5 ""ADRESC6""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121239""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345683""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""7""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M07""\cf3 , \cf5 ""ADRESA7""\cf3 , \cf5 ""ADRESB7""\cf3 , \cf5 ""ADRESC7""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121240""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345684""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""8""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M08""\cf3 , \cf5 ""ADRESA8""\cf3 , \cf5 ""ADRESB8""\cf3 , \cf5 ""ADRESC8""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121241""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345685""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""9""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M09""\cf3 , \cf5 ""ADRESA9""\cf3 , \cf5 ""ADRESB9""\cf3 , \cf5 ""ADRESC9""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121242""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345686""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf5 ""10""\cf3 , \cf5 ""SAYIN""\cf3 , \cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M10""\cf3 , \cf5 ""ADRESA10""\cf3 , \cf5 ""ADRESB10""\cf3 , \cf5 ""ADRESC10""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""2121243""\cf3 , \cf5 ""B\f2\u304?\f0 LEC\f2\u304?\f0 K""\cf3 , \cf5 ""12345687""\cf3 )\par")
        SB.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  DataGridView1.DataSource = Dt1\par")
        SB.AppendLine("  DataGridView1.Width = \cf1 Me\cf3 .Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 50\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(0).Width = 100\par")
        SB.AppendLine("  DataGridView1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine("  \cf1 If\cf3  DataGridView1.Rows.Count > 0 \cf1 Then\cf3\par")
        SB.AppendLine("   DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_GotFocus(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.GotFocus\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_RowHeaderMouseClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellMouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.RowHeaderMouseClick\par")
        SB.AppendLine("  FATURA_MENU.DataGridView3.Rows.Clear()\par")
        SB.AppendLine("  \cf1 Dim\cf3  ROW \cf1 As\cf3  \cf4 DataGridViewRow\cf3\par")
        SB.AppendLine("  ROW = DataGridView1.Rows(DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine("  FATURA_MENU.DataGridView3.Rows.Add(ROW.Cells(1).Value)\par")
        SB.AppendLine("  FATURA_MENU.DataGridView3.Rows.Add(ROW.Cells(2).Value)\par")
        SB.AppendLine("  FATURA_MENU.DataGridView3.Rows.Add(ROW.Cells(3).Value)\par")
        SB.AppendLine("  FATURA_MENU.DataGridView3.Rows.Add(ROW.Cells(4).Value)\par")
        SB.AppendLine("  \cf1 Me\cf3 .Close()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CellContentClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CellContentClick\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.MouseDown\par")
        SB.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_YUKARI_TA\f2\'aa\f0 I""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_YUKARI_TA\f2\'aa\f0 I\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_SONA_TA\f2\'aa\f0 I""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_SONA_TA\f2\'aa\f0 I\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_\f1\'d6\f0 NE_EKLE""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_\f1\'d6\f0 NE_EKLE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_ALTA_EKLE""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_ALTA_EKLE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR S\f2\u304?\f0 L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_S\f2\u304?\f0 L\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIRLARI S\f2\u304?\f0 L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIRLARI_S\f2\u304?\f0 L\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR NUMARALARINI G\f1\'dc\f0 NCELLE""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_NUMARALARINI_G\f1\'dc\f0 NCELLE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""ARTAN SIRALAMA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  ARTAN_SIRALAMA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""AZALAN SIRALA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  AZALAN_SIRALA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""KOPYALA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  KOPYALA\par")
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_NUMARALARINI_G\f1\'dc\f0 NCELLE()\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells\par")
        SB.AppendLine("   A1.Add(C.Value)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  RV1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        SB.AppendLine("  RV1.ItemArray = A1.ToArray\par")
        SB.AppendLine("  DT1.Rows.InsertAt(RV1, 0)\par")
        SB.AppendLine("  DT1.Rows.RemoveAt(R1 + 1)\par")
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, 0)\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_YUKARI_TA\f2\'aa\f0 I()\par")
        SB.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  R0 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0)\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        SB.AppendLine("  \cf1 Dim\cf3  R2 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)\par")
        SB.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        SB.AppendLine("   TEMP = DataGridView1(C, R0).Value\par")
        SB.AppendLine("   DataGridView1(C, R0).Value = DataGridView1(C, R1).Value\par")
        SB.AppendLine("   DataGridView1(C, R1).Value = TEMP\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, R0)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I()\par")
        SB.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  R0 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0)\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        SB.AppendLine("  \cf1 Dim\cf3  R2 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)\par")
        SB.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        SB.AppendLine("   TEMP = DataGridView1(C, R2).Value\par")
        SB.AppendLine("   DataGridView1(C, R2).Value = DataGridView1(C, R1).Value\par")
        SB.AppendLine("   DataGridView1(C, R1).Value = TEMP\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, R2)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_SONA_TA\f2\'aa\f0 I()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells\par")
        SB.AppendLine("   A1.Add(C.Value)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  RV1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        SB.AppendLine("  RV1.ItemArray = A1.ToArray\par")
        SB.AppendLine("  DT1.Rows.Add(A1.ToArray)\par")
        SB.AppendLine("  DT1.Rows.RemoveAt(R1)\par")
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  KOPYALA()\par")
        SB.AppendLine("  \cf4 Clipboard\cf3 .SetDataObject(DataGridView1.GetClipboardContent.GetText, \cf1 False\cf3 )\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  AZALAN_SIRALA()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & \cf5 "" DESC""\cf3\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  ARTAN_SIRALAMA()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & \cf5 "" ASC""\cf3\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_S\f2\u304?\f0 L()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIRLARI_S\f2\u304?\f0 L()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.Rows.Clear()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_\f1\'d6\f0 NE_EKLE()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        SB.AppendLine("  DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0))\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_ALTA_EKLE()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        SB.AppendLine("  DT1.Rows.InsertAt(R1, \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count))\par")
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, _\par")
        SB.AppendLine("           \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1))\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DOSYA_KAYDET_DGV()\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf5 ""M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 .TXT""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        SB.AppendLine("  \cf6 'If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3 , A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   A1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    \cf1 If\cf3  \cf1 Not\cf3  IsDBNull(C.Value) \cf1 Then\cf3  A1.Add(C.Value) \cf1 Else\cf3  A1.Add(\cf5 """"\cf3 )\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   SB.AppendLine(Join(A1.ToArray, vbTab))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  writer \cf1 As\cf3  \cf1 New\cf3  System.IO.\cf4 StreamWriter\cf3 (SaveFileDialog1.FileName, \cf1 False\cf3 , System.Text.\cf4 Encoding\cf3 .Default)\par")
        SB.AppendLine("  writer.WriteLine(SB.ToString)\par")
        SB.AppendLine("  writer.Close()\par")
        SB.AppendLine("  \cf6 'Shell(""EXPLORER "" & SaveFileDialog1.FileName)\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par")
        SB.AppendLine("  DOSYA_KAYDET_DGV()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f1\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f1\'c7\f0 ToolStripMenuItem.Click\par")
        SB.AppendLine("  DOSYA_A\f1\'c7\f0 _DGV()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Sub\cf3  DOSYA_A\f1\'c7\f0 _DGV()\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf5 ""M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 .TXT""\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA1 \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3 (IO.\cf4 File\cf3 .ReadAllLines(OpenFileDialog1.FileName, System.Text.\cf4 Encoding\cf3 .Default))\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0  KODU""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""H\f2\u304?\f0 TAP""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0  ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""ADRESA""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""ADRESB""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""ADRESC""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""\f2\u304?\f0 L""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""TELEFON""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""VERG\f2\u304?\f0  DA\f2\u304?\f0 RES\f2\u304?\f0 ""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf5 ""HESAP NO""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  DOSYA1\par")
        SB.AppendLine("   A1.Clear()\par")
        SB.AppendLine("   A1.AddRange(Split(R, vbTab))\par")
        SB.AppendLine("   \cf1 For\cf3  C = A1.Count - 1 \cf1 To\cf3  Dt1.Columns.Count \cf1 Step\cf3  -1 : A1.RemoveAt(C) : \cf1 Next\cf3\par")
        SB.AppendLine("   \cf1 If\cf3  Trim(R) <> \cf5 """"\cf3  \cf1 Then\cf3  Dt1.Rows.Add(A1.ToArray)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  DataGridView1.DataSource = Dt1\par")
        SB.AppendLine("  DataGridView1.Width = \cf1 Me\cf3 .Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 50\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SE\f1\'c7\f2\u304?\f0 M""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine("  \cf1 If\cf3  DataGridView1.Rows.Count > 0 \cf1 Then\cf3\par")
        SB.AppendLine("   DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        SB.AppendLine("\par")
        ' \pard resets paragraph formatting, and \cf0 and \highlight0 return to the default
        ' colours for the text that follows.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ' Closes the group opened by {\rtf1 on the first line.
        SB.AppendLine("}")
        SB.AppendLine("")
        ' Setting Rtf parses the markup. RTF ignores the line breaks added by AppendLine, so only
        ' \par starts a new displayed line.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        ' A zoom of 1.8 enlarges the displayed text.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        ' Presets the file name offered by KOD_GÖSTER_RTF's save dialog.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Passes this form's name to KOD_GÖSTER_RTF through its FORM_CALL member.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show is modeless, so this form stays usable while the text is displayed.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
