''' <summary>
''' Runs an invoice screen built from three grids. DataGridView1 holds the item lines in a
''' DataTable, and the totals code reads its KDV, MİKTARI, FİYATI and TUTARI columns by their
''' positions 3 to 6. DataGridView2 shows the totals, and DataGridView3 shows customer label rows.
''' Load lays out all three grids; after that, each key release or selection change in the item grid
''' runs HESAPLA, which rewrites every line's TUTARI, groups lines by KDV rate, rebuilds the totals
''' grid and spells the grand total in Turkish words through YTLOKU. A right-click menu, rebuilt on
''' each press, moves, inserts, deletes, sorts and copies item rows, then renumbers the row headers.
''' Buttons open the customer and stock cards as modal dialogs, and a third builds a syntax-colored
''' RTF listing for a viewer form.
''' </summary>
Public Class FATURA_MENU


    ''' <summary>
    ''' The grid setup calls below size each grid from Me.Width and Me.Height, so they run after the
    ''' window state has been set to Maximized.
    ''' </summary>
    Private Sub FATURA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Button1.Text = "MÜŞTERİ SEÇİMİ"
        Button2.Text = "STOK EKLE"
        ' DT1_FATURA binds the item table whose columns HESAPLA reads by index, and
        ' DGV2_FATURA_TOPLAM creates the two columns that HESAPLA's Rows.Add calls fill, so both
        ' must run before any recalculation.
        DT1_FATURA()
        DGV2_FATURA_TOPLAM()
        DGV3_MÜŞTERİ()
        ' Selections are cleared last, after every grid has its rows, so no cell appears
        ' highlighted when the form first shows.
        DataGridView1.ClearSelection()
        DataGridView2.ClearSelection()
        DataGridView3.ClearSelection()

    End Sub
    ''' <summary>
    ''' Builds a fresh, empty seven-column DataTable and binds it to DataGridView1. The column order
    ''' is a contract: HESAPLA reads the item columns by index, and the row-move methods copy cell
    ''' values into a new DataRow by position. Calling this again replaces the bound table, so all
    ''' entered lines are dropped.
    ''' </summary>
    Sub DT1_FATURA()
        Dim Dt1 As New DataTable
        Dt1.Columns.Add("MALIN KODU", GetType(String))
        Dt1.Columns.Add("MALIN ADI", GetType(String))
        Dt1.Columns.Add("BİRİM", GetType(String))
        ' KDV, MİKTARI, FİYATI and TUTARI are typed Double, so an empty cell holds DBNull rather
        ' than 0, which is the case HESAPLA tests before it multiplies.
        Dt1.Columns.Add("KDV", GetType(Double))
        Dt1.Columns.Add("MİKTARI", GetType(Double))
        Dt1.Columns.Add("FİYATI", GetType(Double))
        Dt1.Columns.Add("TUTARI", GetType(Double))
        ' The row template height is set before binding so that every row created from the table,
        ' now or after later inserts, gets the 32-pixel minimum height.
        DataGridView1.RowTemplate.MinimumHeight = 32
        DataGridView1.DataSource = Dt1
        ' The grid is stretched to 50 pixels short of the form's right edge, and with Fill mode on
        ' the next line the columns share that width between them.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With AllowUserToAddRows off there is no blank new-row placeholder at the bottom, so
        ' every row that HESAPLA and the row operations loop over is backed by a DataRow in the
        ' table.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns(0).Width = 100
        ' This copy mode makes a copy of selected cells start with the column header text, which
        ' is what KOPYALA puts on the clipboard.
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Row headers show 1-based positions in display order. On the freshly bound empty table
        ' this loop finds no rows, but the same block follows each row operation so the numbers
        ' track the new order.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
        ' Setting FirstDisplayedScrollingRowIndex on an empty grid would give an invalid index of
        ' -1, so the scroll to the last row is guarded by the row count.
        If DataGridView1.Rows.Count > 0 Then DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1

        DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' From column 3 onward, KDV through TUTARI, values are right-aligned and shown with two
        ' decimals through N2; the two name and unit text columns keep the default alignment.
        For C = 3 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns(C).DefaultCellStyle.Format = "N2"
        Next
    End Sub
    ''' <summary>
    ''' Prepares DataGridView2 as an unbound two-column label and value list for the totals. Columns
    ''' are cleared first, so a repeated call does not stack a second TOPLAM and DEĞERİ pair, and
    ''' the grid is sized from the form's remaining width and height.
    ''' </summary>
    Sub DGV2_FATURA_TOPLAM()
        DataGridView2.Columns.Clear()
        DataGridView2.Columns.Add("TOPLAM", "TOPLAM")
        DataGridView2.Columns.Add("DEĞERİ", "DEĞERİ")
        DataGridView2.RowTemplate.MinimumHeight = 32
        DataGridView2.Width = Me.Width - DataGridView2.Left - 50
        ' Unlike the item grid, the totals grid also takes its height from the form, leaving 100
        ' pixels free below it.
        DataGridView2.Height = Me.Height - DataGridView2.Top - 100
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        DataGridView2.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView2.TopLeftHeaderCell.Value = "SIRA"
        DataGridView2.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView2.RowHeadersWidth = 90
        If DataGridView2.Rows.Count > 0 Then DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.Rows.Count - 1
        ' Hiding both kinds of header, matching the background to the form and removing the border
        ' make the grid read as plain label and value text rather than as a table.
        DataGridView2.RowHeadersVisible = False
        DataGridView2.ColumnHeadersVisible = False

        ' These four labels show only until the first recalculation, because HESAPLA clears
        ' DataGridView2 and rebuilds it with a TOPLAM row, one row per KDV rate, GENEL TOPLAM,
        ' YALNIZ and AÇIKLAMA.
        DataGridView2.Rows.Add("TOPLAM")
        DataGridView2.Rows.Add("KDV %18")
        DataGridView2.Rows.Add("GENEL TOPLAM")
        DataGridView2.Rows.Add("YALNIZ")
        DataGridView2.BackgroundColor = Me.BackColor
        DataGridView2.BorderStyle = BorderStyle.None

    End Sub
    ''' <summary>
    ''' Sets up DataGridView3 the same way as the totals grid but with a single column, then fills
    ''' it with four label rows. Header rows and column headers are hidden, so the grid shows only
    ''' those labels against the form's background.
    ''' </summary>
    Sub DGV3_MÜŞTERİ()
        DataGridView3.Columns.Clear()
        DataGridView3.Columns.Add("MÜŞTERİ ", "TOPLAM")
        DataGridView3.RowTemplate.MinimumHeight = 32
        DataGridView3.Width = Me.Width - DataGridView3.Left - 50
        DataGridView3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView3.AllowUserToAddRows = False
        DataGridView3.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        DataGridView3.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView3.TopLeftHeaderCell.Value = "SIRA"
        DataGridView3.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView3.Rows.Count - 1
            DataGridView3.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView3.RowHeadersWidth = 90
        If DataGridView3.Rows.Count > 0 Then DataGridView3.FirstDisplayedScrollingRowIndex = DataGridView3.Rows.Count - 1
        DataGridView3.RowHeadersVisible = False
        DataGridView3.ColumnHeadersVisible = False

        ' The rows are added in a fixed order, so positions 0 to 3 identify them; the two ADRES
        ' rows differ only by position.
        DataGridView3.Rows.Add("SAYIN")
        DataGridView3.Rows.Add("İSİM")
        DataGridView3.Rows.Add("ADRES")
        DataGridView3.Rows.Add("ADRES")
        DataGridView3.BackgroundColor = Me.BackColor
        DataGridView3.BorderStyle = BorderStyle.None
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the customer card returns, so the selection clearing below runs only
    ''' after that dialog is dismissed and leaves no cell highlighted in any grid.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FATURA_MÜŞTERİ_TANITIM_KARTI.ShowDialog()
        DataGridView1.ClearSelection()
        DataGridView2.ClearSelection()
        DataGridView3.ClearSelection()
    End Sub

    ''' <summary>
    ''' Opens the stock card modally, then clears the selections of all three grids the same way as
    ''' the customer button.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FATURA_STOK_TANITIM_KARTI.ShowDialog()
        ' Mono enables the forms that ShowDialog disabled only when the dialog closes, not when it hides itself as the
        ' stock card does (Windows does both): they are enabled here.
        For Each F As Form In Application.OpenForms : F.Enabled = True : Next
        DataGridView1.ClearSelection()
        DataGridView2.ClearSelection()
        DataGridView3.ClearSelection()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Re-runs HESAPLA after every key release in the item grid, reading whatever values the cells
    ''' hold at that moment, so line amounts and the totals grid follow typing without a separate
    ''' command.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyUp
        HESAPLA()
    End Sub

    ''' <summary>
    ''' The menu is rebuilt from scratch on every right-click. Items.Clear discards the previous
    ''' items along with their handlers, so each new item is wired to its method exactly once and a
    ''' click runs that method once. Each AddHandler targets the item just added, found at the last
    ''' index of Items.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SATIR_BAŞA_TAŞI")
            ' The row methods take no parameters; Visual Basic's relaxed delegate conversion lets
            ' such a Sub handle the item's Click event.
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

            ' MousePosition is given in screen coordinates, which is what this Show overload
            ' takes, so the menu opens under the pointer.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Returns the position in DT1.Rows of the DataRow behind the grid's current row, by taking the
    ''' row's DataRowView and asking the table for that row's index. Grid and table positions agree
    ''' only while DefaultView is unsorted; for example, after a descending sort grid row 0 may be
    ''' table row 4. With no current row the lookup fails, and the caller's On Error Resume Next
    ''' handles it.
    ''' </summary>
    Private Function TABLO_SATIR_NO() As Integer
        Dim DT1 As DataTable = DataGridView1.DataSource
        Return DT1.Rows.IndexOf(DirectCast(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
    End Function

    ''' <summary>
    ''' Rewrites only the row header numbers and header width of DataGridView1 and leaves the data
    ''' untouched; On Error Resume Next lets each line go on past a failure in the one before.
    ''' </summary>
    Sub SATIR_NUMARALARINI_GÜNCELLE()
        On Error Resume Next
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    ''' <summary>
    ''' Moves the current line to the top by inserting a copy at table index 0 and then deleting the
    ''' original. Cells are read in grid column order into an ArrayList that becomes the new row's
    ''' ItemArray, so grid columns must stay in the same order as the table columns.
    ''' </summary>
    Sub SATIR_BAŞA_TAŞI()
        On Error Resume Next
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' The current row's DT1.Rows index is looked up through its bound row, since the grid
        ' position differs from it once DefaultView is sorted.
        Dim R1 As Integer = TABLO_SATIR_NO()
        Dim A1 As New ArrayList
        ' These are the current row's own cells, read in column order including TUTARI, so the
        ' copy also carries the computed amount.
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim RV1 As DataRow = DT1.NewRow
        RV1.ItemArray = A1.ToArray
        ' Inserting at 0 shifts every existing row down by one, so the original then sits at R1 +
        ' 1; with R1 = 3 the copy goes to index 0 and index 4 is removed.
        DT1.Rows.InsertAt(RV1, 0)
        DT1.Rows.RemoveAt(R1 + 1)
        ' The current cell moves to the first grid row, where the moved line appears while the
        ' view is unsorted.
        DataGridView1.CurrentCell = DataGridView1(0, 0)
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Moves the current line up one place by swapping each cell's value with the row above rather
    ''' than moving DataRows, so the table keeps its row objects and only their contents trade
    ''' places. R0 is clamped at 0, so on the top row R0 equals R1 and the swap leaves the row as it
    ''' was.
    ''' </summary>
    Sub SATIR_YUKARI_TAŞI()
        On Error Resume Next
        Dim TEMP As Object = Nothing
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For C = 0 To DataGridView1.Columns.Count - 1
            ' Values pass through TEMP, an Object, so empty cells are carried over as they are.
            TEMP = DataGridView1.Item(C, R0).Value
            DataGridView1.Item(C, R0).Value = DataGridView1.Item(C, R1).Value
            DataGridView1.Item(C, R1).Value = TEMP
        Next
        ' Making the row above current lets repeated clicks keep moving the same line: starting
        ' from index 3, clicks take it to 2, then 1, then 0, after which it stays.
        DataGridView1.CurrentCell = DataGridView1.Item(0, R0)
    End Sub
    ''' <summary>
    ''' Mirrors the upward move: values are swapped with the row below, R2 is clamped at the last
    ''' index so the bottom row swaps with itself, and the current cell follows the line down to R2.
    ''' </summary>
    Sub SATIR_AŞAĞI_TAŞI()
        On Error Resume Next
        Dim TEMP As Object = Nothing
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For C = 0 To DataGridView1.Columns.Count - 1
            TEMP = DataGridView1.Item(C, R2).Value
            DataGridView1.Item(C, R2).Value = DataGridView1.Item(C, R1).Value
            DataGridView1.Item(C, R1).Value = TEMP
        Next
        DataGridView1.CurrentCell = DataGridView1.Item(0, R2)
    End Sub
    ''' <summary>
    ''' Moves the current line to the end by appending a copy of its values and removing the
    ''' original. Appending does not shift earlier rows, so the original is still at R1. With 5 rows
    ''' and R1 = 1, the copy becomes index 5, index 1 is removed, and the line ends up last at index
    ''' 4.
    ''' </summary>
    Sub SATIR_SONA_TAŞI()
        On Error Resume Next
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As Integer = TABLO_SATIR_NO()
        Dim A1 As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim RV1 As DataRow = DT1.NewRow
        RV1.ItemArray = A1.ToArray
        DT1.Rows.Add(A1.ToArray)
        DT1.Rows.RemoveAt(R1)
        ' The current cell goes to the last grid row, where the appended line appears while the
        ' view is unsorted.
        DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)

        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Copies the selected cells as plain text, with the header text that ClipboardCopyMode adds.
    ''' GetClipboardContent returns Nothing when no cells are selected, and the check avoids calling
    ''' GetText on it. Passing False to SetDataObject means the data is not kept on the clipboard
    ''' after the program exits.
    ''' </summary>
    Sub KOPYALA()
        If DataGridView1.GetClipboardContent IsNot Nothing Then Clipboard.SetDataObject(DataGridView1.GetClipboardContent.GetText, False)
    End Sub
    ''' <summary>
    ''' Sorts the item grid descending on the current cell's column by setting the table's
    ''' DefaultView.Sort. Only the view order changes; DT1.Rows keeps its order, which is why the
    ''' delete and move-to-end operations map grid rows back to table rows. The method returns early
    ''' when no cell is current, since the column comes from that cell.
    ''' </summary>
    Sub AZALAN_SIRALA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        ' The sort expression is the column name followed by DESC; a cell in the quantity column
        ' gives MİKTARI DESC. Assigning Sort replaces any earlier sort rather than adding a second
        ' key.
        DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & " DESC"
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' After sorting, the headers are renumbered so they count 1, 2, 3 in the new display order
        ' rather than showing the numbers the rows had before.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90

    End Sub
    ''' <summary>
    ''' Works like the descending sort but with ASC, on the column of the current cell, and
    ''' renumbers the row headers in the new display order.
    ''' </summary>
    Sub ARTAN_SIRALAMA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & " ASC"
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    ''' <summary>
    ''' Deletes the current line from the table by its DT1.Rows index, found through TABLO_SATIR_NO
    ''' so that the intended row is removed even while the view is sorted. If there is no current
    ''' row, the lookup fails and the removal statement is skipped; the remaining rows are
    ''' renumbered either way.
    ''' </summary>
    Sub SATIR_SİL()
        On Error Resume Next
        Dim DT1 As DataTable = DataGridView1.DataSource
        DT1.Rows.RemoveAt(TABLO_SATIR_NO())
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    ''' <summary>
    ''' Empties the table in one step. No rows remain to renumber, and the totals grid is not
    ''' touched here; it is rebuilt the next time HESAPLA runs.
    ''' </summary>
    Sub SATIRLARI_SİL()
        On Error Resume Next
        Dim DT1 As DataTable = DataGridView1.DataSource
        DT1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Inserts an empty DataRow, with every column DBNull because the table defines no defaults, at
    ''' the table index equal to the current grid row's index, so it lands above the current line
    ''' while the view is unsorted. HESAPLA leaves its TUTARI empty because MİKTARI and FİYATI are
    ''' DBNull.
    ''' </summary>
    Sub SATIR_ÖNE_EKLE()
        On Error Resume Next
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index)
        ' CurrentRow.Index is read again after the insert and stepped back by one, clamped at 0,
        ' to choose the row that becomes current.
        DataGridView1.CurrentCell = DataGridView1(0, Math.Max(DataGridView1.CurrentRow.Index - 1, 0))
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub
    ''' <summary>
    ''' Inserts an empty row just below the current one. The insert index is capped at Rows.Count,
    ''' one past the last index, which InsertAt accepts as an append: with 5 rows and the last one
    ''' current, 4 + 1 = 5 appends the row.
    ''' </summary>
    Sub SATIR_ALTA_EKLE()
        On Error Resume Next
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow

        DT1.Rows.InsertAt(R1, Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count))
        ' The new current row is capped at the last valid index, so the cell lookup stays in range
        ' when the current row is already the last.
        DataGridView1.CurrentCell = DataGridView1(0,
        Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1))
        'REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90

    End Sub



    ''' <summary>
    ''' Runs HESAPLA whenever the selection moves, including the moves caused when the row
    ''' operations set CurrentCell, so totals are refreshed after those operations as well as after
    ''' the user moves the selection.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged


        On Error Resume Next
        HESAPLA()
    End Sub
    ''' <summary>
    ''' Recomputes every line and rebuilds the totals grid. First each TUTARI becomes MİKTARI ×
    ''' FİYATI and the distinct KDV values are collected. Then the net total, one VAT amount per
    ''' rate, the grand total, the total in words and the kept AÇIKLAMA text are added as new rows.
    ''' Example: 18% lines with TUTARI 100 and 50 and an 8% line with 200 give TOPLAM 350, TOPLAM
    ''' (%8) 16, TOPLAM (%18) 27 and GENEL TOPLAM 393.
    ''' </summary>
    Sub HESAPLA()
        On Error Resume Next
        Dim KDV As New ArrayList
        For Each R As DataGridViewRow In Me.DataGridView1.Rows
            ' ArrayList.Contains compares with Equals, so equal rates on several lines give a
            ' single entry and each distinct value in column 3 is listed once.
            If KDV.Contains(R.Cells(3).Value) = False Then KDV.Add(R.Cells(3).Value)
            ' A line with an empty quantity or price gets an empty TUTARI rather than 0, so it
            ' shows blank instead of attempting arithmetic on DBNull.
            If IsDBNull(R.Cells(4).Value) OrElse IsDBNull(R.Cells(5).Value) Then
                R.Cells(6).Value = DBNull.Value
            Else
                ' Both operands are Object values bound at run time, so the two Doubles are
                ' multiplied then: 3 × 12.5 gives 37.5, written back into the bound table's TUTARI
                ' column.
                R.Cells(6).Value = R.Cells(4).Value * R.Cells(5).Value
            End If
        Next

        ' Sorting puts the rates in ascending order, so the per-rate rows below come out from
        ' lowest to highest, for example %8 before %18.
        KDV.Sort()

        Dim TOPLAM_KDVSİZ As Double = 0, TOPLAM_GENEL As Double = 0
        For Each R As DataGridViewRow In Me.DataGridView1.Rows
            ' A line whose TUTARI is DBNull makes this addition fail; On Error Resume Next skips
            ' the statement, so that line adds nothing to the net total.
            TOPLAM_KDVSİZ += R.Cells(6).Value
        Next
        ' The AÇIKLAMA value typed into the totals grid is read before the grid is cleared and
        ' written back as the last row, so a note the user entered survives each recalculation.
        ' With no such row, it starts as an empty string.
        Dim AÇIKLAMA As Object = ""
        For Each R As DataGridViewRow In Me.DataGridView2.Rows
            ' Equals is called on the literal, so a label cell holding Nothing or DBNull simply
            ' compares false instead of raising an error.
            If "AÇIKLAMA".Equals(R.Cells(0).Value) Then AÇIKLAMA = R.Cells(1).Value
        Next
        Me.DataGridView2.Rows.Clear()
        Me.DataGridView2.Rows.Add("TOPLAM", TOPLAM_KDVSİZ)
        ' TOPLAM_GENEL starts from the net total, and each rate's VAT amount is added to it in the
        ' loop below.
        TOPLAM_GENEL += TOPLAM_KDVSİZ

        Dim TOPLAM_KDV As Double = 0
        ' Each rate comes out of the ArrayList converted to String; the run-time comparison with
        ' column 3 and the arithmetic below turn it back into a number.
        For Each K As String In KDV
            TOPLAM_KDV = 0
            For Each R As DataGridViewRow In Me.DataGridView1.Rows
                If R.Cells(3).Value = K Then
                    ' Only lines whose rate equals K add to that rate's base; a line with an empty
                    ' TUTARI fails here and is skipped, as in the net total.
                    TOPLAM_KDV += R.Cells(6).Value
                End If
            Next
            ' The row's value is the VAT amount for that rate, base × rate / 100, so a base of 150
            ' at 18 gives 27. The label embeds the rate text, so a rate of 8 reads TOPLAM (%8).
            Me.DataGridView2.Rows.Add("TOPLAM" & " (%" & K & ")", TOPLAM_KDV * K / 100)
            TOPLAM_GENEL += TOPLAM_KDV * K / 100
        Next
        ' GENEL TOPLAM is the net total plus the VAT of every rate: 350 + 16 + 27 = 393.
        Me.DataGridView2.Rows.Add("GENEL TOPLAM", TOPLAM_GENEL)
        ' N2 formats only numeric cells, so the money rows show two decimals while the strings in
        ' the YALNIZ and AÇIKLAMA rows show as they are.
        DataGridView2.Columns(1).DefaultCellStyle.Format = "N2"
        DataGridView2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' With GENEL TOPLAM 393 this row reads üçyüzdoksanüç TL, assembled by YTLOKU from the
        ' hundreds, tens and ones words.
        Me.DataGridView2.Rows.Add("YALNIZ", YTLOKU(TOPLAM_GENEL))
        Me.DataGridView2.Rows.Add("AÇIKLAMA", AÇIKLAMA)
        ' Turning Fill off before AutoResizeColumns lets each column take its content width once,
        ' rather than being stretched across the grid.
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView2.AutoResizeColumns()


    End Sub
    ''' <summary>
    ''' Spells an amount in Turkish words for lira and kuruş. The whole part is split into twelve
    ''' decimal digits, hundreds of billions down to units, by repeated Fix division; each
    ''' three-digit group is read from the hundreds, tens and ones tables followed by milyar, milyon
    ''' or bin. The two-digit kuruş part uses the tens and ones tables. Example: 1234.56 gives bin
    ''' ikiyüzotuzdört TL ellialtı kuruş.
    ''' </summary>
    Function YTLOKU(R1)
        On Error Resume Next
        ' Amounts of 10^12 or more return a fixed message, since the digit split below covers only
        ' twelve digits, up to hundreds of billions.
        If R1 >= 10 ^ 12 Then YTLOKU = "ÖZÜR DİLERİM BUNU OKUYAMAM!" : Exit Function
        Dim OKUNAN As String = ""
        ' Index 0 of each word table is the empty string, so a zero digit adds nothing to the
        ' words.
        Dim BIRLER() As String = {"", "bir", "iki", "üç", "dört", "beş", "altı", "yedi", "sekiz", "dokuz"}
        Dim ONLAR() As String = {"", "on", "yirmi", "otuz", "kırk", "elli", "altmış", "yetmiş", "seksen", "doksan"}
        Dim YUZLER() As String = {"", "yüz", "ikiyüz", "üçyüz", "dörtyüz", "beşyüz", "altıyüz", "yediyüz", "sekizyüz", "dokuzyüz", "bin"}
        ' Each scale word carries its own trailing space, which separates it from the group that
        ' follows.
        Dim milyartext = "milyar " : Dim milyontext = "milyon " : Dim bintext = "bin "
        ' D2 is the whole part, truncated toward zero by Fix, and D1 − D2 is the fraction; for
        ' 1234.56, D2 = 1234.
        Dim D1 = R1
        Dim D2 = Fix(D1)
        ' Storing the fraction × 100 in an Int16 rounds it to a whole number, so 1234.56, whose
        ' fraction is slightly under 0.56 in floating point, still gives 56.
        Dim KURUS As Int16 = (D1 - D2) * 100
        ' Rounding can reach 100: 5.999 gives 99.9, stored as 100, so the kuruş drops to 0 and the
        ' whole part rises to 6.
        If KURUS >= 100 Then KURUS -= 100 : D2 = D2 + 1
        Dim SAYI = CDbl(D2)
        ' Each statement takes one decimal digit by dividing by its power of ten and truncating
        ' with Fix, then subtracts it from kalan. For 1234, bin = 1, yuz = 2, ONN = 3 and bir = 4,
        ' and every higher digit is 0.
        Dim YMILYAR = Fix(SAYI / 10 ^ 11) : Dim kalan = SAYI - YMILYAR * 10 ^ 11
        Dim ONMILYAR = Fix(kalan / 10 ^ 10) : kalan = kalan - ONMILYAR * 10 ^ 10
        Dim milyar = Fix(kalan / 10 ^ 9) : kalan = kalan - milyar * 10 ^ 9
        Dim ymilyon = Fix(kalan / 10 ^ 8) : kalan = kalan - ymilyon * 10 ^ 8
        Dim onmilyon = Fix(kalan / 10 ^ 7) : kalan = kalan - onmilyon * 10 ^ 7
        Dim milyon = Fix(kalan / 10 ^ 6) : kalan = kalan - milyon * 10 ^ 6
        Dim yuzbin = Fix(kalan / 10 ^ 5) : kalan = kalan - yuzbin * 10 ^ 5
        Dim onbin = Fix(kalan / 10 ^ 4) : kalan = kalan - onbin * 10 ^ 4
        Dim bin = Fix(kalan / 10 ^ 3) : kalan = kalan - bin * 10 ^ 3
        Dim yuz = Fix(kalan / 10 ^ 2) : kalan = kalan - yuz * 10 ^ 2
        Dim ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1
        Dim bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0

        If YMILYAR > 0 Then OKUNAN += OKUNAN & YUZLER(YMILYAR)
        If ONMILYAR > 0 Then OKUNAN = OKUNAN & ONLAR(ONMILYAR)
        If milyar > 0 Then OKUNAN = OKUNAN & BIRLER(milyar)
        ' The scale word is added once for the whole group whenever any of its three digits is
        ' non-zero; 20,000,000 reads yirmi followed by milyon.
        If YMILYAR > 0 Or ONMILYAR > 0 Or milyar > 0 Then OKUNAN = OKUNAN & milyartext
        ' The millions group is written the same way, with its words run together without spaces:
        ' 345,000,000 reads üçyüz, kırk, beş, then milyon.
        If ymilyon > 0 Then OKUNAN = OKUNAN & YUZLER(ymilyon)
        If onmilyon > 0 Then OKUNAN = OKUNAN & ONLAR(onmilyon)
        If milyon > 0 Then OKUNAN = OKUNAN & BIRLER(milyon)
        If ymilyon > 0 Or onmilyon > 0 Or milyon > 0 Then OKUNAN = OKUNAN & milyontext
        If yuzbin > 0 Then OKUNAN = OKUNAN & YUZLER(yuzbin)
        If onbin > 0 Then OKUNAN = OKUNAN & ONLAR(onbin)
        ' When the thousands group has a hundreds or tens digit, its ones digit is read together
        ' with it before bin, so 25,000 gives yirmi, beş, bin.
        If yuzbin > 0 Or onbin > 0 Then OKUNAN = OKUNAN & BIRLER(bin) & bintext & " "
        ' A thousands group with only a ones digit above 1 reads that digit followed by bin, so
        ' 3000 gives üç, then bin.
        If bin > 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN & BIRLER(bin) & bintext & " "
        ' A lone 1 in the thousands place is read as bin alone, without bir, so 1000 reads bin.
        If bin = 1 And yuzbin < 1 And onbin < 1 Then OKUNAN = OKUNAN & bintext

        ' The last three digits are read straight from the tables, with no scale word, and TL is
        ' appended; zero digits add nothing, so an amount of 0 yields just TL.
        Dim textytl = OKUNAN & YUZLER(yuz) & ONLAR(ONN) & BIRLER(bir) & " TL "
        Dim textkurus = ""
        kalan = KURUS
        ' Kuruş words are added only when the rounded fraction is non-zero, so whole amounts end
        ' at TL.
        If kalan <> 0 Then
            ' The kuruş value is split into tens and ones in the same way as the lira digits,
            ' reusing ONN, bir and kalan: 56 gives ONN = 5 and bir = 6.
            ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1
            bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0
            textkurus = ONLAR(ONN) & BIRLER(bir) & " kuruş"
        End If
        ' Assigning to the function name sets the return value; on the normal path it is the lira
        ' text ending in TL and a space, followed by the kuruş text when there is any.
        YTLOKU = textytl & textkurus
    End Function

    ''' <summary>
    ''' After a key is released in the totals grid, for example while typing the AÇIKLAMA value, the
    ''' columns are resized to their content and the grid is repainted so longer text shows at once.
    ''' </summary>
    Private Sub DataGridView2_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView2.KeyUp
        DataGridView2.AutoResizeColumns()
        DataGridView2.Refresh()
    End Sub

    ''' <summary>
    ''' Assembles an RTF document line by line in a StringBuilder and shows it in the KOD_GÖSTER_RTF
    ''' form. The document has a header with font and color tables, followed by Visual Basic source
    ''' text for a class named FATURA_MENU. In that text, \cf switches choose colors, \par ends
    ''' lines, and doubled quotes in the literals become single quote characters. The content is
    ''' fixed; nothing is read from the grids.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Sb As New System.Text.StringBuilder
        ' The header opens the RTF group, sets the ANSI code page and default language, and lists
        ' four fonts; \f0 to \f2 are Consolas entries with different character sets that the body
        ' switches between, and \f3 is used only on the closing line.
        Sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Color table entries are numbered from 1 after the empty first entry: 1 is blue for
        ' keywords, 2 white for the highlight background, 3 black for plain text, 4 teal for type
        ' names, 5 dark red for string literals and 6 green for REM lines.
        Sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")


        Sb.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 FATURA_MENU\cf3\par")
        Sb.AppendLine("\par")

        Sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  FATURA_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        Sb.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        Sb.AppendLine("  Button1.Text = \cf5 ""M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0  SE\f1\'c7\f2\u304?\f0 M\f2\u304?\f0 ""\cf3\par")
        Sb.AppendLine("  Button2.Text = \cf5 ""STOK EKLE""\cf3\par")
        Sb.AppendLine("  DT1_FATURA()\par")
        Sb.AppendLine("  DGV2_FATURA_TOPLAM()\par")
        Sb.AppendLine("  DGV3_M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 ()\par")
        Sb.AppendLine("  DataGridView1.ClearSelection()\par")
        Sb.AppendLine("  DataGridView2.ClearSelection()\par")
        Sb.AppendLine("  DataGridView3.ClearSelection()\par")
        ' Each method's text ends with an End Sub line followed by an empty \par line, which
        ' separates the methods in the rendered listing.
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  DT1_FATURA()\par")
        Sb.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        Sb.AppendLine("  Dt1.Columns.Add(\cf5 ""MALIN KODU""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        Sb.AppendLine("  Dt1.Columns.Add(\cf5 ""MALIN ADI""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        Sb.AppendLine("  Dt1.Columns.Add(\cf5 ""B\f2\u304?\f0 R\f2\u304?\f0 M""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        Sb.AppendLine("  Dt1.Columns.Add(\cf5 ""KDV""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        Sb.AppendLine("  Dt1.Columns.Add(\cf5 ""M\f2\u304?\f0 KTARI""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        Sb.AppendLine("  Dt1.Columns.Add(\cf5 ""F\f2\u304?\f0 YATI""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        Sb.AppendLine("  Dt1.Columns.Add(\cf5 ""TUTARI""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        Sb.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        Sb.AppendLine("  DataGridView1.DataSource = Dt1\par")
        Sb.AppendLine("  DataGridView1.Width = \cf1 Me\cf3 .Width - DataGridView1.Left - 50\par")
        Sb.AppendLine("  \cf6 REM DataGridView1.Height = Me.Height - DataGridView1.Top - 50\cf3\par")
        Sb.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        Sb.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        Sb.AppendLine("  DataGridView1.Columns(0).Width = 100\par")
        Sb.AppendLine("  DataGridView1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine("  \cf1 If\cf3  DataGridView1.Rows.Count > 0 \cf1 Then\cf3\par")
        Sb.AppendLine("   DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("  DataGridView1.Columns(0).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  C = 3 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Columns(C).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("   DataGridView1.Columns(C).DefaultCellStyle.Format = \cf5 ""N2""\cf3\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  DGV2_FATURA_TOPLAM()\par")
        Sb.AppendLine("  DataGridView2.Columns.Clear()\par")
        Sb.AppendLine("  DataGridView2.Columns.Add(\cf5 ""TOPLAM""\cf3 , \cf5 ""TOPLAM""\cf3 )\par")
        Sb.AppendLine("  DataGridView2.Columns.Add(\cf5 ""DE\f2\u286?\f0 ER\f2\u304?\f0 ""\cf3 , \cf5 ""DE\f2\u286?\f0 ER\f2\u304?\f0 ""\cf3 )\par")
        Sb.AppendLine("  DataGridView2.RowTemplate.MinimumHeight = 32\par")
        Sb.AppendLine("  DataGridView2.Width = \cf1 Me\cf3 .Width - DataGridView2.Left - 50\par")
        Sb.AppendLine("  DataGridView2.Height = \cf1 Me\cf3 .Height - DataGridView2.Top - 100\par")
        Sb.AppendLine("  DataGridView2.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        Sb.AppendLine("  DataGridView2.AllowUserToAddRows = \cf1 False\cf3\par")
        Sb.AppendLine("  \cf6 REM DataGridView2.Columns(0).Width = 100\cf3\par")
        Sb.AppendLine("  DataGridView2.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("  DataGridView2.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView2.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView2.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView2.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView2.RowHeadersWidth = 90\par")
        Sb.AppendLine("  \cf1 If\cf3  DataGridView2.Rows.Count > 0 \cf1 Then\cf3\par")
        Sb.AppendLine("   DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.Rows.Count - 1\par")
        Sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        Sb.AppendLine("  DataGridView2.RowHeadersVisible = \cf1 False\cf3\par")
        Sb.AppendLine("  DataGridView2.ColumnHeadersVisible = \cf1 False\cf3\par")
        Sb.AppendLine("  DataGridView2.Rows.Add(\cf5 ""TOPLAM""\cf3 )\par")
        Sb.AppendLine("  DataGridView2.Rows.Add(\cf5 ""KDV %18""\cf3 )\par")
        Sb.AppendLine("  DataGridView2.Rows.Add(\cf5 ""GENEL TOPLAM""\cf3 )\par")
        Sb.AppendLine("  DataGridView2.Rows.Add(\cf5 ""YALNIZ""\cf3 )\par")
        Sb.AppendLine("  DataGridView2.BackgroundColor = \cf1 Me\cf3 .BackColor\par")
        Sb.AppendLine("  DataGridView2.BorderStyle = \cf4 BorderStyle\cf3 .None\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  DGV3_M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 ()\par")
        Sb.AppendLine("  DataGridView3.Columns.Clear()\par")
        Sb.AppendLine("  DataGridView3.Columns.Add(\cf5 ""M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0  ""\cf3 , \cf5 ""TOPLAM""\cf3 )\par")
        Sb.AppendLine("  DataGridView3.RowTemplate.MinimumHeight = 32\par")
        Sb.AppendLine("  DataGridView3.Width = \cf1 Me\cf3 .Width - DataGridView3.Left - 50\par")
        Sb.AppendLine("  \cf6 REM DataGridView3.Height = Me.Height - DataGridView3.Top - 200\cf3\par")
        Sb.AppendLine("  DataGridView3.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        Sb.AppendLine("  DataGridView3.AllowUserToAddRows = \cf1 False\cf3\par")
        Sb.AppendLine("  \cf6 REM DataGridView3.Columns(0).Width = 100\cf3\par")
        Sb.AppendLine("  DataGridView3.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("  DataGridView3.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView3.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView3.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView3.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView3.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView3.RowHeadersWidth = 90\par")
        Sb.AppendLine("  \cf1 If\cf3  DataGridView3.Rows.Count > 0 \cf1 Then\cf3\par")
        Sb.AppendLine("   DataGridView3.FirstDisplayedScrollingRowIndex = DataGridView3.Rows.Count - 1\par")
        Sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        Sb.AppendLine("  DataGridView3.RowHeadersVisible = \cf1 False\cf3\par")
        Sb.AppendLine("  DataGridView3.ColumnHeadersVisible = \cf1 False\cf3\par")
        Sb.AppendLine("  DataGridView3.Rows.Add(\cf5 ""SAYIN""\cf3 )\par")
        Sb.AppendLine("  DataGridView3.Rows.Add(\cf5 ""\f2\u304?\f0 S\f2\u304?\f0 M""\cf3 )\par")
        Sb.AppendLine("  DataGridView3.Rows.Add(\cf5 ""ADRES""\cf3 )\par")
        Sb.AppendLine("  DataGridView3.Rows.Add(\cf5 ""ADRES""\cf3 )\par")
        Sb.AppendLine("  DataGridView3.BackgroundColor = \cf1 Me\cf3 .BackColor\par")
        Sb.AppendLine("  DataGridView3.BorderStyle = \cf4 BorderStyle\cf3 .None\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        Sb.AppendLine("  \cf4 FATURA_M\f1\'dc\f2\'aa\f0 TER\f2\u304?\f0 _TANITIM_KARTI\cf3 .ShowDialog()\par")
        Sb.AppendLine("  DataGridView1.ClearSelection()\par")
        Sb.AppendLine("  DataGridView2.ClearSelection()\par")
        Sb.AppendLine("  DataGridView3.ClearSelection()\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        Sb.AppendLine("  \cf4 FATURA_STOK_TANITIM_KARTI\cf3 .ShowDialog()\par")
        Sb.AppendLine("  DataGridView1.ClearSelection()\par")
        Sb.AppendLine("  DataGridView2.ClearSelection()\par")
        Sb.AppendLine("  DataGridView3.ClearSelection()\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CellContentClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CellContentClick\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_KeyUp(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.KeyUp\par")
        Sb.AppendLine("  HESAPLA()\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.MouseDown\par")
        Sb.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_YUKARI_TA\f2\'aa\f0 I""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_YUKARI_TA\f2\'aa\f0 I\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_SONA_TA\f2\'aa\f0 I""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_SONA_TA\f2\'aa\f0 I\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_\f1\'d6\f0 NE_EKLE""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_\f1\'d6\f0 NE_EKLE\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR_ALTA_EKLE""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_ALTA_EKLE\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR S\f2\u304?\f0 L""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_S\f2\u304?\f0 L\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIRLARI S\f2\u304?\f0 L""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIRLARI_S\f2\u304?\f0 L\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR NUMARALARINI G\f1\'dc\f0 NCELLE""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_NUMARALARINI_G\f1\'dc\f0 NCELLE\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""ARTAN SIRALAMA""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  ARTAN_SIRALAMA\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""AZALAN SIRALA""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  AZALAN_SIRALA\par")
        Sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""KOPYALA""\cf3 )\par")
        Sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  KOPYALA\par")
        Sb.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        Sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIR_NUMARALARINI_G\f1\'dc\f0 NCELLE()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIR_BA\f2\'aa\f0 A_TA\f2\'aa\f0 I()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        Sb.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        Sb.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells\par")
        Sb.AppendLine("   A1.Add(C.Value)\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  RV1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        Sb.AppendLine("  RV1.ItemArray = A1.ToArray\par")
        Sb.AppendLine("  DT1.Rows.InsertAt(RV1, 0)\par")
        Sb.AppendLine("  DT1.Rows.RemoveAt(R1 + 1)\par")
        Sb.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, 0)\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIR_YUKARI_TA\f2\'aa\f0 I()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R0 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0)\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R2 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)\par")
        Sb.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        Sb.AppendLine("   TEMP = DataGridView1(C, R0).Value\par")
        Sb.AppendLine("   DataGridView1(C, R0).Value = DataGridView1(C, R1).Value\par")
        Sb.AppendLine("   DataGridView1(C, R1).Value = TEMP\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, R0)\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIR_A\f2\'aa\f0 A\f2\u286?\f0 I_TA\f2\'aa\f0 I()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R0 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0)\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R2 \cf1 As\cf3  \cf1 Integer\cf3  = \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)\par")
        Sb.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        Sb.AppendLine("   TEMP = DataGridView1(C, R2).Value\par")
        Sb.AppendLine("   DataGridView1(C, R2).Value = DataGridView1(C, R1).Value\par")
        Sb.AppendLine("   DataGridView1(C, R1).Value = TEMP\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, R2)\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIR_SONA_TA\f2\'aa\f0 I()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        Sb.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        Sb.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells\par")
        Sb.AppendLine("   A1.Add(C.Value)\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  RV1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        Sb.AppendLine("  RV1.ItemArray = A1.ToArray\par")
        Sb.AppendLine("  DT1.Rows.Add(A1.ToArray)\par")
        Sb.AppendLine("  DT1.Rows.RemoveAt(R1)\par")
        Sb.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  KOPYALA()\par")
        Sb.AppendLine("  \cf4 Clipboard\cf3 .SetDataObject(DataGridView1.GetClipboardContent.GetText, \cf1 False\cf3 )\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  AZALAN_SIRALA()\par")
        Sb.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        Sb.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & \cf5 "" DESC""\cf3\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  ARTAN_SIRALAMA()\par")
        Sb.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        Sb.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & \cf5 "" ASC""\cf3\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIR_S\f2\u304?\f0 L()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        Sb.AppendLine("  DT1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIRLARI_S\f2\u304?\f0 L()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        Sb.AppendLine("  DT1.Rows.Clear()\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIR_\f1\'d6\f0 NE_EKLE()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        Sb.AppendLine("  DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index)\par")
        Sb.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0))\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  SATIR_ALTA_EKLE()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        Sb.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        Sb.AppendLine("  DT1.Rows.InsertAt(R1, \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count))\par")
        Sb.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, _\par")
        Sb.AppendLine("           \cf4 Math\cf3 .Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1))\par")
        Sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        Sb.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        Sb.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_SelectionChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.SelectionChanged\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  HESAPLA()\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Sub\cf3  HESAPLA()\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  KDV \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        Sb.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  \cf1 Me\cf3 .DataGridView1.Rows\par")
        Sb.AppendLine("   \cf1 If\cf3  KDV.Contains(R.Cells(3).Value) = \cf1 False\cf3  \cf1 Then\cf3  KDV.Add(R.Cells(3).Value)\par")
        Sb.AppendLine("   R.Cells(6).Value = R.Cells(4).Value * R.Cells(5).Value\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("  KDV.Sort()\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("  \cf1 Dim\cf3  TOPLAM_KDVS\f2\u304?\f0 Z \cf1 As\cf3  \cf1 Double\cf3  = 0, TOPLAM_GENEL \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        Sb.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  \cf1 Me\cf3 .DataGridView1.Rows\par")
        Sb.AppendLine("   TOPLAM_KDVS\f2\u304?\f0 Z += R.Cells(6).Value\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Me\cf3 .DataGridView2.Rows.Clear()\par")
        Sb.AppendLine("  \cf1 Me\cf3 .DataGridView2.Rows.Add(\cf5 ""TOPLAM""\cf3 , TOPLAM_KDVS\f2\u304?\f0 Z)\par")
        Sb.AppendLine("  TOPLAM_GENEL += TOPLAM_KDVS\f2\u304?\f0 Z\par")
        Sb.AppendLine("\par")
        Sb.AppendLine("  \cf1 Dim\cf3  TOPLAM_KDV \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        Sb.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  K \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  KDV\par")
        Sb.AppendLine("   TOPLAM_KDV = 0\par")
        Sb.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  \cf1 Me\cf3 .DataGridView1.Rows\par")
        Sb.AppendLine("    \cf1 If\cf3  R.Cells(3).Value = K \cf1 Then\cf3\par")
        Sb.AppendLine("     TOPLAM_KDV += R.Cells(6).Value\par")
        Sb.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        Sb.AppendLine("   \cf1 Next\cf3\par")
        Sb.AppendLine("   \cf1 Me\cf3 .DataGridView2.Rows.Add(\cf5 ""TOPLAM""\cf3  & \cf5 "" (%""\cf3  & K & \cf5 "")""\cf3 , TOPLAM_KDV * K / 100)\par")
        Sb.AppendLine("   TOPLAM_GENEL += TOPLAM_KDV * K / 100\par")
        Sb.AppendLine("  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 Me\cf3 .DataGridView2.Rows.Add(\cf5 ""GENEL TOPLAM""\cf3 , TOPLAM_GENEL)\par")
        Sb.AppendLine("  DataGridView2.Columns(1).DefaultCellStyle.Format = \cf5 ""N2""\cf3\par")
        Sb.AppendLine("  DataGridView2.Columns(1).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        Sb.AppendLine("  \cf1 Me\cf3 .DataGridView2.Rows.Add(\cf5 ""YALNIZ""\cf3 , YTLOKU(TOPLAM_GENEL))\par")
        Sb.AppendLine("  \cf1 Me\cf3 .DataGridView2.Rows.Add(\cf5 ""A\f1\'c7\f0 IKLAMA""\cf3 , \cf5 """"\cf3 )\par")
        Sb.AppendLine("  DataGridView2.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .None\par")
        Sb.AppendLine("  DataGridView2.AutoResizeColumns()\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Function\cf3  YTLOKU(\cf1 ByVal\cf3  R1)\par")
        Sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        Sb.AppendLine("  \cf1 If\cf3  R1 >= 10 ^ 12 \cf1 Then\cf3  YTLOKU = \cf5 ""\f1\'d6\f0 Z\f1\'dc\f0 R D\f2\u304?\f0 LER\f2\u304?\f0 M BUNU OKUYAMAM!""\cf3  : \cf1 Exit Function\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  OKUNAN \cf1 As\cf3  \cf1 String\cf3  = \cf5 """"\cf3\par")
        ' Braces are RTF group characters, so the braces of the array literals are written escaped
        ' as \{ and \} to appear as text instead of opening groups.
        Sb.AppendLine("  \cf1 Dim\cf3  BIRLER() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 """"\cf3 , \cf5 ""bir""\cf3 , \cf5 ""iki""\cf3 , \cf5 ""\f1\'fc\'e7\f0 ""\cf3 , \cf5 ""d\f1\'f6\f0 rt""\cf3 , \cf5 ""be\f2\'ba\f0 ""\cf3 , \cf5 ""alt\f2\u305?\f0 ""\cf3 , \cf5 ""yedi""\cf3 , \cf5 ""sekiz""\cf3 , \cf5 ""dokuz""\cf3\}\par")
        Sb.AppendLine("  \cf1 Dim\cf3  ONLAR() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 """"\cf3 , \cf5 ""on""\cf3 , \cf5 ""yirmi""\cf3 , \cf5 ""otuz""\cf3 , \cf5 ""k\f2\u305?\f0 rk""\cf3 , \cf5 ""elli""\cf3 , \cf5 ""altm\f2\u305?\'ba\f0 ""\cf3 , \cf5 ""yetmi\f2\'ba\f0 ""\cf3 , \cf5 ""seksen""\cf3 , \cf5 ""doksan""\cf3\}\par")
        Sb.AppendLine("  \cf1 Dim\cf3  YUZLER() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 """"\cf3 , \cf5 ""y\f1\'fc\f0 z""\cf3 , \cf5 ""ikiy\f1\'fc\f0 z""\cf3 , \cf5 ""\f1\'fc\'e7\f0 y\f1\'fc\f0 z""\cf3 , \cf5 ""d\f1\'f6\f0 rty\f1\'fc\f0 z""\cf3 , \cf5 ""be\f2\'ba\f0 y\f1\'fc\f0 z""\cf3 , \cf5 ""alt\f2\u305?\f0 y\f1\'fc\f0 z""\cf3 , \cf5 ""yediy\f1\'fc\f0 z""\cf3 , \cf5 ""sekizy\f1\'fc\f0 z""\cf3 , \cf5 ""dokuzy\f1\'fc\f0 z""\cf3 , \cf5 ""bin""\cf3\}\par")
        Sb.AppendLine("  \cf1 Dim\cf3  milyartext = \cf5 ""milyar ""\cf3  : \cf1 Dim\cf3  milyontext = \cf5 ""milyon ""\cf3  : \cf1 Dim\cf3  bintext = \cf5 ""bin ""\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  D1 = R1\par")
        Sb.AppendLine("  \cf1 Dim\cf3  D2 = Fix(D1)\par")
        Sb.AppendLine("  \cf1 Dim\cf3  KURUS \cf1 As\cf3  \cf4 Int16\cf3  = (D1 - D2) * 100\par")
        Sb.AppendLine("  \cf1 Dim\cf3  SAYI = \cf1 CDbl\cf3 (D2)\par")
        Sb.AppendLine("  \cf1 Dim\cf3  YMILYAR = Fix(SAYI / 10 ^ 11) : \cf1 Dim\cf3  kalan = SAYI - YMILYAR * 10 ^ 11\par")
        Sb.AppendLine("  \cf1 Dim\cf3  ONMILYAR = Fix(kalan / 10 ^ 10) : kalan = kalan - ONMILYAR * 10 ^ 10\par")
        Sb.AppendLine("  \cf1 Dim\cf3  milyar = Fix(kalan / 10 ^ 9) : kalan = kalan - milyar * 10 ^ 9\par")
        Sb.AppendLine("  \cf1 Dim\cf3  ymilyon = Fix(kalan / 10 ^ 8) : kalan = kalan - ymilyon * 10 ^ 8\par")
        Sb.AppendLine("  \cf1 Dim\cf3  onmilyon = Fix(kalan / 10 ^ 7) : kalan = kalan - onmilyon * 10 ^ 7\par")
        Sb.AppendLine("  \cf1 Dim\cf3  milyon = Fix(kalan / 10 ^ 6) : kalan = kalan - milyon * 10 ^ 6\par")
        Sb.AppendLine("  \cf1 Dim\cf3  yuzbin = Fix(kalan / 10 ^ 5) : kalan = kalan - yuzbin * 10 ^ 5\par")
        Sb.AppendLine("  \cf1 Dim\cf3  onbin = Fix(kalan / 10 ^ 4) : kalan = kalan - onbin * 10 ^ 4\par")
        Sb.AppendLine("  \cf1 Dim\cf3  bin = Fix(kalan / 10 ^ 3) : kalan = kalan - bin * 10 ^ 3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  yuz = Fix(kalan / 10 ^ 2) : kalan = kalan - yuz * 10 ^ 2\par")
        Sb.AppendLine("  \cf1 Dim\cf3  ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1\par")
        Sb.AppendLine("  \cf1 Dim\cf3  bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0\par")
        Sb.AppendLine("  \cf1 If\cf3  YMILYAR > 0 \cf1 Then\cf3  OKUNAN += OKUNAN & YUZLER(YMILYAR)\par")
        Sb.AppendLine("  \cf1 If\cf3  ONMILYAR > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & ONLAR(ONMILYAR)\par")
        Sb.AppendLine("  \cf1 If\cf3  milyar > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & BIRLER(milyar)\par")
        Sb.AppendLine("  \cf1 If\cf3  YMILYAR > 0 \cf1 Or\cf3  ONMILYAR > 0 \cf1 Or\cf3  milyar > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & milyartext\par")
        Sb.AppendLine("  \cf1 If\cf3  ymilyon > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & YUZLER(ymilyon)\par")
        Sb.AppendLine("  \cf1 If\cf3  onmilyon > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & ONLAR(onmilyon)\par")
        Sb.AppendLine("  \cf1 If\cf3  milyon > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & BIRLER(milyon)\par")
        Sb.AppendLine("  \cf1 If\cf3  ymilyon > 0 \cf1 Or\cf3  onmilyon > 0 \cf1 Or\cf3  milyon > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & milyontext\par")
        Sb.AppendLine("  \cf1 If\cf3  yuzbin > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & YUZLER(yuzbin)\par")
        Sb.AppendLine("  \cf1 If\cf3  onbin > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & ONLAR(onbin)\par")
        Sb.AppendLine("  \cf1 If\cf3  yuzbin > 0 \cf1 Or\cf3  onbin > 0 \cf1 Then\cf3  OKUNAN = OKUNAN & BIRLER(bin) & bintext & \cf5 "" ""\cf3\par")
        Sb.AppendLine("  \cf1 If\cf3  bin > 1 \cf1 And\cf3  yuzbin < 1 \cf1 And\cf3  onbin < 1 \cf1 Then\cf3  OKUNAN = OKUNAN & BIRLER(bin) & bintext & \cf5 "" ""\cf3\par")
        Sb.AppendLine("  \cf1 If\cf3  bin = 1 \cf1 And\cf3  yuzbin < 1 \cf1 And\cf3  onbin < 1 \cf1 Then\cf3  OKUNAN = OKUNAN & bintext\par")
        Sb.AppendLine("  \cf1 Dim\cf3  textytl = OKUNAN & YUZLER(yuz) & ONLAR(ONN) & BIRLER(bir) & \cf5 "" TL ""\cf3\par")
        Sb.AppendLine("  \cf1 Dim\cf3  textkurus = \cf5 """"\cf3\par")
        Sb.AppendLine("  kalan = KURUS\par")
        Sb.AppendLine("  \cf1 If\cf3  kalan <> 0 \cf1 Then\cf3\par")
        Sb.AppendLine("   ONN = Fix(kalan / 10 ^ 1) : kalan = kalan - ONN * 10 ^ 1\par")
        Sb.AppendLine("   bir = Fix(kalan / 10 ^ 0) : kalan = kalan - bir * 10 ^ 0\par")
        Sb.AppendLine("   textkurus = ONLAR(ONN) & BIRLER(bir) & \cf5 "" kuru\f2\'ba\f0 ""\cf3\par")
        Sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        Sb.AppendLine("  YTLOKU = textytl & textkurus\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        Sb.AppendLine("\par")
        Sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView2_KeyUp(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 KeyEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView2.KeyUp\par")
        Sb.AppendLine("  DataGridView2.AutoResizeColumns()\par")
        Sb.AppendLine("  DataGridView2.Refresh()\par")
        Sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        Sb.AppendLine("\par")
        ' \pard resets paragraph formatting before the End Class line, and \cf0, \highlight0, \f3
        ' and \fs29 switch to the default color, no highlight, the last font entry and a larger
        ' size.
        Sb.AppendLine("\pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f3\fs29\par")
        ' This closing brace ends the group opened by {\rtf1 in the header; the empty line
        ' appended after it falls outside the document.
        Sb.AppendLine("}")
        Sb.AppendLine("")

        ' Assigning Rtf parses the whole string at once, so an unbalanced brace or malformed
        ' control word in the text above makes this assignment throw instead of showing partial
        ' text.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = Sb.ToString
        ' A ZoomFactor of 1.8 enlarges the display only; the font sizes written in the RTF stay as
        ' they are.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        ' The viewer's save dialog is preset with a file name, and FORM_CALL receives this form's
        ' Name; Show opens the viewer modelessly, so this form stays usable while the listing is
        ' open.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
