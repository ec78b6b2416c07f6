' Shows a grid of rows, each with a name, three scores each followed by a percentage weight, and a
' result column. It can fill random scores, compute weighted results ranked highest first, move,
' insert, delete and sort rows, copy cells, save and reload the grid as tab-separated text, export
' it as an HTML table, and show a colour-coded RTF listing on another form. The load event, two
' buttons, menu items and a right-click menu rebuilt on each press all act on DataGridView1
' directly, by column index 0 to 7. Most subs that add, remove or reorder row objects end by
' rewriting the row header numbers. Saving and opening share one registry value holding the last
' saved path.
Option Explicit On
Imports System.Text
Imports System.IO

''' <summary>
''' Every sub reads and writes DataGridView1 by column index, so the column order built in
''' DGV1_SETUP is shared by the calculation, the row moves, the file reader and the HTML writer.
''' </summary>
Public Class BAŞARI_DGV
    ''' <summary>
    ''' Sets the captions and the window state first and calls DGV1_SETUP last, so the grid is
    ''' built, and sized from Me.Width and Me.Height, only after the form is configured.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'FORM BAŞLIĞI
        Me.Text = "YÜKSEK LİSANS BAŞVURU HESAPLAMA (DataGridView1 kullanımı)"
        'FORM ÜZERİNDEKİ BUTON YAZILARININ DEĞİŞTİRİLMESİ
        Button1.Text = "RASGELE DEĞERLER DOLDURMA"
        Button2.Text = "BAŞARI NOTU HESAPLAMA"
        'TAM EKRAN FORM KULLANIMI
        WindowState = FormWindowState.Maximized
        DGV1_SETUP()
    End Sub

    ''' <summary>
    ''' Builds the grid from nothing. It clears the columns, adds the eight columns and five seeded
    ''' rows, then sets sizing, format, alignment, copy mode and row numbers. Calling it again
    ''' resets the columns and adds the seeded rows anew.
    ''' </summary>
    Sub DGV1_SETUP()
        'TABLO YAPISI VE KAYITLARIN HAZIRLANMASI
        DataGridView1.Columns.Clear()
        ' The order here fixes the indexes used everywhere else: 0 is the name, 1, 3 and 5 are the
        ' scores, 2, 4 and 6 hold the weight after each score, and 7 is the result. The three
        ' weight columns share one name, so the code reaches them only by index.
        DataGridView1.Columns.Add("AD VE SOYAD", "AD VE SOYAD")
        DataGridView1.Columns.Add("YABANCI DİL", "YABANCI DİL")
        DataGridView1.Columns.Add("YÜZDE", "YÜZDE")
        DataGridView1.Columns.Add("LİSANS", "LİSANS")
        DataGridView1.Columns.Add("YÜZDE", "YÜZDE")
        DataGridView1.Columns.Add("ALES", "ALES")
        DataGridView1.Columns.Add("YÜZDE", "YÜZDE")
        DataGridView1.Columns.Add("BAŞARI", "BAŞARI")
        ' RowTemplate applies to rows created after it is set, so it must come before the Rows.Add
        ' calls for the seeded rows to get the 32-pixel minimum height.
        DataGridView1.RowTemplate.MinimumHeight = 32
        ' Seeded scores and weights are strings, which BAŞARI_NOTU_HESAPLA multiplies through late
        ' binding. The weights 25, 25 and 50 add to 100, so a result stays on the 0 to 100 scale
        ' of the scores: this row gives 10 + 20 + 37.5 = 67.5.
        DataGridView1.Rows.Add("MEHMET KAYA", "40", "25", "80", "25", "75", "50", "")
        ' Once computed, this row gives 50 × 25/100 + 70 × 25/100 + 65 × 50/100 = 12.5 + 17.5 +
        ' 32.5 = 62.5.
        DataGridView1.Rows.Add("AYŞE GÜNDÜZ", "50", "25", "70", "25", "65", "50", "")
        DataGridView1.Rows.Add("VELİ GÜNEY", "30", "25", "65", "25", "75", "50", "")
        ' This row gives 22.5 + 20 + 42.5 = 85, the highest of the five seeded rows, so it moves
        ' to the top after the result sort.
        DataGridView1.Rows.Add("FATMA GÜNER", "90", "25", "80", "25", "85", "50", "")
        DataGridView1.Rows.Add("AHMET YILDIZ", "75", "25", "76", "25", "55", "50", "")
        ' Width and height are taken once, from the form's outer size at this moment, leaving a
        ' 50-pixel margin beyond the grid's own left and top offsets.
        DataGridView1.Width = Me.Width - DataGridView1.Left - 50
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        ' Fill mode stretches the columns so together they use the whole grid width.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With no trailing new-row placeholder, Rows.Count equals the number of data rows. The
        ' numbering loops, the calculation loop, the file writer and the Count - 1 bounds in the
        ' move subs all depend on that.
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Columns(0).Width = 300
        'ONDALIK HASSASİYET TANIMLANMASI
        'VİRGÜLDEN ONDALIK HASSASİYET TANIMLANMASI
        DataGridView1.Columns(7).DefaultCellStyle.Format = "N3"
        'N SAYISAL
        'C PARA BİRİMİ
        'Sayısal hücrelerin sağa dayalı yapılmasıı
        For C = 1 To DataGridView1.Columns.Count - 1
            ' Starting at 1 leaves the name column with its default alignment and right-aligns the
            ' seven numeric columns, including the result. The result's N3 format applies only to
            ' numeric values, so a Double 67.5 shows as 67.500 while the "" placeholder shows
            ' blank.
            DataGridView1.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        'KLAVYEDEN CTRL C KULLANARAK KOPYALARKEN BAŞLIK BİLGİLERİN DE
        'BİRLİKTE KOPYALANMASI İÇİN TANIMLANMASI GEREKEN DEĞER
        DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        ' Row numbering, with the same steps as SATIR_NUMARALARINI_GÜNCELLE, repeated inline in
        ' several subs below. Each row header gets its 1-based position as a string, and the
        ' corner cell labels that column. The numbers belong to the row objects, so they reflect
        ' positions only as of the last time such a block ran.
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        ' A width of 90 leaves room for the numbers and the corner label. Each copy of the
        ' numbering block sets the same width.
        DataGridView1.RowHeadersWidth = 90
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RASGELE_DEĞERLER_DOLDURMA()
    End Sub

    ''' <summary>
    ''' Writes random scores into columns 1, 3 and 5 of every row and leaves the names and weights
    ''' alone. Rnd returns values from 0 up to but not including 1, so each score lies from 0 to 100
    ''' with two decimals; a value just under 100 can round to 100. These values are Doubles, not
    ''' strings like the seeded ones.
    ''' </summary>
    Sub RASGELE_DEĞERLER_DOLDURMA()
        ' Randomize seeds the generator from the system timer, so each run gives a different
        ' sequence.
        Randomize()
        For Each R As DataGridViewRow In DataGridView1.Rows
            R.Cells(1).Value = Math.Round(Rnd() * 100, 2)
            R.Cells(3).Value = Math.Round(Rnd() * 100, 2)
            R.Cells(5).Value = Math.Round(Rnd() * 100, 2)
            ' Clearing the result marks it stale until BAŞARI_NOTU_HESAPLA runs again; the empty
            ' string shows blank despite the N3 format.
            R.Cells(7).Value = ""
        Next
    End Sub

    ''' <summary>
    ''' Empty handler: clicking cell content does nothing beyond the grid's default behaviour.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Only a right-button press builds the menu. Clearing it first drops the previous press's
    ''' items, so each item exists once with one handler; otherwise the menu would grow by thirteen
    ''' items per press.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuStrip1.Items.Clear()
            'SAĞ FARE TUŞUNUN ÇALIŞTIRACAĞI FONKSİYONLARIN TANIMLANMASI
            ContextMenuStrip1.Items.Add("SATIR_BAŞA_TAŞI")
            ' Items(Count - 1) is the item just added. The handlers are parameterless Subs, and
            ' Visual Basic's relaxed delegate conversion lets them handle Click, whose event
            ' normally passes sender and EventArgs.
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
            ' The delete and move items act on the current row or the current selection, because
            ' their subs read CurrentRow and SelectedCells rather than the row under the pointer.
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
            ' Control.MousePosition is in screen coordinates, which is what
            ' ContextMenuStrip.Show(x, y) expects, so the menu opens at the pointer.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Renumbers all row headers in the rows' present order. The menu item and SEÇİLİ_SATIRLARI_SİL
    ''' call it, while other subs repeat the same steps inline. On an empty grid the loop runs zero
    ''' times.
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
    ''' Moves the current row to the top by inserting a copy of its cell values at 0 and removing
    ''' the original. The insert shifts the original down one, hence R1 + 1: with the current row at
    ''' 3, the copy lands at 0 and the original, now at 4, is removed. Only values are copied, not
    ''' styles or the old header number, and a current row must exist.
    ''' </summary>
    Sub SATIR_BAŞA_TAŞI()
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        'YENİ SATIR OLUŞTURULMASI
        Dim A1 As New ArrayList
        ' Cells enumerate in column order, so the array lines up with the columns when passed to
        ' Insert.
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        ' Insert(index, values) creates a new row object from the array; the original row is
        ' untouched until the RemoveAt below.
        DataGridView1.Rows.Insert(0, A1.ToArray)
        DataGridView1.Rows.RemoveAt(R1 + 1)
        ' Focus moves to the first cell of the moved row, now at the top.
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
    ''' Moves the current row up one by swapping cell values with the row above, column by column,
    ''' instead of moving row objects. The header numbers therefore stay in place and need no
    ''' renumbering. On the first row R0 equals R1, so each swap changes nothing.
    ''' </summary>
    Sub SATIR_YUKARI_TAŞI()
        Dim TEMP As Object = Nothing
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For C = 0 To DataGridView1.Columns.Count - 1
            ' Values pass through an Object, so the value taken from R0 lands in R1 with its
            ' type kept.
            TEMP = DataGridView1(C, R0).Value
            DataGridView1(C, R0).Value = DataGridView1(C, R1).Value
            DataGridView1(C, R1).Value = TEMP
        Next
        ' The current cell follows the moved values to R0, so repeated clicks keep carrying the
        ' same data upward.
        DataGridView1.CurrentCell = DataGridView1(0, R0)
    End Sub

    ''' <summary>
    ''' Mirror of SATIR_YUKARI_TAŞI that swaps with the row below instead.
    ''' </summary>
    Sub SATIR_AŞAĞI_TAŞI()
        Dim TEMP As Object = Nothing
        Dim R0 As Integer = Math.Max(DataGridView1.CurrentRow.Index - 1, 0)
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        ' Min clamps R2 to the last index, so on the last row the swap is with itself and nothing
        ' changes.
        Dim R2 As Integer = Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)
        For C = 0 To DataGridView1.Columns.Count - 1
            TEMP = DataGridView1(C, R2).Value
            DataGridView1(C, R2).Value = DataGridView1(C, R1).Value
            DataGridView1(C, R1).Value = TEMP
        Next
        ' The current cell follows the values to R2, so repeated clicks keep carrying the same
        ' data downward.
        DataGridView1.CurrentCell = DataGridView1(0, R2)
    End Sub

    ''' <summary>
    ''' Moves the current row to the bottom: it appends a copy of the row's values, then removes the
    ''' original. Appending shifts no earlier row, so the original is still at R1. With five rows
    ''' and the current row at 1, the copy becomes row 5, and removing row 1 leaves it at 4, which
    ''' is Count - 1.
    ''' </summary>
    Sub SATIR_SONA_TAŞI()
        Dim R1 As Integer = DataGridView1.CurrentRow.Index
        'YENİ SATIR OLUŞTURULMASI
        Dim A1 As New ArrayList
        For Each C As DataGridViewCell In DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells
            A1.Add(C.Value)
        Next
        DataGridView1.Rows.Add(A1.ToArray)
        DataGridView1.Rows.RemoveAt(R1)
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
    ''' Copies the selected cells as text. The ClipboardCopyMode set in DGV1_SETUP makes
    ''' GetClipboardContent include header text, and GetText takes its plain-text form. False tells
    ''' SetDataObject not to keep the data after the application exits.
    ''' </summary>
    Sub KOPYALA()
        Clipboard.SetDataObject(DataGridView1.GetClipboardContent.GetText, False)
    End Sub

    Sub AZALAN_SIRALA()
        ' Sorts on the column of the current cell. Cells holding text compare as text, so "9"
        ' comes after "10". Row header numbers move with their rows and are renumbered only by
        ' SATIR_NUMARALARINI_GÜNCELLE. The rows are compared here by their cell values (Mono's own
        ' column sort counts numbers less than 1 apart as equal); the current cell is kept, which
        ' Mono's Sort(IComparer) drops.
        Dim C = DataGridView1.CurrentCell
        ' The comparer receives B before A, which reverses the order to highest first.
        ' Comparer.Default ranks Nothing below any value, so rows with a Nothing cell in this
        ' column go last here and first in ARTAN_SIRALAMA.
        DataGridView1.Sort(Comparer(Of DataGridViewRow).Create(Function(A, B) Comparer.Default.Compare(B.Cells(C.ColumnIndex).Value, A.Cells(C.ColumnIndex).Value)))
        DataGridView1.CurrentCell = C
    End Sub

    ''' <summary>
    ''' Same as AZALAN_SIRALA with the arguments in natural order, so rows run from smallest to
    ''' largest in the current cell's column. A current cell is needed to choose that column.
    ''' Doubles from RASGELE_DEĞERLER_DOLDURMA compare numerically, and seeded strings compare as
    ''' text.
    ''' </summary>
    Sub ARTAN_SIRALAMA()
        Dim C = DataGridView1.CurrentCell
        DataGridView1.Sort(Comparer(Of DataGridViewRow).Create(Function(A, B) Comparer.Default.Compare(A.Cells(C.ColumnIndex).Value, B.Cells(C.ColumnIndex).Value)))
        ' C is still the same cell object, so after the sort the current cell is in whichever
        ' position its row moved to.
        DataGridView1.CurrentCell = C
    End Sub

    ''' <summary>
    ''' Deletes the current row and renumbers, leaving the grid to pick the next current row; a
    ''' current row must exist.
    ''' </summary>
    Sub SATIR_SİL()
        DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    ''' <summary>
    ''' Collects the distinct row indexes of the selected cells, since one row can contribute
    ''' several cells, then deletes those rows from the highest index down. Ascending order would
    ''' shift later rows: with rows 1 and 3 selected, removing 1 first moves the old row 3 to index
    ''' 2, and RemoveAt(3) would hit a different row.
    ''' </summary>
    Sub SEÇİLİ_SATIRLARI_SİL()
        Dim S1 As New ArrayList
        ' R here is a cell, not a row; only its RowIndex is used.
        For Each R As DataGridViewCell In DataGridView1.SelectedCells
            ' RowIndex values are stored boxed, and ArrayList.Contains compares with Equals, so
            ' duplicates are detected by value.
            If S1.Contains(R.RowIndex) = False Then S1.Add(R.RowIndex)
        Next
        ' Sort followed by Reverse gives the descending order the removal loop depends on.
        S1.Sort()
        S1.Reverse()
        ' R is untyped here, so each boxed index is converted to Integer when passed to RemoveAt.
        For Each R In S1
            DataGridView1.Rows.RemoveAt(R)
        Next
        SATIR_NUMARALARINI_GÜNCELLE()
    End Sub

    ''' <summary>
    ''' Removes every row. Afterwards CurrentRow is Nothing; SATIR_ÖNE_EKLE and SATIR_ALTA_EKLE test
    ''' for that and add a first row.
    ''' </summary>
    Sub TÜM_SATIRLARI_SİL()
        DataGridView1.Rows.Clear()
    End Sub

    Sub SATIR_ÖNE_EKLE()
        ' Insert(index, count) adds one empty row above the current one. The current row shifts
        ' down by one, so Index - 1 below is the new row, and Max keeps the index at 0 or above.
        ' With no row (all deleted) there is no current row, and the new row becomes the first.
        DataGridView1.Rows.Insert(If(DataGridView1.CurrentRow Is Nothing, 0, DataGridView1.CurrentRow.Index), 1)
        DataGridView1.CurrentCell = DataGridView1(0, If(DataGridView1.CurrentRow Is Nothing, 0, Math.Max(DataGridView1.CurrentRow.Index - 1, 0)))
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Renumbering is needed here because every row from the insert point down has shifted by
        ' one.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    Sub SATIR_ALTA_EKLE()
        ' Adds one empty row below the current one. The current row keeps its index, so Index + 1
        ' is the new row, and Min keeps it inside the grid. With no row there is no current row,
        ' and the new row becomes the first.
        DataGridView1.Rows.Insert(If(DataGridView1.CurrentRow Is Nothing, 0, DataGridView1.CurrentRow.Index + 1), 1)
        DataGridView1.CurrentCell = DataGridView1(0, If(DataGridView1.CurrentRow Is Nothing, 0,
                 Math.Min(DataGridView1.CurrentRow.Index + 1, DataGridView1.Rows.Count - 1)))
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' As in SATIR_ÖNE_EKLE, the rows after the new one shift down by one, so every header is
        ' rewritten.
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        BAŞARI_NOTU_HESAPLA()
    End Sub

    ''' <summary>
    ''' Computes each row's result as the sum of score × weight / 100 over the three score and
    ''' weight pairs and writes it to column 7. It then sorts the rows by that value, highest first,
    ''' and renumbers them, so the row headers become ranks. The weights are not normalised: if they
    ''' add to 120, a row scoring 100 in every column gets 120.
    ''' </summary>
    Sub BAŞARI_NOTU_HESAPLA()
        Dim BAŞARI_NOTU As Double = 0
        ' An empty cell counts as 0: Nothing (a new row), "" (an empty field read from a file) or
        ' DBNull (a cleared cell).
        Dim SAYI As Func(Of Object, Object) = Function(V) If(V & "" = "", 0, V)
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Reset for every row; without it, each row's result would include the rows above it.
            BAŞARI_NOTU = 0
            ' Cell values are Objects, so this multiplication is late-bound. Seeded or loaded text
            ' such as "40" is converted to a number using the current culture's rules, and other
            ' text that is not a number throws. For the first seeded row this term is
            ' 40 × 25 / 100 = 10.
            BAŞARI_NOTU += SAYI(R.Cells(1).Value) * SAYI(R.Cells(2).Value) / 100 'YABANCI DİL YÜZDESİ
            ' SAYI maps an empty cell to 0, so a missing score or weight removes that pair from
            ' the sum instead of failing. For the first seeded row this pair adds 80 × 25 / 100 =
            ' 20.
            BAŞARI_NOTU += SAYI(R.Cells(3).Value) * SAYI(R.Cells(4).Value) / 100 'LİSANS YÜZDESİ
            ' In the seeded rows the third pair has weight 50, twice the others: 75 × 50 / 100 =
            ' 37.5 brings the first row to 67.5.
            BAŞARI_NOTU += SAYI(R.Cells(5).Value) * SAYI(R.Cells(6).Value) / 100 'ALES YÜZDESİ
            ' The result is stored as a Double, so the N3 format shows it with three decimals and
            ' the sort below compares numbers, not text.
            R.Cells(7).Value = BAŞARI_NOTU
        Next
        'BAŞARI SIRALAMASI
        ' By value, highest first, keeping the current cell, as in AZALAN_SIRALA.
        Dim C = DataGridView1.CurrentCell
        ' Every row now holds a Double in column 7, so the comparison is numeric. For the seeded
        ' data the order becomes 85, 67.5, 65.25, 62.5, 61.25: the fourth, first, fifth, second
        ' and third seeded rows.
        DataGridView1.Sort(Comparer(Of DataGridViewRow).Create(Function(A, B) Comparer.Default.Compare(B.Cells(7).Value, A.Cells(7).Value)))
        DataGridView1.CurrentCell = C
        'SATIR NUMARALARINI GÜNCELLEME
        DataGridView1.TopLeftHeaderCell.Value = "SIRA"
        DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Renumbering after the sort turns the headers into ranks, so the row with 85 gets "1".
        For R = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DataGridView1.RowHeadersWidth = 90
    End Sub

    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        DOSYA_KAYDET_DGV()
    End Sub

    ''' <summary>
    ''' Saves each row as one line of tab-separated cell values in UTF-8, without column headers or
    ''' row numbers, then opens the file through Explorer. The dialog starts in the folder of the
    ''' last saved file, read from a per-form registry value. When that value is absent, the default
    ''' is the startup path with a trailing backslash, which GetDirectoryName turns back into the
    ''' startup folder.
    ''' </summary>
    Sub DOSYA_KAYDET_DGV()

        SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(My.Computer.Registry.GetValue(
       "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SaveFileDialog1.FileName", Application.StartupPath & "\"))
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "DOSYA.TXT"
        ' Cancelling leaves before the registry write, so only a confirmed file name is
        ' remembered.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' This sub and DOSYA_AÇ_DGV both read this value, so opening starts in the folder of the
        ' last save; opening never writes it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name,
                                      "SaveFileDialog1.FileName", SaveFileDialog1.FileName)

        ' A1 is replaced for each row so that no values carry over from one row to the next.
        Dim SB As New System.Text.StringBuilder, A1 As New ArrayList
        For Each R As DataGridViewRow In DataGridView1.Rows
            A1 = New ArrayList
            For Each C As DataGridViewCell In R.Cells
                ' DBNull becomes an empty field. Numbers are written in their ToString form for
                ' the current culture and come back as strings on load, which the calculation
                ' converts with the same culture rules. The format has no quoting, so a tab or
                ' line break inside a value would become extra fields or lines on reload.
                If Not IsDBNull(C.Value) Then A1.Add(C.Value) Else A1.Add("")
            Next
            ' AppendLine here plus WriteLine below leave a blank line at the end of the file.
            ' DOSYA_AÇ_DGV skips blank lines, so it does not become an empty row.
            SB.AppendLine(Join(A1.ToArray, vbTab))
        Next

        ' Encoding.UTF8 writes a byte-order mark, which File.ReadAllLines recognises on reload;
        ' False overwrites any existing file.
        Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
        writer.WriteLine(SB.ToString)
        ' Close flushes and releases the file before Explorer is asked to open it.
        writer.Close()
        ' Explorer opens the file with its associated program. The quotes keep a path containing
        ' spaces as one argument, and Shell returns without waiting.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """")
    End Sub

    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        DOSYA_AÇ_DGV()
    End Sub

    ''' <summary>
    ''' Replaces all rows with the non-blank lines of a text file, each split on tabs into cells
    ''' from column 0 onward, then renumbers. Columns are not rebuilt, so the file must follow the
    ''' eight-column order that DOSYA_KAYDET_DGV writes. A line with fewer fields leaves the
    ''' remaining cells empty, and every loaded value is a string.
    ''' </summary>
    Sub DOSYA_AÇ_DGV()
        OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(My.Computer.Registry.GetValue(
      "HKEY_CURRENT_USER\SOFTWARE\VBNET\" & Me.Name, "SaveFileDialog1.FileName", Application.StartupPath & "\"))
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "DOSYA.TXT"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Rows are cleared only after the dialog is confirmed, so cancelling keeps the current
        ' data.
        DataGridView1.Rows.Clear()
        Dim DOSYA1 As ArrayList = New ArrayList(IO.File.ReadAllLines(OpenFileDialog1.FileName))
        For Each R As String In DOSYA1
            ' Trim makes lines of spaces count as blank, and so does the empty last line written
            ' on save; such lines add no row.
            If Trim(R) <> "" Then DataGridView1.Rows.Add(Split(R, vbTab))
        Next
        ' Keeps the new-row placeholder hidden, as in DGV1_SETUP, so the row counts used elsewhere
        ' remain data rows only.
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
    ''' Writes the grid as an HTML table, then opens the file maximized through Explorer. The header
    ''' row holds the corner label and the column header texts, and each data row starts with its
    ''' row header number. Cell values go into the markup as they are, in their plain ToString form
    ''' rather than the grid's display format.
    ''' </summary>
    Private Sub DATAGRIDVIEW_KAYDET_HTM()
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "HTML|*.HTML|*.*|*.*"
        SaveFileDialog1.FileName = "TABLO"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim SB As New System.Text.StringBuilder
        SB.AppendLine("<HTML>")
        SB.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        ' The declared charset is windows-1254 and the file is written with Encoding.Default
        ' below; the bytes match that declaration only where the default encoding is that code
        ' page.
        SB.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        SB.AppendLine("<CENTER>")
        SB.AppendLine("<P>Örnek Meslek Yüksekokulu</P>")
        SB.AppendLine("</CENTER>")


        SB.AppendLine("<table border='2' width='100%' cellspacing='0'bordercolor='0'>")
        'TABLO BAŞLIĞI
        SB.AppendLine("<tr>")
        SB.Append("<td>")
        ' The corner label written by the numbering blocks heads the first column, which holds
        ' each row's header number.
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
            ' Rows(R.Index) is R itself. The header holds whatever number the last renumbering
            ' wrote, so after ARTAN_SIRALAMA or AZALAN_SIRALA without renumbering, the exported
            ' numbers follow the rows, not their positions.
            SB.Append(DataGridView1.Rows(R.Index).HeaderCell.Value)
            SB.AppendLine("</td>")
            For Each C As DataGridViewCell In R.Cells
                SB.Append("<td>")
                ' Append(Object) writes the value's ToString, so a result of 67.5 appears as 67.5,
                ' not the 67.500 shown in the grid. Nothing appends nothing, the same as the
                ' DBNull branch.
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
        ' The window style applies to the Explorer process started here; the quotes keep a path
        ' with spaces as one argument.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Builds a fixed RTF document line by line and shows it in RichTextBox1 on KOD_GÖSTER_RTF. It
    ''' holds a font table and colour table, then a colour-coded Visual Basic listing with one \par
    ''' per line, then a closing paragraph. The listing is made only of string literals; nothing
    ''' here reads this class, so editing the methods above does not change what is shown.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click


        Dim SB As New System.Text.StringBuilder
        ' \rtf1 opens the document group, and \ansicpg1254 sets the code page used for \'hh byte
        ' escapes. The font table defines \f0 to \f3, each with its own charset, and the listing
        ' switches among them to render its non-ASCII characters.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The colour table begins with an empty entry, so index 0 is the automatic colour and \cf1
        ' to \cf6 select the six listed colours in order.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red0\green128\blue0;\red163\green21\blue21;}")
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 BA\f1\'aa\f0 ARI_DGV\cf3\par")
        SB.AppendLine("\par")
        ' An RTF control word ends at the first space, which is consumed, so "\cf3  \cf1" leaves
        ' exactly one visible space between words. In the listing, \cf1 marks keywords, \cf4 type
        ' names, \cf5 comments, \cf6 string literals and \cf3 everything else.
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  \cf5 REM FORM BA\f1\'aa\f0 LI\f1\u286?\f0 I\cf3\par")
        ' A doubled quote in a Visual Basic string literal is one quote character, so the RTF
        ' receives single quote marks around each listed literal.
        SB.AppendLine("  \cf1 Me\cf3 .Text = \cf6 ""Y\f2\'dc\f0 KSEK L\f1\u304?\f0 SANS BA\f1\'aa\f0 VURU HESAPLAMA (DataGridView1 kullan\f1\u305?\f0 m\f1\u305?\f0 )""\cf3\par")
        SB.AppendLine("  \cf1 Me\cf3 .Button1.Text = \cf6 ""RASGELE DE\f1\u286?\f0 ERLER DOLDURMA""\cf3\par")
        SB.AppendLine("  \cf1 Me\cf3 .Button2.Text = \cf6 ""BA\f1\'aa\f0 ARI NOTU HESAPLAMA""\cf3\par")
        SB.AppendLine("  \cf5 REM TAM EKRAN FORM KULLANIMI\cf3\par")
        SB.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        SB.AppendLine("  DGV1_SETUP()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  DGV1_SETUP()\par")
        SB.AppendLine("  \cf5 REM TABLO YAPISI VE KAYITLARIN HAZIRLANMASI\cf3\par")
        SB.AppendLine("  DataGridView1.Columns.Clear()\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf6 ""AD VE SOYAD""\cf3 , \cf6 ""AD VE SOYAD""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf6 ""YABANCI D\f1\u304?\f0 L""\cf3 , \cf6 ""YABANCI D\f1\u304?\f0 L""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE""\cf3 , \cf6 ""Y\f2\'dc\f0 ZDE""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf6 ""L\f1\u304?\f0 SANS""\cf3 , \cf6 ""L\f1\u304?\f0 SANS""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE""\cf3 , \cf6 ""Y\f2\'dc\f0 ZDE""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf6 ""ALES""\cf3 , \cf6 ""ALES""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf6 ""Y\f2\'dc\f0 ZDE""\cf3 , \cf6 ""Y\f2\'dc\f0 ZDE""\cf3 )\par")
        SB.AppendLine("  DataGridView1.Columns.Add(\cf6 ""BA\f1\'aa\f0 ARI""\cf3 , \cf6 ""BA\f1\'aa\f0 ARI""\cf3 )\par")
        SB.AppendLine("  DataGridView1.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf6 ""MEHMET KAYA""\cf3 , \cf6 ""40""\cf3 , \cf6 ""25""\cf3 , \cf6 ""80""\cf3 , \cf6 ""25""\cf3 , \cf6 ""75""\cf3 , \cf6 ""50""\cf3 , \cf6 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf6 ""AY\f1\'aa\f0 E G\f2\'dc\f0 ND\f2\'dc\f0 Z""\cf3 , \cf6 ""50""\cf3 , \cf6 ""25""\cf3 , \cf6 ""70""\cf3 , \cf6 ""25""\cf3 , \cf6 ""65""\cf3 , \cf6 ""50""\cf3 , \cf6 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf6 ""VEL\f1\u304?\f0  G\f2\'dc\f0 NEY""\cf3 , \cf6 ""30""\cf3 , \cf6 ""25""\cf3 , \cf6 ""65""\cf3 , \cf6 ""25""\cf3 , \cf6 ""75""\cf3 , \cf6 ""50""\cf3 , \cf6 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf6 ""FATMA G\f2\'dc\f0 NER""\cf3 , \cf6 ""90""\cf3 , \cf6 ""25""\cf3 , \cf6 ""80""\cf3 , \cf6 ""25""\cf3 , \cf6 ""85""\cf3 , \cf6 ""50""\cf3 , \cf6 """"\cf3 )\par")
        SB.AppendLine("  DataGridView1.Rows.Add(\cf6 ""AHMET YILDIZ""\cf3 , \cf6 ""75""\cf3 , \cf6 ""25""\cf3 , \cf6 ""76""\cf3 , \cf6 ""25""\cf3 , \cf6 ""55""\cf3 , \cf6 ""50""\cf3 , \cf6 """"\cf3 )\par")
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
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   R.Cells(1).Value = \cf4 Math\cf3 .Round(Rnd() * 100, 2)\par")
        SB.AppendLine("   R.Cells(3).Value = \cf4 Math\cf3 .Round(Rnd() * 100, 2)\par")
        SB.AppendLine("   R.Cells(5).Value = \cf4 Math\cf3 .Round(Rnd() * 100, 2)\par")
        SB.AppendLine("   R.Cells(7).Value = \cf6 """"\cf3\par")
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
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells\par")
        SB.AppendLine("   A1.Add(C.Value)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.Rows.Insert(0, A1.ToArray)\par")
        SB.AppendLine("  DataGridView1.Rows.RemoveAt(R1 + 1)\par")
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
        SB.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 Integer\cf3  = DataGridView1.CurrentRow.Index\par")
        SB.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.Rows(DataGridView1.CurrentRow.Index).Cells\par")
        SB.AppendLine("   A1.Add(C.Value)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DataGridView1.Rows.Add(A1.ToArray)\par")
        SB.AppendLine("  DataGridView1.Rows.RemoveAt(R1)\par")
        SB.AppendLine("  DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)\par")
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
        ' The trailing _ and the next line reproduce a Visual Basic line continuation as two
        ' separate RTF paragraphs.
        SB.AppendLine("  DataGridView1.Sort(DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex), _\par")
        SB.AppendLine("                     System.ComponentModel.\cf4 ListSortDirection\cf3 .Descending)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  ARTAN_SIRALAMA()\par")
        SB.AppendLine("  DataGridView1.Sort(DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex), _\par")
        SB.AppendLine("                     System.ComponentModel.\cf4 ListSortDirection\cf3 .Ascending)\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_S\f1\u304?\f0 L()\par")
        SB.AppendLine("  DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)\par")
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
        SB.AppendLine("  \cf1 Dim\cf3  S1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  DataGridView1.SelectedCells\par")
        SB.AppendLine("   \cf1 If\cf3  S1.Contains(R.RowIndex) = \cf1 False\cf3  \cf1 Then\cf3  S1.Add(R.RowIndex)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  S1.Sort()\par")
        SB.AppendLine("  S1.Reverse()\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 In\cf3  S1\par")
        SB.AppendLine("   DataGridView1.Rows.RemoveAt(R)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  T\f2\'dc\f0 M_SATIRLARI_S\f1\u304?\f0 L()\par")
        SB.AppendLine("  DataGridView1.Rows.Clear()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  SATIR_\f2\'d6\f0 NE_EKLE()\par")
        SB.AppendLine("  DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)\par")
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
        SB.AppendLine("  DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index + 1, 1)\par")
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
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   BA\f1\'aa\f0 ARI_NOTU = 0\par")
        SB.AppendLine("   BA\f1\'aa\f0 ARI_NOTU += R.Cells(1).Value * R.Cells(2).Value / 100 \cf5 REM YABANCI D\f1\u304?\f0 L Y\f2\'dc\f0 ZDES\f1\u304?\cf3\f0\par")
        SB.AppendLine("   BA\f1\'aa\f0 ARI_NOTU += R.Cells(3).Value * R.Cells(4).Value / 100 \cf5 REM L\f1\u304?\f0 SANS D\f1\u304?\f0 L Y\f2\'dc\f0 ZDES\f1\u304?\cf3\f0\par")
        SB.AppendLine("   BA\f1\'aa\f0 ARI_NOTU += R.Cells(5).Value * R.Cells(6).Value / 100 \cf5 REM L\f1\u304?\f0 SANS D\f1\u304?\f0 L Y\f2\'dc\f0 ZDES\f1\u304?\cf3\f0\par")
        SB.AppendLine("   R.Cells(7).Value = BA\f1\'aa\f0 ARI_NOTU\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \cf5 REM BA\f1\'aa\f0 ARI SIRALAMASI\cf3\par")
        SB.AppendLine("  DataGridView1.Sort(DataGridView1.Columns(7), _\par")
        SB.AppendLine("                    System.ComponentModel.\cf4 ListSortDirection\cf3 .Descending)\par")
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
        SB.AppendLine("\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = IO.\cf4 Path\cf3 .GetDirectoryName(\cf1 My\cf3 .Computer.Registry.GetValue( _\par")
        ' Backslash is the escape character in RTF, and Visual Basic literals pass it through
        ' unchanged, so the doubled backslashes here show as single ones in the listing.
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
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = IO.\cf4 Path\cf3 .GetDirectoryName(\cf1 My\cf3 .Computer.Registry.GetValue( _\par")
        SB.AppendLine("        \cf6 ""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\""\cf3  & \cf1 Me\cf3 .Name, \cf6 ""SaveFileDialog1.FileName""\cf3 , \cf4 Application\cf3 .StartupPath & \cf6 ""\\""\cf3 ))\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf6 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf6 ""DOSYA.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        ' Lines beginning with ' get the same comment colour, \cf5, as the REM lines.
        SB.AppendLine("  \cf5 'My.Computer.Registry.SetValue(""HKEY_CURRENT_USER\\SOFTWARE\\VBNET\\"" & Me.Name, _\cf3\par")
        SB.AppendLine("  \cf5 '                               ""OpenFileDialog1.ShowDialog"", OpenFileDialog1.ShowDialog)\cf3\par")
        SB.AppendLine("  DataGridView1.Rows.Clear()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DOSYA1 \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3 (IO.\cf4 File\cf3 .ReadAllLines(OpenFileDialog1.FileName))\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  DOSYA1\par")
        SB.AppendLine("   \cf1 If\cf3  Trim(R) <> \cf6 """"\cf3  \cf1 Then\cf3  DataGridView1.Rows.Add(Split(R, vbTab))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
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
        SB.AppendLine("  SB.AppendLine(\cf6 ""<P>\f2\'d6\f0 rnek Meslek Y\f2\'dc\f0 ksekokulu</P>""\cf3 )\par")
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
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' \pard resets the paragraph settings, \cf0 and \highlight0 return to the automatic colour
        ' with no highlight, and \f3\fs29 selects the fourth font at 14.5 points for a final empty
        ' paragraph. The brace on the next line closes the group opened by {\rtf1.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        SB.AppendLine("}")
        SB.AppendLine("")

        ' Setting Rtf parses the whole string at once; RTF it cannot parse makes the setter throw
        ' ArgumentException.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        ' ZoomFactor scales only the display: the 9.5-point text appears at 14.25 points while the
        ' RTF keeps its sizes.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.5
        ' Sets the suggested name in the listing form's own save dialog; this form's
        ' SaveFileDialog1 is not affected.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' FORM_CALL on the listing form receives this form's Name.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' KOD_GÖSTER_RTF is used through its default form instance, so while that form stays open,
        ' each click refills and reshows the same window. Show is modeless, so this form stays
        ' usable.
        KOD_GÖSTER_RTF.Show()

    End Sub

End Class
