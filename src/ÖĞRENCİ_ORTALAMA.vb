''' <summary>
''' Computes credit-weighted grade point averages per student and per term from a course grid, and
''' shows them in a second grid. DataGridView1 holds one course per row in a fixed column layout:
''' student, term, course code, course name, credit, letter grade, grade factor, and credit ×
''' factor. The two fill routines derive the last two columns, and the averaging routine reads them
''' to build DataGridView2, with one row per student and one column per term plus an overall column.
''' Because the averages depend on those derived columns, the averaging routine runs both fill
''' routines itself before summing. On load the form seeds sample rows and computes once; buttons
''' fill random grades or recompute, menu items save and reload the course grid as tab-separated
''' text, and another button opens a second form showing a colored RTF listing of this class's code.
''' </summary>
Public Class ÖĞRENCİ_ORTALAMA

    ''' <summary>
    ''' Gives each data row of DataGridView1 a random letter grade from a fixed ten-entry list and
    ''' writes it into the grade column, index 5. The factor and product columns are not touched
    ''' here, so callers must run the two fill routines afterwards.
    ''' </summary>
    Sub RASGELE_NOT_DOLDUR()
        ' Randomize seeds the generator from the system timer, so each call produces a different
        ' set of grades.
        Randomize()
        Dim NOTLAR() As String = {"AA", "AB", "BA", "BB", "BC", "CB", "CC", "DC", "DD", "FF"}
        ' The upper bound Count - 2 stops before the last row, which is the grid's blank new-row
        ' placeholder while AllowUserToAddRows is on. With only that placeholder present the bound
        ' is -1, and the loop does not run.
        For R = 0 To DataGridView1.Rows.Count - 2
            ' Rnd() returns a value in [0, 1); multiplying by UBound (9) gives [0, 9), and CInt
            ' rounds it to an index from 0 to 9. For example, 0.5 × 9 = 4.5 rounds to the even 4
            ' and picks "BC", while 0.97 × 9 = 8.73 rounds to 9 and picks "FF".
            DataGridView1(5, R).Value = NOTLAR(CInt(Rnd() * UBound(NOTLAR)))
        Next
    End Sub

    ''' <summary>
    ''' Converts each row's letter grade in column 5 into its numeric factor in column 6 through
    ''' HARFNOTU_SAYISI, skipping the placeholder row by the same Count - 2 bound. Every processed
    ''' row receives a Double, with 0 for blank or unrecognized grades, so column 6 is numeric
    ''' afterwards, which AKTS_X_ÇARPAN_YAZ depends on.
    ''' </summary>
    Sub NOT_ÇARPANLARINI_YAZ()
        For R = 0 To DataGridView1.Rows.Count - 2
            ' DataGridView1(column, row) is the grid's indexer, so the grade is read from column 5
            ' of row R and its factor is written to column 6 of the same row. The previous factor
            ' is overwritten even if the grade did not change.
            DataGridView1(6, R).Value = HARFNOTU_SAYISI(DataGridView1(5, R).Value)
        Next
    End Sub

    ''' <summary>
    ''' Writes credit × factor into column 7 for each row whose credit (column 4) and factor (column
    ''' 6) both pass IsNumeric. For example, credit "7" with factor 3.7 gives 25.9, and credit "2"
    ''' with factor 0 gives 0.
    ''' </summary>
    Sub AKTS_X_ÇARPAN_YAZ()
        For Each R As DataGridViewRow In DataGridView1.Rows
            ' Rows that fail the test keep whatever column 7 already held. A row with non-numeric
            ' credit text therefore keeps its old product or its empty string, and the averaging
            ' step later cannot convert that empty string.
            If IsNumeric(R.Cells(4).Value) And IsNumeric(R.Cells(6).Value) Then
                ' The multiplication is late-bound because cell values are Object. The credit text
                ' is converted to a number here, and the product is stored as a Double, not as
                ' text.
                R.Cells(7).Value = R.Cells(4).Value * R.Cells(6).Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Maps a letter grade to its factor on a four-point scale, from AA = 4 down to DD = 1, with
    ''' both FF and YT giving 0. The parameter is untyped, so a raw cell value can be passed
    ''' straight in. Any other text, including an empty cell, falls through every test and returns
    ''' the initial 0. In the result, an unknown grade therefore looks the same as a failing one.
    ''' </summary>
    Function HARFNOTU_SAYISI(ByVal harfnotu) As Double
        ' On Error Resume Next makes a runtime error inside, such as a failed comparison on an
        ' unusual cell value, continue at the next statement. The function then returns its
        ' current factor instead of throwing into the calling loop.
        On Error Resume Next
        ' Upper-casing first makes the match case-insensitive: "ab" and "Ab" both become "AB" and
        ' score 3.7.
        harfnotu = UCase(harfnotu)
        ' Starting at 0 is what gives unmatched input a factor of 0.
        Dim HARFKATSAYISI As Double = 0
        ' The tests are independent If lines rather than ElseIf. Because the codes are distinct,
        ' at most one of them matches any input.
        If harfnotu = "AA" Then HARFKATSAYISI = 4
        If harfnotu = "AB" Then HARFKATSAYISI = 3.7
        If harfnotu = "BA" Then HARFKATSAYISI = 3.3
        If harfnotu = "BB" Then HARFKATSAYISI = 3
        If harfnotu = "BC" Then HARFKATSAYISI = 2.7
        If harfnotu = "CB" Then HARFKATSAYISI = 2.3
        If harfnotu = "CC" Then HARFKATSAYISI = 2
        If harfnotu = "DC" Then HARFKATSAYISI = 1.5
        If harfnotu = "DD" Then HARFKATSAYISI = 1
        If harfnotu = "FF" Then HARFKATSAYISI = 0
        ' "YT" is accepted but scores 0, like "FF". A row graded YT still adds its full credit to
        ' the denominator of the averages while adding nothing to the numerator.
        If harfnotu = "YT" Then HARFKATSAYISI = 0
        Return HARFKATSAYISI
    End Function

    ''' <summary>
    ''' On startup the course grid is laid out and seeded before the first calculation, because the
    ''' averaging reads DataGridView1's columns by index.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DGV1_SETUP()
        ' With every grade still blank, each factor and product is 0, so the first table shows 0
        ' for every term (0 ÷ 30 credits) and overall (0 ÷ 60).
        DÖNEM_VE_GENEL_ORTALAMALARI_HESAPLA()
    End Sub

    ''' <summary>
    ''' Fills random grades, derives the factor and product columns, then rebuilds the averages
    ''' table.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RASGELE_NOT_DOLDUR()
        NOT_ÇARPANLARINI_YAZ()
        AKTS_X_ÇARPAN_YAZ()
        ' The averaging routine repeats the two fill steps itself, so the table reflects the new
        ' random grades.
        DÖNEM_VE_GENEL_ORTALAMALARI_HESAPLA()
    End Sub

    ''' <summary>
    ''' Recomputes the averages from the grid as it stands, for example after grades were typed in
    ''' or a file was loaded.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DÖNEM_VE_GENEL_ORTALAMALARI_HESAPLA()
    End Sub

    ''' <summary>
    ''' Builds the averages table in DataGridView2 in three phases. First it collects the distinct
    ''' students and terms, then it computes each student's per-term and overall credit-weighted
    ''' averages, and finally it lays out the second grid with one column per term.
    ''' </summary>
    Sub DÖNEM_VE_GENEL_ORTALAMALARI_HESAPLA()
        NOT_ÇARPANLARINI_YAZ()
        ' Refreshing the derived columns here means callers need not run the fill steps first. The
        ' sums always use the grades currently in column 5.
        AKTS_X_ÇARPAN_YAZ()

        ' *** ÖĞRENCİLER VE DÖNEMLER BENZERSİZ LİSTE OLUŞTUR ***
        Dim ÖĞRENCİLER, DÖNEMLER As New ArrayList
        ' One pass over all rows collects the distinct student names and the distinct term
        ' numbers.
        For Each R As DataGridViewRow In DataGridView1.Rows

            ' Contains compares with Equals, so names that differ only in case or spacing become
            ' separate students.
            If ÖĞRENCİLER.Contains(R.Cells(0).Value) = False Then
                ' An empty or all-space name is rejected by the Trim test and never becomes a
                ' student.
                If Trim(R.Cells(0).Value) <> "" Then ÖĞRENCİLER.Add(R.Cells(0).Value)
            End If

            ' Only cells that pass IsNumeric count as terms. CInt turns them into integers, so "1"
            ' and "1.0" collapse into the same term 1, and storing integers makes the later sort
            ' numeric.
            If IsNumeric(R.Cells(1).Value) Then
                If DÖNEMLER.Contains(CInt(R.Cells(1).Value)) = False Then
                    ' The integer, not the cell text, is tested and stored, so a term value that
                    ' appears on many rows is listed once.
                    DÖNEMLER.Add(CInt(R.Cells(1).Value))
                End If
            End If

        Next
        ÖĞRENCİLER.Sort()
        ' Sorting integers orders terms numerically (1, 2, 10 rather than 1, 10, 2). That order
        ' fixes both the term column order in DataGridView2 and the order of the values in each
        ' result row. The names, sorted just before, use ArrayList's default comparer for strings.
        DÖNEMLER.Sort()

        Dim ORTALAMALAR As New ArrayList
        ' These are parallel lists of credits and credit × factor products. The term pair is reset
        ' for every term and the overall pair for every student, so each sum covers exactly the
        ' rows matched in that scope.
        Dim DÖNEM_KREDİLER, DÖNEM_KREDI_X_HARFKATSAYI As List(Of Single)
        Dim GENEL_KREDİLER, GENEL_KREDI_X_HARFKATSAYI As List(Of Single)

        ' The averages are Double, but the sums they come from are Single because the lists hold
        ' Single values.
        Dim DÖNEM_ORTALAMA, GENEL_ORTALAMA As Double
        ' SONUÇ_DÖNEM gathers one [student, term, average] triple per term for the current
        ' student.
        Dim SONUÇ_DÖNEM, SONUÇ_GENEL As ArrayList
        ' SATIR becomes one output row: the name, one average per term in sorted term order, then
        ' the overall average. ORTALAMA_TABLOSU collects these rows in sorted name order.
        Dim ORTALAMA_TABLOSU, SATIR As New ArrayList

        ' Each collected name is cast to String by the loop variable type.
        For Each ÖĞRENCİ As String In ÖĞRENCİLER
            ' The overall and result lists start empty for each student, so nothing carries over
            ' from the previous name.
            GENEL_KREDİLER = New List(Of Single) : GENEL_KREDI_X_HARFKATSAYI = New List(Of Single)
            SONUÇ_DÖNEM = New ArrayList : SONUÇ_GENEL = New ArrayList

            ' The loop variable is String, so each integer term becomes its text (1 becomes "1"),
            ' and that text is what rows are matched against below.
            For Each DÖNEM As String In DÖNEMLER

                ' The term lists restart for every term, so each term average uses only that
                ' term's courses.
                DÖNEM_KREDİLER = New List(Of Single) : DÖNEM_KREDI_X_HARFKATSAYI = New List(Of Single)

                ' Each term of each student rescans the whole grid, so the work grows as students
                ' × terms × rows. With the seeded data that is 7 × 2 × at least 112 row visits.
                For Each R As DataGridViewRow In DataGridView1.Rows
                    ' The match compares the cell values with the name and with the term text. A
                    ' term cell must therefore read exactly like the integer: a row with "01" or
                    ' "1.0" adds term 1 to the list above but is never matched here, and so is
                    ' left out of every average.
                    If R.Cells(0).Value = ÖĞRENCİ And R.Cells(1).Value = DÖNEM Then

                        ' Each matched row is added to both the term lists and the overall lists.
                        ' The Object cell values are converted to Single on Add, so each matched
                        ' row needs numeric text in column 4 and a number in column 7; an empty
                        ' string there makes the conversion throw and stops the calculation.
                        DÖNEM_KREDİLER.Add(R.Cells(4).Value)
                        DÖNEM_KREDI_X_HARFKATSAYI.Add(R.Cells(7).Value)
                        GENEL_KREDİLER.Add(R.Cells(4).Value)
                        GENEL_KREDI_X_HARFKATSAYI.Add(R.Cells(7).Value)
                    End If
                Next R
                ' The weighted mean is the sum of credit × factor divided by the sum of credits.
                ' For example, a term with a 7-credit AA (28) and a 2-credit CC (4) gives (28 + 4)
                ' ÷ (7 + 2) = 32 ÷ 9 ≈ 3.56. Sum here is LINQ's Enumerable.Sum over the Single
                ' arrays.
                DÖNEM_ORTALAMA = DÖNEM_KREDI_X_HARFKATSAYI.ToArray.Sum / DÖNEM_KREDİLER.ToArray.Sum
                ' A student with no rows in this term has both sums at 0, and floating-point 0 ÷ 0
                ' is NaN. That case is shown as 0 so the column still formats as a number. A zero
                ' numerator over positive credits already gives 0 without this check.
                If Double.IsNaN(DÖNEM_ORTALAMA) Then DÖNEM_ORTALAMA = 0
                ' The triple keeps student and term alongside the value, but only index 2, the
                ' average, is read below.
                SONUÇ_DÖNEM.Add(New ArrayList({ÖĞRENCİ, DÖNEM, DÖNEM_ORTALAMA}))
            Next DÖNEM

            ' The overall average divides the sums gathered across all terms, so it weights every
            ' course by its credit rather than every term equally. Thirty credits averaging 4 plus
            ' thirty averaging 2 give 3, while fifty at 4 plus ten at 2 give (200 + 20) ÷ 60 ≈
            ' 3.67.
            GENEL_ORTALAMA = GENEL_KREDI_X_HARFKATSAYI.ToArray.Sum / GENEL_KREDİLER.ToArray.Sum
            SONUÇ_GENEL.Add(New ArrayList({ÖĞRENCİ, GENEL_ORTALAMA}))

            ' A fresh list is needed per student because the previous SATIR object is already
            ' stored in ORTALAMA_TABLOSU; reusing it would change that stored row.
            SATIR = New ArrayList
            SATIR.Add(ÖĞRENCİ)
            ' The triples are in sorted term order, so position k + 1 in SATIR lines up with the
            ' column built below for DÖNEMLER(k).
            For R = 0 To SONUÇ_DÖNEM.Count - 1
                SATIR.Add(SONUÇ_DÖNEM(R)(2))
            Next
            ' Appending the overall value last lines it up with the GENEL ORTALAMA column added
            ' after the term columns.
            SATIR.Add(GENEL_ORTALAMA)
            ORTALAMA_TABLOSU.Add(SATIR)

        Next ÖĞRENCİ

        ' The result grid is rebuilt on every call. Its column count is 2 plus the number of
        ' distinct terms; terms 1 and 2 give four columns (name, DÖNEM-1, DÖNEM-2, GENEL
        ' ORTALAMA), which matches the length of each SATIR.
        Dim DGV As DataGridView = DataGridView2
        ' Clearing the columns first lets a different term set, for example after loading a file,
        ' produce a matching header layout instead of adding columns to the old ones.
        DGV.Columns.Clear()
        DGV.Columns.Add("ÖĞRENCİ ADI", "ÖĞRENCİ ADI")
        For R = 0 To DÖNEMLER.Count - 1
            ' The integer term becomes both the column name and its header, for example "DÖNEM-2".
            DGV.Columns.Add("DÖNEM-" & DÖNEMLER(R).ToString, "DÖNEM-" & DÖNEMLER(R).ToString)
        Next
        DGV.Columns.Add("GENEL ORTALAMA", "GENEL ORTALAMA")
        DGV.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The grid is sized to the form minus its own offset and a 50-pixel margin. This runs on
        ' every recalculation, so a resized form takes effect the next time averages are computed.
        DGV.Width = Me.Width - DGV.Left - 50
        DGV.Height = Me.Height - DGV.Top - 50
        ' Fill mode stretches the columns across the grid's full width.
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With no placeholder row, Rows.Count equals the number of students, which the numbering
        ' loop below relies on.
        DGV.AllowUserToAddRows = False
        ' The minimum row height is set on the template before rows are added, so every result row
        ' gets it.
        DGV.RowTemplate.MinimumHeight = 32
        For Each R As ArrayList In ORTALAMA_TABLOSU
            ' ToArray turns SATIR into the Object array that Rows.Add spreads across the columns
            ' in order.
            DGV.Rows.Add(R.ToArray)
        Next
        ' Copying cells to the clipboard includes the header texts.
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Row headers show 1-based positions, and every row is numbered because this grid has no
        ' placeholder row.
        For R = 0 To DGV.Rows.Count - 1 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : Next
        DGV.RowHeadersWidth = 90
        ' Scrolls so the last row is visible. The Count > 0 guard skips this when there are no
        ' students, where no row index would be valid.
        If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1

        ' The loop starts at 1 to skip the name column. The N2 format shows each average with two
        ' decimals (3.5555 shows as 3.56), while the cell keeps the full Double.
        For C = 1 To DGV.Columns.Count - 1
            DGV.Columns(C).DefaultCellStyle.Format = "N2"
            DGV.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

    End Sub

    ''' <summary>
    ''' Each selection change refreshes the factor and product columns, so a changed grade shows its
    ''' factor once the user moves to another cell. The averages table is not recomputed here; that
    ''' waits for Button2 or Button1.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        NOT_ÇARPANLARINI_YAZ()
        AKTS_X_ÇARPAN_YAZ()
    End Sub

    ''' <summary>
    ''' This menu item loads the course grid from a tab-separated text file.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        DGV_DOSYA_AÇ()
    End Sub

    ''' <summary>
    ''' This menu item saves the course grid as tab-separated text.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click
        DGV_DOSYA_KAYDET()
    End Sub

    ''' <summary>
    ''' Writes every row of DataGridView1 as one line of tab-separated cell values, in the format
    ''' that DGV_DOSYA_AÇ reads back.
    ''' </summary>
    Private Sub DGV_DOSYA_KAYDET()
        Dim DGV As DataGridView = DataGridView1
        ' The dialog starts in the executable's folder with a suggested name and a text-file
        ' filter.
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "ORTALAMA.TXT"
        ' Cancelling or closing the dialog returns before anything is written, leaving the grid
        ' and the disk untouched.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Turning off AllowUserToAddRows removes the placeholder row during the export, so no
        ' empty trailing line is written. It is set back to True afterwards, whatever it was
        ' before.
        DGV.AllowUserToAddRows = False
        Dim SB As New System.Text.StringBuilder
        For Each R As DataGridViewRow In DGV.Rows
            ' The first cell is written bare and each later one prefixed by a tab, giving n − 1
            ' tabs for n columns. An empty cell adds nothing but its tab, so columns keep their
            ' positions. A value containing a tab or a line break would shift or split fields when
            ' the file is read back.
            For Each C As DataGridViewCell In R.Cells
                If C.ColumnIndex = 0 Then SB.Append(C.Value)
                If C.ColumnIndex <> 0 Then SB.Append(vbTab & C.Value)
            Next
            ' Each row ends with a line break, which is what DGV_DOSYA_AÇ reads one row at a time.
            SB.AppendLine()
        Next
        DGV.AllowUserToAddRows = True

        ' FileOpen with file number 1 in Output mode creates or overwrites the file, and Print
        ' writes the whole built text at once. FileClose with no arguments closes every file
        ' opened through FileOpen.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Print(1, SB.ToString)
        FileClose()

        ' The placeholder row is back, so numbering stops at Count - 2 and leaves it unnumbered.
        For R = 0 To DGV.Rows.Count - 2 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : Next
        DGV.RowHeadersWidth = 90
        ' Scrolls to the bottom of the course grid after saving.
        If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
    End Sub

    ''' <summary>
    ''' Replaces the rows of DataGridView1 with the lines of a tab-separated text file. The columns
    ''' from DGV1_SETUP stay, and each field goes into the column at its position.
    ''' </summary>
    Private Sub DGV_DOSYA_AÇ()
        Dim DGV As DataGridView = DataGridView1
        ' The dialog defaults match the save routine, so the suggested file is the one saved by
        ' default.
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "ORTALAMA.TXT"
        ' Cancelling returns before Rows.Clear, so the current rows survive a cancelled open.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        DGV.Rows.Clear()

        ' D1 holds one String array per line. The grid is filled only after the whole file is read
        ' and closed.
        Dim D1 As New ArrayList, S1 As String

        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
        ' EOF is checked before each read, so an empty file adds no rows.
        Do While Not EOF(1)
            S1 = LineInput(1)
            ' Every comma in the line becomes a dot before splitting, so a decimal comma such as
            ' "25,9" is stored as "25.9". This applies to all fields, including course names.
            S1 = Replace(S1, ",", ".")
            ' Chr(9) is the tab character, the same separator the save routine writes.
            D1.Add(Split(S1, Chr(9)))
        Loop
        ' File number 1 is closed before the grid is touched.
        FileClose()

        For Each R() As String In D1
            ' Each array is added as one row, with field k going into column k. DataGridView2
            ' keeps the previous averages until a recalculation is triggered.
            DGV.Rows.Add(R)
        Next

        ' Copying to the clipboard includes headers, as on the result grid.
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        ' Numbering stops at Count - 2 because the placeholder row follows the loaded rows.
        For R = 0 To DGV.Rows.Count - 2 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : Next
        DGV.RowHeadersWidth = 90
        If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
        ' Column and row sizes are fitted to the loaded contents.
        DGV.AutoResizeColumns()
        DGV.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Defines the fixed eight-column layout of DataGridView1 that every other routine addresses by
    ''' index: 0 student, 1 term, 2 course code, 3 course name, 4 credit, 5 letter grade, 6 factor,
    ''' 7 credit × factor. Inserting or reordering a column here means updating every Cells(n) and
    ''' DataGridView1(n, r) reference in the class.
    ''' </summary>
    Sub DGV1_SETUP()
        Dim DGV As DataGridView = DataGridView1
        ' Clearing the columns first lets this run on a grid that already has a layout.
        DGV.Columns.Clear()
        DGV.Columns.Add("ÖĞRENCİ", "ÖĞRENCİ")
        DGV.Columns.Add("YY", "YY")
        DGV.Columns.Add("DERS KODU", "DERS KODU")
        DGV.Columns.Add("DERS ADI", "DERS ADI")
        DGV.Columns.Add("AKTS", "AKTS")
        ' Column 5 is the only input the calculation reads besides credit, term and name; columns
        ' 6 and 7 are overwritten by the fill routines.
        DGV.Columns.Add("NOTU", "NOTU")
        DGV.Columns.Add("NOT ÇARPAN", "NOT ÇARPAN")
        DGV.Columns.Add("AKTS X ÇARPAN", "AKTS X ÇARPAN")
        ' Headers are centered; the cell alignments are set further below.
        DGV.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The template height is set before the sample rows are added, so they all get the
        ' 32-pixel minimum.
        DGV.RowTemplate.MinimumHeight = 32

        ' Sample data follows: seven students with the same sixteen courses, eight in term 1 and
        ' eight in term 2. Each term's credits add up to 7 + 2 + 2 + 2 + 5 + 5 + 4 + 3 = 30, so 60
        ' overall. The grade, factor and product start as empty strings and are filled by the
        ' other routines.
        DGV.Rows.Add("KEMAL AYDIN", "1", "MAT101", "Analiz I", "7", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "1", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "1", "ENG101", "İngilizce I", "2", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "1", "TRK101", "Türk Dili I", "2", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "1", "İST101", "İstatistik I", "5", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "1", "İST103", "Olasılık I", "5", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "1", "İST105", "Bilgisayar Bilimlerine Giriş", "4", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "1", "TOS116", "Beden Eğitimi ve Spor", "3", "", "", "")
        ' The term-2 courses carry the same credits as term 1, again 30 in total, so with equal
        ' grades both term averages are the same.
        DGV.Rows.Add("KEMAL AYDIN", "2", "MAT102", "Analiz II", "7", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "2", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "2", "ENG102", "İngilizce II", "2", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "2", "TRK102", "Türk Dili II", "2", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "2", "İST112", "İstatistik II", "5", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "2", "İST104", "Olasılık II", "5", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "2", "İST106", "Bilgisayar Programlamaya Giriş", "4", "", "", "")
        DGV.Rows.Add("KEMAL AYDIN", "2", "TOS119", "Herkes İçin Spor", "3", "", "", "")

        ' Each following block repeats the same sixteen courses under another student name, giving
        ' identical credit totals for everyone.
        DGV.Rows.Add("DENIZ KAYA", "1", "MAT101", "Analiz I", "7", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "1", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "1", "ENG101", "İngilizce I", "2", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "1", "TRK101", "Türk Dili I", "2", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "1", "İST101", "İstatistik I", "5", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "1", "İST103", "Olasılık I", "5", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "1", "İST105", "Bilgisayar Bilimlerine Giriş", "4", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "1", "TOS116", "Beden Eğitimi ve Spor", "3", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "2", "MAT102", "Analiz II", "7", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "2", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "2", "ENG102", "İngilizce II", "2", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "2", "TRK102", "Türk Dili II", "2", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "2", "İST112", "İstatistik II", "5", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "2", "İST104", "Olasılık II", "5", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "2", "İST106", "Bilgisayar Programlamaya Giriş", "4", "", "", "")
        DGV.Rows.Add("DENIZ KAYA", "2", "TOS119", "Herkes İçin Spor", "3", "", "", "")

        DGV.Rows.Add("MERT TUNA", "1", "MAT101", "Analiz I", "7", "", "", "")
        DGV.Rows.Add("MERT TUNA", "1", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        DGV.Rows.Add("MERT TUNA", "1", "ENG101", "İngilizce I", "2", "", "", "")
        DGV.Rows.Add("MERT TUNA", "1", "TRK101", "Türk Dili I", "2", "", "", "")
        DGV.Rows.Add("MERT TUNA", "1", "İST101", "İstatistik I", "5", "", "", "")
        DGV.Rows.Add("MERT TUNA", "1", "İST103", "Olasılık I", "5", "", "", "")
        DGV.Rows.Add("MERT TUNA", "1", "İST105", "Bilgisayar Bilimlerine Giriş", "4", "", "", "")
        DGV.Rows.Add("MERT TUNA", "1", "TOS116", "Beden Eğitimi ve Spor", "3", "", "", "")
        DGV.Rows.Add("MERT TUNA", "2", "MAT102", "Analiz II", "7", "", "", "")
        DGV.Rows.Add("MERT TUNA", "2", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        DGV.Rows.Add("MERT TUNA", "2", "ENG102", "İngilizce II", "2", "", "", "")
        DGV.Rows.Add("MERT TUNA", "2", "TRK102", "Türk Dili II", "2", "", "", "")
        DGV.Rows.Add("MERT TUNA", "2", "İST112", "İstatistik II", "5", "", "", "")
        DGV.Rows.Add("MERT TUNA", "2", "İST104", "Olasılık II", "5", "", "", "")
        DGV.Rows.Add("MERT TUNA", "2", "İST106", "Bilgisayar Programlamaya Giriş", "4", "", "", "")
        DGV.Rows.Add("MERT TUNA", "2", "TOS119", "Herkes İçin Spor", "3", "", "", "")

        DGV.Rows.Add("CEREN ARSLAN", "1", "MAT101", "Analiz I", "7", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "1", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "1", "ENG101", "İngilizce I", "2", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "1", "TRK101", "Türk Dili I", "2", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "1", "İST101", "İstatistik I", "5", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "1", "İST103", "Olasılık I", "5", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "1", "İST105", "Bilgisayar Bilimlerine Giriş", "4", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "1", "TOS116", "Beden Eğitimi ve Spor", "3", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "2", "MAT102", "Analiz II", "7", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "2", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "2", "ENG102", "İngilizce II", "2", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "2", "TRK102", "Türk Dili II", "2", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "2", "İST112", "İstatistik II", "5", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "2", "İST104", "Olasılık II", "5", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "2", "İST106", "Bilgisayar Programlamaya Giriş", "4", "", "", "")
        DGV.Rows.Add("CEREN ARSLAN", "2", "TOS119", "Herkes İçin Spor", "3", "", "", "")

        DGV.Rows.Add("ONUR KOC", "1", "MAT101", "Analiz I", "7", "", "", "")
        DGV.Rows.Add("ONUR KOC", "1", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        DGV.Rows.Add("ONUR KOC", "1", "ENG101", "İngilizce I", "2", "", "", "")
        DGV.Rows.Add("ONUR KOC", "1", "TRK101", "Türk Dili I", "2", "", "", "")
        DGV.Rows.Add("ONUR KOC", "1", "İST101", "İstatistik I", "5", "", "", "")
        DGV.Rows.Add("ONUR KOC", "1", "İST103", "Olasılık I", "5", "", "", "")
        DGV.Rows.Add("ONUR KOC", "1", "İST105", "Bilgisayar Bilimlerine Giriş", "4", "", "", "")
        DGV.Rows.Add("ONUR KOC", "1", "TOS116", "Beden Eğitimi ve Spor", "3", "", "", "")
        DGV.Rows.Add("ONUR KOC", "2", "MAT102", "Analiz II", "7", "", "", "")
        DGV.Rows.Add("ONUR KOC", "2", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        DGV.Rows.Add("ONUR KOC", "2", "ENG102", "İngilizce II", "2", "", "", "")
        DGV.Rows.Add("ONUR KOC", "2", "TRK102", "Türk Dili II", "2", "", "", "")
        DGV.Rows.Add("ONUR KOC", "2", "İST112", "İstatistik II", "5", "", "", "")
        DGV.Rows.Add("ONUR KOC", "2", "İST104", "Olasılık II", "5", "", "", "")
        DGV.Rows.Add("ONUR KOC", "2", "İST106", "Bilgisayar Programlamaya Giriş", "4", "", "", "")
        DGV.Rows.Add("ONUR KOC", "2", "TOS119", "Herkes İçin Spor", "3", "", "", "")

        DGV.Rows.Add("SEDA YAZ", "1", "MAT101", "Analiz I", "7", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "1", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "1", "ENG101", "İngilizce I", "2", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "1", "TRK101", "Türk Dili I", "2", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "1", "İST101", "İstatistik I", "5", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "1", "İST103", "Olasılık I", "5", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "1", "İST105", "Bilgisayar Bilimlerine Giriş", "4", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "1", "TOS116", "Beden Eğitimi ve Spor", "3", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "2", "MAT102", "Analiz II", "7", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "2", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "2", "ENG102", "İngilizce II", "2", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "2", "TRK102", "Türk Dili II", "2", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "2", "İST112", "İstatistik II", "5", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "2", "İST104", "Olasılık II", "5", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "2", "İST106", "Bilgisayar Programlamaya Giriş", "4", "", "", "")
        DGV.Rows.Add("SEDA YAZ", "2", "TOS119", "Herkes İçin Spor", "3", "", "", "")

        DGV.Rows.Add("EMRE TAN", "1", "MAT101", "Analiz I", "7", "", "", "")
        DGV.Rows.Add("EMRE TAN", "1", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "", "", "")
        DGV.Rows.Add("EMRE TAN", "1", "ENG101", "İngilizce I", "2", "", "", "")
        DGV.Rows.Add("EMRE TAN", "1", "TRK101", "Türk Dili I", "2", "", "", "")
        DGV.Rows.Add("EMRE TAN", "1", "İST101", "İstatistik I", "5", "", "", "")
        DGV.Rows.Add("EMRE TAN", "1", "İST103", "Olasılık I", "5", "", "", "")
        DGV.Rows.Add("EMRE TAN", "1", "İST105", "Bilgisayar Bilimlerine Giriş", "4", "", "", "")
        DGV.Rows.Add("EMRE TAN", "1", "TOS116", "Beden Eğitimi ve Spor", "3", "", "", "")
        DGV.Rows.Add("EMRE TAN", "2", "MAT102", "Analiz II", "7", "", "", "")
        DGV.Rows.Add("EMRE TAN", "2", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "", "", "")
        DGV.Rows.Add("EMRE TAN", "2", "ENG102", "İngilizce II", "2", "", "", "")
        DGV.Rows.Add("EMRE TAN", "2", "TRK102", "Türk Dili II", "2", "", "", "")
        DGV.Rows.Add("EMRE TAN", "2", "İST112", "İstatistik II", "5", "", "", "")
        DGV.Rows.Add("EMRE TAN", "2", "İST104", "Olasılık II", "5", "", "", "")
        DGV.Rows.Add("EMRE TAN", "2", "İST106", "Bilgisayar Programlamaya Giriş", "4", "", "", "")
        DGV.Rows.Add("EMRE TAN", "2", "TOS119", "Herkes İçin Spor", "3", "", "", "")

        ' The width is taken from the form width minus the grid's left offset and a 50-pixel
        ' margin.
        DGV.Width = Me.Width - DGV.Left - 50
        ' Fill mode is chosen before the explicit widths below are applied to the name, term,
        ' course-name, credit and grade columns.
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGV.Columns(0).Width = 250
        DGV.Columns(1).Width = 50
        DGV.Columns(3).Width = 350
        DGV.Columns(4).Width = 100
        DGV.Columns(5).Width = 100
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        ' The term column and every column from the credit onward are centered; the name, code and
        ' course-name columns keep the default alignment.
        DGV.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        For C = 4 To DGV.Columns.Count - 1
            DGV.Columns(C).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        'SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        ' Row numbers are right-aligned in the header column, whose width is set just below.
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' This loop runs to Count - 1, so every row present, including a placeholder, gets a
        ' number; the save and open routines stop at Count - 2 instead.
        For R = 0 To DGV.Rows.Count - 1 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : Next
        DGV.RowHeadersWidth = 90
        ' Scrolls to the last row, guarded against an empty grid.
        If DGV.Rows.Count > 0 Then DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1

    End Sub

    ''' <summary>
    ''' Builds an RTF document whose text is a syntax-colored listing of this class's code, then
    ''' shows it in a RichTextBox on the KOD_GÖSTER_RTF form.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The listing is assembled one line at a time. AppendLine's line breaks only separate the
        ' raw RTF text, while each \par marks a visible line end in the listing.
        Dim SB As New System.Text.StringBuilder

        ' The header declares RTF with an ANSI code page and a font table. Later \f0, \f1 and \f2
        ' switches pick entries from this table, and its code page and charset values determine
        ' how the \' byte escapes on later lines are displayed.
        SB.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The color table's first entry is empty (the default color), so \cf1 to \cf6 refer to the
        ' six listed colors in order. Below, \cf1 marks keywords, \cf3 ordinary text, \cf4 type
        ' names, \cf5 string literals and \cf6 comment lines.
        SB.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        SB.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4\f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 _ORTALAMA\cf3\par")
        ' A \par on its own produces an empty line in the listing.
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  RASGELE_NOT_DOLDUR()\par")
        SB.AppendLine("  Randomize()\par")
        ' Inside the VB string, "" yields a single double quote in the RTF. Braces are escaped as
        ' \{ and \} because bare braces would open or close RTF groups.
        SB.AppendLine("  \cf1 Dim\cf3  NOTLAR() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 ""AA""\cf3 , \cf5 ""AB""\cf3 , \cf5 ""BA""\cf3 , \cf5 ""BB""\cf3 , \cf5 ""BC""\cf3 , \cf5 ""CB""\cf3 , \cf5 ""CC""\cf3 , \cf5 ""DC""\cf3 , \cf5 ""DD""\cf3 , \cf5 ""FF""\cf3\}\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        SB.AppendLine("   DataGridView1(5, R).Value = NOTLAR(\cf1 CInt\cf3 (Rnd() * UBound(NOTLAR)))\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  NOT_\f1\'c7\f0 ARPANLARINI_YAZ()\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        SB.AppendLine("   DataGridView1(6, R).Value = HARFNOTU_SAYISI(DataGridView1(5, R).Value)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  AKTS_X_\f1\'c7\f0 ARPAN_YAZ()\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("   \cf1 If\cf3  IsNumeric(R.Cells(4).Value) \cf1 And\cf3  IsNumeric(R.Cells(6).Value) \cf1 Then\cf3\par")
        SB.AppendLine("    R.Cells(7).Value = R.Cells(4).Value * R.Cells(6).Value\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Function\cf3  HARFNOTU_SAYISI(\cf1 ByVal\cf3  harfnotu) \cf1 As\cf3  \cf1 Double\cf3\par")
        SB.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        SB.AppendLine("  harfnotu = UCase(harfnotu)\par")
        SB.AppendLine("  \cf1 Dim\cf3  HARFKATSAYISI \cf1 As\cf3  \cf1 Double\cf3  = 0\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""AA""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 4\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""AB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3.7\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BA""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3.3\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2.7\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""CB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2.3\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""CC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""DC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 1.5\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""DD""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 1\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""FF""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 0\par")
        SB.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""YT""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 0\par")
        SB.AppendLine("  \cf1 Return\cf3  HARFKATSAYISI\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        SB.AppendLine("  DGV1_SETUP()\par")
        SB.AppendLine("  D\f1\'d6\f0 NEM_VE_GENEL_ORTALAMALARI_HESAPLA()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        SB.AppendLine("  RASGELE_NOT_DOLDUR()\par")
        SB.AppendLine("  NOT_\f1\'c7\f0 ARPANLARINI_YAZ()\par")
        SB.AppendLine("  AKTS_X_\f1\'c7\f0 ARPAN_YAZ()\par")
        SB.AppendLine("  D\f1\'d6\f0 NEM_VE_GENEL_ORTALAMALARI_HESAPLA()\par")
        ' A color change persists across \par until the next \cf. The reset on the following line
        ' therefore still restores ordinary text before the next code line.
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\par")
        SB.AppendLine("\cf3\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        SB.AppendLine("  D\f1\'d6\f0 NEM_VE_GENEL_ORTALAMALARI_HESAPLA()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Sub\cf3  D\f1\'d6\f0 NEM_VE_GENEL_ORTALAMALARI_HESAPLA()\par")
        SB.AppendLine("  NOT_\f1\'c7\f0 ARPANLARINI_YAZ()\par")
        SB.AppendLine("  AKTS_X_\f1\'c7\f0 ARPAN_YAZ()\par")
        SB.AppendLine("\par")
        ' Comment lines in the listing switch to color entry 6 and return to entry 3 at their end.
        SB.AppendLine("  \cf6 REM *** \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LER VE D\f1\'d6\f0 NEMLER \f2\u304?\f1\'c7\f2\u304?\f0 N BENZERS\f2\u304?\f0 Z L\f2\u304?\f0 STE OLU\f2\'aa\f0 TURMA ***\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LER, D\f1\'d6\f0 NEMLER \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        SB.AppendLine("\par")
        SB.AppendLine("   \cf1 If\cf3  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LER.Contains(R.Cells(0).Value) = \cf1 False\cf3  \cf1 Then\cf3\par")
        SB.AppendLine("    \cf1 If\cf3  Trim(R.Cells(0).Value) <> \cf5 """"\cf3  \cf1 Then\cf3  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LER.Add(R.Cells(0).Value)\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("   \cf1 If\cf3  IsNumeric(R.Cells(1).Value) \cf1 Then\cf3\par")
        SB.AppendLine("    \cf1 If\cf3  D\f1\'d6\f0 NEMLER.Contains(\cf1 CInt\cf3 (R.Cells(1).Value)) = \cf1 False\cf3  \cf1 Then\cf3\par")
        SB.AppendLine("     D\f1\'d6\f0 NEMLER.Add(\cf1 CInt\cf3 (R.Cells(1).Value))\par")
        SB.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LER.Sort()\par")
        SB.AppendLine("  D\f1\'d6\f0 NEMLER.Sort()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  ORTALAMALAR \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  D\f1\'d6\f0 NEM_KRED\f2\u304?\f0 LER, D\f1\'d6\f0 NEM_KREDI_X_HARFKATSAYI \cf1 As\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf1 Single\cf3 )\par")
        SB.AppendLine("  \cf1 Dim\cf3  GENEL_KRED\f2\u304?\f0 LER, GENEL_\f1\'c7\f0 KREDI_X_HARFKATSAYI \cf1 As\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf1 Single\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  D\f1\'d6\f0 NEM_ORTALAMA, GENEL_ORTALAMA \cf1 As\cf3  \cf1 Double\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  SONU\f1\'c7\f0 _D\f1\'d6\f0 NEM, SONU\f1\'c7\f0 _GENEL \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  ORTALAMA_TABLOSU, SATIR \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0  \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LER\par")
        SB.AppendLine("   GENEL_KRED\f2\u304?\f0 LER = \cf1 New\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf1 Single\cf3 ) : GENEL_\f1\'c7\f0 KREDI_X_HARFKATSAYI = \cf1 New\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf1 Single\cf3 )\par")
        SB.AppendLine("   SONU\f1\'c7\f0 _D\f1\'d6\f0 NEM = \cf1 New\cf3  \cf4 ArrayList\cf3  : SONU\f1\'c7\f0 _GENEL = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  D\f1\'d6\f0 NEM \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  D\f1\'d6\f0 NEMLER\par")
        SB.AppendLine("    D\f1\'d6\f0 NEM_KRED\f2\u304?\f0 LER = \cf1 New\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf1 Single\cf3 ) : D\f1\'d6\f0 NEM_KREDI_X_HARFKATSAYI = \cf1 New\cf3  \cf4 List\cf3 (\cf1 Of\cf3  \cf1 Single\cf3 )\par")
        SB.AppendLine("    \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DataGridView1.Rows\par")
        ' Identifiers and operators stay in the ordinary color; only keywords such as If, And and
        ' Then switch to entry 1.
        SB.AppendLine("     \cf1 If\cf3  R.Cells(0).Value = \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0  \cf1 And\cf3  R.Cells(1).Value = D\f1\'d6\f0 NEM \cf1 Then\cf3\par")
        SB.AppendLine("      D\f1\'d6\f0 NEM_KRED\f2\u304?\f0 LER.Add(R.Cells(4).Value)\par")
        SB.AppendLine("      D\f1\'d6\f0 NEM_KREDI_X_HARFKATSAYI.Add(R.Cells(7).Value)\par")
        SB.AppendLine("      GENEL_KRED\f2\u304?\f0 LER.Add(R.Cells(4).Value)\par")
        SB.AppendLine("      GENEL_\f1\'c7\f0 KREDI_X_HARFKATSAYI.Add(R.Cells(7).Value)\par")
        SB.AppendLine("     \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("    \cf1 Next\cf3  R\par")
        SB.AppendLine("    D\f1\'d6\f0 NEM_ORTALAMA = D\f1\'d6\f0 NEM_KREDI_X_HARFKATSAYI.ToArray.Sum / D\f1\'d6\f0 NEM_KRED\f2\u304?\f0 LER.ToArray.Sum\par")
        SB.AppendLine("    \cf1 If\cf3  \cf1 Double\cf3 .IsNaN(D\f1\'d6\f0 NEM_ORTALAMA) \cf1 Then\cf3  D\f1\'d6\f0 NEM_ORTALAMA = 0\par")
        SB.AppendLine("    SONU\f1\'c7\f0 _D\f1\'d6\f0 NEM.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{\f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 , D\f1\'d6\f0 NEM, D\f1\'d6\f0 NEM_ORTALAMA\}))\par")
        SB.AppendLine("   \cf1 Next\cf3  D\f1\'d6\f0 NEM\par")
        SB.AppendLine("\par")
        SB.AppendLine("   GENEL_ORTALAMA = GENEL_\f1\'c7\f0 KREDI_X_HARFKATSAYI.ToArray.Sum / GENEL_KRED\f2\u304?\f0 LER.ToArray.Sum\par")
        SB.AppendLine("   SONU\f1\'c7\f0 _GENEL.Add(\cf1 New\cf3  \cf4 ArrayList\cf3 (\{\f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 , GENEL_ORTALAMA\}))\par")
        SB.AppendLine("   SATIR = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        SB.AppendLine("   SATIR.Add(\f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 )\par")
        SB.AppendLine("   \cf1 For\cf3  R = 0 \cf1 To\cf3  SONU\f1\'c7\f0 _D\f1\'d6\f0 NEM.Count - 1\par")
        SB.AppendLine("    SATIR.Add(SONU\f1\'c7\f0 _D\f1\'d6\f0 NEM(R)(2))\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   SATIR.Add(GENEL_ORTALAMA)\par")
        SB.AppendLine("   ORTALAMA_TABLOSU.Add(SATIR)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView2\par")
        SB.AppendLine("  DGV.Columns.Clear()\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""\f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0  ADI""\cf3 , \cf5 ""\f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0  ADI""\cf3 )\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  D\f1\'d6\f0 NEMLER.Count - 1\par")
        SB.AppendLine("   DGV.Columns.Add(\cf5 ""D\f1\'d6\f0 NEM-""\cf3  & D\f1\'d6\f0 NEMLER(R).ToString, \cf5 ""D\f1\'d6\f0 NEM-""\cf3  & D\f1\'d6\f0 NEMLER(R).ToString)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""GENEL ORTALAMA""\cf3 , \cf5 ""GENEL ORTALAMA""\cf3 )\par")
        SB.AppendLine("  DGV.ColumnHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  DGV.Width = \cf1 Me\cf3 .Width - DGV.Left - 50\par")
        SB.AppendLine("  DGV.Height = \cf1 Me\cf3 .Height - DGV.Top - 50\par")
        SB.AppendLine("  DGV.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  DGV.RowTemplate.MinimumHeight = 32\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 ArrayList\cf3  \cf1 In\cf3  ORTALAMA_TABLOSU\par")
        SB.AppendLine("   DGV.Rows.Add(R.ToArray)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DGV.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DGV.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        ' A colon-separated statement sequence stays on one paragraph, as in the code it shows.
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DGV.Rows.Count - 1 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : \cf1 Next\cf3\par")
        SB.AppendLine("  DGV.RowHeadersWidth = 90\par")
        SB.AppendLine("  \cf1 If\cf3  DGV.Rows.Count > 0 \cf1 Then\cf3\par")
        SB.AppendLine("   DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        SB.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  C = 1 \cf1 To\cf3  DGV.Columns.Count - 1\par")
        SB.AppendLine("   DGV.Columns(C).DefaultCellStyle.Format = \cf5 ""N2""\cf3\par")
        SB.AppendLine("   DGV.Columns(C).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_SelectionChanged(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.SelectionChanged\par")
        SB.AppendLine("  AKTS_X_\f1\'c7\f0 ARPAN_YAZ()\par")
        SB.AppendLine("  NOT_\f1\'c7\f0 ARPANLARINI_YAZ()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f1\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f1\'c7\f0 ToolStripMenuItem.Click\par")
        SB.AppendLine("  DGV_DOSYA_A\f1\'c7\f0 ()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par")
        SB.AppendLine("  DGV_DOSYA_KAYDET()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DGV_DOSYA_KAYDET()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        SB.AppendLine("  SaveFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        SB.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  SaveFileDialog1.FileName = \cf5 ""ORTALAMA.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> System.Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf3\par")
        SB.AppendLine("  \cf1 Dim\cf3  SB \cf1 As\cf3  \cf1 New\cf3  System.Text.\cf4 StringBuilder\cf3\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R \cf1 As\cf3  \cf4 DataGridViewRow\cf3  \cf1 In\cf3  DGV.Rows\par")
        SB.AppendLine("   \cf1 For\cf3  \cf1 Each\cf3  C \cf1 As\cf3  \cf4 DataGridViewCell\cf3  \cf1 In\cf3  R.Cells\par")
        SB.AppendLine("    \cf1 If\cf3  C.ColumnIndex = 0 \cf1 Then\cf3  SB.Append(C.Value)\par")
        SB.AppendLine("    \cf1 If\cf3  C.ColumnIndex <> 0 \cf1 Then\cf3  SB.Append(vbTab & C.Value)\par")
        SB.AppendLine("   \cf1 Next\cf3\par")
        SB.AppendLine("   SB.AppendLine()\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("  DGV.AllowUserToAddRows = \cf1 True\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output)\par")
        SB.AppendLine("  Print(1, SB.ToString)\par")
        SB.AppendLine("  FileClose()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DGV.Rows.Count - 2 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : \cf1 Next\cf3\par")
        SB.AppendLine("  DGV.RowHeadersWidth = 90\par")
        SB.AppendLine("  \cf1 If\cf3  DGV.Rows.Count > 0 \cf1 Then\cf3  DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        ' A line starting with an apostrophe is rendered in the comment color, like the REM lines.
        SB.AppendLine("  \cf6 'Shell(""EXPLORER "" & SaveFileDialog1.FileName, AppWinStyle.MaximizedFocus)\cf3\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DGV_DOSYA_A\f1\'c7\f0 ()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        SB.AppendLine("  OpenFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        SB.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        SB.AppendLine("  OpenFileDialog1.FileName = \cf5 ""ORTALAMA.TXT""\cf3\par")
        SB.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> System.Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        SB.AppendLine("  DGV.Rows.Clear()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 Dim\cf3  D1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3 , S1 \cf1 As\cf3  \cf1 String\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  FileOpen(1, OpenFileDialog1.FileName, \cf4 OpenMode\cf3 .Input)\par")
        SB.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par")
        SB.AppendLine("   S1 = LineInput(1)\par")
        SB.AppendLine("   S1 = Replace(S1, \cf5 "",""\cf3 , \cf5 "".""\cf3 )\par")
        SB.AppendLine("   D1.Add(Split(S1, Chr(9)))\par")
        SB.AppendLine("  \cf1 Loop\cf3\par")
        SB.AppendLine("  FileClose()\par")
        SB.AppendLine("\par")
        SB.AppendLine("  \cf1 For\cf3  \cf1 Each\cf3  R() \cf1 As\cf3  \cf1 String\cf3  \cf1 In\cf3  D1\par")
        SB.AppendLine("   DGV.Rows.Add(R)\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DGV.Rows.Count - 2 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : \cf1 Next\cf3\par")
        SB.AppendLine("  DGV.RowHeadersWidth = 90\par")
        SB.AppendLine("  \cf1 If\cf3  DGV.Rows.Count > 0 \cf1 Then\cf3  DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        SB.AppendLine("  DGV.AutoResizeColumns()\par")
        SB.AppendLine("  DGV.AutoResizeRows()\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        ' The layout routine is listed next, with one paragraph per added column and per sample
        ' row.
        SB.AppendLine(" \cf1 Sub\cf3  DGV1_SETUP()\par")
        SB.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        SB.AppendLine("  DGV.Columns.Clear()\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""\f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 ""\cf3 , \cf5 ""\f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 ""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""YY""\cf3 , \cf5 ""YY""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""DERS KODU""\cf3 , \cf5 ""DERS KODU""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""DERS ADI""\cf3 , \cf5 ""DERS ADI""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""AKTS""\cf3 , \cf5 ""AKTS""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""NOTU""\cf3 , \cf5 ""NOTU""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""NOT \f1\'c7\f0 ARPAN""\cf3 , \cf5 ""NOT \f1\'c7\f0 ARPAN""\cf3 )\par")
        SB.AppendLine("  DGV.Columns.Add(\cf5 ""AKTS X \f1\'c7\f0 ARPAN""\cf3 , \cf5 ""AKTS X \f1\'c7\f0 ARPAN""\cf3 )\par")
        SB.AppendLine("  DGV.ColumnHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  DGV.RowTemplate.MinimumHeight = 32\par")
        ' In each sample row, the string arguments switch to color 5 and the separating commas
        ' back to color 3.
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""MAT101""\cf3 , \cf5 ""Analiz I""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST101""\cf3 , \cf5 ""\f2\u304?\f0 statistik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST103""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST105""\cf3 , \cf5 ""Bilgisayar Bilimlerine Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TOS116""\cf3 , \cf5 ""Beden E\f2\u287?\f0 itimi ve Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""MAT102""\cf3 , \cf5 ""Analiz II""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST112""\cf3 , \cf5 ""\f2\u304?\f0 statistik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST104""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST106""\cf3 , \cf5 ""Bilgisayar Programlamaya Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""KEMAL AYDIN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TOS119""\cf3 , \cf5 ""Herkes \f2\u304?\f1\'e7\f0 in Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""MAT101""\cf3 , \cf5 ""Analiz I""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST101""\cf3 , \cf5 ""\f2\u304?\f0 statistik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST103""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST105""\cf3 , \cf5 ""Bilgisayar Bilimlerine Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TOS116""\cf3 , \cf5 ""Beden E\f2\u287?\f0 itimi ve Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""MAT102""\cf3 , \cf5 ""Analiz II""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST112""\cf3 , \cf5 ""\f2\u304?\f0 statistik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST104""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST106""\cf3 , \cf5 ""Bilgisayar Programlamaya Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""DENIZ KAYA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TOS119""\cf3 , \cf5 ""Herkes \f2\u304?\f1\'e7\f0 in Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""MAT101""\cf3 , \cf5 ""Analiz I""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST101""\cf3 , \cf5 ""\f2\u304?\f0 statistik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST103""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST105""\cf3 , \cf5 ""Bilgisayar Bilimlerine Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TOS116""\cf3 , \cf5 ""Beden E\f2\u287?\f0 itimi ve Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""MAT102""\cf3 , \cf5 ""Analiz II""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST112""\cf3 , \cf5 ""\f2\u304?\f0 statistik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST104""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST106""\cf3 , \cf5 ""Bilgisayar Programlamaya Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""MERT TUNA""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TOS119""\cf3 , \cf5 ""Herkes \f2\u304?\f1\'e7\f0 in Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""MAT101""\cf3 , \cf5 ""Analiz I""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST101""\cf3 , \cf5 ""\f2\u304?\f0 statistik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST103""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST105""\cf3 , \cf5 ""Bilgisayar Bilimlerine Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TOS116""\cf3 , \cf5 ""Beden E\f2\u287?\f0 itimi ve Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""MAT102""\cf3 , \cf5 ""Analiz II""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST112""\cf3 , \cf5 ""\f2\u304?\f0 statistik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST104""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST106""\cf3 , \cf5 ""Bilgisayar Programlamaya Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""CEREN ARSLAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TOS119""\cf3 , \cf5 ""Herkes \f2\u304?\f1\'e7\f0 in Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""1""\cf3 , \cf5 ""MAT101""\cf3 , \cf5 ""Analiz I""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST101""\cf3 , \cf5 ""\f2\u304?\f0 statistik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST103""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST105""\cf3 , \cf5 ""Bilgisayar Bilimlerine Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TOS116""\cf3 , \cf5 ""Beden E\f2\u287?\f0 itimi ve Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""2""\cf3 , \cf5 ""MAT102""\cf3 , \cf5 ""Analiz II""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST112""\cf3 , \cf5 ""\f2\u304?\f0 statistik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST104""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST106""\cf3 , \cf5 ""Bilgisayar Programlamaya Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""ONUR KOC""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TOS119""\cf3 , \cf5 ""Herkes \f2\u304?\f1\'e7\f0 in Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""1""\cf3 , \cf5 ""MAT101""\cf3 , \cf5 ""Analiz I""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST101""\cf3 , \cf5 ""\f2\u304?\f0 statistik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST103""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST105""\cf3 , \cf5 ""Bilgisayar Bilimlerine Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TOS116""\cf3 , \cf5 ""Beden E\f2\u287?\f0 itimi ve Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""2""\cf3 , \cf5 ""MAT102""\cf3 , \cf5 ""Analiz II""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST112""\cf3 , \cf5 ""\f2\u304?\f0 statistik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST104""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST106""\cf3 , \cf5 ""Bilgisayar Programlamaya Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""SEDA YAZ""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TOS119""\cf3 , \cf5 ""Herkes \f2\u304?\f1\'e7\f0 in Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""MAT101""\cf3 , \cf5 ""Analiz I""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST101""\cf3 , \cf5 ""\f2\u304?\f0 statistik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST103""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""\f2\u304?\f0 ST105""\cf3 , \cf5 ""Bilgisayar Bilimlerine Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""1""\cf3 , \cf5 ""TOS116""\cf3 , \cf5 ""Beden E\f2\u287?\f0 itimi ve Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""MAT102""\cf3 , \cf5 ""Analiz II""\cf3 , \cf5 ""7""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f1\'fc\f0 rk \f2\u304?\f0 lkeleri ve \f2\u304?\f0 nk\f2\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f2\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f1\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST112""\cf3 , \cf5 ""\f2\u304?\f0 statistik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST104""\cf3 , \cf5 ""Olas\f2\u305?\f0 l\f2\u305?\f0 k II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""\f2\u304?\f0 ST106""\cf3 , \cf5 ""Bilgisayar Programlamaya Giri\f2\'ba\f0 ""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("  DGV.Rows.Add(\cf5 ""EMRE TAN""\cf3 , \cf5 ""2""\cf3 , \cf5 ""TOS119""\cf3 , \cf5 ""Herkes \f2\u304?\f1\'e7\f0 in Spor""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 , \cf5 """"\cf3 )\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DGV.Width = \cf1 Me\cf3 .Width - DGV.Left - 50\par")
        ' Lines starting with an apostrophe appear in the comment color here as well.
        SB.AppendLine("  \cf6 'DGV.Height = Me.Height - DGV.Top - 50\cf3\par")
        SB.AppendLine("  DGV.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        SB.AppendLine("  \cf6 'DGV.AllowUserToAddRows = False\cf3\par")
        SB.AppendLine("  DGV.Columns(0).Width = 250\par")
        SB.AppendLine("  DGV.Columns(1).Width = 50\par")
        SB.AppendLine("  DGV.Columns(3).Width = 350\par")
        SB.AppendLine("  DGV.Columns(4).Width = 100\par")
        SB.AppendLine("  DGV.Columns(5).Width = 100\par")
        SB.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DGV.Columns(1).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  \cf1 For\cf3  C = 4 \cf1 To\cf3  DGV.Columns.Count - 1\par")
        SB.AppendLine("   DGV.Columns(C).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        SB.AppendLine("  \cf1 Next\cf3\par")
        SB.AppendLine("\par")
        SB.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        SB.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f1\'dc\f0 NCELLEME\cf3\par")
        SB.AppendLine("  DGV.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        SB.AppendLine("  DGV.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        SB.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DGV.Rows.Count - 1 : DGV.Rows(R).HeaderCell.Value = (R + 1).ToString : \cf1 Next\cf3\par")
        SB.AppendLine("  DGV.RowHeadersWidth = 90\par")
        SB.AppendLine("  \cf1 If\cf3  DGV.Rows.Count > 0 \cf1 Then\cf3  DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        SB.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        SB.AppendLine("\par")
        ' End Class is the last line of listed code.
        SB.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' \pard resets paragraph formatting, \cf0 and \highlight0 return to the default color with
        ' no background, and \f3\fs29 selects the last font entry at 14.5 points for a closing
        ' empty paragraph.
        SB.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        ' This brace closes the group opened by {\rtf1 in the header; the braces must balance for
        ' the whole string to form one RTF document.
        SB.AppendLine("}")
        SB.AppendLine("")


        ' Setting Rtf parses the string, and text that is not valid RTF makes this assignment
        ' throw an ArgumentException. KOD_GÖSTER_RTF is reached through its default form instance.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = SB.ToString
        ' The zoom factor of 1.8 enlarges only the display; the font sizes in the RTF stay
        ' unchanged.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.8
        ' Presets the file name offered by the viewer form's own save dialog.
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' FORM_CALL receives this form's Name before the viewer is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show opens the viewer modelessly, so this form stays usable while the listing is open.
        KOD_GÖSTER_RTF.Show()


    End Sub

End Class
