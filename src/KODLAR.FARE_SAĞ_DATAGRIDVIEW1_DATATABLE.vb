' Holds a library of Visual Basic code snippets as data rather than running them. Each function
' builds a Collection whose first entry is the snippet's title and whose remaining entries are its
' source lines, one per item. Every entry is wrapped in a one-element String array, so its text
' sits at index 0. Empty-string entries leave blank lines between the subs of a snippet. The
' snippets cover a DataGridView right-click menu with row editing, grouping a DataTable with LINQ,
' saving grid rows to a tab-separated file, and loading such a file back into a grid through a
' DataTable.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the right-click menu snippet: a MouseDown handler that rebuilds ContextMenuStrip1 on
    ''' a right click and wires its items to the row-editing subs that follow it. No return type is
    ''' declared, so callers receive the Collection as Object.
    ''' </summary>
    Function FARE_SAĞ_BUTON_DATAGRIDVIEW1_ContextMenuStrip1()

        Dim S As New Collection

        ' The first entry is the snippet's title, equal to the function name, and is not a line of
        ' code.
        S.Add(New String() {"FARE_SAĞ_BUTON_DATAGRIDVIEW1_ContextMenuStrip1"})
        S.Add(New String() {"Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown"})
        S.Add(New String() {"If e.Button = Windows.Forms.MouseButtons.Right Then"})
        ' In the snippet, clearing the menu first stops items from piling up, because every right
        ' click adds them again.
        S.Add(New String() {"ContextMenuStrip1.Items.Clear()"})
        S.Add(New String() {"ContextMenuStrip1.Items.Add(""SATIR EKLE-ÖNCE"")"})
        ' Items.Count - 1 points at the item just added, so each AddHandler binds the entry
        ' created on the line before it.
        S.Add(New String() {"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_ONCE"})
        S.Add(New String() {"ContextMenuStrip1.Items.Add(""SATIR EKLE-SONRA"")"})
        S.Add(New String() {"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_EKLE_SONRA"})
        S.Add(New String() {"ContextMenuStrip1.Items.Add(""SATIR SİL"")"})
        S.Add(New String() {"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIR_SIL"})
        S.Add(New String() {"ContextMenuStrip1.Items.Add(""SATIRLARI SİL"")"})
        S.Add(New String() {"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_SIL"})
        S.Add(New String() {"ContextMenuStrip1.Items.Add(""SATIRLARI SIRALA"")"})
        S.Add(New String() {"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_SIRALA_SAYI"})
        S.Add(New String() {"ContextMenuStrip1.Items.Add(""SEÇİLEN SATIRLARI SİL"")"})
        S.Add(New String() {"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SECILEN_SATIRLARI_SIL"})
        S.Add(New String() {"ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)"})
        S.Add(New String() {"ContextMenuStrip1.Items.Add(""SATIRLARI SIRALA"")"})
        S.Add(New String() {"AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf SATIRLARI_SIRALA_SAYI"})
        S.Add(New String() {"ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)"})
        S.Add(New String() {"End If"})
        S.Add(New String() {"End Sub"})
        S.Add(New String() {""})
        S.Add(New String() {"Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick"})
        S.Add(New String() {"End Sub"})
        S.Add(New String() {""})
        S.Add(New String() {"Sub SATIR_EKLE_ONCE()"})
        S.Add(New String() {"If DataGridView1.Rows.Count > 0 Then"})
        ' Inserting at the current index pushes the current row down one place, so the new blank
        ' row takes that index.
        S.Add(New String() {"DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)"})
        S.Add(New String() {"DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index - 1).Cells(0)"})
        S.Add(New String() {"End If"})
        ' Covers an empty grid, where there is no current row to insert beside; one added row
        ' gives later inserts a position.
        S.Add(New String() {"If DataGridView1.Rows.Count = 0 Then DataGridView1.Rows.Add("""")"})
        S.Add(New String() {"End Sub"})
        S.Add(New String() {""})
        S.Add(New String() {"Sub SATIR_EKLE_SONRA()"})
        S.Add(New String() {"If DataGridView1.Rows.Count > 0 Then"})
        ' Inserting at index + 1 puts the blank row directly below the current row.
        S.Add(New String() {"DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)"})
        S.Add(New String() {"DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.CurrentRow.Index + 1).Cells(0)"})
        S.Add(New String() {"End If"})
        S.Add(New String() {"If DataGridView1.Rows.Count = 0 Then DataGridView1.Rows.Add("""")"})
        S.Add(New String() {"End Sub"})
        S.Add(New String() {""})
        S.Add(New String() {"Sub SATIR_SIL()"})
        ' Deletion goes ahead only after the user answers Yes; any other answer leaves the grid
        ' unchanged.
        S.Add(New String() {"Dim Cevap = MsgBox(""SEÇİLEN SATIR SİLİNECEKTİR!"", MsgBoxStyle.YesNo, ""UYARI"")"})
        S.Add(New String() {"If Cevap <> MsgBoxResult.Yes Then Exit Sub"})
        S.Add(New String() {"If DataGridView1.Rows.Count > 0 Then DataGridView1.Rows.Remove(DataGridView1.CurrentRow)"})
        S.Add(New String() {"End Sub"})
        S.Add(New String() {""})
        S.Add(New String() {"Sub SATIRLARI_SIL()"})
        S.Add(New String() {"Dim Cevap = MsgBox(""TÜM SATIRLAR SİLİNECEKTİR!"", MsgBoxStyle.YesNo, ""UYARI"")"})
        S.Add(New String() {"If Cevap <> MsgBoxResult.Yes Then Exit Sub"})
        S.Add(New String() {"DataGridView1.Rows.Clear()"})
        S.Add(New String() {"End Sub"})
        S.Add(New String() {""})
        S.Add(New String() {"Sub SECILEN_SATIRLARI_SIL()"})
        S.Add(New String() {"Dim DG1 As DataGridView = DataGridView1"})
        S.Add(New String() {"Dim D1 As New Collection, A1 As New ArrayList"})
        ' SelectedCells can hold several cells from the same row. The Collection, keyed by row
        ' index, filters out repeats, and the ArrayList keeps a sortable list. For example, cells
        ' in rows 2, 5 and 2 give the list [2, 5].
        S.Add(New String() {"For Each cell In DG1.SelectedCells"})
        S.Add(New String() {"If D1.Contains(cell.RowIndex) = False Then"})
        S.Add(New String() {"D1.Add(cell.RowIndex, cell.RowIndex)"})
        S.Add(New String() {"A1.Add(cell.RowIndex)"})
        S.Add(New String() {"End If"})
        S.Add(New String() {"Next"})
        ' Sorting and then reversing removes the highest index first, so each removal never shifts
        ' an index still waiting. For [2, 5], row 5 goes first, then row 2.
        S.Add(New String() {"A1.Sort() : A1.Reverse()"})
        S.Add(New String() {"For Each R In A1 : DG1.Rows.RemoveAt(R) : Next"})
        S.Add(New String() {"End Sub"})
        S.Add(New String() {""})
        S.Add(New String() {"Sub SATIRLARI_SIRALA_SAYI()"})
        S.Add(New String() {"Dim DG1 As DataGridView = DataGridView1"})
        ' A helper column is added to hold a two-part key: columns 0 and 1, each formatted as two
        ' digits. For example, values 3 and 12 give "0312", so a text sort orders by column 0 and
        ' then by column 1 while both values stay below 100.
        S.Add(New String() {"DG1.ColumnCount += 1"})
        S.Add(New String() {"For R = 0 To DG1.Rows.Count - 1"})
        S.Add(New String() {"DG1(DG1.ColumnCount - 1, R).Value = _"})
        S.Add(New String() {"Format(Val(DG1(0, R).Value), ""00"") & _"})
        S.Add(New String() {"Format(Val(DG1(1, R).Value), ""00"")"})
        S.Add(New String() {"Next"})
        S.Add(New String() {"DG1.Sort(DG1.Columns(DG1.ColumnCount - 1), System.ComponentModel.ListSortDirection.Ascending)"})
        ' The helper column is dropped after Sort, and the rows keep their new order.
        S.Add(New String() {"DG1.ColumnCount -= 1"})
        S.Add(New String() {"End Sub"})

        Return S

    End Function

    ''' <summary>
    ''' Returns a LINQ snippet that fills a four-column DataTable in memory, groups its rows by the
    ''' Period text and writes the totals for each period to the debug output.
    ''' </summary>
    Function DATATABLE_GroupBy_NameGroup()

        Dim S As New Collection

        S.Add(New String() {"DATATABLE_GroupBy_NameGroup"})
        S.Add(New String() {"Sub DATATABLE_GroupBy_NameGroup()"})
        S.Add(New String() {"Dim DT As New DataTable 'Your code to load actual DataTable here"})
        S.Add(New String() {"DT.Columns.AddRange( _"})
        S.Add(New String() {"{New DataColumn(""Yr""), _"})
        S.Add(New String() {"New DataColumn(""Mnth"", GetType(Decimal)), _"})
        S.Add(New String() {"New DataColumn(""Period""), _"})
        S.Add(New String() {"New DataColumn(""Amount"", GetType(Decimal))})"})
        S.Add(New String() {"DT.Rows.Add(2016, 1, ""201601"", 550.36)"})
        S.Add(New String() {"DT.Rows.Add(2016, 1, ""201601"", 9000.79)"})
        S.Add(New String() {"DT.Rows.Add(2015, 12, ""201512"", 10000.3)"})
        S.Add(New String() {"DT.Rows.Add(2015, 12, ""201512"", 20)"})
        S.Add(New String() {""})
        S.Add(New String() {"Dim amountGrpByNames = From row In DT.AsEnumerable()"})
        ' Key makes Period part of the anonymous type's equality, so rows that share a Period
        ' string fall into one group.
        S.Add(New String() {"Group row By Name = New With {Key .Period = row.Field(Of String)(""Period"")"})
        S.Add(New String() {"} Into NameGroup = Group"})
        S.Add(New String() {"Select New With {Key .Period = Name.Period,"})
        ' On the sample rows, period 201601 gives SumAmount 9551.15 and top2 2 (Mnth 1 + 1), and
        ' period 201512 gives 10020.3 and 24. The value top2 is a sum of the month column, not a
        ' ranking.
        S.Add(New String() {".SumAmount = NameGroup.Sum(Function(x) x.Field(Of Decimal)(""Amount"")),"})
        S.Add(New String() {".top2 = NameGroup.Sum(Function(x) x.Field(Of Decimal)(""Mnth""))"})
        S.Add(New String() {"}"})
        S.Add(New String() {""})
        S.Add(New String() {"Dim val"})
        S.Add(New String() {"For Each val In amountGrpByNames"})
        S.Add(New String() {"Debug.WriteLine(val.Period & ""****"" & val.SumAmount & ""****"" & val.top2)"})
        S.Add(New String() {"Next"})
        S.Add(New String() {"End Sub"})

        Return S

    End Function

    ''' <summary>
    ''' Returns a snippet that writes each DataGridView1 row to a file chosen by the user, one text
    ''' line per row with cells separated by tabs, using the FileOpen/Print functions with file
    ''' number 1.
    ''' </summary>
    Function DGV_KAYDET()

        Dim S As New Collection

        S.Add(New String() {"DGV_KAYDET"})
        S.Add(New String() {"Sub DGV_KAYDET()"})
        S.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        S.Add(New String() {"SaveFileDialog1.InitialDirectory = Application.StartupPath"})
        S.Add(New String() {"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        S.Add(New String() {"SaveFileDialog1.FileName = ""DOSYA.TXT"""})
        ' Cancelling the dialog exits before any file is opened or overwritten.
        S.Add(New String() {"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        S.Add(New String() {""})
        S.Add(New String() {"FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Write)"})
        S.Add(New String() {"For Each R As DataGridViewRow In DGV.Rows"})
        S.Add(New String() {"For Each C As DataGridViewCell In R.Cells"})
        ' The column position decides the separator: the first cell is written bare, middle cells
        ' get a leading tab, and the last cell adds a tab and CRLF. Cells A, B and C therefore
        ' give the line A, tab, B, tab, C.
        S.Add(New String() {"If C.ColumnIndex = 0 Then Print(1, C.Value)"})
        S.Add(New String() {"If C.ColumnIndex > 0 AndAlso C.ColumnIndex < R.Cells.Count - 1 Then Print(1, vbTab & C.Value)"})
        S.Add(New String() {"If C.ColumnIndex = R.Cells.Count - 1 Then Print(1, vbTab & C.Value & vbCrLf)"})
        S.Add(New String() {"Next"})
        S.Add(New String() {"Next"})
        ' FileClose with no arguments closes every file opened through FileOpen, including number
        ' 1.
        S.Add(New String() {"FileClose()"})
        S.Add(New String() {"End Sub"})

        Return S

    End Function

    ''' <summary>
    ''' Returns a snippet that reads a text file into an ArrayList of rows and shows it in
    ''' DataGridView1 through a DataTable whose columns copy the grid's current headers.
    ''' </summary>
    Function DATATABLE_ARRAYLIST_DATAGRIDVIEW_GÖRÜNTÜLEME()

        Dim S As New Collection

        S.Add(New String() {"DATATABLE_ARRAYLIST_DATAGRIDVIEW_GÖRÜNTÜLEME"})
        S.Add(New String() {"Sub DGV_AÇ()"})
        S.Add(New String() {"REM ***D1 ARRAYLIST ----> DGV DATAGRIDVIEW GÖRÜNTÜLEME***"})
        S.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        ' Static keeps DOSYA between calls, so the dialog reopens in the folder of the last file
        ' chosen. The first call starts from the startup folder.
        S.Add(New String() {"Static DOSYA = Application.StartupPath & ""\"""})
        S.Add(New String() {"OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA) & ""\"""})
        S.Add(New String() {"OpenFileDialog1.Filter = ""txt|*.txt|*.*|*.*"""})
        S.Add(New String() {"OpenFileDialog1.FileName = """""})
        S.Add(New String() {"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        S.Add(New String() {"Cursor = Cursors.WaitCursor"})
        S.Add(New String() {""})
        S.Add(New String() {"REM ***DOSYA OKUMA***"})
        S.Add(New String() {"Dim D1, S1 As New ArrayList"})
        S.Add(New String() {"DOSYA = OpenFileDialog1.FileName"})
        S.Add(New String() {"For Each line As String In System.IO.File.ReadAllLines(DOSYA)"})
        S.Add(New String() {"S1 = New ArrayList"})
        ' Dots become commas, and spaces and pipes become tabs, before the line is split on tab.
        ' For example, "1.5 x|y" yields the fields "1,5", "x" and "y".
        S.Add(New String() {"line = line.Replace(""."", "","")"})
        S.Add(New String() {"line = line.Replace("" "", Chr(9))"})
        S.Add(New String() {"line = line.Replace(""|"", Chr(9))"})
        S.Add(New String() {"S1.AddRange(Split(line, Chr(9)))"})
        ' A running row number goes in front, so field 0 is 1 for the first line, 2 for the
        ' second, and so on.
        S.Add(New String() {"S1.Insert(0, D1.Count + 1)"})
        S.Add(New String() {"D1.Add(S1)"})
        S.Add(New String() {"Next"})
        S.Add(New String() {"REM ***DOSYA OKUMA***"})
        S.Add(New String() {""})
        S.Add(New String() {"REM ***ARRAYLIST ----> DGV DATAGRIDVIEW GÖRÜNTÜLEME***"})
        S.Add(New String() {"Dim DT As New DataTable()"})
        S.Add(New String() {"For Each C As DataGridViewColumn In DGV.Columns : DT.Columns.Add(C.HeaderText) : Next"})
        S.Add(New String() {"For Each C As DataGridViewColumn In DGV.Columns"})
        ' Grid columns whose format string starts with N get type Double, so they stay numeric
        ' once the table is bound.
        S.Add(New String() {"If Mid(C.DefaultCellStyle.Format, 1, 1) = ""N"" Then DT.Columns(C.Index).DataType = GetType(Double)"})
        S.Add(New String() {"Next"})
        S.Add(New String() {"For Each R As ArrayList In D1"})
        ' Trims each row from its end down to the table's column count. For example, a row of 6
        ' values against 4 columns loses indices 5 and then 4. Shorter rows are left as they are.
        S.Add(New String() {"For S = R.Count - 1 To DT.Columns.Count Step -1 : R.RemoveAt(S) : Next"})
        S.Add(New String() {"DT.Rows.Add(R.ToArray())"})
        S.Add(New String() {"Next"})
        ' The old grid columns are cleared and the DataTable is bound while AutoGenerateColumns is
        ' False. It is set back to True afterwards.
        S.Add(New String() {"DGV.AutoGenerateColumns = False"})
        S.Add(New String() {"DGV.Columns.Clear() : DGV.DataSource = DT"})
        S.Add(New String() {"DGV.AutoGenerateColumns = True"})
        S.Add(New String() {"For Each C As DataColumn In DT.Columns"})
        ' Double columns get format N2, matching the N test used when the table's types were set.
        S.Add(New String() {"If C.DataType = GetType(Double) Then : DGV.Columns(DT.Columns.IndexOf(C)).DefaultCellStyle.Format = ""N2"" : End If"})
        S.Add(New String() {"Next"})
        ' Scrolls so the last row is shown. The check is needed because an empty grid has no row
        ' index to scroll to.
        S.Add(New String() {"If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"})
        S.Add(New String() {"REM ***ARRAYLIST ----> DGV DATAGRIDVIEW GÖRÜNTÜLEME***"})
        S.Add(New String() {""})
        ' Restores the cursor that was set to WaitCursor once a file had been chosen.
        S.Add(New String() {"Cursor = Cursors.Default"})
        S.Add(New String() {"End Sub"})

        Return S

    End Function

End Class
