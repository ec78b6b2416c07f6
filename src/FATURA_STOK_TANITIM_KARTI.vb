''' <summary>
''' Keeps a stock list in a grid bound to a six-column DataTable, loaded from the tab-separated file
''' STOK.TXT in the startup folder or, when that file is absent, seeded with ten sample rows. The
''' list is written back to the same file on close, on each key release and from the save menu,
''' unless its last read failed, as flagged in DOSYA_OKUNAMADI by the loader. A right click rebuilds
''' a context menu that moves, inserts, deletes, sorts, renumbers and copies rows. Clicking a row
''' header copies that item into FATURA_MENU's invoice grid and hides this form. Button1 shows a
''' fixed RTF listing in KOD_GÖSTER_RTF.
''' </summary>
Public Class FATURA_STOK_TANITIM_KARTI
    ''' <summary>
    ''' Set by DOSYA_AÇ_DGV after each read attempt and checked first by DOSYA_KAYDET_DGV. It starts
    ''' False, so when Load seeds the sample rows because no file exists, the first save creates
    ''' STOK.TXT from them.
    ''' </summary>
    Private DOSYA_OKUNAMADI As Boolean
    ''' <summary>
    ''' Saves whatever the grid shows when the form closes. Hide, used after an item is picked, does
    ''' not close the form, so no save happens on that path.
    ''' </summary>
    Private Sub FATURA_STOK_TANITIM_KARTI_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        DOSYA_KAYDET_DGV()
    End Sub
    ''' <summary>
    ''' With KeyPreview set in Load, a key released in the grid or in any other control reaches the
    ''' form first, so each release rewrites the whole file from the grid contents.
    ''' </summary>
    Private Sub FATURA_STOK_TANITIM_KARTI_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        DOSYA_KAYDET_DGV()
    End Sub
    ''' <summary>
    ''' The grid-building methods size the grid from Me.Width and Me.Height, so the window state is
    ''' set before either of them is called.
    ''' </summary>
    Private Sub STOK_TANITIM_KARTI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Lets the form see key events raised in its controls, which the KeyUp save depends on.
        Me.KeyPreview = True
        ' The path is built by concatenation here but with Path.Combine in the save and open
        ' methods; both point at STOK.TXT in the startup folder. Without the file, sample data is
        ' shown and the first save creates it.
        If IO.File.Exists(Application.StartupPath & "\STOK.TXT") = False Then
            ' Ten sample rows, which the first save writes to the new file.
            DT1_STOK()
        Else
            ' An existing file is always read, even an empty one, which gives an empty grid.
            DOSYA_AÇ_DGV()
        End If
    End Sub
    ''' <summary>
    ''' Builds the sample stock table and binds it with the same grid setup the file loader uses.
    ''' The values are passed as strings and the DataTable converts each to its column type. On
    ''' Error Resume Next makes a failing step be skipped while the remaining steps still run, so a
    ''' partial setup can happen without any error being shown.
    ''' </summary>
    Sub DT1_STOK()
        On Error Resume Next
        Dim Dt1 As New DataTable
        ' Column order is the contract for the whole form: the file format, the cell-by-cell
        ' copies in the move methods and the copy into the invoice grid all address fields by
        ' position 0 to 5.
        Dt1.Columns.Add("MAL KODU", GetType(Integer))
        Dt1.Columns.Add("MAL ADI", GetType(String))
        Dt1.Columns.Add("BİRİM", GetType(String))
        Dt1.Columns.Add("KDV", GetType(Double))
        Dt1.Columns.Add("MİKTAR", GetType(Double))
        Dt1.Columns.Add("SATIŞ FİYATI", GetType(Double))
        ' Each row gives code, name, unit, VAT, quantity and price as text; e.g. the second row
        ' ends up as 2, "STOK02", "kg", 10.0, 1.0 and 15.0 after conversion.
        Dt1.Rows.Add("1", "STOK01", "kg", "10", "1", "10")
        Dt1.Rows.Add("2", "STOK02", "kg", "10", "1", "15")
        Dt1.Rows.Add("3", "STOK03", "kg", "10", "1", "20")
        Dt1.Rows.Add("4", "STOK04", "kg", "10", "1", "25")
        Dt1.Rows.Add("5", "STOK05", "Lt", "18", "1", "30")
        Dt1.Rows.Add("6", "STOK06", "Lt", "18", "1", "35")
        Dt1.Rows.Add("7", "STOK07", "Lt", "18", "1", "40")
        Dt1.Rows.Add("8", "STOK08", "adet", "18", "1", "45")
        Dt1.Rows.Add("9", "STOK09", "adet", "5", "1", "50")
        Dt1.Rows.Add("10", "STOK10", "adet", "5", "1", "55")
        ' Set before binding so the rows created from the table get the 32-pixel minimum height.
        DataGridView1.RowTemplate.MinimumHeight = 32
        ' Binding generates one grid column per table column, in table order, which the positional
        ' cell access elsewhere in the form relies on.
        DataGridView1.DataSource = Dt1
        ' Stretches the grid from its current position to the form's current size, leaving 50
        ' pixels at the right and bottom; the size is computed once here.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Without the extra new-row line, Rows.Count equals the table's row count, which the
        ' renumbering loops, the scroll to the last row and the save loop all rely on.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns(0).Width = 100
        ' Makes GetClipboardContent in KOPYALA include the column header text with the copied
        ' cells.
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SEÇİM"
        ' Row headers show 1-based positions in display order, e.g. the fourth visible row reads
        ' 4. The top-left header cell reads SEÇİM after loading and SIRA after the renumbering
        ' context-menu actions.
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
        ' Setting FirstDisplayedScrollingRowIndex to -1 on an empty grid would throw, so the
        ' scroll to the last row is guarded.
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1
        End If

        ' Columns 3 to 5 hold VAT, quantity and price, all Double; they are right aligned and
        ' shown with two decimals, e.g. 15 displays as 15.00 with the current culture's decimal
        ' separator. The stored value is not rounded.
        For C = 3 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns(C).DefaultCellStyle.Format = "N2"
        Next
    End Sub
    ''' <summary>
    ''' Renumbers the row headers each time the grid takes focus, so the numbering follows the
    ''' current display order after edits, sorts or rebinding.
    ''' </summary>
    Private Sub DataGridView1_GotFocus(sender As Object, e As EventArgs) Handles DataGridView1.GotFocus
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
    End Sub
    ''' <summary>
    ''' Copies the current stock row into the invoice grid of FATURA_MENU, then hides this form. The
    ''' invoice grid must be bound to a DataTable whose first six columns take these six values in
    ''' this order, and it must have a seventh column, index 6, for the line total. The values go
    ''' across as they are, nulls included.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        Dim DT1 As DataTable
        ' There is no error handler in this method, so if the invoice grid's DataSource is not a
        ' DataTable, the cast here or the Rows.Add below throws to the caller.
        DT1 = FATURA_MENU.DataGridView1.DataSource

        Dim ROW As DataGridViewRow
        ' Takes the row under the grid's current cell; the stock grid itself is not changed by the
        ' copy.
        ROW = DataGridView1.Rows.Item(DataGridView1.CurrentRow.Index)
        ' Rows.Add takes the six cell values as a ParamArray and fills the first six columns of
        ' the invoice table; any further columns start at their column defaults.
        DT1.Rows.Add(
            ROW.Cells(0).Value,
            ROW.Cells(1).Value,
            ROW.Cells(2).Value,
            ROW.Cells(3).Value,
            ROW.Cells(4).Value,
            ROW.Cells(5).Value
            )

        For Each R As DataGridViewRow In FATURA_MENU.DataGridView1.Rows
            ' Column 6 of the invoice grid gets quantity times price for every row, not only the
            ' new one, e.g. 3 × 12.5 = 37.5. An empty quantity or price counts as 0.
            R.Cells(6).Value = If(IsDBNull(R.Cells(4).Value), 0, R.Cells(4).Value) * If(IsDBNull(R.Cells(5).Value), 0, R.Cells(5).Value)
        Next

        ' Hides rather than closes, so the form and its grid survive for the next pick and
        ' FormClosed does not fire.
        Me.Hide()

        ' Scrolls the invoice grid so the line just appended at the end is visible; guarded
        ' because -1 is not a valid index.
        If FATURA_MENU.DataGridView1.Rows.Count > 0 Then
            FATURA_MENU.DataGridView1.FirstDisplayedScrollingRowIndex = FATURA_MENU.DataGridView1.Rows.Count - 1
        End If

        ' Renumbers the invoice grid's row headers 1 to n, the same scheme this form uses for its
        ' own grid.
        For R = 0 To FATURA_MENU.DataGridView1.Rows.Count - 1 : FATURA_MENU.DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        ' Called after the new row and the column 6 totals are in place.
        FATURA_MENU.HESAPLA()
    End Sub
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub
    ''' <summary>
    ''' Right button only. The menu is cleared and rebuilt on each press, so each item is new and
    ''' carries just the one handler attached right after it, and handlers never pile up across
    ''' presses. Each AddHandler targets Items(Count - 1), the item added on the line before it. The
    ''' handlers take no arguments; VB's relaxed delegate conversion lets them serve as Click
    ''' handlers.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SATIR_BAŞA_TAŞI")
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
            ContextMenuStrip1.Items.Add("SATIR NUMARALARINI GÜNCELLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_NUMARALARINI_GÜNCELLE
            ContextMenuStrip1.Items.Add("ARTAN SIRALAMA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ARTAN_SIRALAMA
            ContextMenuStrip1.Items.Add("AZALAN SIRALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf AZALAN_SIRALA
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA
            ' Control.MousePosition is in screen coordinates, which is what this Show overload
            ' expects.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Menu action that renumbers the row headers 1 to n in the current display order and sets the
    ''' top-left caption to SIRA. The same block is repeated at the end of most row actions below.
    ''' </summary>
    Sub SATIR_NUMARALARINI_GÜNCELLE()
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Moves the current row to the top by copying its cell values, in grid column order, into a
    ''' new DataRow. This relies on the grid columns being the table's columns in the same order.
    ''' The table index is taken from the row behind the grid row, so it also holds under a sort.
    ''' With an empty grid CurrentRow is Nothing and nothing is moved.
    ''' </summary>
    Sub SATIR_BAŞA_TAŞI()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As Integer = DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        Dim A1 As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim RV1 As DataRow = DT1.NewRow
        RV1.ItemArray = A1.ToArray
        DT1.Rows.InsertAt(RV1, 0)
        ' After inserting at 0, each old row's index grows by one, so the original now sits at R1
        ' + 1; e.g. a row at table index 4 is copied to index 0 and then removed from index 5.
        DT1.Rows.RemoveAt(R1 + 1)
        ' Puts the cursor on the first displayed row, which holds the moved item when the view is
        ' unsorted.
        DataGridView1.CurrentCell = DataGridView1(0, 0)
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Swaps every cell value of the current row with the row above by grid index, so the item
    ''' moves up one place in the display. Example: with the cursor on row 3, rows 2 and 3 exchange
    ''' values and the cursor moves to row 2.
    ''' </summary>
    Sub SATIR_YUKARI_TAŞI()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim TEMP As Object = Nothing
        ' The row above, clamped at 0, so on the top row R0 equals R1 and the swap leaves the row
        ' unchanged.
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For C = 0 To DataGridView1.Columns.Count - 1
            ' Each value is held as an Object, so numbers and nulls are swapped as they are.
            TEMP = DataGridView1(C, R0).Value
            DataGridView1(C, R0).Value = DataGridView1(C, R1).Value
            DataGridView1(C, R1).Value = TEMP
        Next
        ' Moving the cursor along with the item lets repeated clicks keep moving the same item up.
        DataGridView1.CurrentCell = DataGridView1(0, R0)
    End Sub
    ''' <summary>
    ''' Mirror of the upward move: swaps every cell of the current row with the row below. On the
    ''' last row R2 equals R1 and nothing changes; e.g. in a ten-row grid with the cursor on index
    ''' 9, R2 = Min(10, 9) = 9.
    ''' </summary>
    Sub SATIR_AŞAĞI_TAŞI()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim TEMP As Object = Nothing
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For C = 0 To DataGridView1.Columns.Count - 1
            TEMP = DataGridView1(C, R2).Value
            DataGridView1(C, R2).Value = DataGridView1(C, R1).Value
            DataGridView1(C, R1).Value = TEMP
        Next
        ' The cursor follows the item to its new row, so repeated clicks keep moving it down.
        DataGridView1.CurrentCell = DataGridView1(0, R2)
    End Sub
    ''' <summary>
    ''' Moves the current item to the end of the table: its displayed cell values are appended as a
    ''' new row and the original is removed by its table index, found through DataBoundItem so it
    ''' holds under a sort. The values are added by position, so the grid columns must be in table
    ''' column order.
    ''' </summary>
    Sub SATIR_SONA_TAŞI()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As Integer = DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        Dim A1 As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim RV1 As DataRow = DT1.NewRow
        RV1.ItemArray = A1.ToArray
        DT1.Rows.Add(A1.ToArray)
        ' Appending does not shift earlier rows, so R1 still points at the original; e.g. with ten
        ' rows and R1 = 2, the copy lands at index 10, the original at 2 is removed and the copy
        ' ends at index 9.
        DT1.Rows.RemoveAt(R1)
        ' The last displayed row holds the moved item when the view is unsorted.
        DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)

        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Copies the selected cells as tab-separated text. GetClipboardContent returns Nothing when no
    ''' cells are selected, hence the check; the ClipboardCopyMode set at load adds the column
    ''' header text. False leaves the data on the clipboard only while this application runs.
    ''' </summary>
    Sub KOPYALA()
        If DataGridView1.GetClipboardContent IsNot Nothing Then Clipboard.SetDataObject(DataGridView1.GetClipboardContent.GetText, False)
    End Sub
    ''' <summary>
    ''' Sorts the grid in descending order of the column under the current cell by setting the sort
    ''' on the table's DefaultView, the view a grid bound to a DataTable displays. The table rows
    ''' keep their order and only the display changes, which is why the moves to top and end and the
    ''' single delete map grid rows back to table rows through DataBoundItem.
    ''' </summary>
    Sub AZALAN_SIRALA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' The grid column index is used as a table column index, which holds because the grid
        ' columns are generated from the table in order; e.g. a current cell in the price column
        ' sorts by SATIŞ FİYATI DESC.
        DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & " DESC"
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Ascending counterpart of AZALAN_SIRALA. The sort stays on the view until another sort
    ''' replaces it or the loader binds a new table, whose DefaultView starts unsorted.
    ''' </summary>
    Sub ARTAN_SIRALAMA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & " ASC"
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Deletes the current item and renumbers the rows; nothing happens on an empty grid.
    ''' </summary>
    Sub SATIR_SİL()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' Removes the table row behind the current grid row, which also holds under a sort.
        DT1.Rows.Remove(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Removes every row but keeps the columns. On an empty grid the insert and move actions all
    ''' exit, so rows come back only by opening the file again, and the next save, which the next
    ''' key release already triggers, writes a file holding just a line break, which then loads as
    ''' an empty table.
    ''' </summary>
    Sub SATIRLARI_SİL()
        Dim DT1 As DataTable = DataGridView1.DataSource
        DT1.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Inserts a blank row, with every field null, into the table at the current row's grid index;
    ''' in an unsorted view grid and table indexes agree and the new row appears above the current
    ''' item. Its nulls are saved as empty fields, which the loader turns back into nulls.
    ''' </summary>
    Sub SATIR_ÖNE_EKLE()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index)
        DataGridView1.CurrentCell = DataGridView1(0, Math.Max(DataGridView1.CurrentRow.Index - 1, 0))
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Inserts a blank row after the current one. Min caps the position at Rows.Count, so on the
    ''' last row the new row is appended, e.g. with ten rows and the cursor on index 9 it is
    ''' inserted at 10. The cursor then moves down one row, capped at the last index.
    ''' </summary>
    Sub SATIR_ALTA_EKLE()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        DT1.Rows.InsertAt(R1, Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count))
        DataGridView1.CurrentCell = DataGridView1(0, _
                   Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1))
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Writes the grid, in display order, to STOK.TXT as one tab-separated line per row,
    ''' overwriting the file. Because it walks grid rows and not table rows, a sorted view is saved
    ''' sorted, and that order becomes the table order on the next load.
    ''' </summary>
    Sub DOSYA_KAYDET_DGV()
        ' Keeps the file as it is while its last read has failed.
        If DOSYA_OKUNAMADI Then Exit Sub
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "STOK.TXT"
        SaveFileDialog1.InitialDirectory = Application.StartupPath

        ' A1 is replaced for each row below, so fields never carry over from the previous row.
        Dim SB As New System.Text.StringBuilder, A1 As New ArrayList
        ' With AllowUserToAddRows False there is no placeholder new row to skip; each grid row
        ' stands for a table row.
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                ' DBNull is written as an empty field, e.g. a row with no unit becomes 4, STOK04,
                ' an empty field, 10, 1 and 25 joined by tabs; BOŞLARI_NULL_YAP turns the empty
                ' field back into null on load.
                If Not IsDBNull(C.Value) Then A1.Add(C.Value) Else A1.Add("")
            Next
            ' Join turns each value into text by VB conversion, so numbers are written without the
            ' N2 display format, e.g. a price shown as 15.00 is written as 15.
            SB.AppendLine(Join(A1.ToArray, vbTab))
        Next

        ' The save dialog is never shown. Only its FileName is used, combined with the startup
        ' folder where Load looks for the file, and InitialDirectory plays no part. False
        ' overwrites instead of appending. Encoding.Default is the system ANSI code page, the same
        ' encoding the load uses.
        Dim writer As New IO.StreamWriter(IO.Path.Combine(Application.StartupPath, SaveFileDialog1.FileName), False, System.Text.Encoding.Default)
        writer.WriteLine(SB.ToString)
        ' Close flushes the buffered text and releases the file, so the next save or open can use
        ' it.
        writer.Close()
    End Sub
    ''' <summary>
    ''' Saves on demand from the menu, under the same read-failure guard as the automatic saves.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        DOSYA_KAYDET_DGV()
    End Sub
    ''' <summary>
    ''' Reloads from the file, replacing the grid's table and discarding any changes not yet
    ''' written; a successful read also clears the read-failure flag.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        DOSYA_AÇ_DGV()
    End Sub
    ''' <summary>
    ''' Reads STOK.TXT from the startup folder into a fresh six-column table and binds it with the
    ''' same grid setup as DT1_STOK. On Error Resume Next covers the whole method, so a failure in
    ''' any step skips only that statement.
    ''' </summary>
    Sub DOSYA_AÇ_DGV()
        On Error Resume Next
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "STOK.TXT"
        ' The open dialog is never shown either. STOK.TXT is read from the startup folder, where
        ' Load checks for it.
        Dim DOSYA1 As ArrayList = New ArrayList(IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, OpenFileDialog1.FileName), System.Text.Encoding.Default))
        ' If ReadAllLines throws, On Error Resume Next skips the whole Dim statement and DOSYA1
        ' stays Nothing, which sets the flag that stops later saves from overwriting the file; a
        ' successful read clears the flag again.
        DOSYA_OKUNAMADI = DOSYA1 Is Nothing
        ' On a failed read the grid stays bound to whatever it showed before.
        If DOSYA_OKUNAMADI Then Exit Sub
        ' A new table on each call, so reopening replaces the rows rather than adding to them.
        Dim Dt1 As New DataTable
        Dt1.Columns.Add("MAL KODU", GetType(Integer))
        Dt1.Columns.Add("MAL ADI", GetType(String))
        Dt1.Columns.Add("BİRİM", GetType(String))
        Dt1.Columns.Add("KDV", GetType(Double))
        Dt1.Columns.Add("MİKTAR", GetType(Double))
        Dt1.Columns.Add("SATIŞ FİYATI", GetType(Double))

        For Each R As String In DOSYA1
            ' Fields are taken in file order: code, name, unit, VAT, quantity, price. The table
            ' converts each string to its column type, and empty fields are stored as null. A line
            ' with more than six fields, or a field that does not convert, makes Rows.Add throw, and
            ' On Error Resume Next then skips that line only. Missing trailing fields are left
            ' null. Lines that are blank after trimming are ignored, which also absorbs the extra
            ' newline the save writes at the end.
            If Trim(R) <> "" Then Dt1.Rows.Add(BOŞLARI_NULL_YAP(Split(R, vbTab)))
        Next

        DataGridView1.RowTemplate.MinimumHeight = 32
        ' Rebinding creates new grid rows, so the header numbers and the scroll position are set
        ' again below.
        DataGridView1.DataSource = Dt1
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView1.AllowUserToAddRows = False

        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SEÇİM"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows.Item(R).HeaderCell.Value = (R + 1).ToString : Next
        DataGridView1.RowHeadersWidth = 90
        ' Scrolls to the last row only when there is one, since -1 is not a valid index.
        If DataGridView1.Rows.Count > 0 Then DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1

        ' Same right alignment and two-decimal format as in DT1_STOK for VAT, quantity and price.
        For C = 3 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns(C).DefaultCellStyle.Format = "N2"
        Next
    End Sub
    ''' <summary>
    ''' Maps each empty field from a split line to DBNull and leaves the rest as strings, so an
    ''' empty field reaches the table as null rather than as an empty string; e.g. {"3", "STOK03",
    ''' "", "10", "1", "20"} becomes {"3", "STOK03", DBNull, "10", "1", "20"}. The result has as
    ''' many items as the input.
    ''' </summary>
    Private Function BOŞLARI_NULL_YAP(ALANLAR As String()) As Object()
        Dim SONUÇ(ALANLAR.Length - 1) As Object
        For I = 0 To ALANLAR.Length - 1
            If ALANLAR(I) = "" Then SONUÇ(I) = DBNull.Value Else SONUÇ(I) = ALANLAR(I)
        Next
        Return SONUÇ
    End Function

    ''' <summary>
    ''' Builds a fixed RTF document in a StringBuilder, one AppendLine per line of the listing, and
    ''' shows it in the RichTextBox of the KOD_GÖSTER_RTF form. Nothing from the grid or the file
    ''' goes into the text, so every click shows the same listing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim K As New System.Text.StringBuilder
        ' Opens the RTF group with the header: ANSI character set, code page and a font table; the
        ' \f numbers used in later lines refer to its entries.
        K.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Color table: \cf1 to \cf6 in later lines pick its entries in order, and \cf0 selects the
        ' default color.
        K.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        ' Starts the body text; \par ends each listed line, and \cf switches color within it.
        K.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 FATURA_STOK_TANITIM_KARTI\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  FATURA_STOK_TANITIM_KARTI_FormClosed(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 FormClosedEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .FormClosed\par")
        K.AppendLine("  DOSYA_KAYDET_DGV()\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  FATURA_STOK_TANITIM_KARTI_KeyUp(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  \cf1 Me\cf3 .KeyUp\par")
        K.AppendLine("  DOSYA_KAYDET_DGV()\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  STOK_TANITIM_KARTI_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        K.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        K.AppendLine("  \cf1 Me\cf3 .KeyPreview = \cf1 True\cf3\par")
        ' Inside the VB literal a doubled quote yields one quote mark, and in RTF a doubled
        ' backslash stands for one backslash, so the path text shows with a single backslash.
        K.AppendLine("  \cf1 If\cf3  IO.\cf4 File\cf3 .Exists(\cf4 Application\cf3 .StartupPath & \cf5 ""\\STOK.TXT""\cf3 ) = \cf1 False\cf3  \cf1 Then\cf3\par")
        K.AppendLine("   DT1_STOK()\par")
        K.AppendLine("  \cf1 Else\cf3\par")
        K.AppendLine("   DOSYA_A\f1\'c7\f0 _DGV()\par")
        K.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  DT1_STOK()\par")
        K.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        K.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""MAL KODU""\cf3 , \cf1 GetType\cf3 (\cf1 Integer\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""MAL ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""B\f2\u304?\f0 R\f2\u304?\f0 M""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""KDV""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""M\f2\u304?\f0 KTAR""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""SATI\f2\'aa\f0  F\f2\u304?\f0 YATI""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""STOK01""\cf3 , \cf5 ""kg""\cf3 , \cf5 ""10""\cf3 , \cf5 ""1""\cf3 , \cf5 ""10""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""STOK02""\cf3 , \cf5 ""kg""\cf3 , \cf5 ""10""\cf3 , \cf5 ""1""\cf3 , \cf5 ""15""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""STOK03""\cf3 , \cf5 ""kg""\cf3 , \cf5 ""10""\cf3 , \cf5 ""1""\cf3 , \cf5 ""20""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""STOK04""\cf3 , \cf5 ""kg""\cf3 , \cf5 ""10""\cf3 , \cf5 ""1""\cf3 , \cf5 ""25""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""5""\cf3 , \cf5 ""STOK05""\cf3 , \cf5 ""Lt""\cf3 , \cf5 ""18""\cf3 , \cf5 ""1""\cf3 , \cf5 ""30""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""6""\cf3 , \cf5 ""STOK06""\cf3 , \cf5 ""Lt""\cf3 , \cf5 ""18""\cf3 , \cf5 ""1""\cf3 , \cf5 ""35""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""7""\cf3 , \cf5 ""STOK07""\cf3 , \cf5 ""Lt""\cf3 , \cf5 ""18""\cf3 , \cf5 ""1""\cf3 , \cf5 ""40""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""8""\cf3 , \cf5 ""STOK08""\cf3 , \cf5 ""adet""\cf3 , \cf5 ""18""\cf3 , \cf5 ""1""\cf3 , \cf5 ""45""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""9""\cf3 , \cf5 ""STOK09""\cf3 , \cf5 ""adet""\cf3 , \cf5 ""5""\cf3 , \cf5 ""1""\cf3 , \cf5 ""50""\cf3 )\par")
        K.AppendLine("  Dt1.Rows.Add(\cf5 ""10""\cf3 , \cf5 ""STOK10""\cf3 , \cf5 ""adet""\cf3 , \cf5 ""5""\cf3 , \cf5 ""1""\cf3 , \cf5 ""55""\cf3 )\par")
        K.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        K.AppendLine("  DataGridView1.DataSource = Dt1\par")
        K.AppendLine("  DataGridView1.Width = \cf1 Me\cf3 .Width - DataGridView1.Left - 50\par")
        K.AppendLine("  DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 50\par")
        K.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        K.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        K.AppendLine("  DataGridView1.Columns(0).Width = 100\par")
        K.AppendLine("  DataGridView1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SE\f1\'c7\f2\u304?\f0 M""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine("  \cf1 If\cf3  DataGridView1.Rows.Count > 0 \cf1 Then\cf3\par")
        K.AppendLine("   DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1\par")
        K.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        K.AppendLine("\par")
        K.AppendLine("  \cf1 For\cf3  C = 3 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        K.AppendLine("   DataGridView1.Columns(C).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("   DataGridView1.Columns(C).DefaultCellStyle.Format = \cf5 ""N2""\cf3\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_GotFocus(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.GotFocus\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_RowHeaderMouseClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellMouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.RowHeaderMouseClick\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3\par")
        K.AppendLine("  DT1 = FATURA_MENU.DataGridView1.DataSource\par")
        K.AppendLine("\par")
        K.AppendLine("  \cf1 Dim\cf3  ROW \cf1 As\cf3  \cf4 DataGridViewRow\cf3\par")
        K.AppendLine("  ROW = DataGridView1.Rows(DataGridView1.CurrentRow.Index)\par")
        K.AppendLine("  DT1.Rows.Add( _\par")
        K.AppendLine("   ROW.Cells(0).Value, _\par")
        K.AppendLine("   ROW.Cells(1).Value, _\par")
        K.AppendLine("   ROW.Cells(2).Value, _\par")
        K.AppendLine("   ROW.Cells(3).Value, _\par")
        K.AppendLine("   ROW.Cells(4).Value, _\par")
        K.AppendLine("   ROW.Cells(5).Value _\par")
        K.AppendLine("   )\par")
        K.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  FATURA_MENU.DataGridView1.Rows\par")
        K.AppendLine("   R.Cells(6).Value = R.Cells(4).Value * R.Cells(5).Value\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  \cf1 Me\cf3 .Hide()\par")
        K.AppendLine("  \cf1 If\cf3  FATURA_MENU.DataGridView1.Rows.Count > 0 \cf1 Then\cf3\par")
        K.AppendLine("   FATURA_MENU.DataGridView1.FirstDisplayedScrollingRowIndex = FATURA_MENU.DataGridView1.Rows.Count - 1\par")
        K.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  FATURA_MENU.DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   FATURA_MENU.DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  \cf4 FATURA_MENU\cf3 .HESAPLA()\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CellContentClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CellContentClick\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.MouseDown\par")
        K.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        K.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_YUKARI_TA\f2\'aa\f0 I""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_YUKARI_TA\f2\'aa\f0 I\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_SONA_TA\f2\'aa\f0 I""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_SONA_TA\f2\'aa\f0 I\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_\f1\'d6\f0 NE_EKLE""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_\f1\'d6\f0 NE_EKLE\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_ALTA_EKLE""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_ALTA_EKLE\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR S\f2\u304?\f0 L""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_S\f2\u304?\f0 L\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIRLARI S\f2\u304?\f0 L""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIRLARI_S\f2\u304?\f0 L\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR NUMARALARINI G\f1\'dc\f0 NCELLE""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_NUMARALARINI_G\f1\'dc\f0 NCELLE\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""ARTAN SIRALAMA""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  ARTAN_SIRALAMA\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""AZALAN SIRALA""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  AZALAN_SIRALA\par")
        K.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""KOPYALA""\cf3 )\par")
        K.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  KOPYALA\par")
        K.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        K.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIR_NUMARALARINI_G\f1\'dc\f0 NCELLE()\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I()\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        K.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        K.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        K.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells\par")
        K.AppendLine("   A1.Add(C.Value)\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  \cf1 Dim\cf3  RV1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        K.AppendLine("  RV1.ItemArray = A1.ToArray\par")
        K.AppendLine("  DT1.Rows.InsertAt(RV1, 0)\par")
        K.AppendLine("  DT1.Rows.RemoveAt(R1 + 1)\par")
        K.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, 0)\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIR_YUKARI_TA\f2\'aa\f0 I()\par")
        K.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        K.AppendLine("  \cf1 Dim\cf3  R0 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0)\par")
        K.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        K.AppendLine("  \cf1 Dim\cf3  R2 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)\par")
        K.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        K.AppendLine("   TEMP = DataGridView1(C, R0).Value\par")
        K.AppendLine("   DataGridView1(C, R0).Value = DataGridView1(C, R1).Value\par")
        K.AppendLine("   DataGridView1(C, R1).Value = TEMP\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, R0)\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I()\par")
        K.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        K.AppendLine("  \cf1 Dim\cf3  R0 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0)\par")
        K.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        K.AppendLine("  \cf1 Dim\cf3  R2 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)\par")
        K.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        K.AppendLine("   TEMP = DataGridView1(C, R2).Value\par")
        K.AppendLine("   DataGridView1(C, R2).Value = DataGridView1(C, R1).Value\par")
        K.AppendLine("   DataGridView1(C, R1).Value = TEMP\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, R2)\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIR_SONA_TA\f2\'aa\f0 I()\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        K.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        K.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        K.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells\par")
        K.AppendLine("   A1.Add(C.Value)\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  \cf1 Dim\cf3  RV1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        K.AppendLine("  RV1.ItemArray = A1.ToArray\par")
        K.AppendLine("  DT1.Rows.Add(A1.ToArray)\par")
        K.AppendLine("  DT1.Rows.RemoveAt(R1)\par")
        K.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)\par")
        K.AppendLine("\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  KOPYALA()\par")
        K.AppendLine("  \cf4 Clipboard\cf3 .SetDataObject(DataGridView1.GetClipboardContent.GetText, \cf1 False\cf3 )\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  AZALAN_SIRALA()\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        K.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & \cf5 "" DESC""\cf3\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  ARTAN_SIRALAMA()\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        K.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & \cf5 "" ASC""\cf3\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIR_S\f2\u304?\f0 L()\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        K.AppendLine("  DT1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIRLARI_S\f2\u304?\f0 L()\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        K.AppendLine("  DT1.Rows.Clear()\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIR_\f1\'d6\f0 NE_EKLE()\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        K.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        K.AppendLine("  DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index)\par")
        K.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0))\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  SATIR_ALTA_EKLE()\par")
        K.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        K.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        K.AppendLine("  DT1.Rows.InsertAt(R1, \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count))\par")
        K.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, _\par")
        K.AppendLine("           \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1))\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Sub\cf3  DOSYA_KAYDET_DGV()\par")
        K.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        K.AppendLine("  SaveFileDialog1.FileName = \cf5 ""STOK.TXT""\cf3\par")
        K.AppendLine("  SaveFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        K.AppendLine("\par")
        K.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3 , A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        K.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        K.AppendLine("   A1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        K.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        K.AppendLine("    \cf1 If\cf3  \cf1 Not\cf3  IsDBNull(C.Value) \cf1 Then\cf3  A1.Add(C.Value) \cf1 Else\cf3  A1.Add(\cf5 """"\cf3 )\par")
        K.AppendLine("   \cf1 Next\cf3\par")
        K.AppendLine("   SB.AppendLine(Join(A1.ToArray, vbTab))\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("\par")
        K.AppendLine("  \cf1 Dim\cf3  writer \cf1 As\cf3  \cf1 New\cf3  System.IO.\cf4 StreamWriter\cf3 (SaveFileDialog1.FileName, \cf1 False\cf3 , System.Text.\cf4 Encoding\cf3 .Default)\par")
        K.AppendLine("  writer.WriteLine(SB.ToString)\par")
        K.AppendLine("  writer.Close()\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par")
        K.AppendLine("  DOSYA_KAYDET_DGV()\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f1\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f1\'c7\f0 ToolStripMenuItem.Click\par")
        K.AppendLine("  DOSYA_A\f1\'c7\f0 _DGV()\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine(" \cf1 Sub\cf3  DOSYA_A\f1\'c7\f0 _DGV()\par")
        K.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        K.AppendLine("  OpenFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        K.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        K.AppendLine("  OpenFileDialog1.FileName = \cf5 ""STOK.TXT""\cf3\par")
        K.AppendLine("  \cf1 Dim\cf3  DOSYA1 \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3 (IO.\cf4 File\cf3 .ReadAllLines(OpenFileDialog1.FileName, System.Text.\cf4 Encoding\cf3 .Default))\par")
        K.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""MAL KODU""\cf3 , \cf1 GetType\cf3 (\cf1 Integer\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""MAL ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""B\f2\u304?\f0 R\f2\u304?\f0 M""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""KDV""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""M\f2\u304?\f0 KTAR""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        K.AppendLine("  Dt1.Columns.Add(\cf5 ""SATI\f2\'aa\f0  F\f2\u304?\f0 YATI""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        K.AppendLine("\par")
        K.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  DOSYA1\par")
        K.AppendLine("   \cf1 If\cf3  Trim(R) <> \cf5 """"\cf3  \cf1 Then\cf3  Dt1.Rows.Add(Split(R, vbTab))\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("\par")
        K.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        K.AppendLine("  DataGridView1.DataSource = Dt1\par")
        K.AppendLine("  DataGridView1.Width = \cf1 Me\cf3 .Width - DataGridView1.Left - 50\par")
        K.AppendLine("  DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 50\par")
        K.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        K.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        K.AppendLine("\par")
        K.AppendLine("  DataGridView1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        K.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        K.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SE\f1\'c7\f2\u304?\f0 M""\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        K.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        K.AppendLine("  \cf1 If\cf3  DataGridView1.Rows.Count > 0 \cf1 Then\cf3\par")
        K.AppendLine("   DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1\par")
        K.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        K.AppendLine("\par")
        K.AppendLine("  \cf1 For\cf3  C = 3 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        K.AppendLine("   DataGridView1.Columns(C).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        K.AppendLine("   DataGridView1.Columns(C).DefaultCellStyle.Format = \cf5 ""N2""\cf3\par")
        K.AppendLine("  \cf1 Next\cf3\par")
        K.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        K.AppendLine("\par")
        K.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' Ends the last paragraph and resets color, highlight and font before the closing brace of
        ' the document group.
        K.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        K.AppendLine("}")
        K.AppendLine("")
        ' Assigning to Rtf parses the whole string, so a brace or escape left unbalanced by an
        ' edit makes this assignment throw.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = K.ToString
        ' Zooms the view to 1.8 times its normal size.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        ' Presets the file name on the viewer form's save dialog.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Passes this form's name to the viewer form.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Shows the viewer without blocking, through the default instance of KOD_GÖSTER_RTF, the
        ' same way FATURA_MENU is reached above.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
