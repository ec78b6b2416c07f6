' Holds six reusable Visual Basic snippets as data. Each function builds and returns a new
' Collection whose first item is a one-element string array holding the function's own name,
' followed by one single-element array for each source line of the snippet. The functions share no
' state and can be called in any order. None of the snippet text is run here, so a caller reads
' item 1 as a title and the later items as code to show or paste. Inside the literals quotes are
' doubled, so "" becomes a single " in the produced line.
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Partial Public Class KODLAR
    Inherits System.Windows.Forms.Form

#Region "DİZİLER"

    ''' <summary>
    ''' The returned snippet is an in-place exchange sort of a 1-based Collection. For each position
    ''' R it compares every later item S and swaps the pair when they are out of order, so after the
    ''' inner loop position R holds the smallest (ARTAN True) or largest remaining item.
    ''' </summary>
    Public Function SIRALA_COLLECTION()
        Dim RK As New Collection
        RK.Add(New String() {"SIRALA_COLLECTION"})
        ' The guard ends the sort at once for an empty collection. A single item also does
        ' nothing, because the outer loop runs 1 To 0.
        RK.Add(New String() {"Sub SIRALA_COLLECTION(D1 As Collection, Optional ARTAN As Boolean = True)"}) : RK.Add(New String() {"If D1.Count <= 0 Then Exit Sub"})
        RK.Add(New String() {"Dim R1, S1 As New Object"}) : RK.Add(New String() {""})
        RK.Add(New String() {"For R = 1 To D1.Count - 1"}) : RK.Add(New String() {"For S = R + 1 To D1.Count"})
        ' Collection has no item setter, so a swap inserts S1 after index R and removes index R,
        ' then inserts R1 after S and removes S. Traced on {a,b,c} with R=1 and S=3: {a,c,b,c},
        ' then {c,b,c}, then {c,b,c,a}, then {c,b,a}.
        RK.Add(New String() {"If ARTAN = True Then"}) : RK.Add(New String() {"If D1(S) < D1(R) Then"}) : RK.Add(New String() {"R1 = D1(R) : S1 = D1(S)"}) : RK.Add(New String() {"D1.Add(S1, , , R) : D1.Remove(R)"})
        ' The descending branch mirrors the ascending one with > in place of <. Equal items are
        ' not swapped in either direction.
        RK.Add(New String() {"D1.Add(R1, , , S) : D1.Remove(S)"}) : RK.Add(New String() {"End If"}) : RK.Add(New String() {"Else"}) : RK.Add(New String() {"If D1(S) > D1(R) Then"}) : RK.Add(New String() {"R1 = D1(R) : S1 = D1(S)"})
        RK.Add(New String() {"D1.Add(S1, , , R) : D1.Remove(R)"}) : RK.Add(New String() {"D1.Add(R1, , , S) : D1.Remove(S)"}) : RK.Add(New String() {"End If"}) : RK.Add(New String() {"End If"})
        RK.Add(New String() {"Next"}) : RK.Add(New String() {"Next"}) : RK.Add(New String() {"End Sub"})
        Return RK
    End Function
    ''' <summary>
    ''' This is the same exchange sort as SIRALA_COLLECTION, but each item is indexable and only its
    ''' element C1 (default 0) is compared, so arrays move as whole rows. For example,
    ''' {("b",2),("a",9)} with C1=0 and ascending order becomes {("a",9),("b",2)}.
    ''' </summary>
    Public Function SIRALA_COLLECTION_ARRAY()
        Dim RK As New Collection
        RK.Add(New String() {"SIRALA_COLLECTION_ARRAY"})
        RK.Add(New String() {"Sub SIRALA_COLLECTION_ARRAY(D1 As Collection, _"})
        RK.Add(New String() {"Optional C1 As Integer = 0, _"}) : RK.Add(New String() {"Optional ARTAN As Boolean = True)"}) : RK.Add(New String() {"If D1.Count <= 0 Then Exit Sub"}) : RK.Add(New String() {""})
        RK.Add(New String() {"Dim R1, S1 As New Object"}) : RK.Add(New String() {"REM AZALAN SIRALAMA"})
        RK.Add(New String() {"For R = 1 To D1.Count - 1"}) : RK.Add(New String() {""})
        RK.Add(New String() {"For S = R + 1 To D1.Count"}) : RK.Add(New String() {"If ARTAN = True Then"})
        RK.Add(New String() {"If D1(S)(C1) < D1(R)(C1) Then"}) : RK.Add(New String() {"R1 = D1(R) : S1 = D1(S)"}) : RK.Add(New String() {"D1.Add(S1, , , R) : D1.Remove(R)"}) : RK.Add(New String() {"D1.Add(R1, , , S) : D1.Remove(S)"})
        RK.Add(New String() {"End If"}) : RK.Add(New String() {"Else"})
        RK.Add(New String() {"If D1(S)(C1) > D1(R)(C1) Then"}) : RK.Add(New String() {"R1 = D1(R) : S1 = D1(S)"}) : RK.Add(New String() {"D1.Add(S1, , , R) : D1.Remove(R)"}) : RK.Add(New String() {"D1.Add(R1, , , S) : D1.Remove(S)"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"Next"})
        RK.Add(New String() {"Next"})
        RK.Add(New String() {"End Sub"})
        Return RK
    End Function
    ''' <summary>
    ''' In this two-key version, items are ordered on element C1 and, among items with equal C1, on
    ''' element C2. Each key has its own direction: ARTAN1 for C1 and ARTAN2 for C2. The defaults
    ''' sort both keys ascending on elements 0 and 1.
    ''' </summary>
    Public Function SIRALA_COLLECTION_ARRAY_C1_C2()
        Dim RK As New Collection
        RK.Add(New String() {"SIRALA_COLLECTION_ARRAY_C1_C2"})
        ' The signature is spread over several text items with line-continuation underscores, and
        ' the closing parenthesis is its own item. A caller must therefore keep every item in
        ' order to rebuild valid code.
        RK.Add(New String() {"Sub SIRALA_COLLECTION_ARRAY_C1_C2(D1 As Collection, _"})
        RK.Add(New String() {"Optional ARTAN1 As Boolean = True, _"}) : RK.Add(New String() {"Optional C1 As Integer = 0, _"}) : RK.Add(New String() {"Optional ARTAN2 As Boolean = True, _"})
        RK.Add(New String() {"Optional C2 As Integer = 1"}) : RK.Add(New String() {")"}) : RK.Add(New String() {"If D1.Count <= 0 Then Exit Sub"}) : RK.Add(New String() {""})
        ' Exactly one of the four blocks below runs, picked by the pair ARTAN1, ARTAN2. A pair of
        ' items is swapped when the C1 key is out of order, or when the C1 keys are equal and the
        ' C2 key is out of order, in their chosen directions.
        RK.Add(New String() {"Dim R1, S1 As New Object"}) : RK.Add(New String() {""}) : RK.Add(New String() {"If ARTAN1 = False Then"}) : RK.Add(New String() {"If ARTAN2 = False Then"}) : RK.Add(New String() {"For R = 1 To D1.Count - 1"})
        RK.Add(New String() {"For S = R + 1 To D1.Count"})
        RK.Add(New String() {""})
        ' The outer >= test admits only pairs where the later C1 is not smaller. The inner OrElse
        ' then swaps when C1 is strictly greater, or, with equal C1, when C2 is greater, which
        ' gives descending order on both keys.
        RK.Add(New String() {"If D1(S)(C1) >= D1(R)(C1) Then"})
        RK.Add(New String() {"If D1(S)(C1) > D1(R)(C1) OrElse D1(S)(C2) > D1(R)(C2) Then"}) : RK.Add(New String() {"R1 = D1(R) : S1 = D1(S)"}) : RK.Add(New String() {"D1.Add(S1, , , R) : D1.Remove(R)"}) : RK.Add(New String() {"D1.Add(R1, , , S) : D1.Remove(S)"}) : RK.Add(New String() {"End If"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"Next S"})
        RK.Add(New String() {"Next R"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"End If"})
        ' This block sorts C1 descending and C2 ascending. For example, (1,5),(3,2),(1,2) first
        ' becomes (3,2),(1,5),(1,2), because 3 > 1. Then the equal-C1 pair swaps because 2 < 5,
        ' giving (3,2),(1,2),(1,5).
        RK.Add(New String() {"If ARTAN1 = False Then"}) : RK.Add(New String() {"If ARTAN2 = True Then"}) : RK.Add(New String() {"For R = 1 To D1.Count - 1"}) : RK.Add(New String() {"For S = R + 1 To D1.Count"})
        RK.Add(New String() {""}) : RK.Add(New String() {"If D1(S)(C1) >= D1(R)(C1) Then"}) : RK.Add(New String() {"If D1(S)(C1) > D1(R)(C1) OrElse D1(S)(C2) < D1(R)(C2) Then"}) : RK.Add(New String() {"R1 = D1(R) : S1 = D1(S)"}) : RK.Add(New String() {"D1.Add(S1, , , R) : D1.Remove(R)"}) : RK.Add(New String() {"D1.Add(R1, , , S) : D1.Remove(S)"}) : RK.Add(New String() {"End If"}) : RK.Add(New String() {"End If"})
        RK.Add(New String() {"Next S"})
        RK.Add(New String() {"Next R"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"End If"})
        ' This block sorts C1 ascending and C2 descending. The outer <= admits only pairs where
        ' the later C1 is not larger, and among equal C1 values the larger C2 moves forward.
        RK.Add(New String() {"If ARTAN1 = True Then"}) : RK.Add(New String() {"If ARTAN2 = False Then"}) : RK.Add(New String() {"For R = 1 To D1.Count - 1"}) : RK.Add(New String() {"For S = R + 1 To D1.Count"})
        RK.Add(New String() {""}) : RK.Add(New String() {"If D1(S)(C1) <= D1(R)(C1) Then"}) : RK.Add(New String() {"If D1(S)(C1) < D1(R)(C1) OrElse D1(S)(C2) > D1(R)(C2) Then"}) : RK.Add(New String() {"R1 = D1(R) : S1 = D1(S)"}) : RK.Add(New String() {"D1.Add(S1, , , R) : D1.Remove(R)"}) : RK.Add(New String() {"D1.Add(R1, , , S) : D1.Remove(S)"}) : RK.Add(New String() {"End If"}) : RK.Add(New String() {"End If"})
        RK.Add(New String() {"Next S"})
        RK.Add(New String() {"Next R"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"End If"})
        ' This block sorts both keys ascending. Traced on (2,1),(1,9),(1,3): it becomes
        ' (1,9),(2,1),(1,3), then (1,3),(2,1),(1,9), and finally (1,3),(1,9),(2,1).
        RK.Add(New String() {"If ARTAN1 = True Then"}) : RK.Add(New String() {"If ARTAN2 = True Then"}) : RK.Add(New String() {"For R = 1 To D1.Count - 1"}) : RK.Add(New String() {"For S = R + 1 To D1.Count"})
        RK.Add(New String() {""}) : RK.Add(New String() {"If D1(S)(C1) <= D1(R)(C1) Then"}) : RK.Add(New String() {"If D1(S)(C1) < D1(R)(C1) OrElse D1(S)(C2) < D1(R)(C2) Then"}) : RK.Add(New String() {"R1 = D1(R) : S1 = D1(S)"}) : RK.Add(New String() {"D1.Add(S1, , , R) : D1.Remove(R)"}) : RK.Add(New String() {"D1.Add(R1, , , S) : D1.Remove(S)"}) : RK.Add(New String() {"End If"}) : RK.Add(New String() {"End If"})
        RK.Add(New String() {"Next S"})
        RK.Add(New String() {"Next R"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"End Sub"})
        Return RK
    End Function

#End Region

#Region "DATAGRIDVIEW"

    ''' <summary>
    ''' The snippet handles the grid's SelectionChanged event, so each selection change rebuilds the
    ''' clipboard text. It writes one assignment line per column, such as "DGV.Columns(0).Width =
    ''' 120" for a first column 120 pixels wide, ready to paste into code that restores the same
    ''' widths.
    ''' </summary>
    Public Function DataGridView1_SUTUN_GENİŞLİKLERİNİ_KOPYALAMA()
        Dim RK As New Collection
        RK.Add(New String() {"DataGridView1_SUTUN_GENİŞLİKLERİNİ_KOPYALAMA"})
        RK.Add(New String() {"Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged"})
        RK.Add(New String() {"Dim sb As New System.Text.StringBuilder"}) : RK.Add(New String() {"For c = 0 To DataGridView1.ColumnCount - 1"}) : RK.Add(New String() {"sb.AppendLine(""DGV.Columns("" & c.ToString & "").Width = "" & DataGridView1.Columns(c).Width)"}) : RK.Add(New String() {"Next"})
        RK.Add(New String() {"Clipboard.SetText(sb.ToString)"})
        RK.Add(New String() {"End Sub"})
        Return RK
    End Function
    ''' <summary>
    ''' The snippet resizes grid text with Ctrl plus the mouse wheel. A positive Delta grows both
    ''' the font size and the row-template minimum height by one. Any other Delta, zero included,
    ''' shrinks both by one, and the rows are then auto-resized to fit.
    ''' </summary>
    Public Function DataGridView1_MouseWheel1_FONT_BÜYÜTME()
        Dim RK As New Collection
        RK.Add(New String() {"DataGridView1_MouseWheel1_FONT_BÜYÜTME"})
        RK.Add(New String() {"Private Sub DataGridView1_MouseWheel1(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseWheel"}) : RK.Add(New String() {"REM *** CONTROL + FARE TEKERLEK (FONT BOYUTLANDIRMA) ***"})
        ' Without Ctrl held, the handler leaves at once, so plain wheel movement changes nothing
        ' here.
        RK.Add(New String() {"If My.Computer.Keyboard.CtrlKeyDown = False Then Exit Sub"})
        RK.Add(New String() {"Dim DGV As DataGridView = DataGridView1"})
        ' Existing rows get a fixed minimum height of 20 before each change, while rows added
        ' later follow RowTemplate.MinimumHeight. The final AutoResizeRows then sizes rows to the
        ' new font with wrapping switched on.
        RK.Add(New String() {"For Each R As DataGridViewRow In DGV.Rows : R.MinimumHeight = 20 : Next"})
        RK.Add(New String() {"If e.Delta > 0 Then"})
        RK.Add(New String() {"If My.Computer.Keyboard.CtrlKeyDown Then"}) : RK.Add(New String() {"DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True"})
        RK.Add(New String() {"DGV.RowTemplate.MinimumHeight += 1"})
        RK.Add(New String() {"DGV.DefaultCellStyle.Font = New Font(DGV.DefaultCellStyle.Font.Name, _"})
        RK.Add(New String() {"DGV.DefaultCellStyle.Font.Size + 1)"})
        RK.Add(New String() {"End If"}) : RK.Add(New String() {"Else"}) : RK.Add(New String() {"DGV.DefaultCellStyle.WrapMode = DataGridViewTriState.True"})
        ' Shrinking is clamped: the minimum height never drops below 2 and the font size never
        ' below 1, so a size-1 font stays at 1 because Math.Max(0, 1) is 1. Growing has no upper
        ' bound.
        RK.Add(New String() {"DGV.RowTemplate.MinimumHeight = Math.Max(DGV.RowTemplate.MinimumHeight - 1, 2)"})
        RK.Add(New String() {"DGV.DefaultCellStyle.Font = New Font(DGV.DefaultCellStyle.Font.Name, _"})
        RK.Add(New String() {"Math.Max(DGV.DefaultCellStyle.Font.Size - 1, 1))"})
        RK.Add(New String() {"End If"})
        RK.Add(New String() {"DGV.AutoResizeRows()"})
        RK.Add(New String() {"End Sub"})
        Return RK
    End Function

    ''' <summary>
    ''' This pair of snippets saves the grid to a tab-separated UTF-8 text file and loads such a
    ''' file back. Both default to DOSYA.TXT in the application's startup folder and end with the
    ''' same layout steps.
    ''' </summary>
    Public Function DGV_DOSYA_KAYDET_AÇ_UTF8()
        Dim RK As New Collection
        RK.Add(New String() {"DGV_DOSYA_KAYDET_AÇ_UTF8"})
        RK.Add(New String() {"Sub DGV_DOSYA_KAYDET_UTF8()"})
        ' Saving turns AllowUserToAddRows off while collecting text, so the empty new-row
        ' placeholder is not written, and turns it back on afterwards. Each row becomes one line:
        ' column 0 is appended bare and every other cell is prefixed with a tab, so cells a, b and
        ' c give "a<tab>b<tab>c".
        RK.Add(New String() {"Dim DOSYA_ADI As String = Application.StartupPath & ""\"" & ""DOSYA.TXT"""}) : RK.Add(New String() {"Dim DGV As DataGridView = DataGridView1"}) : RK.Add(New String() {"SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(DOSYA_ADI)"}) : RK.Add(New String() {"SaveFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""}) : RK.Add(New String() {"SaveFileDialog1.FileName = IO.Path.GetFileName(DOSYA_ADI)"}) : RK.Add(New String() {"If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub"}) : RK.Add(New String() {""}) : RK.Add(New String() {"DGV.AllowUserToAddRows = False"}) : RK.Add(New String() {"Dim SB As New System.Text.StringBuilder"}) : RK.Add(New String() {"For Each R As DataGridViewRow In DGV.Rows"}) : RK.Add(New String() {"For Each C As DataGridViewCell In R.Cells"}) : RK.Add(New String() {"If C.ColumnIndex = 0 Then SB.Append(C.Value)"}) : RK.Add(New String() {"If C.ColumnIndex <> 0 Then SB.Append(vbTab & C.Value)"}) : RK.Add(New String() {"Next"}) : RK.Add(New String() {"SB.AppendLine()"}) : RK.Add(New String() {"Next"}) : RK.Add(New String() {"DGV.AllowUserToAddRows = True"}) : RK.Add(New String() {""})
        ' The StreamWriter opens with append set to False, so an existing file is overwritten.
        ' Afterwards the grid is sized to the form minus a 50-pixel margin. Rows 0 through Count-2
        ' get 1-based numbers in their header cells, which skips the last row, the new-row
        ' placeholder once AllowUserToAddRows is back on. The view then scrolls to the last row.
        RK.Add(New String() {"Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)"}) : RK.Add(New String() {"writer.Write(SB.ToString)"}) : RK.Add(New String() {"writer.Close()"}) : RK.Add(New String() {""}) : RK.Add(New String() {"DGV.Width = Me.Width - DGV.Left - 50"}) : RK.Add(New String() {"DGV.Height = Me.Height - DGV.Top - 50"}) : RK.Add(New String() {"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"}) : RK.Add(New String() {"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"}) : RK.Add(New String() {"For R = 0 To DGV.Rows.Count - 2 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : Next"}) : RK.Add(New String() {"DGV.RowHeadersWidth = 90"}) : RK.Add(New String() {"DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"}) : RK.Add(New String() {"If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"}) : RK.Add(New String() {"'Shell(""EXPLORER "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)"}) : RK.Add(New String() {"End Sub"}) : RK.Add(New String() {""})
        ' Loading replaces every comma with a dot before splitting each line on tab (Chr(9)), so
        ' "3,5<tab>x" becomes the cells "3.5" and "x". The grid's rows are cleared only after the
        ' whole file has been read, and then one row is added per line. The same header numbering
        ' and scrolling as in the save snippet follow, with columns and rows auto-sized last.
        RK.Add(New String() {"Private Sub DGV_DOSYA_AÇ_UTF8()"}) : RK.Add(New String() {"Dim DGV As DataGridView = DataGridView1"}) : RK.Add(New String() {"OpenFileDialog1.InitialDirectory = Application.StartupPath"}) : RK.Add(New String() {"OpenFileDialog1.Filter = ""TXT|*.TXT|*.*|*.*"""}) : RK.Add(New String() {"OpenFileDialog1.FileName = ""DOSYA.TXT"""}) : RK.Add(New String() {"If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub"}) : RK.Add(New String() {""}) : RK.Add(New String() {"Dim A1 As New ArrayList"}) : RK.Add(New String() {"For Each line As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.UTF8)"}) : RK.Add(New String() {"line = Replace(line, "","", ""."")"}) : RK.Add(New String() {"A1.Add(New ArrayList(Split(line, Chr(9))))"}) : RK.Add(New String() {"Next"}) : RK.Add(New String() {"DGV.RowTemplate.MinimumHeight = 32"}) : RK.Add(New String() {"DGV.Rows.Clear()"}) : RK.Add(New String() {"For Each R As ArrayList In A1 : DGV.Rows.Add(R.ToArray) : Next"}) : RK.Add(New String() {""}) : RK.Add(New String() {"DGV.Width = Me.Width - DGV.Left - 50"}) : RK.Add(New String() {"DGV.Height = Me.Height - DGV.Top - 50"}) : RK.Add(New String() {"DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill"}) : RK.Add(New String() {"DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText"}) : RK.Add(New String() {"For R = 0 To DGV.Rows.Count - 2 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : Next"}) : RK.Add(New String() {"DGV.RowHeadersWidth = 90"}) : RK.Add(New String() {"DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight"}) : RK.Add(New String() {"If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1"}) : RK.Add(New String() {"DGV.AutoResizeColumns()"}) : RK.Add(New String() {"DGV.AutoResizeRows()"}) : RK.Add(New String() {"End Sub"})
        Return RK
    End Function

#End Region

End Class
