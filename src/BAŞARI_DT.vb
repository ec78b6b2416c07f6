' Keeps rows of a name, three scores each with a percent weight, and a computed Double total in a
' DataTable bound to DataGridView1. The user can fill random scores, compute and rank totals,
' move, insert, delete, sort and copy rows, save or load tab-separated text, export HTML and view
' an RTF code listing. The table is the form's only data state and no field holds it. Each method
' takes it back from DataGridView1.DataSource, which must be a DataTable; DT1_SETUP sets it on
' load and DOSYA_AÇ_DGV replaces it. Row numbers live in the grid's row header cells, so methods
' that change rows write them again.
Imports System.Text

Public Class BAŞARI_DT
    ' TEK TABLO İLE ÇALIŞMA (DATATABLE)
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' FORM BAŞLIĞI
        Me.Text = "YÜKSEK LİSANS BAŞVURU HESAPLAMA (DataTable kullanımı)"
        Me.Button1.Text = "RASGELE DEĞERLER DOLDURMA"
        Me.Button2.Text = "BAŞARI NOTU HESAPLAMA"
        ' TAM EKRAN FORM KULLANIMI
        Me.WindowState = FormWindowState.Maximized
        ' DT1_SETUP runs last in Load, so a bound table exists before the user can press a button
        ' or open the context menu; every other method depends on that.
        DT1_SETUP()
    End Sub

    ''' <summary>
    ''' Builds the starting table and binds it. Column order is fixed and every index used elsewhere
    ''' relies on it: 0 is the name, 1, 3 and 5 are scores, 2, 4 and 6 their weights in percent, and
    ''' 7 is the Double total. Scores and weights are String columns, so arithmetic converts them
    ''' when used and sorting on them compares text. The grid generates one column per table column
    ''' in this order, which is why grid column 7 and table column 7 are the same field.
    ''' </summary>
    Sub DT1_SETUP()
        ' With On Error Resume Next a failing statement below is skipped and the next one runs, so
        ' one failing layout setting does not stop the binding and numbering that follow.
        On Error Resume Next
        Dim Dt1 As New DataTable
        Dt1.Columns.Add("AD VE SOYAD", GetType(String))
        Dt1.Columns.Add("YABANCI DİL", GetType(String))
        Dt1.Columns.Add("YÜZDE1", GetType(String))
        Dt1.Columns.Add("LİSANS", GetType(String))
        Dt1.Columns.Add("YÜZDE2", GetType(String))
        Dt1.Columns.Add("ALES", GetType(String))
        Dt1.Columns.Add("YÜZDE3", GetType(String))
        Dt1.Columns.Add("BAŞARI", GetType(Double))
        ' The total column is given the string "0", which the Double column converts to the number
        ' 0; real totals appear only after BAŞARI_NOTU_HESAPLA runs.
        Dt1.Rows.Add("MEHMET KAYA", "40", "25", "80", "25", "75", "50", "0")
        Dt1.Rows.Add("AYŞE GÜNDÜZ", "50", "25", "70", "25", "65", "50", "0")
        Dt1.Rows.Add("VELİ GÜNEY", "30", "25", "65", "25", "75", "50", "0")
        Dt1.Rows.Add("FATMA GÜNER", "90", "25", "80", "25", "85", "50", "0")
        Dt1.Rows.Add("AHMET YILDIZ", "75", "25", "76", "25", "55", "50", "0")
        DataGridView1.RowTemplate.MinimumHeight = 32
        ' Binding has to come before any Columns(index) access below, because the grid's columns
        ' are generated from this table.
        DataGridView1.DataSource = Dt1
        ' N3 shows the Double total with three decimals and group separators; it changes only the
        ' display, not the stored value, so 67.5 stays 67.5 in the table.
        DataGridView1.Columns(7).DefaultCellStyle.Format = "N3"
        ' Width and height leave a 50-pixel margin to the form's right and bottom edges, measured
        ' from the grid's own Left and Top.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With no new-row placeholder at the bottom, Rows.Count equals the number of rows shown,
        ' which the numbering loops and the index arithmetic in the move and insert methods rely
        ' on.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns(0).Width = 300
        'VİRGÜLDEN ONDALIK HASSASİYETİNİN TANIMLANMASI
        DataGridView1.Columns(7).DefaultCellStyle.Format = "N3"
        ' Starting at 1 leaves the name column at its default alignment and right-aligns the
        ' scores, weights and total.
        For C = 1 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        ' Because headers are always included, the text KOPYALA takes from the selection starts
        ' with a line of column header texts.
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Header numbers are 1-based positions in display order, so with a sort active they give
        ' rank, not table order.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RASGELE_DEĞERLER_DOLDURMA()
    End Sub

    ''' <summary>
    ''' Gives every row three new random scores and clears its total, leaving names and weights as
    ''' they are.
    ''' </summary>
    Sub RASGELE_DEĞERLER_DOLDURMA()
        ' Randomize seeds Rnd from the system timer, so each run draws a different series.
        Randomize()
        ' DataSource is typed Object, and this implicit cast holds as long as it was set to a
        ' DataTable, as DT1_SETUP and DOSYA_AÇ_DGV do; the same cast opens most methods below.
        Dim DT1 As DataTable = DataGridView1.DataSource
        For Each R As DataRow In DT1.Rows
            ' Rnd returns at least 0 and less than 1, so the score lies from 0 to 100 after
            ' rounding to two decimals; for instance 0.5678 gives 56.78. The Double is stored in a
            ' String column and so is kept as text.
            R(1) = Math.Round(Rnd() * 100, 2)
            R(3) = Math.Round(Rnd() * 100, 2)
            R(5) = Math.Round(Rnd() * 100, 2)
            ' Resetting the total keeps a total computed from the old scores from standing beside
            ' the new ones until BAŞARI_NOTU_HESAPLA runs again.
            R(7) = 0
        Next
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    ''' <summary>
    ''' Rebuilds the context menu on every right-button press in the grid and shows it at the
    ''' pointer. The actions work on CurrentRow, CurrentCell or the selection as they already stand;
    ''' nothing here moves the current cell to the row under the pointer.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Clearing first means each press shows exactly these 13 items, each with one Click
            ' handler, instead of adding another set every time.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SATIR_BAŞA_TAŞI")
            ' Items(Count - 1) is the item just added. The parameterless Sub is accepted as its
            ' Click handler through Visual Basic's relaxed delegate conversion, which drops the
            ' sender and event arguments.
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
            ContextMenuStrip1.Items.Add("SEÇİLİ SATIRLARI SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SEÇİLİ_SATIRLARI_SİL
            ContextMenuStrip1.Items.Add("TÜM SATIRLARI SİL")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TÜM_SATIRLARI_SİL
            ContextMenuStrip1.Items.Add("SATIR NUMARALARINI GÜNCELLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_NUMARALARINI_GÜNCELLE
            ContextMenuStrip1.Items.Add("ARTAN SIRALAMA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf ARTAN_SIRALAMA
            ContextMenuStrip1.Items.Add("AZALAN SIRALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf AZALAN_SIRALA
            ContextMenuStrip1.Items.Add("KOPYALA")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf KOPYALA
            ' MousePosition is in screen coordinates, which is what Show(x, y) expects.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Writes 1 to n into the row header cells in display order and restores the corner caption,
    ''' the header alignment and the header width. The same statements are repeated at the end of
    ''' most row-changing methods.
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
    ''' Moves the current row to the first table position by inserting a copy of its values at 0 and
    ''' deleting the original, since the rows collection has no move operation. A current row is
    ''' needed: on an empty grid CurrentRow is Nothing and the first lookup fails. With a sort on
    ''' the DefaultView, grid order follows the sort key, so the table position changes but the grid
    ''' position may not.
    ''' </summary>
    Sub SATIR_BAŞA_TAŞI()
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' R1 is the index in DT1.Rows, found through the grid row's DataRowView, so it stays
        ' correct when a sort makes grid order differ from table order.
        Dim R1 As Integer = DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        Dim A1 As New ArrayList
        ' Values are read from grid cells in grid column order, which matches the table's column
        ' order because the columns were generated from it.
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim RV1 As DataRow = DT1.NewRow
        RV1.ItemArray = A1.ToArray
        ' Inserting at 0 shifts every existing row down by one, so the original now sits at R1 +
        ' 1; for example a row at table index 3 is copied to 0 and the original, now at 4, is
        ' removed.
        DT1.Rows.InsertAt(RV1, 0)
        DT1.Rows.RemoveAt(R1 + 1)
        ' Selects the first grid row, which is the moved row when no sort is active.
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
    ''' Swaps the contents of the current row and the grid row above it, leaving both DataRows where
    ''' they are. On the top row R0 and R1 are both 0, so the row swaps with itself and nothing
    ''' changes; with the third row current, the values of grid rows 1 and 2 are exchanged.
    ''' </summary>
    Sub SATIR_YUKARI_TAŞI()
        ' Every value passes through this Object during the swap, so an empty (DBNull) cell and
        ' the Double in column 7 are written back as they are.
        Dim TEMP As Object = Nothing
        ' R0 is floored at 0 so the first row never reaches for index -1.
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        ' The two DataRows are taken before the swap: in a sorted view a written value can move a
        ' row to another grid position, and the rest of the swap must still reach the same rows.
        Dim RW0 As DataRow = CType(DataGridView1.Rows(R0).DataBoundItem, DataRowView).Row
        Dim RW1 As DataRow = CType(DataGridView1.Rows(R1).DataBoundItem, DataRowView).Row
        For C = 0 To DataGridView1.Columns.Count - 1
            TEMP = RW0(C)
            RW0(C) = RW1(C)
            RW1(C) = TEMP
        Next
        ' The current cell follows the moved values to R0, so with no sort active, repeated clicks
        ' keep moving the same record upward.
        DataGridView1.CurrentCell = DataGridView1(0, R0)
    End Sub
    ''' <summary>
    ''' Mirrors SATIR_YUKARI_TAŞI toward the bottom. R2 is the next grid row, capped at the last
    ''' one, so on the last row the swap is with itself. The two DataRows are taken before the swap
    ''' for the reason given in SATIR_YUKARI_TAŞI.
    ''' </summary>
    Sub SATIR_AŞAĞI_TAŞI()
        Dim TEMP As Object = Nothing
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        Dim RW2 As DataRow = CType(DataGridView1.Rows(R2).DataBoundItem, DataRowView).Row
        Dim RW1 As DataRow = CType(DataGridView1.Rows(R1).DataBoundItem, DataRowView).Row
        For C = 0 To DataGridView1.Columns.Count - 1
            TEMP = RW2(C)
            RW2(C) = RW1(C)
            RW1(C) = TEMP
        Next
        ' Moving the current cell to R2 keeps it on the values that moved down, so another click
        ' moves them further.
        DataGridView1.CurrentCell = DataGridView1(0, R2)
    End Sub
    ''' <summary>
    ''' Moves the current row to the end of the table by appending a copy of its cell values and
    ''' removing the original. Like SATIR_BAŞA_TAŞI it needs a current row and finds the table index
    ''' through the DataRowView.
    ''' </summary>
    Sub SATIR_SONA_TAŞI()
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As Integer = DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)
        Dim A1 As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        Dim RV1 As DataRow = DT1.NewRow
        RV1.ItemArray = A1.ToArray
        ' Rows.Add with an object array creates and appends a new row, so the original keeps index
        ' R1 for the removal that follows. With 5 rows and the current one at table index 1, the
        ' copy lands at 5, row 1 is removed and the copy ends at 4.
        DT1.Rows.Add(A1.ToArray)
        DT1.Rows.RemoveAt(R1)
        ' The last grid row is the moved one only when the grid shows table order.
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
    ''' Copies the selected cells as text, tab-separated and led by a header line as
    ''' ClipboardCopyMode sets. Passing False means the data is not kept on the clipboard after the
    ''' application exits. At least one cell must be selected, because GetClipboardContent returns
    ''' Nothing without a selection.
    ''' </summary>
    Sub KOPYALA()
        Clipboard.SetDataObject(DataGridView1.GetClipboardContent.GetText, False)
    End Sub
    ''' <summary>
    ''' Sorts the grid descending by the current cell's column through the table's DefaultView,
    ''' which the grid displays. The sort stays until another Sort is set, and later inserts and
    ''' edits take their place by it. Columns 0 to 6 are strings and compare as text: after a random
    ''' fill "5.3" ranks above "48.21" because 5 is greater than 4, while column 7 compares as
    ''' numbers.
    ''' </summary>
    Sub AZALAN_SIRALA()
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' The sort expression is the column's name plus a direction, for example "ALES DESC"; a
        ' current cell is needed to pick the column.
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
    ''' Ascending counterpart of AZALAN_SIRALA, with the same text comparison for columns 0 to 6, so
    ''' "100" sorts before "65".
    ''' </summary>
    Sub ARTAN_SIRALAMA()
        Dim DT1 As DataTable = DataGridView1.DataSource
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
    ''' Removes the current row's DataRow from the table.
    ''' </summary>
    Sub SATIR_SİL()
        ' Removing by DataRow reference deletes the intended row under any sort. A current row
        ' must exist, since CurrentRow is Nothing on an empty grid.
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
    ''' Each selected row's DataRow is collected once, even when several of its cells are selected,
    ''' and only then removed, so neither a removal nor a sorted view can make it hit another row.
    ''' </summary>
    Sub SEÇİLİ_SATIRLARI_SİL()
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim S1 As New ArrayList
        ' Selection is taken cell by cell, so one selected cell in a row is enough to delete the
        ' whole row; with nothing selected the list stays empty and nothing is removed.
        For Each R As DataGridViewCell In DataGridView1.SelectedCells
            Dim RW As DataRow = CType(DataGridView1.Rows(R.RowIndex).DataBoundItem, DataRowView).Row
            ' Contains compares DataRow references, which is what lets a row with several selected
            ' cells be listed once.
            If S1.Contains(RW) = False Then S1.Add(RW)
        Next
        ' Row header numbers are not rewritten here; the SATIR NUMARALARINI GÜNCELLE menu item
        ' renumbers.
        For Each R In S1
            DT1.Rows.Remove(R)
        Next
    End Sub
    Sub TÜM_SATIRLARI_SİL()
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' Clear removes every row but keeps the columns and the DefaultView sort, so the insert
        ' methods can still add rows to the empty table.
        DT1.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Inserting at the current DataRow's position places a new, empty row above the current one and
    ''' pushes the current row down by one. Every field of the new row starts as DBNull.
    ''' </summary>
    Sub SATIR_ÖNE_EKLE()
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        ' With no row (all deleted) there is no current row, and the new row becomes the first.
        DT1.Rows.InsertAt(R1, If(DataGridView1.CurrentRow Is Nothing, 0, DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row)))
        ' CurrentRow is read again after the insert. If the current grid row is at index k by
        ' then, the cell goes to k - 1, floored at 0. When the table was empty, both branches give
        ' row 0, since a lone row at index 0 yields Max(-1, 0).
        DataGridView1.CurrentCell = DataGridView1(0, If(DataGridView1.CurrentRow Is Nothing, 0, Math.Max(DataGridView1.CurrentRow.Index - 1, 0)))
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    ''' <summary>
    ''' Inserts an empty row, every field DBNull, just below the current one in table order, and
    ''' moves the current cell one row down.
    ''' </summary>
    Sub SATIR_ALTA_EKLE()
        Dim DT1 As DataTable = DataGridView1.DataSource
        Dim R1 As DataRow = DT1.NewRow
        ' The insert position is capped at Rows.Count. InsertAt at that position appends, so on
        ' the last row the new row goes to the end. With no row there is no current row, and the
        ' new row becomes the first.
        DT1.Rows.InsertAt(R1, If(DataGridView1.CurrentRow Is Nothing, 0, Math.Min(DT1.Rows.IndexOf(CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row) + 1, DataGridView1.Rows.Count)))
        ' Rows.Count here already includes the new row. With 5 rows and the last one current, the
        ' insert goes to index 5 and the cell to Min(5, 5) = 5, the new row.
        DataGridView1.CurrentCell = DataGridView1(0, If(DataGridView1.CurrentRow Is Nothing, 0,
                 Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)))
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        BAŞARI_NOTU_HESAPLA()
    End Sub

    ''' <summary>
    ''' Computes each row's total as score times weight over 100, summed over the three pairs,
    ''' writes it to column 7, then sorts descending by it so the header numbers give rank. With the
    ''' starting data the first row gets 40*25/100 + 80*25/100 + 75*50/100 = 10 + 20 + 37.5 = 67.5,
    ''' and the five totals 67.5, 62.5, 61.25, 85 and 65.25 come out ordered 85, 67.5, 65.25, 62.5,
    ''' 61.25. Weights do not have to add up to 100.
    ''' </summary>
    Sub BAŞARI_NOTU_HESAPLA()
        Dim BAŞARI_NOTU As Double = 0
        Dim DT1 As DataTable = DataGridView1.DataSource
        ' An empty cell counts as 0: DBNull (a new row) or "" (an empty field read from a file).
        Dim SAYI As Func(Of Object, Object) = Function(V) If(V & "" = "", 0, V)
        For Each R As DataRow In DT1.Rows
            ' Reset per row; without it each total would also include the rows before it.
            BAŞARI_NOTU = 0
            ' SAYI returns Object, so the multiplication is resolved at run time and converts the
            ' String values to numbers with the current culture's number format. A cell holding
            ' text that is not a number makes the expression throw, ending the loop with earlier
            ' rows already updated.
            BAŞARI_NOTU += SAYI(R(1)) * SAYI(R(2)) / 100 'YABANCI DİL YÜZDESİ
            BAŞARI_NOTU += SAYI(R(3)) * SAYI(R(4)) / 100 'LİSANS YÜZDESİ
            BAŞARI_NOTU += SAYI(R(5)) * SAYI(R(6)) / 100 'ALES YÜZDESİ
            ' A Double goes into the Double column and is stored as a number, so the sort below is
            ' numeric.
            R(7) = BAŞARI_NOTU
        Next
        ' BAŞARI SIRALAMASI
        DataGridView1.Columns(7).DefaultCellStyle.Format = "N3"
        ' Setting Sort on the DefaultView reorders the grid without moving any DataRow in
        ' DT1.Rows, and the view stays sorted by total until another Sort is set.
        DT1.DefaultView.Sort = DT1.Columns(7).ColumnName & " DESC"

        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' After the sort the first grid row holds the highest total, so its header gets 1; with
        ' the starting data that is the row totalling 85.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        DOSYA_KAYDET_DGV()
    End Sub

    ''' <summary>
    ''' Saves the grid's rows as UTF-8 text in the layout DOSYA_AÇ_DGV reads: one line per grid row,
    ''' cells separated by tabs. No header line and no row numbers are written; on reading, the
    ''' column names come from the fixed schema. The chosen file's full path is kept in the registry
    ''' and its folder offered next time.
    ''' </summary>
    Sub DOSYA_KAYDET_DGV()
        ' GetValue returns the default only when the key exists without this value; when the key
        ' itself is absent it returns Nothing, and GetDirectoryName passes Nothing on. The default
        ' ends in a backslash so that GetDirectoryName yields the startup folder itself.
        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(My.Computer.Registry.GetValue( _
               "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SaveFileDialog1.FileName", Application.StartupPath & "\"))
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "DOSYA.TXT"
        ' Cancel leaves without writing anything and without touching the registry.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Stored only after OK, as the full file name; the next save opens in its folder.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, _
                                      "SaveFileDialog1.FileName", SaveFileDialog1.FileName)

        Dim SB As New System.Text.StringBuilder, A1 As New ArrayList
        ' DataGridView1.Rows follows display order, so an active sort decides the order of lines
        ' in the file.
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' A1 is replaced for each row so a line holds only that row's cells.
            A1 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                ' DBNull becomes an empty field so each line keeps one field per column, and
                ' DOSYA_AÇ_DGV turns an empty field back into DBNull. A value containing a tab
                ' would split into an extra field on reading.
                If Not IsDBNull(C.Value) Then A1.Add(C.Value) Else A1.Add("")
            Next
            ' Join converts each value to text on its own, not through the N3 display format, so a
            ' total of 67.5 is written without the three fixed decimals.
            SB.AppendLine(Join(A1.ToArray, vbTab))
        Next

        ' Encoding.UTF8 writes a byte order mark, which File.ReadAllLines recognizes on reading.
        ' The text already ends with a line break, so WriteLine leaves a blank line at the end,
        ' which the reader skips.
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        writer.WriteLine(SB.ToString)
        writer.Close()
        ' Explorer opens the saved file with the program the system associates with its extension;
        ' the quotes keep a path with spaces as one argument.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """")
    End Sub

    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        DOSYA_AÇ_DGV()
    End Sub

    ''' <summary>
    ''' Replaces the bound table with one read from a tab-separated text file. The schema is rebuilt
    ''' here with the same names, types and order as in DT1_SETUP, because the file holds no header
    ''' and each line fills the columns from the left. The previous table and its sort go away with
    ''' the new DataSource.
    ''' </summary>
    Sub DOSYA_AÇ_DGV()
        ' The open folder has its own registry key and value, separate from the save path, and
        ' stores a folder rather than a file name. As in the save, GetValue returns Nothing when
        ' the key does not exist.
        OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", Application.StartupPath & "\")
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "NOTLAR.TXT"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Stored only after OK, as the folder of the chosen file.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VB1", "DIZIN1", IO.Path.GetDirectoryName(OpenFileDialog1.FileName))

        ' ReadAllLines reads the whole file at once and detects a byte order mark, so the UTF-8
        ' written by DOSYA_KAYDET_DGV is read back with its letters intact.
        Dim DOSYA1 As ArrayList = New ArrayList(IO.File.ReadAllLines(OpenFileDialog1.FileName))
        Dim Dt1 As New DataTable
        Dt1.Columns.Add("AD VE SOYAD", GetType(String))
        Dt1.Columns.Add("YABANCI DİL", GetType(String))
        Dt1.Columns.Add("YÜZDE1", GetType(String))
        Dt1.Columns.Add("LİSANS", GetType(String))
        Dt1.Columns.Add("YÜZDE2", GetType(String))
        Dt1.Columns.Add("ALES", GetType(String))
        Dt1.Columns.Add("YÜZDE3", GetType(String))
        Dt1.Columns.Add("BAŞARI", GetType(Double))

        ' A line with more fields than the eight columns makes Rows.Add throw, while fewer fields
        ' leave the remaining columns at DBNull. A non-empty last field must convert to Double, or
        ' that line's Rows.Add throws.
        For Each R As String In DOSYA1
            ' Each non-blank line is split at tabs into fields in column order, as
            ' DOSYA_KAYDET_DGV writes them. Blank and whitespace-only lines, including the
            ' trailing one written on save, are skipped. An empty field, written for an empty
            ' (DBNull) cell, is read back as DBNull, which the Double column also takes.
            If Trim(R) <> "" Then Dt1.Rows.Add(Split(R, vbTab).Select(Function(V) If(V = "", DBNull.Value, CObj(V))).ToArray)
        Next
        ' Binding the new table regenerates the grid rows, so the header numbers are written again
        ' below.
        DataGridView1.DataSource = Dt1
        DataGridView1.AllowUserToAddRows = False

        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90

    End Sub

    Private Sub KAYDETHTMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETHTMLToolStripMenuItem.Click
        DATAGRIDVIEW_KAYDET_HTM()
    End Sub

    ''' <summary>
    ''' Writes the grid as an HTML table: a heading paragraph, a header row of the corner caption
    ''' and the column header texts, one row per grid row in display order, and a closing line. Each
    ''' data row starts with its number from the row header cell.
    ''' </summary>
    Private Sub DATAGRIDVIEW_KAYDET_HTM()
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "HTML|*.HTML|*.*|*.*"
        ' The name has no extension; with the dialog's default AddExtension, the extension of the
        ' selected filter is added.
        SaveFileDialog1.FileName = "TABLO"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("<HTML>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        ' The meta tag tells the browser to read the bytes as windows-1254, while the StreamWriter
        ' below writes them in Encoding.Default; the letters display as written only where the
        ' system default code page is that one.
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<CENTER>")
        SB.AppendLine("<P>Deneme Akademisi</P>")
        SB.AppendLine("</CENTER>")


        SB.AppendLine("<table border='2' width='100%' cellspacing='0'bordercolor='0'>")
        'TABLO BAŞLIĞI
        SB.AppendLine("<tr>")
        SB.Append("<td>")
        ' TopLeftHeaderCell.Value is the "SIRA" caption set by the numbering blocks, so the first
        ' header cell stands above the row-number column.
        SB.Append(DataGridView1.TopLeftHeaderCell.Value)
        SB.AppendLine("</td>")
        For C = 0 To DataGridView1.ColumnCount - 1
            SB.Append("<td>")
            SB.Append(DataGridView1.Columns(C).HeaderText)
            SB.AppendLine("</td>")
        Next C
        SB.AppendLine("</tr>")

        'TABLO SATIRLARI
        For Each R As DataGridViewRow In DataGridView1.Rows
            SB.AppendLine("<tr>")
            SB.Append("<td>")
            ' HeaderCell.Value is the number last written by a numbering block; a row added since
            ' then without renumbering gets an empty cell, as Append of Nothing adds nothing.
            SB.Append(DataGridView1.Rows(R.Index).HeaderCell.Value)
            SB.AppendLine("</td>")
            For Each C As DataGridViewCell In R.Cells
                SB.Append("<td>")
                ' Append(Object) writes the value's ToString text, so a total of 67.5 appears as
                ' 67.5 although the grid shows three decimals.
                If Not IsDBNull(C.Value) Then SB.Append(C.Value) Else SB.Append("")
                SB.AppendLine("</td>")
            Next C
            SB.AppendLine("</tr>")
        Next
        SB.AppendLine("</table>")

        SB.AppendLine("<CENTER>")
        SB.AppendLine("Bilgilerinize arz ederim.")
        SB.AppendLine("</CENTER>")
        'DOSYAYA YAZMA VE AÇMA
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.Default)
        writer.WriteLine(SB.ToString)
        writer.Close()
        ' Explorer opens the page in the program associated with its extension, maximized and
        ' focused.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)

    End Sub

    ''' <summary>
    ''' Shows a colored listing of the form's code in KOD_GÖSTER_RTF. The listing is fixed RTF text
    ''' assembled line by line here, not read from the methods above, so editing a method leaves the
    ''' listing unchanged.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' KODUN GÖSTERİLMESİ
        Dim SB As New System.Text.StringBuilder
        ' RTF header: ansicpg1254 sets the code page for the byte escapes, and the font table
        ' defines f0 to f3, which the escapes below switch between for letters outside ASCII
        ' before returning to f0.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Color table: \cfN picks the Nth entry after the leading empty one. cf1 is the blue used
        ' for keywords, cf3 black for plain text, cf4 the color for type names, cf5 the green for
        ' REM lines and cf6 the color for string literals; highlight2 paints the white background.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}")
        ' \fs19 sets the size in half points, 9.5 pt, and each \par ends one listing line.
        ' AppendLine also puts line breaks into the RTF text, which RTF ignores.
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 BA\f1\'aa\f0 ARI_DT\cf3\par")
        SB.AppendLine("\par")
        ' The leading spaces in each listing line give its indentation, one more space for each
        ' nesting level.
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  \cf5 REM FORM BA\f1\'aa\f0 LI\f1\u286?\f0 I\cf3\par")
        ' Inside these Visual Basic strings a doubled quote produces one quote character in the
        ' RTF, so the listing shows string literals with their quotes.
        SB.AppendLine("  \cf1 Me\cf3 .Text = \cf6 ""Y\f2\'dc\f0 KSEK L\f1\u304?\f0 SANS BA\f1\'aa\f0 VURU HESAPLAMA (DataTable kullan\f1\u305?\f0 m\f1\u305?\f0 )""\cf3\par")
        SB.AppendLine("  \cf1 Me\cf3 .Button1.Text = \cf6 ""RASGELE DE\f1\u286?\f0 ERLER DOLDURMA""\cf3\par")
        SB.AppendLine("  \cf1 Me\cf3 .Button2.Text = \cf6 ""BA\f1\'aa\f0 ARI NOTU HESAPLAMA""\cf3\par")
        SB.AppendLine("  \cf5 REM TAM EKRAN FORM KULLANIMI\cf3\par")
        SB.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        SB.AppendLine("  DT1_SETUP()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DT1_SETUP()\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""AD VE SOYAD""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""YABANCI D\f1\u304?\f0 L""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE1""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""L\f1\u304?\f0 SANS""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE2""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""ALES""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE3""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""BA\f1\'aa\f0 ARI""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf6 ""MEHMET KAYA""\cf3 , \cf6 ""40""\cf3 , \cf6 ""25""\cf3 , \cf6 ""80""\cf3 , \cf6 ""25""\cf3 , \cf6 ""75""\cf3 , \cf6 ""50""\cf3 , \cf6 ""0""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf6 ""AY\f1\'aa\f0 E G\f2\'dc\f0 ND\f2\'dc\f0 Z""\cf3 , \cf6 ""50""\cf3 , \cf6 ""25""\cf3 , \cf6 ""70""\cf3 , \cf6 ""25""\cf3 , \cf6 ""65""\cf3 , \cf6 ""50""\cf3 , \cf6 ""0""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf6 ""VEL\f1\u304?\f0  G\f2\'dc\f0 NEY""\cf3 , \cf6 ""30""\cf3 , \cf6 ""25""\cf3 , \cf6 ""65""\cf3 , \cf6 ""25""\cf3 , \cf6 ""75""\cf3 , \cf6 ""50""\cf3 , \cf6 ""0""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf6 ""FATMA G\f2\'dc\f0 NER""\cf3 , \cf6 ""90""\cf3 , \cf6 ""25""\cf3 , \cf6 ""80""\cf3 , \cf6 ""25""\cf3 , \cf6 ""85""\cf3 , \cf6 ""50""\cf3 , \cf6 ""0""\cf3 )\par")
        SB.AppendLine("  Dt1.Rows.Add(\cf6 ""AHMET YILDIZ""\cf3 , \cf6 ""75""\cf3 , \cf6 ""25""\cf3 , \cf6 ""76""\cf3 , \cf6 ""25""\cf3 , \cf6 ""55""\cf3 , \cf6 ""50""\cf3 , \cf6 ""0""\cf3 )\par")
        SB.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  DataGridView1.DataSource = Dt1\par")
        SB.AppendLine("  DataGridView1.Columns(7).DefaultCellStyle.Format = \cf6 ""N3""\cf3\par")
        SB.AppendLine("  DataGridView1.Width = \cf1 Me\cf3 .Width - DataGridView1.Left - 50\par")
        SB.AppendLine("  DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 50\par")
        SB.AppendLine("  DataGridView1.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(0).Width = 300\par")
        SB.AppendLine("  \cf5 REM V\f1\u304?\f0 RG\f2\'dc\f0 LDEN ONDALIK HASSAS\f1\u304?\f0 YET\f1\u304?\f0 N\f1\u304?\f0 N TANIMLANMASI\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(7).DefaultCellStyle.Format = \cf6 ""N3""\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  C = 1 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        SB.AppendLine("   DataGridView1.Columns(C).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  RASGELE_DE\f1\u286?\f0 ERLER_DOLDURMA()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  RASGELE_DE\f1\u286?\f0 ERLER_DOLDURMA()\par")
        SB.AppendLine("  Randomize()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataRow\cf3  \cf1 In\cf3  DT1.Rows\par")
        SB.AppendLine("   R(1) = \cf4 Math\cf3 .Round(Rnd() * 100, 2)\par")
        SB.AppendLine("   R(3) = \cf4 Math\cf3 .Round(Rnd() * 100, 2)\par")
        SB.AppendLine("   R(5) = \cf4 Math\cf3 .Round(Rnd() * 100, 2)\par")
        SB.AppendLine("   R(7) = 0\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_CellContentClick(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 DataGridViewCellEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.CellContentClick\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.MouseDown\par")
        SB.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SATIR_BA\f1\'aa\f0 A_TA\f1\'aa\f0 I""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_BA\f1\'aa\f0 A_TA\f1\'aa\f0 I\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SATIR_YUKARI_TA\f1\'aa\f0 I""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_YUKARI_TA\f1\'aa\f0 I\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SATIR_A\f1\'aa\f0 A\f1\u286?\f0 I_TA\f1\'aa\f0 I""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_A\f1\'aa\f0 A\f1\u286?\f0 I_TA\f1\'aa\f0 I\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SATIR_SONA_TA\f1\'aa\f0 I""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_SONA_TA\f1\'aa\f0 I\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SATIR_\f2\'d6\f0 NE_EKLE""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_\f2\'d6\f0 NE_EKLE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SATIR_ALTA_EKLE""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_ALTA_EKLE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SATIR S\f1\u304?\f0 L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_S\f1\u304?\f0 L\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SE\f2\'c7\f1\u304?\f0 L\f1\u304?\f0  SATIRLARI S\f1\u304?\f0 L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SE\f2\'c7\f1\u304?\f0 L\f1\u304?\f0 _SATIRLARI_S\f1\u304?\f0 L\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""T\f2\'dc\f0 M SATIRLARI S\f1\u304?\f0 L""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  T\f2\'dc\f0 M_SATIRLARI_S\f1\u304?\f0 L\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""SATIR NUMARALARINI G\f2\'dc\f0 NCELLE""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  SATIR_NUMARALARINI_G\f2\'dc\f0 NCELLE\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""ARTAN SIRALAMA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  ARTAN_SIRALAMA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""AZALAN SIRALA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  AZALAN_SIRALA\par")
        SB.AppendLine("   ContextMenuStrip1.Items.Add(\cf6 ""KOPYALA""\cf3 )\par")
        SB.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  KOPYALA\par")
        SB.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_NUMARALARINI_G\f2\'dc\f0 NCELLE()\par")
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_BA\f1\'aa\f0 A_TA\f1\'aa\f0 I()\par")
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
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_YUKARI_TA\f1\'aa\f0 I()\par")
        SB.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf1 String\cf3  = \cf6 """"\cf3\par")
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
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_A\f1\'aa\f0 A\f1\u286?\f0 I_TA\f1\'aa\f0 I()\par")
        SB.AppendLine("  \cf1 Dim\cf3  TEMP \cf1 As\cf3  \cf1 String\cf3  = \cf6 """"\cf3\par")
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
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_SONA_TA\f1\'aa\f0 I()\par")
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
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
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
        SB.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & \cf6 "" DESC""\cf3\par")
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  ARTAN_SIRALAMA()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(DataGridView1.CurrentCell.ColumnIndex).ColumnName & \cf6 "" ASC""\cf3\par")
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_S\f1\u304?\f0 L()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SE\f2\'c7\f1\u304?\f0 L\f1\u304?\f0 _SATIRLARI_S\f1\u304?\f0 L()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 Dim\cf3  S1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.SelectedCells\par")
        SB.AppendLine("   \cf1 If\cf3  S1.Contains(R.RowIndex) = \cf1 False\cf3  \cf1 Then\cf3  S1.Add(R.RowIndex)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  S1.Sort()\par")
        SB.AppendLine("  S1.Reverse()\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 In\cf3  S1\par")
        SB.AppendLine("   DT1.Rows.RemoveAt(R)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  T\f2\'dc\f0 M_SATIRLARI_S\f1\u304?\f0 L()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  DT1.Rows.Clear()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_\f2\'d6\f0 NE_EKLE()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf4 DataRow\cf3  = DT1.NewRow\par")
        SB.AppendLine("  DT1.Rows.InsertAt(R1, DataGridView1.CurrentRow.Index)\par")
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, \cf4 Math\cf3 .Max(DataGridView1.CurrentRow.Index - 1, 0))\par")
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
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
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SB.AppendLine("  BA\f1\'aa\f0 ARI_NOTU_HESAPLA()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  BA\f1\'aa\f0 ARI_NOTU_HESAPLA()\par")
        SB.AppendLine("  \cf1 Dim\cf3  BA\f1\'aa\f0 ARI_NOTU \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        SB.AppendLine("  \cf1 Dim\cf3  DT1 \cf1 As\cf3  \cf4 DataTable\cf3  = DataGridView1.DataSource\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataRow\cf3  \cf1 In\cf3  DT1.Rows\par")
        SB.AppendLine("   BA\f1\'aa\f0 ARI_NOTU = 0\par")
        SB.AppendLine("   BA\f1\'aa\f0 ARI_NOTU += R(1) * R(2) / 100 \cf5 REM YABANCI D\f1\u304?\f0 L Y\f2\'dc\f0 ZDES\f1\u304?\cf3\f0\par")
        SB.AppendLine("   BA\f1\'aa\f0 ARI_NOTU += R(3) * R(4) / 100 \cf5 REM L\f1\u304?\f0 SANS D\f1\u304?\f0 L Y\f2\'dc\f0 ZDES\f1\u304?\cf3\f0\par")
        SB.AppendLine("   BA\f1\'aa\f0 ARI_NOTU += R(5) * R(6) / 100 \cf5 REM L\f1\u304?\f0 SANS D\f1\u304?\f0 L Y\f2\'dc\f0 ZDES\f1\u304?\cf3\f0\par")
        SB.AppendLine("   R(7) = BA\f1\'aa\f0 ARI_NOTU\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf5 REM BA\f1\'aa\f0 ARI SIRALAMASI\cf3\par")
        SB.AppendLine("  DataGridView1.Columns(7).DefaultCellStyle.Format = \cf6 ""N3""\cf3\par")
        SB.AppendLine("  DT1.DefaultView.Sort = DT1.Columns(7).ColumnName & \cf6 "" DESC""\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par")
        SB.AppendLine("  DOSYA_KAYDET_DGV()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DOSYA_KAYDET_DGV()\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = IO.\cf4 Path\cf3 .GetDirectoryName(\cf1 My\cf3 .Computer.Registry.GetValue( _\par")
        ' Backslashes need no escaping in a Visual Basic string, so \\ reaches the RTF as two
        ' characters, which RTF shows as one backslash.
        SB.AppendLine("         \cf6 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, \cf6 ""SaveFileDialog1.FileName""\cf3 , \cf4 Application\cf3 .StartupPath & \cf6 ""\\""\cf3 ))\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf6 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf6 ""DOSYA.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf6 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, _\par")
        SB.AppendLine("                                \cf6 ""SaveFileDialog1.FileName""\cf3 , SaveFileDialog1.FileName)\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3 , A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   A1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    \cf1 If\cf3  \cf1 Not\cf3  IsDBNull(C.Value) \cf1 Then\cf3  A1.Add(C.Value) \cf1 Else\cf3  A1.Add(\cf6 """"\cf3 )\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   SB.AppendLine(Join(A1.ToArray, vbTab))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  writer \cf1 As\cf3  \cf1 New\cf3  System.IO.\cf4 StreamWriter\cf3 (SaveFileDialog1.FileName, \cf1 False\cf3 , System.Text.\cf4 Encoding\cf3 .UTF8)\par")
        SB.AppendLine("  writer.WriteLine(SB.ToString)\par")
        SB.AppendLine("  writer.Close()\par")
        SB.AppendLine("  Shell(\cf6 ""EXPLORER ""\cf3  & SaveFileDialog1.FileName)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f2\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f2\'c7\f0 ToolStripMenuItem.Click\par")
        SB.AppendLine("  DOSYA_A\f2\'c7\f0 _DGV()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DOSYA_A\f2\'c7\f0 _DGV()\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = \cf1 My\cf3 .Computer.Registry.GetValue(\cf6 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf6 ""DIZIN1""\cf3 , \cf4 Application\cf3 .StartupPath & \cf6 ""\\""\cf3 )\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf6 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf6 ""NOTLAR.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  \cf1 My\cf3 .Computer.Registry.SetValue(\cf6 ""HKEY_CURRENT_USER\\SOFTWARE\\VB1""\cf3 , \cf6 ""DIZIN1""\cf3 , IO.\cf4 Path\cf3 .GetDirectoryName(OpenFileDialog1.FileName))\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA1 \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3 (IO.\cf4 File\cf3 .ReadAllLines(OpenFileDialog1.FileName))\par")
        SB.AppendLine("  \cf1 Dim\cf3  Dt1 \cf1 As\cf3  \cf1 New\cf3  \cf4 DataTable\cf3\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""AD VE SOYAD""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""YABANCI D\f1\u304?\f0 L""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE1""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""L\f1\u304?\f0 SANS""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE2""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""ALES""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE3""\cf3 , \cf1 GetType\cf3 (\cf1 String\cf3 ))\par")
        SB.AppendLine("  Dt1.Columns.Add(\cf6 ""BA\f1\'aa\f0 ARI""\cf3 , \cf1 GetType\cf3 (\cf1 Double\cf3 ))\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  DOSYA1\par")
        SB.AppendLine("   \cf1 If\cf3  Trim(R) <> \cf6 """"\cf3  \cf1 Then\cf3  Dt1.Rows.Add(Split(R, vbTab))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.DataSource = Dt1\par")
        SB.AppendLine("  DataGridView1.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf5 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DataGridView1.TopLeftHeaderCell.Value = \cf6 ""SIRA""\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        SB.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.RowHeadersWidth = 90\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETHTMLToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETHTMLToolStripMenuItem.Click\par")
        SB.AppendLine("  DATAGRIDVIEW_KAYDET_HTM()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DATAGRIDVIEW_KAYDET_HTM()\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf6 ""HTML|*.HTML|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf6 ""TABLO""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""<HTML>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""<meta http-equiv='Content-Language' content='tr'>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""<CENTER>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""<P>Deneme Akademisi</P>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""</CENTER>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""<table border='2' width='100%' cellspacing='0'bordercolor='0'>""\cf3 )\par")
        SB.AppendLine("  \cf5 REM TABLO BA\f1\'aa\f0 LI\f1\u286?\f0 I\cf3\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""<tr>""\cf3 )\par")
        SB.AppendLine("  SB.Append(\cf6 ""<td>""\cf3 )\par")
        SB.AppendLine("  SB.Append(DataGridView1.TopLeftHeaderCell.Value)\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""</td>""\cf3 )\par")
        SB.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.ColumnCount - 1\par")
        SB.AppendLine("   SB.Append(\cf6 ""<td>""\cf3 )\par")
        SB.AppendLine("   SB.Append(DataGridView1.Columns(C).HeaderText)\par")
        SB.AppendLine("   SB.AppendLine(\cf6 ""</td>""\cf3 )\par")
        SB.AppendLine("  \cf1 Next\cf3  C\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""</tr>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf5 REM TABLO SATIRLARI\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   SB.AppendLine(\cf6 ""<tr>""\cf3 )\par")
        SB.AppendLine("   SB.Append(\cf6 ""<td>""\cf3 )\par")
        SB.AppendLine("   SB.Append(DataGridView1.Rows(R.Index).HeaderCell.Value)\par")
        SB.AppendLine("   SB.AppendLine(\cf6 ""</td>""\cf3 )\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    SB.Append(\cf6 ""<td>""\cf3 )\par")
        SB.AppendLine("    \cf1 If\cf3  \cf1 Not\cf3  IsDBNull(C.Value) \cf1 Then\cf3  SB.Append(C.Value) \cf1 Else\cf3  SB.Append(\cf6 """"\cf3 )\par")
        SB.AppendLine("    SB.AppendLine(\cf6 ""</td>""\cf3 )\par")
        SB.AppendLine("   \cf1 Next\cf3  C\par")
        SB.AppendLine("   SB.AppendLine(\cf6 ""</tr>""\cf3 )\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""</table>""\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""<CENTER>""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""Bilgilerinize arz ederim.""\cf3 )\par")
        SB.AppendLine("  SB.AppendLine(\cf6 ""</CENTER>""\cf3 )\par")
        SB.AppendLine("  \cf5 REM DOSYAYA YAZMA VE A\f2\'c7\f0 MA\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  writer \cf1 As\cf3  \cf1 New\cf3  System.IO.\cf4 StreamWriter\cf3 (SaveFileDialog1.FileName, \cf1 False\cf3 , System.Text.\cf4 Encoding\cf3 .Default)\par")
        SB.AppendLine("  writer.WriteLine(SB.ToString)\par")
        SB.AppendLine("  writer.Close()\par")
        SB.AppendLine("  Shell(\cf6 ""EXPLORER ""\cf3  & SaveFileDialog1.FileName, \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Class\cf3\par")
        ' \pard resets paragraph formatting and cf0 and highlight0 return to default colors; the
        ' closing brace then ends the group opened at the start of the RTF.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        SB.AppendLine("}")
        SB.AppendLine("")
        ' Assigning Rtf parses the text, and RichTextBox throws ArgumentException when it is not
        ' valid RTF, so the braces opened and closed in this method must balance.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        ' ZoomFactor 1.8 enlarges the displayed text without changing the font sizes inside the
        ' RTF.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Hands this form's Name to KOD_GÖSTER_RTF in FORM_CALL, after the proposed save name is
        ' set and before the form is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
