Public Class VARYANS
    ''' <summary>
    ''' Runs once when the form opens: it sets captions, maximizes the window, builds both grids and
    ''' renders the formula box. DGV2_SETUP reads Me.Width and Me.Height, so it runs after the
    ''' window state is set, and its size reflects whatever the form reports at that point.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "HESAPLAMA (MEDYAN, MOD, VARYANS, STANDART SAPMA)"
        Me.WindowState = FormWindowState.Maximized
        Button1.Text = "RASGELE SAYILAR ÜRETME"
        Button2.Text = "HESAPLAMA"
        ' The number grid starts with no rows, so the header-numbering loop and the scroll step in
        ' DGV1_SETUP have nothing to act on at load.
        DataGridView1.Rows.Clear()
        DGV1_SETUP()
        DGV2_SETUP()
        ' Fills RichTextBox1 with the fixed RTF document and sizes it. The other grid steps do not
        ' depend on it, so its place at the end of the load sequence only affects when the box is
        ' drawn.
        FORMÜL()
    End Sub

    ''' <summary>
    ''' Asks for how many numbers to make and for their upper bound, then replaces every row of
    ''' DataGridView1 with that many random integers in column 0. Columns 1 and 2 stay empty until
    ''' the compute button fills them. A failed parse of either answer leaves the previous table
    ''' untouched, because the rows are cleared only after both answers parse and all numbers are
    ''' generated.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'SAYI DİZİSİ HAZIRLAMA İŞLEMLERİ
        Dim SAYILAR As New ArrayList
        ' InputBox returns text that is converted to Integer here. Cancel or an empty answer gives
        ' "", which cannot be converted, so the click ends without changing the table; 0 or a
        ' negative count leaves the loop unrun and the table empty.
        Dim SAYIADET As Integer
        If Not Integer.TryParse(InputBox("SAYI ADEDİ", "BİLGİ GİRİŞİ", 10), SAYIADET) Then Exit Sub
        Dim SAYIMAX As Integer
        ' The bound follows the same parse rule as the count. A bound of 0 makes Rnd() * 0 equal 0
        ' on every pass, so every generated value is 1.
        If Not Integer.TryParse(InputBox("EN BÜYÜK SAYI", "BİLGİ GİRİŞİ", 20), SAYIMAX) Then Exit Sub

        ' Seeds Rnd from the system timer, so each click produces a different sequence instead of
        ' repeating the same numbers on every run.
        Randomize()
        Dim SAYIRASGELE As Integer
        For S As Integer = 1 To SAYIADET
            ' Rnd returns a value from 0 up to but not including 1. Int truncates before adding 1,
            ' so results run from 1 to SAYIMAX. With SAYIMAX 20, Rnd 0.99 gives 19.8, truncated
            ' to 19 and stored as 20; Rnd 0.01 gives 0.2, truncated to 0 and stored as 1.
            SAYIRASGELE = Int(Rnd() * SAYIMAX) + 1
            ' Each value is stored as a boxed Integer. Later readers convert cells with CDbl, so
            ' the grid ends up holding integers while every calculation works in Double.
            SAYILAR.Add(SAYIRASGELE)
        Next

        'SAYILARI TABLOYA EKLEME
        DataGridView1.Rows.Clear()
        ' Rows.Add with one argument fills only the first column, which is the column that FN01
        ' through FN04 and SB01 read by index 0.
        For Each S In SAYILAR
            DataGridView1.Rows.Add(S)
        Next
        'SATIR NUMARALARINI YAZMA
        For R = 0 To DataGridView1.Rows.Count - 1
            ' Row headers show 1-based positions, because the grid's row index starts at 0. With
            ' 10 numbers the headers run from 1 to 10.
            DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the results grid from scratch on every click, in the same eight-row order that
    ''' DGV2_SETUP lays out. It also writes the deviation and square columns of DataGridView1 along
    ''' the way, so clicking again after the numbers change refreshes those columns too.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'HESAPLAMA İŞLEMLERİ
        Dim DGV As DataGridView = DataGridView2
        ' Clears the placeholder labels added by DGV2_SETUP, or the previous results, so the rows
        ' below do not pile up under old ones.
        DGV.Rows.Clear()
        ' Item 0 of FN01's result is the label and item 2 is the sorted values joined with ", ".
        ' With cells 7, 3, 5 the value cell shows "3, 5, 7".
        DGV.Rows.Add(FN01_DİZİ(0), FN01_DİZİ(2))
        ' Item 1 is the median as a Double; with an empty number grid it stays at its starting
        ' value of 0.
        DGV.Rows.Add(FN02_MEDYAN_HESAPLAMA(0), FN02_MEDYAN_HESAPLAMA(1))
        ' Calls FN03 three times here, and each call rereads and recounts the grid. The label
        ' joins the highest count, so with 3, 5, 3, 7, 5 it reads "FAZLA SAYIDA OLAN SAYILAR (2
        ' adet)" and the value cell reads "3, 5".
        DGV.Rows.Add(FN03_FAZLA_SAYILAR(0) & " (" & FN03_FAZLA_SAYILAR(3) & " adet)", FN03_FAZLA_SAYILAR(2))
        ' A mode is shown only when exactly one value holds the top count. With 4, 4, 7 the list
        ' is just 4, so the row shows 4. With 3, 5, 3, 7, 5 the list has two values, and with an
        ' empty grid it has none, so both fall to the MOD YOKTUR row. When every value occurs
        ' once, all of them tie, so a mode is shown only if the grid has a single number.
        If FN03_FAZLA_SAYILAR(1).COUNT = 1 Then
            DGV.Rows.Add("MOD", FN03_FAZLA_SAYILAR(1)(0))
        Else
            DGV.Rows.Add("", "MOD YOKTUR")
        End If
        ' The mean appears before the deviation columns are written; SB01 then calls FN04 again
        ' and gets the same number because the grid has not changed in between.
        DGV.Rows.Add(FN04_HESAPLA_ORTALAMA(0), FN04_HESAPLA_ORTALAMA(1))
        ' Writes number minus mean into column 1; SB02 squares exactly those cells, so this call
        ' has to come first.
        SB01_HESAPLAMA_ORTALAMALARI_ÇIKART_YAZ()
        ' Fills column 2, which FN05 sums. If FN05 ran before this, it would add up whatever
        ' column 2 held from the last click, or empty cells that CDbl turns into 0.
        SB02_HESAPLAMA_FARKLARIN_KARELERİNİ_YAZ()
        ' Reads the squares just written to column 2; FN06 and, through it, FN07 read the same
        ' column again, so all three rows agree.
        DGV.Rows.Add(FN05_HESAPLA_FARK_KARELERİ_TOPLAMI(0), FN05_HESAPLA_FARK_KARELERİ_TOPLAMI(1))
        ' FN06 reruns FN05 internally instead of taking the value shown in the previous row, so it
        ' also relies on SB02 having run.
        DGV.Rows.Add(FN06_HESAPLA_VARYANS(0), FN06_HESAPLA_VARYANS(1))
        ' FN07 calls FN06, which calls FN05, so this single row repeats the full column-2 sum once
        ' more.
        DGV.Rows.Add(FN07_HESAPLA_STANDART_SAPMA(0), FN07_HESAPLA_STANDART_SAPMA(1))

        'SATIR NUMARALARINI YAZMA
        For R = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' Lays out the number grid. The column positions set here are an invariant: every calculation
    ''' addresses cells as (0, row), (1, row) and (2, row), so reordering or inserting columns would
    ''' feed the wrong values into them.
    ''' </summary>
    Sub DGV1_SETUP()
        Dim DGV As DataGridView = DataGridView1
        DGV.Columns.Clear()
        ' Column 0 holds the raw numbers, which Button1 fills and every calculation reads.
        DGV.Columns.Add("SAYILAR", "SAYILAR")
        ' Column 1 receives number minus mean from SB01.
        DGV.Columns.Add("SAYI-ORTALAMA", "SAYI-ORTALAMA")
        ' Column 2 receives the square of column 1 from SB02 and is summed by FN05.
        DGV.Columns.Add("(SAYI-ORTALAMA)^2", "(SAYI-ORTALAMA)^2")
        ' RowTemplate affects only rows added after this point, which covers every row Button1
        ' adds later.
        DGV.RowTemplate.MinimumHeight = 32
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Turning off the blank new-row line keeps Rows.Count equal to the number of data rows.
        ' All the calculation loops run to Rows.Count - 1 and FN06 uses that count as n, so a
        ' trailing empty row would add a 0 value and an extra count.
        DGV.AllowUserToAddRows = False
        ' Copying cells to the clipboard always includes the column header text.
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        ' Right-aligns the 1-based numbers that the loops write into the row headers.
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Numbers any existing rows from 1. At load the grid has just been cleared, so this loop
        ' does not run then.
        For R = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DGV.RowHeadersWidth = 90
        ' FirstDisplayedScrollingRowIndex rejects an index outside the rows, and an empty grid
        ' would give -1, hence the guard. When rows exist, it scrolls so the last one is visible.
        If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
    End Sub

    ''' <summary>
    ''' Lays out the results grid with a label column and a value column, and pre-fills the eight
    ''' labels so the grid is not blank before the first calculation.
    ''' </summary>
    Sub DGV2_SETUP()
        Dim DGV As DataGridView = DataGridView2
        DGV.Columns.Clear()
        DGV.Columns.Add("AÇIKLAMA", "AÇIKLAMA")
        DGV.Columns.Add("DEĞER", "DEĞER")
        DGV.RowTemplate.MinimumHeight = 32
        ' These placeholders follow the order that Button2 rebuilds: existing numbers, median,
        ' most frequent values, mode, mean, sum of squared differences, variance and standard
        ' deviation.
        DGV.Rows.Add("MEVCUT SAYILAR", "")
        DGV.Rows.Add("MEDYAN", "")
        ' The "(2 adet)" in this label is fixed text; Button2 replaces the row with a label built
        ' from the real count.
        DGV.Rows.Add("FAZLA SAYIDA OLAN SAYILAR (2 adet)", "")
        DGV.Rows.Add("MOD", "")
        DGV.Rows.Add("ORTALAMA", "")
        DGV.Rows.Add("FARK KARELERİ TOPLAMI", "")
        DGV.Rows.Add("VARYANS", "")
        DGV.Rows.Add("STANDART SAPMA", "")
        ' Stretches the grid to the form's current right and bottom edges, minus a 50-pixel
        ' margin. The size is set once and does not follow later resizes.
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.Height = Me.Height - DGV.Top - 50
        ' Fill mode shares the width between the two columns, so long joined value lists wrap
        ' within the width left to them.
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGV.AllowUserToAddRows = False
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For R = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DGV.RowHeadersWidth = 90
        ' Scrolls so the last placeholder row is in view; the guard matters only if the label rows
        ' above were removed.
        If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
    End Sub

    ''' <summary>
    ''' Returns [label, sorted numbers as Doubles, those numbers joined with ", "]. The list in item
    ''' 1 is not used by the handler, which shows only the joined text.
    ''' </summary>
    Function FN01_DİZİ() As ArrayList
        'TABLO BİRİNCİ SÜTUNU DİZİYE ALINIYOR
        Dim DİZİ As ArrayList = New ArrayList
        For R = 0 To DataGridView1.Rows.Count - 1
            ' CDbl turns an empty cell into 0, and a cell the user has edited to hold non-numeric
            ' text makes it throw, which stops the whole calculation click.
            DİZİ.Add(CDbl(DataGridView1(0, R).Value))
        Next
        ' ArrayList.Sort compares the boxed Doubles numerically, so 10 sorts after 9 rather than
        ' between 1 and 2 as text would.
        DİZİ.Sort()
        Dim A1 As New ArrayList
        A1.Add("MEVCUT SAYILAR")
        A1.Add(DİZİ)
        ' Join produces an empty string when the grid has no rows.
        A1.Add(Join(DİZİ.ToArray, ", "))
        Return A1
    End Function
    ''' <summary>
    ''' Finds the median by repeatedly removing the smallest and largest of a sorted copy until one
    ''' or two values remain. One survivor is the median; two survivors are averaged.
    ''' </summary>
    Function FN02_MEDYAN_HESAPLAMA() As ArrayList
        'TABLODAK SAYILARI DİZİYE ALMA
        Dim SAYILAR As New ArrayList
        For R = 0 To DataGridView1.Rows.Count - 1
            SAYILAR.Add(CDbl(DataGridView1(0, R).Value))
        Next

        'SAYI DİZİSİNİN BAŞKA BİR DİZİYE KOPYALANMASI
        Dim SAYILAR2 As ArrayList = SAYILAR.Clone

        'KOPYALANAN YENİ SAYI DİZİSİNİN SIRALANMASI
        SAYILAR2.Sort()

        'MEDYAN DEĞERİNİN HESAPLANMASI
        Do While SAYILAR2.Count >= 3
            SAYILAR2.RemoveAt(0) 'İLK ELEMANI AT
            SAYILAR2.RemoveAt(SAYILAR2.Count - 1) 'SON ELEMANI AT
        Loop

        ' An empty grid never enters either branch below, so the median is reported as 0.
        Dim MEDYAN As Double = 0
        If SAYILAR2.Count = 1 Then MEDYAN = SAYILAR2(0)
        ' Both items are boxed Doubles, and the late-bound + and / work on them as numbers; 3 and
        ' 4 give 3.5.
        If SAYILAR2.Count = 2 Then MEDYAN = (SAYILAR2(0) + SAYILAR2(1)) / 2
        Dim A1 As New ArrayList
        A1.Add("MEDYAN")
        A1.Add(MEDYAN)
        Return A1
    End Function

    ''' <summary>
    ''' Returns [label, sorted values sharing the highest count, those values joined with ", ", that
    ''' count]. With an empty table d1 has no items, so the count is 0 and no values are listed.
    ''' </summary>
    Function FN03_FAZLA_SAYILAR() As ArrayList
        'TABLO BİRİNCİ SÜTUNU DİZİYE ALINIYOR
        Dim DİZİ As ArrayList = New ArrayList
        For R = 0 To DataGridView1.Rows.Count - 1
            ' Same column-0 read as FN01, with the same CDbl behavior on empty or non-numeric
            ' cells.
            DİZİ.Add(CDbl(DataGridView1(0, R).Value))
        Next

        ' A VB Collection, indexed from 1, whose items are two-element ArrayLists of [value,
        ' count] and whose keys are the values' text.
        Dim d1 As New Collection
        'DİZİ ELEMANLARINI BENZERSİZ SAYMA 
        For Each S In DİZİ
            ' The key is the Double's text, so 3 and 3.0 both produce "3" and fall into one entry.
            If d1.Contains(S.ToString) = False Then
                ' The first time a value appears, its entry starts with count 1 and is stored
                ' under its text key.
                d1.Add(New ArrayList({S, 1}), S.ToString)
            Else
                ' Reads the entry by key and writes the incremented count back into item 1 of the
                ' same ArrayList, so the Collection entry itself is not replaced.
                d1(S.ToString)(1) = d1(S.ToString)(1) + 1
            End If
        Next

        'KİNCİ SÜTUN ADETLE SIRALAMA
        Dim ST1 As Integer = 1, R1, S1
        ' An exchange sort over Collection positions 1 to Count: each later item with a smaller
        ' count than position R trades places with it, so after pass R the smallest remaining
        ' count sits at R. For entries 3:2, 5:2, 7:1, pass 1 swaps 7:1 to the front, giving 7:1,
        ' 5:2, 3:2, and no further swap happens because 2 is not less than 2.
        For R = 1 To d1.Count - 1
            For S = R + 1 To d1.Count
                If d1(S)(ST1) < d1(R)(ST1) Then
                    R1 = d1(R) : S1 = d1(S)
                    ' Collection has no swap, so this exchanges two items by insertion and
                    ' removal. Adding S1 after position R puts it at R+1, and removing R lets it
                    ' slide into R, which leaves the old item at S back at position S. Adding R1
                    ' after S and removing S then puts R1 at S. The reinserted items are added
                    ' without keys, which the steps below do not need, since they access items by
                    ' position or by For Each.
                    d1.Add(S1,,, R) : d1.Remove(R)
                    d1.Add(R1,,, S) : d1.Remove(S)
                End If
            Next S
        Next R

        'EN FAZLA SAYIDA OLANLARI BULMA 
        Dim ENÇOKADET As Integer = If(d1.Count > 0, d1(d1.Count)(1), 0)
        ' Collects the values whose count matches the highest one, which sits in the last position
        ' after the sort.
        Dim SAYILAR As New ArrayList
        ' For Each over the Collection yields the [value, count] items themselves, not their keys.
        For Each S In d1
            ' Continuing 3, 5, 3, 7, 5, the highest count is 2 and both 5 and 3 match, while 7
            ' with count 1 is skipped.
            If S(1) = ENÇOKADET Then
                SAYILAR.Add(S(0))
            End If
        Next
        ' The sort turns the collected values into ascending order, so the result lists 3, 5
        ' rather than the 5, 3 order the exchange sort left.
        SAYILAR.Sort()
        Dim A1 As New ArrayList
        A1.Add("FAZLA SAYIDA OLAN SAYILAR")
        A1.Add(SAYILAR)
        A1.Add(Join(SAYILAR.ToArray, ", "))
        ' Item 3 is the highest count, as an Integer, which Button2 prints in the label; it is 0
        ' for an empty grid.
        A1.Add(ENÇOKADET)
        Return A1
    End Function

    ''' <summary>
    ''' Returns [label, mean], where the mean is the column-0 total divided by the number of rows.
    ''' </summary>
    Function FN04_HESAPLA_ORTALAMA() As ArrayList
        'ORTALAMA HESAPLAMA
        Dim DİZİ As ArrayList = New ArrayList
        For R = 0 To DataGridView1.Rows.Count - 1
            DİZİ.Add(CDbl(DataGridView1(0, R).Value))
        Next
        Dim TOPLAM As Double = 0
        ' Each boxed Double unboxes directly into OKUNANSAYI, because every item was added through
        ' CDbl.
        For Each OKUNANSAYI As Double In DİZİ
            TOPLAM += OKUNANSAYI
        Next
        ' Double division does not throw: with no rows, 0 / 0 yields NaN, and that NaN then
        ' spreads through the deviation columns in SB01 and SB02.
        Dim ORTALAMA As Double = TOPLAM / DİZİ.Count
        Dim A1 As New ArrayList
        A1.Add("ORTALAMA")
        A1.Add(ORTALAMA)
        Return A1
    End Function

    ''' <summary>
    ''' Returns [label, sum of column 2]. It depends on SB02 having filled that column with squared
    ''' deviations for the current numbers.
    ''' </summary>
    Function FN05_HESAPLA_FARK_KARELERİ_TOPLAMI() As ArrayList
        Dim TOPLAM As Double = 0
        For R = 0 To DataGridView1.Rows.Count - 1
            ' Every row is included, from 0 to Rows.Count - 1. A row whose column 2 is empty adds
            ' 0 through CDbl.
            TOPLAM += (CDbl(DataGridView1(2, R).Value))
        Next
        Dim A1 As New ArrayList
        A1.Add("FARK KARELERİ TOPLAMI")
        A1.Add(TOPLAM)
        Return A1
    End Function

    ''' <summary>
    ''' Returns [label, variance], where the variance is the sum of squared deviations divided by n
    ''' - 1 for fewer than 30 rows and by n for 30 rows or more.
    ''' </summary>
    Function FN06_HESAPLA_VARYANS() As ArrayList

        '(SAYI-ORTALAMA)^2 SÜTUNU TOPLAMI ÜZERİNDEN HESAPLAMA kullanılır
        Dim ELEMAN_SAYISI As Integer = 0
        ' Counts by looping over the rows, so ELEMAN_SAYISI always ends equal to
        ' DataGridView1.Rows.Count.
        For R = 0 To DataGridView1.Rows.Count - 1
            ELEMAN_SAYISI += 1
        Next
        ' Calls FN05 again rather than reading the results grid, so the divisor and the sum both
        ' come from the same current column 2.
        Dim FARK_KARELER_TOPLAMI As Double = FN05_HESAPLA_FARK_KARELERİ_TOPLAMI(1)
        Dim VARYANS As Double = 0
        ' Example with 2, 4, 6: the mean is 4, the squares are 4, 0 and 4, the sum is 8, and n is
        ' 3, so the variance is 8 / 2 = 4. With a single row the sum is 0 and the divisor is 0, so
        ' the Double result is NaN. With no rows the divisor is -1.
        If ELEMAN_SAYISI < 30 Then
            VARYANS = FARK_KARELER_TOPLAMI / (ELEMAN_SAYISI - 1)
        End If

        ' From 30 rows up the divisor is n itself: a sum of 60 over 30 rows gives 2, where 29 rows
        ' would have divided by 28.
        If ELEMAN_SAYISI >= 30 Then
            VARYANS = FARK_KARELER_TOPLAMI / ELEMAN_SAYISI
        End If
        Dim A1 As New ArrayList
        A1.Add("VARYANS")
        A1.Add(VARYANS)
        Return A1
    End Function

    ''' <summary>
    ''' Returns [label, square root of FN06's variance]; for the 2, 4, 6 example that is the square
    ''' root of 4, which is 2.
    ''' </summary>
    Function FN07_HESAPLA_STANDART_SAPMA() As ArrayList
        Dim VARYANS As Double
        VARYANS = FN06_HESAPLA_VARYANS(1)
        Dim STANDART_SAPMA As Double
        ' Math.Sqrt passes NaN through unchanged, so an undefined variance shows as an undefined
        ' standard deviation rather than an error.
        STANDART_SAPMA = Math.Sqrt(VARYANS)
        Dim A1 As New ArrayList
        A1.Add("STANDART SAPMA")
        A1.Add(STANDART_SAPMA)
        Return A1
    End Function

    ''' <summary>
    ''' Writes each number's deviation from the mean into column 1. It recomputes the mean through
    ''' FN04 rather than reading the results grid, so it does not depend on the results rows.
    ''' </summary>
    Sub SB01_HESAPLAMA_ORTALAMALARI_ÇIKART_YAZ()
        'BİRİNCİ SÜTUN DİZİYA ALINMAKTA
        Dim ORTALAMA As Double = FN04_HESAPLA_ORTALAMA(1)
        For R = 0 To DataGridView1.Rows.Count - 1
            ' For 2, 4, 6 with mean 4, column 1 becomes -2, 0 and 2.
            DataGridView1(1, R).Value = CDbl(DataGridView1(0, R).Value) - ORTALAMA
        Next

    End Sub
    ''' <summary>
    ''' Squares column 1 into column 2, so it must run after SB01 for the same numbers; otherwise it
    ''' squares old deviations or empty cells read as 0.
    ''' </summary>
    Sub SB02_HESAPLAMA_FARKLARIN_KARELERİNİ_YAZ()
        For R = 0 To DataGridView1.Rows.Count - 1
            ' The ^ operator returns a Double, so -2 becomes 4.0, and negative deviations turn
            ' positive before FN05 adds them up.
            DataGridView1(2, R).Value = (CDbl(DataGridView1(1, R).Value)) ^ 2
        Next
    End Sub

    ''' <summary>
    ''' Writes a nested ArrayList or Collection to the debug output, recursing into inner lists and
    ''' separating plain values with "|". Every list, including each inner one, ends with a line
    ''' break. FN03's result [label, [3, 5], "3, 5", 2] prints "FAZLA SAYIDA OLAN SAYILAR|3|5|",
    ''' then a line break, then "3, 5|2|" and another line break.
    ''' </summary>
    Sub DG(D1 As Object)
        'GEREKTİĞİNDE ARRAYLIST VE COLLECTION DİZİLERİ 
        'İÇERİĞİ IMMEDIATE PENCERESİNE YAZDIRMA FONKSİYONU
        For Each D In D1
            ' TypeName returns the runtime class name as text, so only those two exact container
            ' types are walked; any other enumerable, such as a String, is written whole.
            If TypeName(D) = "Collection" Or TypeName(D) = "ArrayList" Then
                DG(D)
            Else
                ' The & operator turns numbers into text, so a Double such as 3.5 is printed in
                ' its string form followed by "|".
                Debug.Write(D & "|")
            End If
        Next
        Debug.WriteLine("")
    End Sub

    ''' <summary>
    ''' Builds a fixed RTF document and loads it into RichTextBox1, then zooms the box and blends it
    ''' into the form. The document wraps an embedded object of class Equation.3, with a Windows
    ''' metafile picture as the visible result that the control draws.
    ''' </summary>
    Sub FORMÜL()
        ' 1. RTF içeriğini hazırla
        Dim rtfCode As New System.Text.StringBuilder()
        ' The header declares an ANSI document using code page 1254, and a font table whose only
        ' entry, f0, is a Turkish-charset Arial.
        rtfCode.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The color table starts with the default entry and adds one red entry, which \cf1 on the
        ' next line selects for the text that follows.
        rtfCode.AppendLine("{\colortbl ;\red255\green0\blue0;}")
        ' Opens an embedded-object group with its width and height in twips. The \objdata group
        ' that starts here takes the hex lines that follow as raw object bytes.
        rtfCode.AppendLine("\viewkind4\uc1\pard\cf1\f0\fs29{\object\objemb{\*\objclass Equation.3}\objw3640\objh1400{\*\objdata ")
        ' These appended hex lines are copied into the RTF unchanged; RTF ignores the line breaks
        ' inside hex data, so only the digits count, and changing any digit changes the stored
        ' bytes.
        rtfCode.AppendLine("01050000")
        rtfCode.AppendLine("02000000")
        rtfCode.AppendLine("0b000000")
        rtfCode.AppendLine("4571756174696f6e2e3300")
        rtfCode.AppendLine("00000000")
        rtfCode.AppendLine("00000000")
        rtfCode.AppendLine("00120000")
        rtfCode.AppendLine("d0cf11e0a1b11ae1000000000000000000000000000000003e000300feff090006000000000000")
        rtfCode.AppendLine("0000000000010000000100000000000000001000000200000001000000feffffff000000000000")
        rtfCode.AppendLine("0000ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("fffffffffffdffffff06000000feffffff040000000500000007000000fefffffffeffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffff52006f006f007400200045006e00740072007900000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000016000500")
        rtfCode.AppendLine("ffffffffffffffff0200000002ce020000000000c0000000000000460000000000000000000000")
        rtfCode.AppendLine("00302c36ed2f40d70103000000800700000000000001004f006c00650000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000a000201ffffffffffffffffffffffff00000000000000000000000000000000")
        rtfCode.AppendLine("0000000000000000000000000000000000000000000000001400000000000000010043006f006d")
        rtfCode.AppendLine("0070004f0062006a00000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000120002010100000004000000ffffffff0000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000100000065000000")
        rtfCode.AppendLine("0000000002004f006c006500500072006500730030003000300000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000018000200ffffffffffff")
        rtfCode.AppendLine("ffffffffffff000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("00000003000000f804000000000000feffffff02000000feffffff040000000500000006000000")
        rtfCode.AppendLine("0700000008000000090000000a0000000b0000000c0000000d0000000e0000000f000000100000")
        rtfCode.AppendLine("00110000001200000013000000140000001500000016000000fefffffffeffffff190000001a00")
        rtfCode.AppendLine("00001b0000001c0000001d000000feffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffffff")
        rtfCode.AppendLine("ffffffffffffffffffffffffffffffffffffffff01000002000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("0000000000000100feff030a0000ffffffff02ce020000000000c000000000000046160000004d")
        rtfCode.AppendLine("6963726f736f66742044656e6b6c656d20332e30000c0000004453204571756174696f6e000b00")
        rtfCode.AppendLine("00004571756174696f6e2e3300f439b27100000000000000000000000000000000000000000000")
        rtfCode.AppendLine("0000000000000000000000000000000000ffffffff030000000400000001000000ffffffff0200")
        rtfCode.AppendLine("00000000000014190000a5090000b60400000100090000035b02000003001c0000000000050000")
        rtfCode.AppendLine("0009020000000005000000020101000000050000000102ffffff00050000002e01180000000500")
        rtfCode.AppendLine("00000b0200000000050000000c02c008c0161200000026060f001a00ffffffff000010000000c0")
        rtfCode.AppendLine("ffffffb9ffffff80160000790800000b00000026060f000c004d61746854797065000000020800")
        rtfCode.AppendLine("0000fa0200001000000000000000040000002d0100000500000014024f00110f0500000013024f")
        rtfCode.AppendLine("0019100500000014027402cc090500000013027402bd10050000001402c804110f050000001302")
        rtfCode.AppendLine("c8041910050000001402ed06cc09050000001302ed06bd101c000000fb0280fe00000000000090")
        rtfCode.AppendLine("01000000000402001054696d6573204e657720526f6d616e00feffffff58da1900dc20fd754000")
        rtfCode.AppendLine("0000040000002d01010008000000320a4d07f71501000000290008000000320a4d077714020000")
        rtfCode.AppendLine("00333008000000320a4d07831102000000586908000000320a4d07f91001000000280008000000")
        rtfCode.AppendLine("320a7908e10c010000006e0008000000320a2e062b1001000000296108000000320a2e060b0f01")
        rtfCode.AppendLine("000000586108000000320a2e06350c02000000586908000000320a2e06ab0b0100000028000800")
        rtfCode.AppendLine("0000320a4d078005010000003d000b000000320a4d073a000700000056617279616e7300080000")
        rtfCode.AppendLine("00320ad402f71501000000290008000000320ad402771402000000333008000000320ad4028311")
        rtfCode.AppendLine("02000000586908000000320ad402f91001000000286108000000320a0004f50d01000000316108")
        rtfCode.AppendLine("000000320a0004fd0b010000006e6108000000320ab5012b1001000000296108000000320ab501")
        rtfCode.AppendLine("0b0f01000000580008000000320ab501350c02000000586908000000320ab501ab0b0100000028")
        rtfCode.AppendLine("0008000000320ad4028005010000003d690b000000320ad4023a000700000056617279616e7300")
        rtfCode.AppendLine("1c000000fb0220ff0000000000009001000000000402001054696d6573204e657720526f6d616e")
        rtfCode.AppendLine("00feffffff58da1900dc20fd7540000000040000002d01020004000000f001010008000000320a")
        rtfCode.AppendLine("a106ab0701000000326108000000320a2802ab070100000032001c000000fb0280fe0000000000")
        rtfCode.AppendLine("009001000000020402001053796d626f6c00c900000a0068f25c00feffffff58da1900dc20fd75")
        rtfCode.AppendLine("40000000040000002d01010004000000f001020008000000320a4d07571301000000b300080000")
        rtfCode.AppendLine("00320a2e06f70d010000002d6108000000320a4d079a08010000003d6908000000320a4d07b206")
        rtfCode.AppendLine("01000000736108000000320ad4025713010000003c6908000000320a00040b0d010000002d6108")
        rtfCode.AppendLine("000000320ab501f70d010000002d6908000000320ad4029a08010000003d6108000000320ad402")
        rtfCode.AppendLine("b2060100000073301c000000fb02c0fd0000000000009001000000020402001053796d626f6c00")
        rtfCode.AppendLine("5300000a0048f35c00feffffff58da1900dc20fd7540000000040000002d01020004000000f001")
        rtfCode.AppendLine("010008000000320a8706e30901000000e50008000000320a0e02e30901000000e5690a00000026")
        rtfCode.AppendLine("060f000a00ffffffff0100000000001c000000fb021000070000000000bc02000000a201020222")
        rtfCode.AppendLine("53797374656d004f71058a0000000a00330f664f330f664f71058a00e8db1900040000002d0101")
        rtfCode.AppendLine("0004000000f00102000300000000000000000000000000000000000000000000004e414e490000")
        rtfCode.AppendLine("000000000000000000000100000000000000010000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000052006900")
        rtfCode.AppendLine("63006800450064006900740046006c006100670073000000000000000000000000000000000000")
        rtfCode.AppendLine("0000000000000000000000000000000000000000001c0002010300000005000000ffffffff0000")
        rtfCode.AppendLine("00000000000000000000000000000000000000000000000000000000000000000000170000000c")
        rtfCode.AppendLine("000000000000004500710075006100740069006f006e0020004e00610074006900760065000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000020000200ffffff")
        rtfCode.AppendLine("ffffffffffffffffff000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000180000005701000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("0000000000000000ffffffffffffffffffffffff00000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("00000000000000000000000000000000000000ffffffffffffffffffffffff0000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("001c0000000200e2c23b01000000000000704c5800841c580000000000030101030a0a04010101")
        rtfCode.AppendLine("028156000281610002817200028179000281610002816e000281730002813d000284c303030f00")
        rtfCode.AppendLine("000b11010281320000000a02863d00030e000001031d0200010282280012835800128369000286")
        rtfCode.AppendLine("1222031100000112835800000002822900000b11110d0286112200000a0112836e000286122202")
        rtfCode.AppendLine("8831000000029802eb02822800128358001283690002863c000288330002883000028229000001")
        rtfCode.AppendLine("028156000281610002817200028179000281610002816e000281730002813d000284c303030f00")
        rtfCode.AppendLine("000b11010281320000000a02863d00030e000001031d0200010282280012835800128369000286")
        rtfCode.AppendLine("1222031100000112835800000002822900000b11110d0286112200000a0112836e000000029802")
        rtfCode.AppendLine("eb0282280012835800128369000286652202883300028830000282290000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000000000000000000000000000000000000000000000000000000000000000000000")
        rtfCode.AppendLine("000000000000")
        rtfCode.AppendLine("01050000")
        rtfCode.AppendLine("05000000")
        rtfCode.AppendLine("0d000000")
        rtfCode.AppendLine("4d45544146494c455049435400")
        rtfCode.AppendLine("14190000")
        rtfCode.AppendLine("5bf6ffff")
        rtfCode.AppendLine("be040000")
        rtfCode.AppendLine("08001419a5090000")
        rtfCode.AppendLine("0100090000035b02000003001c0000000000050000000902000000000500000002010100000005")
        rtfCode.AppendLine("0000000102ffffff00050000002e0118000000050000000b0200000000050000000c02c008c016")
        rtfCode.AppendLine("1200000026060f001a00ffffffff000010000000c0ffffffb9ffffff80160000790800000b0000")
        rtfCode.AppendLine("0026060f000c004d617468547970650000000208000000fa020000100000000000000004000000")
        rtfCode.AppendLine("2d0100000500000014024f00110f0500000013024f0019100500000014027402cc090500000013")
        rtfCode.AppendLine("027402bd10050000001402c804110f050000001302c8041910050000001402ed06cc0905000000")
        rtfCode.AppendLine("1302ed06bd101c000000fb0280fe0000000000009001000000000402001054696d6573204e6577")
        rtfCode.AppendLine("20526f6d616e00feffffff58da1900dc20fd7540000000040000002d01010008000000320a4d07")
        rtfCode.AppendLine("f71501000000290008000000320a4d07771402000000333008000000320a4d0783110200000058")
        rtfCode.AppendLine("6908000000320a4d07f91001000000280008000000320a7908e10c010000006e0008000000320a")
        rtfCode.AppendLine("2e062b1001000000296108000000320a2e060b0f01000000586108000000320a2e06350c020000")
        rtfCode.AppendLine("00586908000000320a2e06ab0b01000000280008000000320a4d078005010000003d000b000000")
        rtfCode.AppendLine("320a4d073a000700000056617279616e730008000000320ad402f7150100000029000800000032")
        rtfCode.AppendLine("0ad402771402000000333008000000320ad402831102000000586908000000320ad402f9100100")
        rtfCode.AppendLine("0000286108000000320a0004f50d01000000316108000000320a0004fd0b010000006e61080000")
        rtfCode.AppendLine("00320ab5012b1001000000296108000000320ab5010b0f01000000580008000000320ab501350c")
        rtfCode.AppendLine("02000000586908000000320ab501ab0b01000000280008000000320ad4028005010000003d690b")
        rtfCode.AppendLine("000000320ad4023a000700000056617279616e73001c000000fb0220ff00000000000090010000")
        rtfCode.AppendLine("00000402001054696d6573204e657720526f6d616e00feffffff58da1900dc20fd754000000004")
        rtfCode.AppendLine("0000002d01020004000000f001010008000000320aa106ab0701000000326108000000320a2802")
        rtfCode.AppendLine("ab070100000032001c000000fb0280fe0000000000009001000000020402001053796d626f6c00")
        rtfCode.AppendLine("c900000a0068f25c00feffffff58da1900dc20fd7540000000040000002d01010004000000f001")
        rtfCode.AppendLine("020008000000320a4d07571301000000b30008000000320a2e06f70d010000002d610800000032")
        rtfCode.AppendLine("0a4d079a08010000003d6908000000320a4d07b20601000000736108000000320ad40257130100")
        rtfCode.AppendLine("00003c6908000000320a00040b0d010000002d6108000000320ab501f70d010000002d69080000")
        rtfCode.AppendLine("00320ad4029a08010000003d6108000000320ad402b2060100000073301c000000fb02c0fd0000")
        rtfCode.AppendLine("000000009001000000020402001053796d626f6c005300000a0048f35c00feffffff58da1900dc")
        rtfCode.AppendLine("20fd7540000000040000002d01020004000000f001010008000000320a8706e30901000000e500")
        rtfCode.AppendLine("08000000320a0e02e30901000000e5690a00000026060f000a00ffffffff0100000000001c0000")
        rtfCode.AppendLine("00fb021000070000000000bc02000000a20102022253797374656d004f71058a0000000a00330f")
        rtfCode.AppendLine("664f330f664f71058a00e8db1900040000002d01010004000000f0010200030000000000")
        ' Closes the object data and opens the \result group, a wmetafile8 picture with its own
        ' size values. This picture is what RichTextBox1 actually draws for the object.
        rtfCode.AppendLine("}{\result{\pict\wmetafile8\picw6420\pich2469\picwgoal3640\pichgoal1400 ")
        rtfCode.AppendLine("0100090000035b02000003001c0000000000050000000902000000000500000002010100000005")
        rtfCode.AppendLine("0000000102ffffff00050000002e0118000000050000000b0200000000050000000c02c008c016")
        rtfCode.AppendLine("1200000026060f001a00ffffffff000010000000c0ffffffb9ffffff80160000790800000b0000")
        rtfCode.AppendLine("0026060f000c004d617468547970650000000208000000fa020000100000000000000004000000")
        rtfCode.AppendLine("2d0100000500000014024f00110f0500000013024f0019100500000014027402cc090500000013")
        rtfCode.AppendLine("027402bd10050000001402c804110f050000001302c8041910050000001402ed06cc0905000000")
        rtfCode.AppendLine("1302ed06bd101c000000fb0280fe0000000000009001000000000402001054696d6573204e6577")
        rtfCode.AppendLine("20526f6d616e00feffffff58da1900dc20fd7540000000040000002d01010008000000320a4d07")
        rtfCode.AppendLine("f71501000000290008000000320a4d07771402000000333008000000320a4d0783110200000058")
        rtfCode.AppendLine("6908000000320a4d07f91001000000280008000000320a7908e10c010000006e0008000000320a")
        rtfCode.AppendLine("2e062b1001000000296108000000320a2e060b0f01000000586108000000320a2e06350c020000")
        rtfCode.AppendLine("00586908000000320a2e06ab0b01000000280008000000320a4d078005010000003d000b000000")
        rtfCode.AppendLine("320a4d073a000700000056617279616e730008000000320ad402f7150100000029000800000032")
        rtfCode.AppendLine("0ad402771402000000333008000000320ad402831102000000586908000000320ad402f9100100")
        rtfCode.AppendLine("0000286108000000320a0004f50d01000000316108000000320a0004fd0b010000006e61080000")
        rtfCode.AppendLine("00320ab5012b1001000000296108000000320ab5010b0f01000000580008000000320ab501350c")
        rtfCode.AppendLine("02000000586908000000320ab501ab0b01000000280008000000320ad4028005010000003d690b")
        rtfCode.AppendLine("000000320ad4023a000700000056617279616e73001c000000fb0220ff00000000000090010000")
        rtfCode.AppendLine("00000402001054696d6573204e657720526f6d616e00feffffff58da1900dc20fd754000000004")
        rtfCode.AppendLine("0000002d01020004000000f001010008000000320aa106ab0701000000326108000000320a2802")
        rtfCode.AppendLine("ab070100000032001c000000fb0280fe0000000000009001000000020402001053796d626f6c00")
        rtfCode.AppendLine("c900000a0068f25c00feffffff58da1900dc20fd7540000000040000002d01010004000000f001")
        rtfCode.AppendLine("020008000000320a4d07571301000000b30008000000320a2e06f70d010000002d610800000032")
        rtfCode.AppendLine("0a4d079a08010000003d6908000000320a4d07b20601000000736108000000320ad40257130100")
        rtfCode.AppendLine("00003c6908000000320a00040b0d010000002d6108000000320ab501f70d010000002d69080000")
        rtfCode.AppendLine("00320ad4029a08010000003d6108000000320ad402b2060100000073301c000000fb02c0fd0000")
        rtfCode.AppendLine("000000009001000000020402001053796d626f6c005300000a0048f35c00feffffff58da1900dc")
        rtfCode.AppendLine("20fd7540000000040000002d01020004000000f001010008000000320a8706e30901000000e500")
        rtfCode.AppendLine("08000000320a0e02e30901000000e5690a00000026060f000a00ffffffff0100000000001c0000")
        rtfCode.AppendLine("00fb021000070000000000bc02000000a20102022253797374656d004f71058a0000000a00330f")
        rtfCode.AppendLine("664f330f664f71058a00e8db1900040000002d01010004000000f0010200030000000000")
        ' Closes the picture, the result and the object groups, switches back to the default color
        ' with \cf0 and ends the paragraph.
        rtfCode.AppendLine("}}}\cf0\par")
        ' This brace closes the outer \rtf1 group. The group nesting must balance, or assigning
        ' the text to the Rtf property fails.
        rtfCode.AppendLine("}")

        ' 2. Kodu RichTextBox’a aktar
        RichTextBox1.Rtf = rtfCode.ToString


        ' Doubles the drawn size of the metafile inside the box; the F suffix makes the literal a
        ' Single, which is the property's type.
        RichTextBox1.ZoomFactor = 2.0F

        ' Extends the box to 50 pixels short of the form's right edge, using the same margin as
        ' the results grid.
        RichTextBox1.Width = Me.Width - RichTextBox1.Left - 50
        ' With no border and the form's background color, the formula looks drawn straight onto
        ' the form rather than inside an input box.
        RichTextBox1.BorderStyle = BorderStyle.None
        RichTextBox1.BackColor = Me.BackColor
    End Sub

    ''' <summary>
    ''' Builds an RTF document that shows a class listing as colored source text, loads it into the
    ''' RichTextBox of the KOD_GÖSTER_RTF form, presets a file name for its save dialog, records
    ''' this form's name there and shows that form.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' 1. Kodu hazırla
        Dim codeBuilder As New System.Text.StringBuilder()

        ' The font table declares Consolas in three variants (f0 with no charset, f1 with charset
        ' 0, f2 with charset 238) and a Turkish Arial as f3. The listing switches between f1 and
        ' f2 for the letters written as escapes below.
        codeBuilder.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' Color table used by the listing: \cf1 is blue for keywords, \highlight2 is the white
        ' background, \cf3 is black for plain text, \cf4 is teal for type names, \cf5 is dark red
        ' for string literals and \cf6 is green for comments.
        codeBuilder.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        codeBuilder.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 VARYANS\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        ' A doubled quote inside a VB string literal yields one quote character, so the listing
        ' shows the string literal with ordinary quotes.
        codeBuilder.AppendLine("  \cf1 Me\cf3 .Text = \cf5 ""HESAPLAMA (MEDYAN, MOD, VARYANS, STANDART SAPMA)""\cf3\par")
        codeBuilder.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        ' \'dc is an RTF hex escape for one character of the current font's code page, here
        ' switched to f1 just for that character and back to f0 afterwards.
        codeBuilder.AppendLine("  Button1.Text = \cf5 ""RASGELE SAYILAR \f1\'dc\f0 RETME""\cf3\par")
        codeBuilder.AppendLine("  Button2.Text = \cf5 ""HESAPLAMA""\cf3\par")
        codeBuilder.AppendLine("  DataGridView1.Rows.Clear()\par")
        codeBuilder.AppendLine("  DGV1_SETUP()\par")
        codeBuilder.AppendLine("  DGV2_SETUP()\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        codeBuilder.AppendLine("  \cf6 REM SAYI D\f2\u304?\f0 Z\f2\u304?\f0 S\f2\u304?\f0  HAZIRLAMA \f2\u304?\'aa\f0 LEMLER\f2\u304?\cf3\f0\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  SAYILAR \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("\par")
        ' Each escaped letter is wrapped in \f2 and \f0 switches, so only that character uses the
        ' charset-238 font while the rest of the line stays in f0.
        codeBuilder.AppendLine("  \cf1 Dim\cf3  SAYIADET \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""SAYI ADED\f2\u304?\f0 ""\cf3 , \cf5 ""B\f2\u304?\f0 LG\f2\u304?\f0  G\f2\u304?\f0 R\f2\u304?\'aa\u304?\f0 ""\cf3 , 10)\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  SAYIMAX \cf1 As\cf3  \cf1 Integer\cf3  = InputBox(\cf5 ""EN B\f1\'dc\f0 Y\f1\'dc\f0 K SAYI""\cf3 , \cf5 ""B\f2\u304?\f0 LG\f2\u304?\f0  G\f2\u304?\f0 R\f2\u304?\'aa\u304?\f0 ""\cf3 , 20)\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  Randomize()\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  SAYIRASGELE \cf1 As\cf3  \cf1 Integer\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  S = 1 \cf1 To\cf3  SAYIADET\par")
        codeBuilder.AppendLine("   SAYIRASGELE = Rnd() * SAYIMAX + 1\par")
        codeBuilder.AppendLine("   SAYILAR.Add(SAYIRASGELE)\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  \cf6 REM SAYILAR D\f2\u304?\f0 Z\f2\u304?\f0 S\f2\u304?\f0 N\f2\u304?\f0  SIRALAMA\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf6 REM SAYILARI TABLOYA EKLEME\cf3\par")
        codeBuilder.AppendLine("  DataGridView1.Rows.Clear()\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  S \cf1 In\cf3  SAYILAR\par")
        codeBuilder.AppendLine("   DataGridView1.Rows.Add(S)\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  \cf6 REM SATIR NUMARALARINI YAZMA\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        codeBuilder.AppendLine("   DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView2\par")
        codeBuilder.AppendLine("  DGV.Rows.Clear()\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(FN01_D\f2\u304?\f0 Z\f2\u304?\f0 (0), FN01_D\f2\u304?\f0 Z\f2\u304?\f0 (2))\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(FN02_MEDYAN_HESAPLAMA(0), FN02_MEDYAN_HESAPLAMA(1))\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(FN03_FAZLA_SAYILAR(0) & \cf5 "" (""\cf3  & FN03_FAZLA_SAYILAR(3) & \cf5 "" adet)""\cf3 , FN03_FAZLA_SAYILAR(2))\par")
        codeBuilder.AppendLine("  \cf1 If\cf3  FN03_FAZLA_SAYILAR(1).COUNT = 1 \cf1 Then\cf3\par")
        codeBuilder.AppendLine("   DGV.Rows.Add(\cf5 ""MOD""\cf3 , FN03_FAZLA_SAYILAR(1)(0))\par")
        codeBuilder.AppendLine("  \cf1 Else\cf3\par")
        codeBuilder.AppendLine("   DGV.Rows.Add(\cf5 """"\cf3 , \cf5 ""MOD YOKTUR""\cf3 )\par")
        codeBuilder.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(FN04_HESAPLA_ORTALAMA(0), FN04_HESAPLA_ORTALAMA(1))\par")
        codeBuilder.AppendLine("  SB01_HESAPLAMA_ORTALAMALARI_\f1\'c7\f0 IKART_YAZ()\par")
        codeBuilder.AppendLine("  SB02_HESAPLAMA_FARKLARIN_KARELER\f2\u304?\f0 N\f2\u304?\f0 _YAZ()\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(FN05_HESAPLA_FARK_KARELER\f2\u304?\f0 _TOPLAMI(0), FN05_HESAPLA_FARK_KARELER\f2\u304?\f0 _TOPLAMI(1))\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(FN06_HESAPLA_VARYANS(0), FN06_HESAPLA_VARYANS(1))\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(FN07_HESAPLA_STANDART_SAPMA(0), FN07_HESAPLA_STANDART_SAPMA(1))\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf6 REM SATIR NUMARALARINI YAZMA\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DGV.Rows.Count - 1\par")
        codeBuilder.AppendLine("   DGV.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Sub\cf3  DGV1_SETUP()\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        codeBuilder.AppendLine("  DGV.Columns.Clear()\par")
        codeBuilder.AppendLine("  DGV.Columns.Add(\cf5 ""SAYILAR""\cf3 , \cf5 ""SAYILAR""\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Columns.Add(\cf5 ""SAYI-ORTALAMA""\cf3 , \cf5 ""SAYI-ORTALAMA""\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Columns.Add(\cf5 ""(SAYI-ORTALAMA)^2""\cf3 , \cf5 ""(SAYI-ORTALAMA)^2""\cf3 )\par")
        codeBuilder.AppendLine("  DGV.RowTemplate.MinimumHeight = 32\par")
        codeBuilder.AppendLine("  \cf6 'DGV.Width = Me.Width - DGV.Left - 50\cf3\par")
        codeBuilder.AppendLine("  \cf6 'DGV.Height = 300\cf3\par")
        codeBuilder.AppendLine("  DGV.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        codeBuilder.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf3\par")
        codeBuilder.AppendLine("  \cf6 'DGV.Columns(0).Width = 100\cf3\par")
        codeBuilder.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        codeBuilder.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        codeBuilder.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        codeBuilder.AppendLine("  DGV.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        codeBuilder.AppendLine("  DGV.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DGV.Rows.Count - 1\par")
        codeBuilder.AppendLine("   DGV.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  DGV.RowHeadersWidth = 90\par")
        codeBuilder.AppendLine("  \cf1 If\cf3  DGV.Rows.Count > 0 \cf1 Then\cf3\par")
        codeBuilder.AppendLine("   DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        codeBuilder.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Sub\cf3  DGV2_SETUP()\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView2\par")
        codeBuilder.AppendLine("  DGV.Columns.Clear()\par")
        codeBuilder.AppendLine("  DGV.Columns.Add(\cf5 ""A\f1\'c7\f0 IKLAMA""\cf3 , \cf5 ""A\f1\'c7\f0 IKLAMA""\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Columns.Add(\cf5 ""DE\f2\u286?\f0 ER""\cf3 , \cf5 ""DE\f2\u286?\f0 ER""\cf3 )\par")
        codeBuilder.AppendLine("  DGV.RowTemplate.MinimumHeight = 32\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(\cf5 ""MEVCUT SAYILAR""\cf3 , \cf5 """"\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(\cf5 ""MEDYAN""\cf3 , \cf5 """"\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(\cf5 ""FAZLA SAYIDA OLAN SAYILAR (2 adet)""\cf3 , \cf5 """"\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(\cf5 ""MOD""\cf3 , \cf5 """"\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(\cf5 ""ORTALAMA""\cf3 , \cf5 """"\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(\cf5 ""FARK KARELER\f2\u304?\f0  TOPLAMI""\cf3 , \cf5 """"\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(\cf5 ""VARYANS""\cf3 , \cf5 """"\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Rows.Add(\cf5 ""STANDART SAPMA""\cf3 , \cf5 """"\cf3 )\par")
        codeBuilder.AppendLine("  DGV.Width = \cf1 Me\cf3 .Width - DGV.Left - 50\par")
        codeBuilder.AppendLine("  DGV.Height = \cf1 Me\cf3 .Height - DGV.Top - 50\par")
        codeBuilder.AppendLine("  DGV.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        codeBuilder.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf3\par")
        codeBuilder.AppendLine("  \cf6 'DGV.Columns(0).Width = 100\cf3\par")
        codeBuilder.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        codeBuilder.AppendLine("  \cf6 'DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft\cf3\par")
        codeBuilder.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        codeBuilder.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        codeBuilder.AppendLine("  DGV.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        codeBuilder.AppendLine("  DGV.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DGV.Rows.Count - 1\par")
        codeBuilder.AppendLine("   DGV.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  DGV.RowHeadersWidth = 90\par")
        codeBuilder.AppendLine("  \cf1 If\cf3  DGV.Rows.Count > 0 \cf1 Then\cf3\par")
        codeBuilder.AppendLine("   DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        codeBuilder.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Function\cf3  FN01_D\f2\u304?\f0 Z\f2\u304?\f0 () \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf6 REM TABLO B\f2\u304?\f0 R\f2\u304?\f0 NC\f2\u304?\f0  S\f1\'dc\f0 TUNU D\f2\u304?\f0 Z\f2\u304?\f0 YE ALINIYOR\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  D\f2\u304?\f0 Z\f2\u304?\f0  \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        codeBuilder.AppendLine("   D\f2\u304?\f0 Z\f2\u304?\f0 .Add(\cf1 CDbl\cf3 (DataGridView1(0, R).Value))\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  D\f2\u304?\f0 Z\f2\u304?\f0 .Sort()\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  A1.Add(\cf5 ""MEVCUT SAYILAR""\cf3 )\par")
        codeBuilder.AppendLine("  A1.Add(D\f2\u304?\f0 Z\f2\u304?\f0 )\par")
        codeBuilder.AppendLine("  A1.Add(Join(D\f2\u304?\f0 Z\f2\u304?\f0 .ToArray, \cf5 "", ""\cf3 ))\par")
        codeBuilder.AppendLine("  \cf1 Return\cf3  A1\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Function\cf3  FN02_MEDYAN_HESAPLAMA() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf6 REM TABLODAK\f2\u304?\f0  SAYILARI D\f2\u304?\f0 Z\f2\u304?\f0 YE ALMA\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  SAYILAR \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        codeBuilder.AppendLine("   SAYILAR.Add(\cf1 CDbl\cf3 (DataGridView1(0, R).Value))\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf6 REM SAYI D\f2\u304?\f0 Z\f2\u304?\f0 S\f2\u304?\f0 N\f2\u304?\f0 N BA\f2\'aa\f0 KA B\f2\u304?\f0 R D\f2\u304?\f0 Z\f2\u304?\f0 YE KOPYALANMASI\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  SAYILAR2 \cf1 As\cf3  \cf4 ArrayList\cf3  = SAYILAR.Clone\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf6 REM KOPYALANAN YEN\f2\u304?\f0  SAYI D\f2\u304?\f0 Z\f2\u304?\f0 S\f2\u304?\f0 N\f2\u304?\f0 N SIRALANMASI\cf3\par")
        codeBuilder.AppendLine("  SAYILAR2.Sort()\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf6 REM MEDYAN DE\f2\u286?\f0 ER\f2\u304?\f0 N\f2\u304?\f0 N HESAPLANMASI\cf3\par")
        codeBuilder.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  SAYILAR2.Count >= 3\par")
        codeBuilder.AppendLine("   SAYILAR2.RemoveAt(0) \cf6 REM \f2\u304?\f0 LK ELEMANI AT\cf3\par")
        codeBuilder.AppendLine("   SAYILAR2.RemoveAt(SAYILAR2.Count - 1) \cf6 REM SON ELEMANI AT\cf3\par")
        codeBuilder.AppendLine("  \cf1 Loop\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  MEDYAN \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        codeBuilder.AppendLine("  \cf1 If\cf3  SAYILAR2.Count = 1 \cf1 Then\cf3  MEDYAN = SAYILAR2(0)\par")
        codeBuilder.AppendLine("  \cf1 If\cf3  SAYILAR2.Count = 2 \cf1 Then\cf3  MEDYAN = (SAYILAR2(0) + SAYILAR2(1)) / 2\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  A1.Add(\cf5 ""MEDYAN""\cf3 )\par")
        codeBuilder.AppendLine("  A1.Add(MEDYAN)\par")
        codeBuilder.AppendLine("  \cf1 Return\cf3  A1\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Function\cf3  FN03_FAZLA_SAYILAR() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf6 REM TABLO B\f2\u304?\f0 R\f2\u304?\f0 NC\f2\u304?\f0  S\f1\'dc\f0 TUNU D\f2\u304?\f0 Z\f2\u304?\f0 YE ALINIYOR\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  D\f2\u304?\f0 Z\f2\u304?\f0  \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        codeBuilder.AppendLine("   D\f2\u304?\f0 Z\f2\u304?\f0 .Add(\cf1 CDbl\cf3 (DataGridView1(0, R).Value))\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  d1 \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        codeBuilder.AppendLine("  \cf6 REM D\f2\u304?\f0 Z\f2\u304?\f0  ELEMANLARINI BENZERS\f2\u304?\f0 Z SAYMA \cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  S \cf1 In\cf3  D\f2\u304?\f0 Z\f2\u304?\f0\par")
        codeBuilder.AppendLine("   \cf1 If\cf3  d1.Contains(S.ToString) = \cf1 False\cf3  \cf1 Then\cf3\par")
        ' Braces are RTF group delimiters, so the listing writes them escaped as \{ and \} to make
        ' them show as text instead of opening and closing groups.
        codeBuilder.AppendLine("    d1.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{S, 1\}), S.ToString)\par")
        codeBuilder.AppendLine("   \cf1 Else\cf3\par")
        codeBuilder.AppendLine("    d1(S.ToString)(1) = d1(S.ToString)(1) + 1\par")
        codeBuilder.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf6 REM \f2\u304?\f0 K\f2\u304?\f0 NC\f2\u304?\f0  S\f1\'dc\f0 TUN ADETLE SIRALAMA\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  ST1 \cf1 As\cf3  \cf1 Integer\cf3  = 1, R1 \cf1 As\cf3  \cf1 Object\cf3 , S1 \cf1 As\cf3  \cf1 Object\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 1 \cf1 To\cf3  d1.Count - 1\par")
        codeBuilder.AppendLine("   \cf1 For\cf3  S = R + 1 \cf1 To\cf3  d1.Count\par")
        codeBuilder.AppendLine("    \cf1 If\cf3  d1(S)(ST1) < d1(R)(ST1) \cf1 Then\cf3\par")
        codeBuilder.AppendLine("     R1 = d1(R) : S1 = d1(S)\par")
        codeBuilder.AppendLine("     d1.Add(S1, , , R) : d1.Remove(R)\par")
        codeBuilder.AppendLine("     d1.Add(R1, , , S) : d1.Remove(S)\par")
        codeBuilder.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine("   \cf1 Next\cf3  S\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3  R\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf6 REM EN FAZLA SAYIDA OLANLARI BULMA \cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  EN\f1\'c7\f0 OKADET \cf1 As\cf3  \cf1 Integer\cf3  = d1(d1.Count)(1)\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  SAYILAR \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  S \cf1 In\cf3  d1\par")
        codeBuilder.AppendLine("   \cf1 If\cf3  S(1) = EN\f1\'c7\f0 OKADET \cf1 Then\cf3\par")
        codeBuilder.AppendLine("    SAYILAR.Add(S(0))\par")
        codeBuilder.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  SAYILAR.Sort()\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  A1.Add(\cf5 ""FAZLA SAYIDA OLAN SAYILAR""\cf3 )\par")
        codeBuilder.AppendLine("  A1.Add(SAYILAR)\par")
        codeBuilder.AppendLine("  A1.Add(Join(SAYILAR.ToArray, \cf5 "", ""\cf3 ))\par")
        codeBuilder.AppendLine("  A1.Add(EN\f1\'c7\f0 OKADET)\par")
        codeBuilder.AppendLine("  \cf1 Return\cf3  A1\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Function\cf3  FN04_HESAPLA_ORTALAMA() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf6 REM ORTALAMA HESAPLAMA\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  D\f2\u304?\f0 Z\f2\u304?\f0  \cf1 As\cf3  \cf4 ArrayList\cf3  = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        codeBuilder.AppendLine("   D\f2\u304?\f0 Z\f2\u304?\f0 .Add(\cf1 CDbl\cf3 (DataGridView1(0, R).Value))\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  TOPLAM \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  OKUNANSAYI \cf1 As\cf3  \cf1 Double\cf3  \cf1 In\cf3  D\f2\u304?\f0 Z\f2\u304?\f0\par")
        codeBuilder.AppendLine("   TOPLAM += OKUNANSAYI\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  ORTALAMA \cf1 As\cf3  \cf1 Double\cf3  = TOPLAM / D\f2\u304?\f0 Z\f2\u304?\f0 .Count\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  A1.Add(\cf5 ""ORTALAMA""\cf3 )\par")
        codeBuilder.AppendLine("  A1.Add(ORTALAMA)\par")
        codeBuilder.AppendLine("  \cf1 Return\cf3  A1\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Function\cf3  FN05_HESAPLA_FARK_KARELER\f2\u304?\f0 _TOPLAMI() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  TOPLAM \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        codeBuilder.AppendLine("   TOPLAM += (\cf1 CDbl\cf3 (DataGridView1(2, R).Value))\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  A1.Add(\cf5 ""FARK KARELER\f2\u304?\f0  TOPLAMI""\cf3 )\par")
        codeBuilder.AppendLine("  A1.Add(TOPLAM)\par")
        codeBuilder.AppendLine("  \cf1 Return\cf3  A1\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Function\cf3  FN06_HESAPLA_VARYANS() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  ELEMAN_SAYISI \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        codeBuilder.AppendLine("   ELEMAN_SAYISI += 1\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  FARK_KARELER\f2\u304?\f0 _TOPLAMI \cf1 As\cf3  \cf1 Double\cf3  = FN05_HESAPLA_FARK_KARELER\f2\u304?\f0 _TOPLAMI(1)\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  VARYANS \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        codeBuilder.AppendLine("  \cf1 If\cf3  ELEMAN_SAYISI < 30 \cf1 Then\cf3\par")
        codeBuilder.AppendLine("   VARYANS = FARK_KARELER\f2\u304?\f0 _TOPLAMI / (ELEMAN_SAYISI - 1)\par")
        codeBuilder.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("  \cf1 If\cf3  ELEMAN_SAYISI >= 30 \cf1 Then\cf3\par")
        codeBuilder.AppendLine("   VARYANS = FARK_KARELER\f2\u304?\f0 _TOPLAMI / ELEMAN_SAYISI\par")
        codeBuilder.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  A1.Add(\cf5 ""VARYANS""\cf3 )\par")
        codeBuilder.AppendLine("  A1.Add(VARYANS)\par")
        codeBuilder.AppendLine("  \cf1 Return\cf3  A1\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Function\cf3  FN07_HESAPLA_STANDART_SAPMA() \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  VARYANS \cf1 As\cf3  \cf1 Double\cf3\par")
        codeBuilder.AppendLine("  VARYANS = FN06_HESAPLA_VARYANS(1)\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  STANDART_SAPMA \cf1 As\cf3  \cf1 Double\cf3\par")
        codeBuilder.AppendLine("  STANDART_SAPMA = \cf4 Math\cf3 .Sqrt(VARYANS)\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        codeBuilder.AppendLine("  A1.Add(\cf5 ""STANDART SAPMA""\cf3 )\par")
        codeBuilder.AppendLine("  A1.Add(STANDART_SAPMA)\par")
        codeBuilder.AppendLine("  \cf1 Return\cf3  A1\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Sub\cf3  SB01_HESAPLAMA_ORTALAMALARI_\f1\'c7\f0 IKART_YAZ()\par")
        codeBuilder.AppendLine("  \cf6 REM B\f2\u304?\f0 R\f2\u304?\f0 NC\f2\u304?\f0  S\f1\'dc\f0 TUN D\f2\u304?\f0 Z\f2\u304?\f0 YA ALINMAKTA\cf3\par")
        codeBuilder.AppendLine("  \cf1 Dim\cf3  ORTALAMA \cf1 As\cf3  \cf1 Double\cf3  = FN04_HESAPLA_ORTALAMA(1)\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        codeBuilder.AppendLine("   DataGridView1(1, R).Value = \cf1 CDbl\cf3 (DataGridView1(0, R).Value) - ORTALAMA\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        codeBuilder.AppendLine(" \cf1 Sub\cf3  SB02_HESAPLAMA_FARKLARIN_KARELER\f2\u304?\f0 N\f2\u304?\f0 _YAZ()\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        codeBuilder.AppendLine("   DataGridView1(2, R).Value = (\cf1 CDbl\cf3 (DataGridView1(1, R).Value)) ^ 2\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine(" \cf1 Sub\cf3  DG(D1 \cf1 As\cf3  \cf1 Object\cf3 )\par")
        codeBuilder.AppendLine("  \cf6 REM GEREKT\f2\u304?\u286?\u304?\f0 NDE ARRAYLIST VE COLLECTION D\f2\u304?\f0 Z\f2\u304?\f0 LER\f2\u304?\f0  \cf3\par")
        codeBuilder.AppendLine("  \cf6 REM \f2\u304?\f1\'c7\f0 ER\f2\u304?\u286?\u304?\f0 N\f2\u304?\f0  IMMEDIATE PENCERES\f2\u304?\f0 NE YAZDIRMA FONKS\f2\u304?\f0 YONU\cf3\par")
        codeBuilder.AppendLine("  \cf6 REM YAZAN ZENLEVEX (27 MART 2023)\cf3\par")
        codeBuilder.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  D \cf1 In\cf3  D1\par")
        codeBuilder.AppendLine("   \cf1 If\cf3  TypeName(D) = \cf5 ""Collection""\cf3  \cf1 Or\cf3  TypeName(D) = \cf5 ""ArrayList""\cf3  \cf1 Then\cf3\par")
        codeBuilder.AppendLine("    DG(D)\par")
        codeBuilder.AppendLine("   \cf1 Else\cf3\par")
        codeBuilder.AppendLine("    \cf4 Debug\cf3 .Write(D & \cf5 ""|""\cf3 )\par")
        codeBuilder.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        codeBuilder.AppendLine("  \cf1 Next\cf3\par")
        codeBuilder.AppendLine("  \cf4 Debug\cf3 .WriteLine(\cf5 """"\cf3 )\par")
        codeBuilder.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        codeBuilder.AppendLine("\par")
        codeBuilder.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        codeBuilder.AppendLine("\par")
        ' Ends the listing by resetting paragraph, color, highlight, font and size, so anything
        ' typed after it in the box does not inherit the code styling.
        codeBuilder.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ' This brace closes the outer \rtf1 group and has to stay last, or the Rtf assignment
        ' rejects the text.
        codeBuilder.AppendLine("}")

        ' 2. RichTextBox'a aktar
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = codeBuilder.ToString

        ' 3. Zoom kontrolü (isteğe bağlı)
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8

        ' 4. Kaydetme yolunu ayarla
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"

        ' Passes this form's Name to the other form's FORM_CALL member; how that form uses it is
        ' decided there, not here.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name

        ' 5. Yeni formu göster
        KOD_GÖSTER_RTF.Show()

    End Sub

End Class
