' Holds a library of code snippets: each function builds and returns a new Collection whose item 1
' is a one-element string array with the snippet's key and whose later items are one-element
' arrays, each holding one line of Visual Basic source text in order. Nothing here runs the stored
' text; a caller walks the collection from item 2 on and joins the lines to get a complete
' routine. Three snippets let the user pick a text file in OpenFileDialog1, split each line into
' fields, fill a DataTable shaped after DataGridView1's current columns and rebind the grid while
' keeping column styles and widths. The other two fill ListView1 from a collection and open a
' folder picker.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns, as a late-bound Object, the snippet that loads a file into the grid and then keeps
    ''' only rows whose second column starts with a year the user types. Because a Collection is
    ''' 1-based, the key is item 1 and "Sub DT1_VERİ_YUKLE_SEÇ()" is item 2.
    ''' </summary>
    Function DATATABLE_VERİ_YÜKLE_SEÇ()
        DATATABLE_VERİ_YÜKLE_SEÇ = New Collection
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DATATABLE_VERİ_YÜKLE_SEÇ"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Sub DT1_VERİ_YUKLE_SEÇ()"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Dim DG1 As DataGridView = DataGridView1"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {""})
        ' Static keeps the last chosen path between calls, so the dialog reopens in that file's
        ' folder; on the first call, a startup path of C:\App becomes "C:\App\", and
        ' GetDirectoryName of that gives C:\App.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Static DOSYA = Application.StartupPath & ""\"""})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA) & ""\"""})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"OpenFileDialog1.Filter = ""txt|*.txt|*.*|*.*"""})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"OpenFileDialog1.FileName = DOSYA"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Cursor = Cursors.WaitCursor"})
        ' Turning AutoGenerateColumns off before unbinding and back on afterwards leaves the grid
        ' ready to create its columns from DT1 when it is bound later.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DG1.AutoGenerateColumns = False"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DG1.DataSource = Nothing : DG1.Rows.Clear() : DG1.Refresh()"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DG1.AutoGenerateColumns = True"})
        ' The chosen name is shown in TB01_DOSYAADI and stored in DOSYA, which is what the next
        ' call's dialog starts from.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"TB01_DOSYAADI.Text = OpenFileDialog1.FileName"})

        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {""})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DOSYA = OpenFileDialog1.FileName"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Dim D1 As New ArrayList : Dim S1 As New ArrayList"})

        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For Each line As String In System.IO.File.ReadAllLines(DOSYA)"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"S1 = New ArrayList"})
        ' Each line is normalised before splitting: dots become commas, and spaces and pipes
        ' become tabs, so "2023.5 12|3" turns into "2023,5", "12", "3". Two spaces in a row give
        ' an empty field between them.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"line = line.Replace(""."", "","")"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"line = line.Replace("" "", Chr(9))"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"line = line.Replace(""|"", Chr(9))"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"S1.AddRange(Split(line, Chr(9)))"})
        ' A line with a single field gets a Nothing in front of it, so once the row number is
        ' added, that value lands in the third grid column instead of the second.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If S1.Count = 1 Then S1.Insert(0, Nothing)"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For R = 0 To S1.Count - 1"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Next"})
        ' Join followed by Split turns the ArrayList into a plain string array of the same fields,
        ' which is what D1 collects, one entry per file line.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"D1.Add(Split(Join(S1.ToArray, vbTab), vbTab))"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Next"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {""})

        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"REM ***VERİLERİ YÜKLE"})
        ' Styles and widths are saved by column index before the grid's columns are cleared, and
        ' they are put back in the same order once DT1 is bound.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Dim BICIMLER, GENISLIKLER As New ArrayList"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For C = 0 To DG1.ColumnCount - 1 : BICIMLER.Add(DG1.Columns(C).DefaultCellStyle) : Next"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For C = 0 To DG1.ColumnCount - 1 : GENISLIKLER.Add(DG1.Columns(C).Width) : Next"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Dim DT1 As New DataTable"})
        ' DT1 gets one column per grid column, named after its header text. A column whose format
        ' starts with "N", such as "N2", becomes Double, and every other column, including one
        ' with an empty format, stays String. Two grid columns with the same header would make
        ' Columns.Add throw.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For C = 0 To DG1.ColumnCount - 1"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DT1.Columns.Add(DG1.Columns(C).HeaderText, GetType(String))"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If Mid(DG1.Columns(C).DefaultCellStyle.Format(), 1, 1) = ""N"" Then DT1.Columns(C).DataType = GetType(Double)"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Next"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"REM ***VERİLERİ YÜKLE"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DT1.Rows.Clear() : Dim S2 As New ArrayList"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For Each S In D1"})
        ' Each row starts with its 1-based row number, followed by the file's fields, so field k
        ' goes into column k+1.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"S2 = New ArrayList : S2.Add(DT1.Rows.Count + 1) : For Each P In S : S2.Add(P) : Next"})
        ' Extra fields beyond the table's width are dropped from the end. With 3 columns and a
        ' 4-field line, S2 holds 5 items, indices 4 and 3 are removed, and 3 remain; shorter lines
        ' leave the trailing columns empty.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For R = S2.Count - 1 To DT1.Columns.Count Step -1 : S2.RemoveAt(R) : Next"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For R = 0 To S2.Count - 1"})
        ' In Double columns, a value that IsNumeric rejects is replaced by Nothing, so Rows.Add
        ' stores an empty cell instead of failing to convert the text.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If DT1.Columns(R).DataType.Name = ""Double"" Then"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If IsNumeric(S2(R)) = False Then S2(R) = Nothing"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"End If"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Next"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DT1.Rows.Add(S2.ToArray)"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Next"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"REM ***VERİLERİ YÜKLE"})
        ' Because AutoGenerateColumns is still True, binding DT1 recreates exactly one grid column
        ' per DT1 column, so the saved styles and widths match by index.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DG1.Columns.Clear()"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DG1.DataSource = DT1"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For C = 0 To BICIMLER.Count - 1 : DG1.Columns(C).DefaultCellStyle = BICIMLER(C) : Next C"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For C = 0 To GENISLIKLER.Count - 1 : DG1.Columns(C).Width = GENISLIKLER(C) : Next C"})
        ' After binding, the grid scrolls so that the last loaded row is visible.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If DG1.Rows.Count > 0 Then DG1.FirstDisplayedScrollingRowIndex = DG1.Rows.Count - 1"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Cursor = Cursors.Default"})

        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {""})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"REM *** VERİ SEÇİMİ ***"})
        ' Year selection: the prompt shows the first four characters of column 1 of the first and
        ' last rows as a range and offers the last one as the default.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If DG1.Rows.Count <= 0 Then Exit Sub"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Dim YILMIN As String = Mid(DT1(0)(1), 1, 4)"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Dim YILMAX As String = Mid(DT1(DT1.Rows.Count - 1)(1), 1, 4)"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Dim YIL As String = InputBox(YILMIN & ""......."" & YILMAX, FN_DİL(""VERİ SEÇİMİ""), YILMAX)"})
        ' InputBox returns an empty string on Cancel, so cancelling or entering blanks leaves the
        ' full table on screen.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If Trim(YIL) = """" Then Exit Sub"})
        ' The grid is unbound while rows are deleted and rebound afterwards.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DG1.DataSource = Nothing"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Cursor = Cursors.WaitCursor"})
        ' The loop runs backwards so that removing a row does not shift rows not yet checked. Only
        ' the typed text's length is compared: typing 2023 keeps "2023,01" and drops "2022,12",
        ' and typing 202 keeps both.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For R = DT1.Rows.Count - 1 To 0 Step -1"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If Mid(DT1.Rows(R)(1).ToString, 1, Len(YIL)) <> YIL Then DT1.Rows.RemoveAt(R)"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Next"})
        ' Surviving rows are renumbered from 1 in column 0 so the numbers have no gaps after
        ' filtering.
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"For Each R As DataRow In DT1.Rows : R(0) = DT1.Rows.IndexOf(R) + 1 : Next"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"DG1.DataSource = DT1"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"If DG1.Rows.Count > 0 Then DG1.FirstDisplayedScrollingRowIndex = DG1.Rows.Count - 1"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"REM *** VERİ SEÇİMİ ***"})
        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"Cursor = Cursors.Default"})

        DATATABLE_VERİ_YÜKLE_SEÇ.Add(New String() {"End Sub"})
    End Function
    ''' <summary>
    ''' Returns the snippet that loads a file the same way and then shows, for each distinct value
    ''' in the third column, how many rows contain it.
    ''' </summary>
    Function DATATABLE_GRUPLAYARAK_SAY()
        DATATABLE_GRUPLAYARAK_SAY = New Collection
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DATATABLE_GRUPLAYARAK_SAY"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Sub DATATABLE_GRUPLAYARAK_SAY()"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Dim dgv1 As DataGridView = DataGridView1"})
        ' Unlike the other loaders, this snippet clears the grid before the dialog opens, so the
        ' grid is empty even if the user cancels.
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"dgv1.DataSource = Nothing : dgv1.Rows.Clear() : dgv1.Refresh()"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Static DOSYA = Application.StartupPath & ""\"""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA) & ""\"""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"OpenFileDialog1.Filter = ""txt|*.txt|*.*|*.*"""})
        ' The file name is blanked rather than preset, and the existence check below stops the
        ' routine when the chosen path is not an existing file.
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"OpenFileDialog1.FileName = """""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DOSYA = OpenFileDialog1.FileName"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"If System.IO.File.Exists(DOSYA) = False Then Exit Sub"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Cursor = Cursors.WaitCursor"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {""})
        ' Fields are stored without the single-field padding used in the year-filter snippet, so a
        ' one-field line fills only the second column.
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Dim D1 As New Collection : Dim S1 As New ArrayList"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For Each line As String In System.IO.File.ReadAllLines(DOSYA)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"S1 = New ArrayList"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"line = line.Replace(""."", "","")"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"line = line.Replace("" "", Chr(9))"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"line = line.Replace(""|"", Chr(9))"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"S1.AddRange(Split(line, Chr(9)))"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"D1.Add(S1)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"REM ***BİÇİMLERİ YEDEKLE***"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Dim BICIMLER, GENISLIKLER As New ArrayList"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For C = 0 To dgv1.ColumnCount - 1 : BICIMLER.Add(dgv1.Columns(C).DefaultCellStyle) : Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For C = 0 To dgv1.ColumnCount - 1 : GENISLIKLER.Add(dgv1.Columns(C).Width) : Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Dim DT1 As New DataTable"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For C = 0 To dgv1.ColumnCount - 1"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DT1.Columns.Add(dgv1.Columns(C).HeaderText, GetType(String))"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"If Mid(dgv1.Columns(C).DefaultCellStyle.Format(), 1, 1) = ""N"" Then"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DT1.Columns(C).DataType = GetType(Double)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"End If"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"REM ***BİÇİMLERİ YEDEKLE***"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DT1.Rows.Clear() : Dim S2 As New ArrayList"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For Each S In D1"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"S2 = New ArrayList : S2.Add(DT1.Rows.Count + 1) : For Each P In S : S2.Add(P) : Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For R = S2.Count - 1 To DT1.Columns.Count Step -1 : S2.RemoveAt(R) : Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For R = 0 To S2.Count - 1"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"If DT1.Columns(R).DataType.Name = ""Double"" Then"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"If IsNumeric(S2(R)) = False Then S2(R) = Nothing"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"End If"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DT1.Rows.Add(S2.ToArray)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {""})
        ' RAPOR uses the same names and types as DT1, so the saved styles and widths still fit the
        ' report columns.
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Dim RAPOR As New DataTable"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For C = 0 To dgv1.ColumnCount - 1"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"RAPOR.Columns.Add(dgv1.Columns(C).HeaderText, GetType(String))"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"If Mid(dgv1.Columns(C).DefaultCellStyle.Format(), 1, 1) = ""N"" Then"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"RAPOR.Columns(C).DataType = GetType(Double)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"End If"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Next"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {""})
        ' DEGERLER holds the distinct values of column 2, sorted ascending. A Double column sorts
        ' by number, while a String column sorts as text, putting "10" before "9".
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Dim DEGERLER As DataTable = DT1.DefaultView.ToTable(True, DT1.Columns(2).ColumnName)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DEGERLER.DefaultView.Sort = DEGERLER.Columns(0).Caption & "" ASC"""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DEGERLER = DEGERLER.DefaultView.ToTable()"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Dim DV As DataView = New DataView(DT1)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For Each R As DataRow In DEGERLER.Rows"})
        ' A new view per value applies a filter on column 2 (the bracketed name allows spaces).
        ' Its row count is that value's frequency: values A, B, A give report rows (1, A, 2) and
        ' (2, B, 1).
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DV = New DataView(DT1)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"DV.RowFilter = ""["" & DT1.Columns(2).Caption & ""]"" & "" = '"" & R(0) & ""'"""})
        ' Only the first three report columns are filled, so the grid needs at least three columns
        ' or Rows.Add throws for having more values than columns.
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"RAPOR.Rows.Add(RAPOR.Rows.Count + 1, R(0), DV.ToTable.Rows.Count)"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Next"})
        ' Columns are generated from RAPOR during binding, and auto-generation is switched off
        ' afterwards.
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"dgv1.AutoGenerateColumns = True"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"dgv1.Columns.Clear()"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"dgv1.DataSource = RAPOR"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"dgv1.AutoGenerateColumns = False"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {""})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For C = 0 To BICIMLER.Count - 1 : dgv1.Columns(C).DefaultCellStyle = BICIMLER(C) : Next C"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"For C = 0 To GENISLIKLER.Count - 1 : dgv1.Columns(C).Width = GENISLIKLER(C) : Next C"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"If dgv1.Rows.Count > 0 Then dgv1.FirstDisplayedScrollingRowIndex = dgv1.Rows.Count - 1"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"Cursor = Cursors.Default"})
        DATATABLE_GRUPLAYARAK_SAY.Add(New String() {"End Sub"})
    End Function
    ''' <summary>
    ''' Returns the plain loader snippet: the same file parsing and DataTable filling as the other
    ''' two, with no single-field padding and no filtering or grouping after binding.
    ''' </summary>
    Function DATATABLE_DOSYA_OKU()
        DATATABLE_DOSYA_OKU = New Collection
        DATATABLE_DOSYA_OKU.Add(New String() {"DATATABLE_DOSYA_OKU"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Sub DATATABLE_DOSYA_OKU()"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Dim dgv1 As DataGridView = DataGridView1"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Static DOSYA = Application.StartupPath & ""\"""})
        DATATABLE_DOSYA_OKU.Add(New String() {"OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA) & ""\"""})
        DATATABLE_DOSYA_OKU.Add(New String() {"OpenFileDialog1.Filter = ""txt|*.txt|*.*|*.*"""})
        DATATABLE_DOSYA_OKU.Add(New String() {"OpenFileDialog1.FileName = """""})
        DATATABLE_DOSYA_OKU.Add(New String() {"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Cursor = Cursors.WaitCursor"})
        ' The grid is unbound only after the dialog returns OK, so cancelling keeps the current
        ' data on screen.
        DATATABLE_DOSYA_OKU.Add(New String() {"dgv1.AutoGenerateColumns = False"})
        DATATABLE_DOSYA_OKU.Add(New String() {"dgv1.DataSource = Nothing : dgv1.Rows.Clear() : dgv1.Refresh()"})
        DATATABLE_DOSYA_OKU.Add(New String() {"dgv1.AutoGenerateColumns = True"})
        DATATABLE_DOSYA_OKU.Add(New String() {""})
        DATATABLE_DOSYA_OKU.Add(New String() {"DOSYA = OpenFileDialog1.FileName"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Dim D1 As New Collection : Dim S1 As New ArrayList"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For Each line As String In System.IO.File.ReadAllLines(DOSYA)"})
        DATATABLE_DOSYA_OKU.Add(New String() {"S1 = New ArrayList"})
        DATATABLE_DOSYA_OKU.Add(New String() {"line = line.Replace(""."", "","")"})
        DATATABLE_DOSYA_OKU.Add(New String() {"line = line.Replace("" "", Chr(9))"})
        DATATABLE_DOSYA_OKU.Add(New String() {"line = line.Replace(""|"", Chr(9))"})
        DATATABLE_DOSYA_OKU.Add(New String() {"S1.AddRange(Split(line, Chr(9)))"})
        DATATABLE_DOSYA_OKU.Add(New String() {"D1.Add(S1)"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Next"})
        DATATABLE_DOSYA_OKU.Add(New String() {""})
        DATATABLE_DOSYA_OKU.Add(New String() {"REM ***VERİLERİ YÜKLE"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Dim BICIMLER, GENISLIKLER As New ArrayList"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For C = 0 To dgv1.ColumnCount - 1 : BICIMLER.Add(dgv1.Columns(C).DefaultCellStyle) : Next"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For C = 0 To dgv1.ColumnCount - 1 : GENISLIKLER.Add(dgv1.Columns(C).Width) : Next"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Dim DT1 As New DataTable"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For C = 0 To dgv1.ColumnCount - 1"})
        DATATABLE_DOSYA_OKU.Add(New String() {"DT1.Columns.Add(dgv1.Columns(C).HeaderText, GetType(String))"})
        DATATABLE_DOSYA_OKU.Add(New String() {"If Mid(dgv1.Columns(C).DefaultCellStyle.Format(), 1, 1) = ""N"" Then DT1.Columns(C).DataType = GetType(Double)"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Next"})
        DATATABLE_DOSYA_OKU.Add(New String() {"REM ***VERİLERİ YÜKLE"})
        DATATABLE_DOSYA_OKU.Add(New String() {"DT1.Rows.Clear() : Dim S2 As New ArrayList"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For Each S In D1"})
        DATATABLE_DOSYA_OKU.Add(New String() {"S2 = New ArrayList : S2.Add(DT1.Rows.Count + 1) : For Each P In S : S2.Add(P) : Next"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For R = S2.Count - 1 To DT1.Columns.Count Step -1 : S2.RemoveAt(R) : Next"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For R = 0 To S2.Count - 1"})
        DATATABLE_DOSYA_OKU.Add(New String() {"If DT1.Columns(R).DataType.Name = ""Double"" Then"})
        DATATABLE_DOSYA_OKU.Add(New String() {"If IsNumeric(S2(R)) = False Then S2(R) = Nothing"})
        DATATABLE_DOSYA_OKU.Add(New String() {"End If"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Next"})
        DATATABLE_DOSYA_OKU.Add(New String() {"DT1.Rows.Add(S2.ToArray)"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Next"})
        DATATABLE_DOSYA_OKU.Add(New String() {"REM ***VERİLERİ YÜKLE"})
        ' Clearing the columns before binding lets the grid build one column per DT1 column, which
        ' is what the index-based restore of styles and widths relies on.
        DATATABLE_DOSYA_OKU.Add(New String() {"dgv1.Columns.Clear()"})
        DATATABLE_DOSYA_OKU.Add(New String() {"dgv1.DataSource = DT1"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For C = 0 To BICIMLER.Count - 1 : dgv1.Columns(C).DefaultCellStyle = BICIMLER(C) : Next C"})
        DATATABLE_DOSYA_OKU.Add(New String() {"For C = 0 To GENISLIKLER.Count - 1 : dgv1.Columns(C).Width = GENISLIKLER(C) : Next C"})
        DATATABLE_DOSYA_OKU.Add(New String() {"If dgv1.Rows.Count > 0 Then dgv1.FirstDisplayedScrollingRowIndex = dgv1.Rows.Count - 1"})
        DATATABLE_DOSYA_OKU.Add(New String() {"Cursor = Cursors.Default"})
        DATATABLE_DOSYA_OKU.Add(New String() {"End Sub"})

    End Function
    ''' <summary>
    ''' Returns a snippet that adds one ListView1 row per D1 entry, using element 0 as the text and
    ''' element 1 as a second column.
    ''' </summary>
    Function ListView1_DİZİ_EKLEME()
        ListView1_DİZİ_EKLEME = New Collection
        ListView1_DİZİ_EKLEME.Add(New String() {"ListView1_DİZİ_EKLEME"})
        ListView1_DİZİ_EKLEME.Add(New String() {"Sub ListView1_DİZİ_EKLEME()"})
        ListView1_DİZİ_EKLEME.Add(New String() {"ListView1.View = View.Details"})
        ListView1_DİZİ_EKLEME.Add(New String() {"Dim D1 As Collection"})
        ListView1_DİZİ_EKLEME.Add(New String() {""})
        ' D1 is a 1-based Collection, so the loop runs from 1 to Count.
        ListView1_DİZİ_EKLEME.Add(New String() {"For R = 1 To D1.Count"})
        ' FormatNumber with 0 decimals rounds the second value and applies the regional digit
        ' grouping, so 1234.6 is shown as 1,235 with a comma as the group separator.
        ListView1_DİZİ_EKLEME.Add(New String() {"ListView1.Items.Add(New ListViewItem({D1(R)(0), FormatNumber(D1(R)(1), 0)}))"})
        ListView1_DİZİ_EKLEME.Add(New String() {"Next"})
        ListView1_DİZİ_EKLEME.Add(New String() {""})
        ' Every added item is marked as checked.
        ListView1_DİZİ_EKLEME.Add(New String() {"For l = 0 To ListView1.Items.Count - 1"})
        ListView1_DİZİ_EKLEME.Add(New String() {"ListView1.Items(l).Checked = True"})
        ListView1_DİZİ_EKLEME.Add(New String() {"Next"})
        ListView1_DİZİ_EKLEME.Add(New String() {""})
        ' The list is stretched toward the form's right and bottom edges, leaving 100 pixels on
        ' each of those sides.
        ListView1_DİZİ_EKLEME.Add(New String() {"ListView1.Width = Me.Width - ListView1.Left - 100"})
        ListView1_DİZİ_EKLEME.Add(New String() {"ListView1.Height = Me.Height - ListView1.Top - 100"})
        ListView1_DİZİ_EKLEME.Add(New String() {"End Sub"})
    End Function
    ''' <summary>
    ''' Returns a snippet whose routine is named DIZIN_SECIMI, not the key DIZIN_SECIMI2, and which
    ''' is written in the older Set-style syntax. It returns the chosen folder's full path through
    ''' the late-bound Shell.Application folder browser.
    ''' </summary>
    Function DIZIN_SECIMI2()
        DIZIN_SECIMI2 = New Collection
        DIZIN_SECIMI2.Add(New String() {"DIZIN_SECIMI2"})
        DIZIN_SECIMI2.Add(New String() {"Function DIZIN_SECIMI() As String"})
        DIZIN_SECIMI2.Add(New String() {"Dim Folder As Object"})
        DIZIN_SECIMI2.Add(New String() {"With CreateObject(""Shell.Application"")"})
        DIZIN_SECIMI2.Add(New String() {"Set Folder = .BrowseForFolder(hWnd, ""Dizin seçimi..."", &H0& Or &H10&)"})
        DIZIN_SECIMI2.Add(New String() {"End With"})
        ' BrowseForFolder gives Nothing when no folder is chosen, which the routine turns into an
        ' empty string; otherwise Self.Path yields the folder's full path.
        DIZIN_SECIMI2.Add(New String() {"If Folder Is Nothing Then"})
        DIZIN_SECIMI2.Add(New String() {"DIZIN_SECIMI = """""})
        DIZIN_SECIMI2.Add(New String() {"Else"})
        DIZIN_SECIMI2.Add(New String() {"DIZIN_SECIMI = Folder.Self.Path"})
        DIZIN_SECIMI2.Add(New String() {"End If"})
        DIZIN_SECIMI2.Add(New String() {"End Function"})
    End Function
End Class
