' Holds reference snippets of Visual Basic source as data on a Windows Forms class: each function
' builds a Collection of text lines and returns it, and nothing here runs the stored code. The
' first function stores a form that loads a tab-separated stock file into a DataTable bound to one
' grid, then groups its rows by stock name into a totals table bound to a second grid. The second
' stores a pair of subs that save and restore the open and save dialog file names under a per-user
' registry key. Callers decide how the returned lines are shown or used.
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With no As clause the return type is Object, so callers get the Collection late-bound. Each
    ''' Add stores a one-element String array, so a line is read as item(i)(0), and Collection
    ''' indices start at 1.
    ''' </summary>
    Public Function DATATABLE_DOSYADAN_STOK_OKU_TABLODAN_TOPLAM_HESAPLA()
        Dim NOTES As New Collection
        ' The first entry is a title line naming the function itself; the form source text follows
        ' it, with blank entries separating its members.
        NOTES.Add({"DATATABLE_DOSYADAN_STOK_OKU_TABLODAN_TOPLAM_HESAPLA"})
        NOTES.Add({"Public Class Form1"})
        NOTES.Add({""})
        ' In the stored form, Button1 runs the file read and Button2 runs the totals step, so the
        ' totals button needs a bound table in DataGridView1 first.
        NOTES.Add({"Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click"})
        NOTES.Add({"DATATABLE_DOSYADAN_STOK_OKU()"})
        NOTES.Add({"End Sub"})
        NOTES.Add({""})
        NOTES.Add({"Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click"})
        NOTES.Add({"DATATABLE_DATAGRIDVIEWDAN_STOK_TOPLAMLARINI_BUL_GÖSTER()"})
        NOTES.Add({"End Sub"})
        NOTES.Add({""})
        ' The stored Load handler binds both grids to empty tables with the final column layout
        ' before any file is read.
        NOTES.Add({"Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load"})
        NOTES.Add({"DataGridView1_STOK_SETUP()"})
        NOTES.Add({"DataGridView2_STOK_TOPLAM_SETUP()"})
        NOTES.Add({"End Sub"})
        NOTES.Add({""})
        NOTES.Add({"Private Sub DataGridView1_STOK_SETUP()"})
        NOTES.Add({"Dim DataTable1 As New DataTable"})
        ' Doubled quotes inside these literals become single quote characters in the stored text,
        ' so the line reads DataTable1.Columns.Add("S", GetType(Integer)).
        NOTES.Add({"DataTable1.Columns.Add(""S"", GetType(Integer))"})
        NOTES.Add({"DataTable1.Columns.Add(""TARİH"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""MÜŞTERİ"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""STOK"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""BİRİM"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""DEĞER(TL)"", GetType(Double))"})
        NOTES.Add({"DataTable1.Columns.Add(""MİKTAR"", GetType(Double))"})
        NOTES.Add({"DataTable1.Columns.Add(""TL"", GetType(Double))"})
        NOTES.Add({"DataTable1.Rows.Clear()"})
        ' In the stored text, columns are generated from the DataTable schema when DataSource is
        ' set, and generation is then switched off again after binding.
        NOTES.Add({"DataGridView1.AutoGenerateColumns = True"})
        NOTES.Add({"DataGridView1.Columns.Clear()"})
        NOTES.Add({"DataGridView1.DataSource = DataTable1"})
        NOTES.Add({"DataGridView1.AutoGenerateColumns = False"})
        NOTES.Add({""})
        ' The stored indices follow the column order added above: 0 is S, and 5, 6 and 7 are
        ' DEĞER(TL), MİKTAR and TL. N0 shows no decimals and N2 shows two.
        NOTES.Add({"DataGridView1.Columns(0).DefaultCellStyle.Format = ""N0"""})
        NOTES.Add({"DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView1.Columns(5).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView1.Columns(6).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView1.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView1.Columns(7).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView1.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        NOTES.Add({"DataGridView1.Columns(0).Width = 80"})
        NOTES.Add({"DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        NOTES.Add({"DataGridView1.AllowUserToAddRows = False"})
        NOTES.Add({"DataGridView1.RowHeadersVisible = False"})
        ' The stored guard scrolls to the last row only when rows exist, because an empty grid has
        ' no valid row index to scroll to.
        NOTES.Add({"If DataGridView1.Rows.Count > 0 Then DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1"})
        NOTES.Add({"End Sub"})
        NOTES.Add({""})
        NOTES.Add({"Private Sub DataGridView2_STOK_TOPLAM_SETUP()"})
        NOTES.Add({"REM RAPOR TABLO YAPISINI OLUŞTUR"})
        NOTES.Add({"Dim DataTable1 As New DataTable"})
        NOTES.Add({"DataTable1.Columns.Add(""S"", GetType(Integer))"})
        NOTES.Add({"DataTable1.Columns.Add(""STOK"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""TOPLAM (MİKTAR)"", GetType(Double))"})
        NOTES.Add({"DataTable1.Columns.Add(""TOPLAM (TL)"", GetType(Double))"})
        NOTES.Add({"DataTable1.Rows.Clear()"})
        NOTES.Add({"REM DATATABLE GÖSTER"})
        NOTES.Add({"DataGridView2.AutoGenerateColumns = True"})
        NOTES.Add({"DataGridView2.Columns.Clear()"})
        NOTES.Add({"DataGridView2.DataSource = DataTable1"})
        NOTES.Add({"DataGridView2.AutoGenerateColumns = False"})
        NOTES.Add({"REM DataGridView BİÇİMLE"})
        NOTES.Add({"DataGridView2.Columns(0).DefaultCellStyle.Format = ""N0"""})
        NOTES.Add({"DataGridView2.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView2.Columns(1).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView2.Columns(2).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        NOTES.Add({"DataGridView2.Columns(0).Width = 80"})
        NOTES.Add({"DataGridView2.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        NOTES.Add({"DataGridView2.AllowUserToAddRows = False"})
        NOTES.Add({"DataGridView2.RowHeadersVisible = False"})
        NOTES.Add({"If DataGridView2.Rows.Count > 0 Then DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.Rows.Count - 1"})
        NOTES.Add({"End Sub"})
        NOTES.Add({""})
        NOTES.Add({"Sub DATATABLE_DOSYADAN_STOK_OKU()"})
        ' The stored filter string gives the dialog two entries, TXT files and all files.
        NOTES.Add({"OpenFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""})
        NOTES.Add({"OpenFileDialog1.FileName = ""STOKLAR.TXT"""})
        ' In the stored text, Application.StartupPath is passed as the fallback that GetValue
        ' returns when the value has not been saved yet.
        NOTES.Add({"OpenFileDialog1.InitialDirectory = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\STOK"", ""OpenFileDialog1.InitialDirectory"", Application.StartupPath)"})
        ' Cancelling the stored dialog leaves the sub before the registry is written or any file
        ' is read.
        NOTES.Add({"If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"})
        ' The chosen path is written under the same value name read a few lines above, so the next
        ' call reads it back as the dialog's starting point.
        NOTES.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\STOK"", ""OpenFileDialog1.InitialDirectory"", OpenFileDialog1.FileName)"})
        NOTES.Add({"Cursor = Cursors.WaitCursor"})
        NOTES.Add({""})
        NOTES.Add({"REM *** DOSYA OKU"})
        NOTES.Add({"Dim D1, A1 As New ArrayList"})
        ' Each stored file line is split on Chr(9) (tab), and its first field is overwritten with
        ' the line's zero-based position. For example, the third line of the file gets 2 in S.
        NOTES.Add({"For Each line As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName)"})
        NOTES.Add({"A1 = New ArrayList"})
        NOTES.Add({"A1.AddRange(Split(line, Chr(9)))"})
        NOTES.Add({"A1(0) = D1.Count"})
        NOTES.Add({"D1.Add(A1)"})
        NOTES.Add({"Next line"})
        NOTES.Add({""})
        NOTES.Add({"REM *** DATATABLE HAZIRLA"})
        NOTES.Add({"Dim DataTable1 As New DataTable"})
        NOTES.Add({"DataTable1.Columns.Add(""S"", GetType(Integer))"})
        ' This stored table types TARİH as Date, while the stored setup table types it as String;
        ' binding this one replaces the setup layout in DataGridView1.
        NOTES.Add({"DataTable1.Columns.Add(""TARİH"", GetType(Date))"})
        NOTES.Add({"DataTable1.Columns.Add(""MÜŞTERİ"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""STOK"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""BİRİM"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""DEĞER(TL)"", GetType(Double))"})
        NOTES.Add({"DataTable1.Columns.Add(""MİKTAR"", GetType(Double))"})
        NOTES.Add({"DataTable1.Columns.Add(""TL"", GetType(Double))"})
        NOTES.Add({"DataTable1.Rows.Clear()"})
        NOTES.Add({"REM *** DATATABLE VERİLERİ YÜKLE"})
        ' The stored text drops the first file line, which got S = 0, so the first loaded row
        ' carries S = 1.
        NOTES.Add({"D1.RemoveAt(0)"})
        NOTES.Add({"For Each R As ArrayList In D1"})
        NOTES.Add({"A1 = New ArrayList : A1.AddRange(R)"})
        ' Fields beyond the table's eight columns are trimmed from the end, and a shorter row
        ' leaves its trailing columns empty. Rows.Add converts each text field to its column's
        ' type, so a field that does not parse raises an error.
        NOTES.Add({"Do While A1.Count > DataTable1.Columns.Count : A1.RemoveAt(A1.Count - 1) : Loop"})
        NOTES.Add({"DataTable1.Rows.Add(A1.ToArray)"})
        NOTES.Add({"Next"})
        NOTES.Add({"REM *** DataTable_GÖSTER ***"})
        NOTES.Add({"DataGridView1.AutoGenerateColumns = True"})
        NOTES.Add({"DataGridView1.Columns.Clear()"})
        NOTES.Add({"DataGridView1.DataSource = DataTable1"})
        NOTES.Add({"DataGridView1.AutoGenerateColumns = False"})
        NOTES.Add({"REM *** DataGridView1 FORMATLA ***"})
        NOTES.Add({"DataGridView1.Columns(0).DefaultCellStyle.Format = ""N0"""})
        NOTES.Add({"DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView1.Columns(5).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView1.Columns(6).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView1.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView1.Columns(7).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView1.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"})
        NOTES.Add({"DataGridView1.Columns(0).Width = 80"})
        NOTES.Add({"DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        NOTES.Add({"DataGridView1.AllowUserToAddRows = False"})
        NOTES.Add({"DataGridView1.RowHeadersVisible = False"})
        NOTES.Add({"If DataGridView1.Rows.Count > 0 Then DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1"})
        NOTES.Add({"Cursor = Cursors.Default"})
        NOTES.Add({"Dim MAX1 As Long = DataTable1.Compute(""Max(["" & DataTable1.Columns(5).ColumnName & ""])"", """")"})
        NOTES.Add({"End Sub"})
        NOTES.Add({""})
        NOTES.Add({"Private Sub DATATABLE_DATAGRIDVIEWDAN_STOK_TOPLAMLARINI_BUL_GÖSTER()"})
        NOTES.Add({"REM RAPOR TABLO YAPISINI OLUŞTUR"})
        NOTES.Add({"Dim DataTable1 As New DataTable"})
        NOTES.Add({"DataTable1.Columns.Add(""S"", GetType(Integer))"})
        NOTES.Add({"DataTable1.Columns.Add(""STOK"", GetType(String))"})
        NOTES.Add({"DataTable1.Columns.Add(""TOPLAM (MİKTAR)"", GetType(Double))"})
        NOTES.Add({"DataTable1.Columns.Add(""TOPLAM (TL)"", GetType(Double))"})
        NOTES.Add({"DataTable1.Rows.Clear()"})
        NOTES.Add({"REM DataGridView1 DE BULUNAN SATIRLARI KOPYALA"})
        ' The stored cast needs DataGridView1 to be bound to a DataTable already, either by the
        ' Load setup or by the file read. The copy keeps the grouping from touching the displayed
        ' rows.
        NOTES.Add({"Dim dt1 As DataTable = DataGridView1.DataSource"})
        NOTES.Add({"dt1 = dt1.Copy"})
        NOTES.Add({""})
        NOTES.Add({"Dim SECIM As DataRow(), DT2 As DataTable, TOPLAM_STOK, TOPLAM_DEGER As Double, A1 As New ArrayList"})
        NOTES.Add({"REM STOK İSİMLERİNDEN BENZERSİZ BİRER TANE AL"})
        ' ToTable with True and the STOK column name yields one row per distinct stock name, and
        ' the loop below walks these.
        NOTES.Add({"Dim STOKLAR = dt1.DefaultView.ToTable(True, dt1.Columns(3).ColumnName)"})
        NOTES.Add({"For Each S As DataRow In STOKLAR.Rows"})
        NOTES.Add({"A1 = New ArrayList"})
        ' The stored filter compares the column named by its Caption with the stock name wrapped
        ' in single quotes, and selects every matching row.
        NOTES.Add({"SECIM = dt1.Select(""["" & dt1.Columns(3).Caption & ""]"" & ""= '"" & S(0) & ""'"")"})
        NOTES.Add({"If SECIM.Length > 0 Then"})
        NOTES.Add({"DT2 = SECIM.CopyToDataTable"})
        ' S in the totals table counts from 1 in the order the distinct names come out, because it
        ' uses the row count before each Add.
        NOTES.Add({"A1.Add(DataTable1.Rows.Count + 1)"})
        NOTES.Add({"A1.Add(S(0))"})
        ' In the stored text, the matching rows are summed on MİKTAR (index 6) and TL (index 7).
        ' For example, two rows for one stock with MİKTAR 3 and 5 and TL 30 and 50 give totals of
        ' 8 and 80.
        NOTES.Add({"TOPLAM_STOK = DT2.Compute(""SUM(["" & DT2.Columns(6).ColumnName & ""])"", """") : A1.Add(TOPLAM_STOK)"})
        NOTES.Add({"TOPLAM_DEGER = DT2.Compute(""SUM(["" & DT2.Columns(7).ColumnName & ""])"", """") : A1.Add(TOPLAM_DEGER)"})
        NOTES.Add({"Else"})
        NOTES.Add({"A1.AddRange({S(0), 0, 0})"})
        NOTES.Add({"End If"})
        NOTES.Add({"DataTable1.Rows.Add(A1.ToArray)"})
        NOTES.Add({"Next"})
        ' The stored totals table is rebound the same way as the detail grid, so DataGridView2
        ' takes its four columns from the new table.
        NOTES.Add({"DataGridView2.AutoGenerateColumns = True"})
        NOTES.Add({"DataGridView2.Columns.Clear()"})
        NOTES.Add({"DataGridView2.DataSource = DataTable1"})
        NOTES.Add({"DataGridView2.AutoGenerateColumns = False"})
        NOTES.Add({""})
        NOTES.Add({"DataGridView2.Columns(2).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({"DataGridView2.Columns(3).DefaultCellStyle.Format = ""N2"""})
        NOTES.Add({"DataGridView2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"})
        NOTES.Add({""})
        NOTES.Add({"DataGridView2.Columns(0).Width = 80"})
        NOTES.Add({"DataGridView2.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"})
        NOTES.Add({"DataGridView2.AllowUserToAddRows = False"})
        NOTES.Add({"DataGridView2.RowHeadersVisible = False"})
        NOTES.Add({"If DataGridView2.Rows.Count > 0 Then DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.Rows.Count - 1"})
        NOTES.Add({"Cursor = Cursors.Default"})
        NOTES.Add({""})
        ' The stored text copies the bound totals table and aggregates its column 3, TOPLAM (TL).
        ' With totals of 80 and 20, the message boxes show MIN 20, MAX 80, TOPLAM 100 and ORTALAMA
        ' 50.
        NOTES.Add({"Dim dt3 As DataTable = DataGridView2.DataSource"})
        NOTES.Add({"dt3 = dt3.Copy"})
        NOTES.Add({""})
        NOTES.Add({"Dim MIN As Double = dt3.Compute(""MIN(["" & dt3.Columns(3).ColumnName & ""])"", """")"})
        NOTES.Add({"MsgBox(""MIN DEĞER: "" & MIN)"})
        NOTES.Add({"Dim MAX As Double = dt3.Compute(""Max(["" & dt3.Columns(3).ColumnName & ""])"", """")"})
        NOTES.Add({"MsgBox(""MAX DEĞER: "" & MAX)"})
        NOTES.Add({"Dim TOPLAM As Double = dt3.Compute(""Sum(["" & dt3.Columns(3).ColumnName & ""])"", """")"})
        NOTES.Add({"MsgBox(""TOPLAM DEĞER: "" & TOPLAM)"})
        NOTES.Add({"Dim AVG As Double = dt3.Compute(""AVG(["" & dt3.Columns(3).ColumnName & ""])"", """")"})
        NOTES.Add({"MsgBox(""ORTALAMA DEĞER: "" & AVG)"})
        NOTES.Add({"End Sub"})
        NOTES.Add({""})
        NOTES.Add({"End Class"})
        NOTES.Add({""})
        Return NOTES
    End Function

    ''' <summary>
    ''' Returns the same kind of Collection of one-element String arrays, holding a save sub and a
    ''' load sub meant to be called as a pair.
    ''' </summary>
    Function REGISTRY_OPEN_SAVE()
        Dim NOTES As New Collection
        ' The title entry names the two dialog properties the stored subs persist.
        NOTES.Add({"REGISTRY_OpenFileDialog1.FileName_SaveFileDialog1.FileName"})
        NOTES.Add({"Sub REGISTRY_SETVALUE()"})
        ' In the stored save sub, a failed registry write is skipped and the sub carries on with
        ' the next line.
        NOTES.Add({"On Error Resume Next"})
        ' The stored key is SOFTWARE plus the application's product name under HKEY_CURRENT_USER,
        ' and the value name joins the form name with the property name. A form named Form1 stores
        ' Form1\OpenFileDialog1.FileName.
        NOTES.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, Me.Name & ""\"" & ""OpenFileDialog1.FileName"", OpenFileDialog1.FileName)"})
        NOTES.Add({"My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, Me.Name & ""\"" & ""SaveFileDialog1.FileName"", SaveFileDialog1.FileName)"})
        NOTES.Add({"End Sub"})
        NOTES.Add({""})
        NOTES.Add({"Sub REGISTRY_GETVALUE()"})
        ' The stored load sub reads the same value names that the save sub writes, and falls back
        ' to DOSYA1.TXT for both dialogs when nothing has been saved.
        NOTES.Add({"OpenFileDialog1.FileName = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, Me.Name & ""\"" & ""OpenFileDialog1.FileName"", ""DOSYA1.TXT"")"})
        NOTES.Add({"SaveFileDialog1.FileName = My.Computer.Registry.GetValue(""HKEY_CURRENT_USER\SOFTWARE\"" & Application.ProductName, Me.Name & ""\"" & ""SaveFileDialog1.FileName"", ""DOSYA1.TXT"")"})
        NOTES.Add({"End Sub"})
        Return NOTES
    End Function

End Class
