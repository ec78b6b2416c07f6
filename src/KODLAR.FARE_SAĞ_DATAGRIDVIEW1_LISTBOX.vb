' Builds and returns a sample Visual Basic Form1 as source text, one line per item, rather than
' running any of it. Each item added to the Collection is a one-element String array holding a
' single source line, and the first item holds the snippet's name. The emitted form fills
' DataGridView1 with course rows on load. A right mouse press on columns 0 to 4 shows ListBox1
' beside the current cell. A double-click or Enter in the list writes the split choice into empty
' cells of the current row; Escape or focus loss hides the list.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the Collection without declaring a type, so callers receive an Object; a VB
    ''' Collection is 1-based, so item 1 is the name line and the source lines follow in the order
    ''' they were added.
    ''' </summary>
    Public Function FARE_SAĞ_DATAGRIDVIEW1_LISTBOX()
        Dim A1 As New Collection

        ' The name line matches the function's own name, apparently so a caller can tell which
        ' snippet the Collection holds.
        A1.Add({"FARE_SAĞ_DATAGRIDVIEW1_LISTBOX"})
        A1.Add({"Public Class Form1"})
        ' The emitted DGV1_SETUP clears the columns before adding them, so calling it again
        ' rebuilds the five columns instead of appending more.
        A1.Add({"Sub DGV1_SETUP()"})
        A1.Add({"Dim DGV As DataGridView = DataGridView1"})
        A1.Add({"DGV.Columns.Clear()"})
        A1.Add({"DGV.Columns.Add(""YY"", ""YY"")"})
        A1.Add({"DGV.Columns.Add(""DERS KODU"", ""DERS KODU"")"})
        A1.Add({"DGV.Columns.Add(""DERS ADI"", ""DERS ADI"")"})
        A1.Add({"DGV.Columns.Add(""AKTS"", ""AKTS"")"})
        A1.Add({"DGV.Columns.Add(""Notu"", ""Notu"")"})
        A1.Add({"DGV.RowTemplate.MinimumHeight = 32"})
        ' Each course row supplies five values in column order; the third value in each row is the
        ' column-2 name and the fourth is the column-3 number.
        A1.Add({"DGV.Rows.Add(""1"", ""MAT101"", ""Matematik I"", ""5"", ""BB"")"})
        A1.Add({"DGV.Rows.Add(""1"", ""ENF101"", ""Temel Bilgi Teknolojisi Kullanımı"", ""2"", ""BC"")"})
        A1.Add({"DGV.Rows.Add(""1"", ""FIZ101"", ""Fizik I"", ""5"", ""DD"")"})
        A1.Add({"DGV.Rows.Add(""1"", ""KIM103"", ""Genel Kimya"", ""5"", ""FF"")"})
        A1.Add({"DGV.Rows.Add(""1"", ""MIM103"", ""Teknik Resim"", ""4"", ""BA"")"})
        A1.Add({"DGV.Rows.Add(""1"", ""MIM105"", ""Makine ve İmalat Mühendisliğine Giriş"", ""3"", ""BC"")"})
        A1.Add({"DGV.Rows.Add(""1"", ""ATA101"", ""Atatürk İlkeleri ve İnkılap Tarihi I"", ""2"", ""BC"")"})
        A1.Add({"DGV.Rows.Add(""1"", ""ENG101"", ""İngilizce I"", ""2"", ""BC"")"})
        A1.Add({"DGV.Rows.Add(""1"", ""TRK101"", ""Türk Dili I"", ""2"", ""BB"")"})
        ' The grid is sized from the form's current size with a 50-pixel margin, so it only
        ' matches the size the form has when setup runs.
        A1.Add({"DGV.Width = Me.Width - DGV.Left - 50"})
        A1.Add({"DGV.Height = Me.Height - DGV.Top - 50"})
        A1.Add({"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        A1.Add({"DGV.AllowUserToAddRows = False"})
        A1.Add({"DGV.Columns(0).Width = 100"})
        A1.Add({"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        A1.Add({"DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft"})
        A1.Add({"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        A1.Add({"REM SATIR NUMARALARINI GÜNCELLEME"})
        A1.Add({"DGV.TopLeftHeaderCell.Value = ""SIRA"""})
        A1.Add({"DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        ' The row headers get 1-based numbers; with the nine sample rows they read "1" to "9".
        A1.Add({"For R = 0 To DGV.Rows.Count - 1"})
        A1.Add({"DGV.Rows(R).HeaderCell.Value = (R + 1).ToString"})
        A1.Add({"Next"})
        A1.Add({"DGV.RowHeadersWidth = 90"})
        ' Scrolling to the last row needs at least one row, so this guard skips the scroll when
        ' the grid is empty.
        A1.Add({"If DGV.Rows.Count > 0 Then"})
        A1.Add({"DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"})
        A1.Add({"End If"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        A1.Add({"DGV1_SETUP()"})
        A1.Add({"End Sub"})
        A1.Add({""})
        A1.Add({"Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick"})
        A1.Add({"End Sub"})
        ' Every mouse press on the grid is forwarded; the called routine checks the column and the
        ' button.
        A1.Add({"Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown"})
        A1.Add({"MENU_SEÇİMİ_C01234(e)"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub MENU_SEÇİMİ_C01234(e As MouseEventArgs)"})
        A1.Add({"Dim DGV As DataGridView = DataGridView1"})
        ' The check uses the grid's current cell, not the cell under the pointer, so it depends on
        ' which cell was already selected.
        A1.Add({"If New ArrayList({0, 1, 2, 3, 4}).Contains(DGV.CurrentCell.ColumnIndex) Then"})
        A1.Add({"If e.Button = Windows.Forms.MouseButtons.Right Then"})
        ' The emitted ArrayList reuses the name A1 only inside the generated code; it is separate
        ' from the Collection being built here.
        A1.Add({"Dim A1 As New ArrayList"})
        A1.Add({"A1.Add(""TEMİZLE"")"})
        A1.Add({"A1.Add(""RENK ADI-RENK NO"")"})
        A1.Add({"A1.Add(""SİYAH-0"")"})
        A1.Add({"A1.Add(""KAHVERENGİ-1"")"})
        A1.Add({"A1.Add(""KIRMIZI-2"")"})
        A1.Add({"A1.Add(""TURUNCU-3"")"})
        A1.Add({"A1.Add(""SARI-4"")"})
        A1.Add({"A1.Add(""YEŞİL-5"")"})
        A1.Add({"A1.Add(""MAVİ-6"")"})
        A1.Add({"A1.Add(""MOR-7"")"})
        A1.Add({"A1.Add(""GRİ-8"")"})
        A1.Add({"A1.Add(""BEYAZ-9"")"})
        ' Binding an array as DataSource replaces the list's items each time the menu opens.
        A1.Add({"ListBox1.DataSource = A1.ToArray"})
        A1.Add({""})
        A1.Add({"ListBox1.Top = DGV.Top"})
        A1.Add({"ListBox1.Size = New Size(500, DGV.Height)"})
        A1.Add({"ListBox1.Left = DGV.Left + DGV.RowHeadersWidth"})
        ' The loop includes the current column, so the list's left edge ends up at the right edge
        ' of the current cell.
        A1.Add({"For C = 0 To DGV.CurrentCell.ColumnIndex"})
        A1.Add({"ListBox1.Left += DGV.Columns(C).Width"})
        A1.Add({"Next"})
        ' With five columns the limit is 2.5, so the flip applies only to columns 3 and 4. For
        ' column 3, Left becomes DGV.Left + 90 + w0+w1+w2+w3 − 500 − w3, which puts the list's
        ' right edge at the left edge of column 3.
        A1.Add({"If DGV.CurrentCell.ColumnIndex > DGV.Columns.Count / 2 Then"})
        A1.Add({"ListBox1.Left = ListBox1.Left - ListBox1.Width - DGV.Columns(DGV.CurrentCell.ColumnIndex).Width"})
        A1.Add({"End If"})
        A1.Add({"ListBox1.Visible = True"})
        A1.Add({"ListBox1.Select()"})
        A1.Add({"End If"})
        A1.Add({"End If"})
        A1.Add({"End Sub"})
        A1.Add({""})
        A1.Add({"Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged"})
        A1.Add({"End Sub"})
        A1.Add({"Sub ListBox1_DERS_SEÇ()"})
        A1.Add({"Dim DGV As DataGridView = DataGridView1"})
        ' The chosen text is split on "-", so "KIRMIZI-2" gives {"KIRMIZI","2"} and "TEMİZLE"
        ' gives one part.
        A1.Add({"Dim D1 As ArrayList = New ArrayList(Split(ListBox1.Text, ""-""))"})
        ' The clear option empties every selected cell, not just the current one, and returns
        ' before any column rule runs.
        A1.Add({"If D1(0) = ""TEMİZLE"" Then"})
        A1.Add({"For Each cell As DataGridViewCell In DGV.SelectedCells"})
        A1.Add({"cell.Value = """""})
        A1.Add({"Next"})
        A1.Add({"ListBox1.Visible = False"})
        A1.Add({"Exit Sub"})
        A1.Add({"End If"})
        A1.Add({"If New ArrayList({0}).Contains(DataGridView1.CurrentCell.ColumnIndex) Then"})
        A1.Add({"If DGV(0, DGV.CurrentRow.Index).Value = """" Then"})
        A1.Add({"If D1.Count >= 1 Then DGV(0, DGV.CurrentRow.Index).Value = D1(0)"})
        A1.Add({"End If"})
        A1.Add({"End If"})
        A1.Add({"If New ArrayList({1}).Contains(DataGridView1.CurrentCell.ColumnIndex) Then"})
        A1.Add({"If DGV(1, DGV.CurrentRow.Index).Value = """" Then"})
        A1.Add({"If D1.Count >= 1 Then DGV(1, DGV.CurrentRow.Index).Value = D1(0)"})
        A1.Add({"End If"})
        A1.Add({"End If"})
        A1.Add({"If New ArrayList({2, 3}).Contains(DataGridView1.CurrentCell.ColumnIndex) Then"})
        ' Clicking column 2 or 3 fills both as a pair, and only when both are empty; "KIRMIZI-2"
        ' writes KIRMIZI to column 2 and 2 to column 3.
        A1.Add({"If DGV(2, DGV.CurrentRow.Index).Value = """" And DGV(3, DGV.CurrentRow.Index).Value = """" Then"})
        A1.Add({"If D1.Count >= 1 Then DGV(2, DGV.CurrentRow.Index).Value = D1(0)"})
        A1.Add({"If D1.Count >= 2 Then DGV(3, DGV.CurrentRow.Index).Value = D1(1)"})
        A1.Add({"End If"})
        A1.Add({"End If"})
        A1.Add({"If New ArrayList({4, 5}).Contains(DataGridView1.CurrentCell.ColumnIndex) Then"})
        A1.Add({"If DGV(4, DGV.CurrentRow.Index).Value = """" Then"})
        A1.Add({"If D1.Count >= 1 Then DGV(4, DGV.CurrentRow.Index).Value = D1(0)"})
        A1.Add({"End If"})
        A1.Add({"End If"})
        ' The list is hidden whether or not any cell was written, for example when the target
        ' cells already held values.
        A1.Add({"ListBox1.Visible = False"})
        A1.Add({"End Sub"})
        A1.Add({"Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick"})
        A1.Add({"ListBox1_DERS_SEÇ()"})
        A1.Add({"End Sub"})
        ' Enter applies the current list choice exactly as a double-click does, and Escape closes
        ' the list without writing anything.
        A1.Add({"Private Sub ListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBox1.KeyDown"})
        A1.Add({"If e.KeyCode = Keys.Enter Then ListBox1_DERS_SEÇ()"})
        A1.Add({"If e.KeyCode = Keys.Escape Then ListBox1.Visible = False"})
        A1.Add({"End Sub"})
        ' Clicking anywhere outside the list hides it, so the menu cannot stay open once focus
        ' leaves.
        A1.Add({"Private Sub ListBox1_LostFocus(sender As Object, e As EventArgs) Handles ListBox1.LostFocus"})
        A1.Add({"ListBox1.Visible = False"})
        A1.Add({"End Sub"})
        A1.Add({""})
        A1.Add({"End Class"})
        A1.Add({""})
        ' The final empty item ends the emitted text with a blank line after End Class.
        Return A1
    End Function

End Class
