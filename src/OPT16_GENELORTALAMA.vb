' Computes a credit-weighted grade average from a course grid. Each row of DataGridView1 holds
' term, course code, course name, credit and a two-letter grade in columns 0 to 4, in the order
' DGV1_SETUP creates them. Rows come from a fixed course list (Button1), from a tab-separated file
' that DataGridView1_SAVE writes and DataGridView1_OPEN reads back, or from edits through a
' right-click menu; Button5 can fill the grade column at random. Button6 keeps the rows whose term
' matches ComboBox1, maps each grade through HARFKATSAYISI, and shows the credit sum, the weighted
' sum and their ratio, using Round made callable without a prefix by this Imports. DataGridView2
' only displays the same grade table, so it has to be kept in step with HARFKATSAYISI by hand. The
' form has no fields of its own, so the grids and ComboBox1 are the only state the handlers share,
' and every handler reaches cells by column position.
Imports System.Math

Public Class OPT16_GENELORTALAMA
    ''' <summary>
    ''' Sets captions only; the handlers are bound to the controls, not to their text, so changing
    ''' these strings changes no behaviour.
    ''' </summary>
    Sub BUTON_LABEL_METİNLERİ()
        Button1.Text = "DERS LİSTESİ"
        Button2.Text = "DERS LİSTESİ KAYDET"
        Button3.Text = "ESKİ DERS LİSTESİNİ AÇ"
        Button4.Text = "BİLGİLERİ SİL"
        Button5.Text = "HARF NOTLARINI RASGELE DOLDUR"
        Button6.Text = "ORTALAMA HESAPLA"

        Label1.Text = "DÖNEM SEÇİMİ"
        Label2.Text = "KREDİ TOPLAMI"
        Label3.Text = "KREDİ X HARFKATSAYISI"
        Label4.Text = "ORTALAMA"
        Me.Text = "GENEL ORTALAMA HESAPLAMA YAZILIMI"

    End Sub
    ''' <summary>
    ''' Parameter and result have no As clause, so both are Object and late-bound, and the result
    ''' holds an Integer or a Double. UCase first, so "bc" becomes "BC" and yields 2.7. The Ifs are
    ''' independent rather than ElseIf, so all eleven run. Anything unmatched keeps 0, which covers
    ''' FF, YT, an empty cell and unknown codes. Those rows still add their credit to the divisor in
    ''' Button6, so they lower the average.
    ''' </summary>
    Function HARFKATSAYISI(ByVal harfnotu)
        harfnotu = UCase(harfnotu)
        HARFKATSAYISI = 0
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
        If harfnotu = "YT" Then HARFKATSAYISI = 0
    End Function
    ''' <summary>
    ''' Replaces every row with a fixed list of 34 courses across terms 1 to 4, with an empty grade.
    ''' Clearing first means a second click does not duplicate the list. Term and credit are stored
    ''' as text: Button6 compares the term with ComboBox1.Text as a string and converts the credit
    ''' to Single.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add("1", "MAT101", "Matematik I", "5", "")
        DataGridView1.Rows.Add("1", "ENF101", "Temel Bilgi Teknolojisi Kullanımı", "2", "")
        DataGridView1.Rows.Add("1", "FIZ101", "Fizik I", "5", "")
        DataGridView1.Rows.Add("1", "KIM103", "Genel Kimya", "5", "")
        DataGridView1.Rows.Add("1", "MIM103", "Teknik Resim", "4", "")
        DataGridView1.Rows.Add("1", "MIM105", "Makine ve İmalat Mühendisliğine Giriş", "3", "")
        DataGridView1.Rows.Add("1", "ATA101", "Atatürk İlkeleri ve İnkılap Tarihi I", "2", "")
        DataGridView1.Rows.Add("1", "ENG101", "İngilizce I", "2", "")
        DataGridView1.Rows.Add("1", "TRK101", "Türk Dili I", "2", "")
        DataGridView1.Rows.Add("2", "MAT102", "Matematik II", "5", "")
        DataGridView1.Rows.Add("2", "FIZ102", "Fizik II", "5", "")
        DataGridView1.Rows.Add("2", "MF102", "Temel Bilgisayar Bilimleri ve Programlama Dilleri", "3", "")
        DataGridView1.Rows.Add("2", "MM106", "Statik", "5", "")
        DataGridView1.Rows.Add("2", "ATA102", "Atatürk İlkeleri ve İnkılap Tarihi II", "2", "")
        DataGridView1.Rows.Add("2", "MIM104", "Bilgisayar Destekli Teknik Resim", "3", "")
        DataGridView1.Rows.Add("2", "ENG102", "İngilizce II", "2", "")
        DataGridView1.Rows.Add("2", "TRK102", "Türk Dili II", "2", "")
        DataGridView1.Rows.Add("2", "TOS106", "Yönetim ve Organizasyon", "3", "")
        DataGridView1.Rows.Add("3", "MAT201", "Diferansiyel Denklemler", "5", "")
        DataGridView1.Rows.Add("3", "MM203", "Mukavemet I", "3", "")
        DataGridView1.Rows.Add("3", "MIM205", "Malzeme Bilimi", "4", "")
        DataGridView1.Rows.Add("3", "MIM204", "Termodinamik I", "4", "")
        DataGridView1.Rows.Add("3", "MIM402", "Bilgisayar Destekli Tasarım", "3", "")
        DataGridView1.Rows.Add("3", "ENG201", "Teknik İngilizce I", "3", "")
        DataGridView1.Rows.Add("3", "MSG101", "İş Sağlığı ve Güvenliği I", "2", "")
        DataGridView1.Rows.Add("3", "TOS224", "Ekoloji", "3", "")
        DataGridView1.Rows.Add("4", "MM202", "Mühendislik Matematiği", "4", "")
        DataGridView1.Rows.Add("4", "MIM206", "Mühendislik Malzemeleri", "4", "")
        DataGridView1.Rows.Add("4", "MM212", "Üretim Planlama ve Kontrol", "2", "")
        DataGridView1.Rows.Add("4", "MIM213", "Atölye", "3", "")
        DataGridView1.Rows.Add("4", "MM213", "Termodinamik II", "4", "")
        DataGridView1.Rows.Add("4", "ENG202", "Teknik İngilizce II", "3", "")
        DataGridView1.Rows.Add("4", "MSG102", "İş Sağlığı ve Güvenliği II", "2", "")
        DataGridView1.Rows.Add("4", "BŞÜ100", "Ders Dışı Etkinlik", "3", "")
        ' Resizing after all adds fits the widths to the longest course name in the list.
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DataGridView1_SAVE()
    End Sub
    ''' <summary>
    ''' Writes the grid as tab-separated text: the first line holds the column header texts, then
    ''' one line per row with cell values in column order. This is the layout DataGridView1_OPEN
    ''' reads back. Cancelling the dialog writes nothing.
    ''' </summary>
    Sub DataGridView1_SAVE()
        ' A failing step ends the routine with a message, so explorer is not started after a
        ' write failure.
        On Error GoTo KAYIT_HATASI
        ' The dialog starts in the executable's folder with a suggested file name, and the filter
        ' offers .txt first.
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "txt|*.txt|*.*|*.*"
        SaveFileDialog1.FileName = "NOTLAR.TXT"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim builder As System.Text.StringBuilder = New System.Text.StringBuilder
            Dim fields As ArrayList = New ArrayList
            For i As Integer = 0 To Me.DataGridView1.ColumnCount - 1
                fields.Add(DataGridView1.Columns(i).HeaderText)
            Next
            ' Fields are joined with Chr(9), a tab. A tab typed inside a cell would therefore
            ' split into extra fields when the file is read back.
            builder.AppendLine(Join(fields.ToArray, Chr(9)))
            Dim fields2 As ArrayList
            ' AllowUserToAddRows is False after DGV1_SETUP or DataGridView1_OPEN, so Rows holds
            ' only real data rows and no empty placeholder row is written.
            For Each r As DataGridViewRow In DataGridView1.Rows
                fields2 = New ArrayList
                For Each c As DataGridViewCell In r.Cells
                    fields2.Add(c.Value)
                Next
                ' AppendLine leaves a newline after the last row. File.ReadAllLines does not
                ' return an empty final line for it, so reopening adds no blank row.
                builder.AppendLine(Join(fields2.ToArray(), Chr(9)))
            Next
            ' Append is False, so an existing file is overwritten. The encoding writes UTF-8
            ' without a byte-order mark, and OPEN reads it back with the same encoding.
            Dim W As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, New System.Text.UTF8Encoding(False))
            W.Write(builder.ToString())
            ' Closing before Shell flushes the buffered text to disk before explorer opens the
            ' file.
            W.Close()
            ' The path is wrapped in quotes so spaces survive. Explorer then opens the file with
            ' the program associated with its extension.
            Shell("explorer """ & SaveFileDialog1.FileName & """", vbMaximizedFocus)
        End If
        Exit Sub
' Reached only through On Error. Err.Description carries the text of whichever step failed: the
' dialog, the write or Shell.
KAYIT_HATASI:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DataGridView1_OPEN()
    End Sub
    ''' <summary>
    ''' Rebuilds both columns and rows from a tab-separated file: the first line names the columns,
    ''' and every later line becomes a row. Because the columns are replaced, Button5 and Button6
    ''' work only if the file keeps term, code, name, credit and grade at positions 0 to 4, as
    ''' DataGridView1_SAVE writes them. This routine has no error handler, so a failing read raises
    ''' to the click handler.
    ''' </summary>
    Sub DataGridView1_OPEN()
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "txt|*.txt|*.*|*.*"
        OpenFileDialog1.FileName = "dosya.txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim RESULT As New ArrayList()
            ' The whole file is read at once. Each element is one line with its line break
            ' removed.
            Dim OKUNAN() As String = IO.File.ReadAllLines(OpenFileDialog1.FileName, New System.Text.UTF8Encoding(False))
            For i As Integer = 0 To OKUNAN.Length - 1
                Dim line As String = OKUNAN(i)
                ' Each line becomes an ArrayList of its tab-separated fields. An empty line gives
                ' a single empty field.
                RESULT.Add(New ArrayList(Split(line, Chr(9))))
            Next
            'BAŞLIK SATIRI
            DataGridView1.Columns.Clear()
            Dim A As New ArrayList()
            ' The file must contain at least one line, since RESULT(0) is the header line.
            A.AddRange(RESULT(0))
            For ii As Integer = 0 To A.Count - 1
                ' The name and the header text are the same string, so DataGridView1_SAVE writes
                ' these names back unchanged on the next save.
                DataGridView1.Columns.Add(A(ii), A(ii))
            Next
            'BÜTÜN SATIRLAR
            DataGridView1.Rows.Clear()
            ' Starts at 1 to skip the header line already used for the columns.
            For r As Integer = 1 To RESULT.Count - 1
                Dim B As New ArrayList()
                B.AddRange(RESULT(r))
                DataGridView1.Rows.Add(B.ToArray)
            Next
            ' Numbers the rows from 1; the third row gets "3". Row headers are hidden by
            ' DGV1_SETUP, so these numbers show only if RowHeadersVisible is switched on.
            For Each r As DataGridViewRow In DataGridView1.Rows
                DataGridView1.Rows(r.Index).HeaderCell.Value = (r.Index + 1).ToString
            Next
            DataGridView1.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
            ' Keeps the placeholder row out, so the loops in DataGridView1_SAVE, Button5 and
            ' Button6 see only the rows from the file.
            DataGridView1.AllowUserToAddRows = False
            DataGridView1.AutoResizeColumns()
            DataGridView1.AutoResizeRows()
            ' Makes column 0 of the last row current, which scrolls it into view. The guard skips
            ' this when the file had only a header line.
            If DataGridView1.Rows.Count > 0 Then
                DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes rows only. The columns, including any loaded from a file, stay in place.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        DataGridView1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Randomize seeds Rnd from the system timer, so each run gives a different sequence.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Randomize()
        Dim NOTLAR() As String = {"AA", "AB", "BA", "BB", "BC", "CB", "CC", "DC", "DD", "FF"}
        For R As Integer = 0 To DataGridView1.Rows.Count - 1
            ' UBound is 9, so Rnd()*9 lies in [0, 9) and CInt rounds it half-to-even. Index 0 (AA)
            ' covers only [0, 0.5] and index 9 (FF) only (8.5, 9), so those two grades come up
            ' about half as often as the others. YT is never chosen. The grade goes to column 4 by
            ' position.
            DataGridView1(4, R).Value = NOTLAR(CInt(Rnd() * UBound(NOTLAR)))
        Next
    End Sub
    ''' <summary>
    ''' Splits the grid into runs of consecutive rows that share the value in column C1. The result
    ''' is a 1-based Collection of Collections, and each inner item is an Object array of one row's
    ''' cell values. The return type is undeclared, so callers receive Object.
    ''' </summary>
    Function GRID_TO_KONTUR(DG As DataGridView, Optional C1 As Integer = 0)
        Dim KONTUR As New Collection
        KONTUR.Add(New Collection)
        Dim R1 As New ArrayList
        ' The first row seeds the first group, so the grid must have at least one row.
        For C As Integer = 0 To DG.ColumnCount - 1 : R1.Add(DG(C, 0).Value) : Next
        KONTUR(KONTUR.Count).Add(R1.ToArray)
        For R As Integer = 1 To DG.Rows.Count - 1
            R1 = New ArrayList
            For C As Integer = 0 To DG.ColumnCount - 1 : R1.Add(DG(C, R).Value) : Next
            ' Each row is compared with the first row of the current group (Collection index 1,
            ' array index C1). Only adjacent equal values merge: column values 1,1,2,1 give three
            ' groups, [1,1], [2] and [1].
            If R1(C1) <> KONTUR(KONTUR.Count)(1)(C1) Then KONTUR.Add(New Collection)
            KONTUR(KONTUR.Count).Add(R1.ToArray)
        Next R
        Return KONTUR
    End Function
    ''' <summary>
    ''' Defines the five columns that every handler addresses by position: 0 term, 1 code, 2 name, 3
    ''' credit, 4 grade. It also sets the grid's layout, clipboard and row-header options.
    ''' Form1_Load calls it before any rows exist.
    ''' </summary>
    Public Sub DGV1_SETUP()
        Dim DGV As DataGridView = DataGridView1
        DGV.Columns.Clear()
        DGV.Columns.Add("DÖNEM", "DÖNEM")
        DGV.Columns.Add("DERSKODU", "DERSKODU")
        DGV.Columns.Add("DERSADI", "DERSADI")
        DGV.Columns.Add("KREDI", "KREDI")
        DGV.Columns.Add("NOTU", "NOTU")
        ' RowTemplate applies only to rows added later, which is why it is set before Button1 or a
        ' file load adds rows.
        DGV.RowTemplate.MinimumHeight = 32
        ' Stretches the grid down to 50 pixels above the form's bottom edge.
        DGV.Height = Me.Height - DGV.Top - 50
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' With no placeholder row, the row loops in DataGridView1_SAVE and Button6 see only real
        ' rows.
        DGV.AllowUserToAddRows = False
        DGV.Columns(0).Width = 100
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DGV.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        REM SATIR NUMARALARINI GÜNCELLEME
        DGV.TopLeftHeaderCell.Value = "SIRA"
        DGV.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Numbers whatever rows exist when this runs. At load there are none, so the loop does
        ' nothing.
        For R As Integer = 0 To DGV.Rows.Count - 1
            DGV.Rows(R).HeaderCell.Value = (R + 1).ToString
        Next
        DGV.RowHeadersWidth = 90
        If DGV.Rows.Count > 0 Then
            ' The guard is needed because there is no row to scroll to when the grid is empty.
            DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1
        End If
        DGV.RowHeadersVisible = False
    End Sub
    ''' <summary>
    ''' Order matters here: the captions are set, then DGV1_SETUP creates the columns, the term
    ''' filter is filled, and the coefficient table is built last.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        BUTON_LABEL_METİNLERİ()
        DGV1_SETUP()
        Dim A1 As New ArrayList
        A1.Add("TÜMÜ")
        A1.Add("0")
        A1.Add("1")
        A1.Add("2")
        A1.Add("3")
        A1.Add("4")
        A1.Add("5")
        A1.Add("6")
        A1.Add("7")
        A1.Add("8")
        A1.Add("9")
        A1.Add("10")
        ' Index 0 selects "TÜMÜ", which Button6 treats as "all terms". The other entries must
        ' match the column-0 text exactly, so "1" matches the term "1" from Button1.
        ComboBox1.DataSource = A1.ToArray
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
        DataGridView1.Height = Me.Height - DataGridView1.Top - 50
        ' Builds the read-only grade table in DataGridView2.
        DATAGRID2_HARF_KATSAYI()
    End Sub
    ''' <summary>
    ''' Binds a one-row DataTable of coefficient strings to DataGridView2 for display only. Button6
    ''' takes its coefficients from HARFKATSAYISI, never from this table, so a change to one must be
    ''' repeated in the other.
    ''' </summary>
    Sub DATAGRID2_HARF_KATSAYI()
        Dim dt As New DataTable
        ' Sütun başlıklarını ekleyelim
        dt.Columns.Add("AA", GetType(String))
        dt.Columns.Add("AB", GetType(String))
        dt.Columns.Add("BA", GetType(String))
        dt.Columns.Add("BB", GetType(String))
        dt.Columns.Add("BC", GetType(String))
        dt.Columns.Add("CB", GetType(String))
        dt.Columns.Add("CC", GetType(String))
        dt.Columns.Add("DC", GetType(String))
        dt.Columns.Add("DD", GetType(String))
        dt.Columns.Add("FF", GetType(String))
        dt.Columns.Add("YT", GetType(String))
        ' Satırı ekleyelim
        dt.Rows.Add("4", "3.7", "3.3", "3", "2.7", "2.3", "2", "1.5", "1", "0", "0")

        DataGridView2.RowTemplate.MinimumHeight = 32
        ' With a DataTable as DataSource, the grid makes one column per table column, so the
        ' eleven grade codes become the headers.
        DataGridView2.DataSource = dt
        DataGridView2.Height = Me.Height - DataGridView2.Top - 50
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        ' Runs after binding because the bound columns exist only once DataSource is set.
        For c As Integer = 0 To DataGridView2.Columns.Count - 1
            DataGridView2.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        REM SATIR NUMARALARINI GÜNCELLEME
        DataGridView2.TopLeftHeaderCell.Value = "SIRA"
        DataGridView2.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Row headers are hidden, so the numbering below stays invisible unless this is changed.
        DataGridView2.RowHeadersVisible = False
        DataGridView2.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        For Each R As DataGridViewRow In DataGridView2.Rows
            DataGridView2.Rows(R.Index).HeaderCell.Value = (R.Index + 1).ToString
        Next
        DataGridView2.RowHeadersWidth = 90
        ' The table has one row, so this only scrolls that row into view.
        If DataGridView2.Rows.Count > 0 Then
            DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.Rows.Count - 1
        End If

    End Sub
    ''' <summary>
    ''' Builds the same kind of table without binding. The first array of P1 supplies the column
    ''' headers, and each later array becomes a row. Columns.Add and Rows.Add work only while
    ''' DataGridView2 has no DataSource; after DATAGRID2_HARF_KATSAYI has bound it, Rows.Add throws.
    ''' </summary>
    Sub DATAGRID2_HARF_KATSAYI2()
        Dim P1 As New Collection
        P1.Add({"AA", "AB", "BA", "BB", "BC", "CB", "CC", "DC", "OD", "FF", "YT"})
        P1.Add({"4", "3 7", "3,3", "3", "2,7", "2,3", "2", "1,5", "1", "0", "0"})
        ' P1 is a VB Collection and therefore 1-based, so P1(1) is the header array.
        Dim SUTUN As ArrayList : SUTUN = New ArrayList : SUTUN.AddRange(P1(1))
        For C As Integer = 0 To SUTUN.Count - 1
            DataGridView2.Columns.Add(SUTUN(C), SUTUN(C))
        Next
        DataGridView2.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        DataGridView2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Dim SATIR As ArrayList
        DataGridView2.Rows.Clear()
        ' Starts at 2 because P1(1) was used for the headers. With two arrays in P1, exactly one
        ' row is added.
        For R As Integer = 2 To P1.Count
            SATIR = New ArrayList : SATIR.AddRange(P1(R))
            DataGridView2.Rows.Add(SATIR.ToArray)
        Next R
        ' The loop stops at Count-2, so the last row in Rows gets no header number.
        For r As Integer = 0 To DataGridView2.Rows.Count - 2
            DataGridView2.Rows(r).HeaderCell.Value = (r + 1).ToString
        Next
        DataGridView2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridView2.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView2.RowHeadersVisible = False
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.AutoResizeColumns() : DataGridView2.AutoResizeRows()
        DataGridView2.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
        ' Setting the current cell requires at least one row. ClearSelection then removes the
        ' highlight the assignment creates.
        DataGridView2.CurrentCell = DataGridView2(0, DataGridView2.Rows.Count - 1)
        DataGridView2.ClearSelection()
    End Sub
    ''' <summary>
    ''' Sums credit and credit times coefficient over the rows whose term matches ComboBox1, or over
    ''' all rows when "TÜMÜ" is selected, and then divides the two sums.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' All four numeric variables are Single and start at 0.
        Dim KREDI, KREDI_TOPLAM, KREDIXHARFKATSAYI_TOPLAM, ORTALAMA As Single, HARFNOTU As String
        For R As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Or evaluates both sides. The cell value is compared with the combo text as a string,
            ' late-bound.
            If DataGridView1(0, R).Value = ComboBox1.Text Or ComboBox1.Text = "TÜMÜ" Then
                ' The credit text converts implicitly to Single, so "5" becomes 5.
                KREDI = DataGridView1(3, R).Value
                HARFNOTU = DataGridView1(4, R).Value
                KREDI_TOPLAM += KREDI
                ' Example: MAT101 with 5 credits and AA adds 5*4 = 20, and ENF101 with 2 credits
                ' and BB adds 2*3 = 6. The sums become 7 and 26.
                KREDIXHARFKATSAYI_TOPLAM += KREDI * HARFKATSAYISI(HARFNOTU)
            End If
        Next
        TextBox1.Text = KREDI_TOPLAM
        TextBox2.Text = KREDIXHARFKATSAYI_TOPLAM
        ' 26/7 = 3.714285… When no row matches, for instance term 7 with the Button1 list, both
        ' sums are 0 and the Single division 0/0 gives NaN, which is then displayed.
        ORTALAMA = KREDIXHARFKATSAYI_TOPLAM / KREDI_TOPLAM
        ' Round comes from System.Math through the Imports. With 4 digits, 3.714285 becomes
        ' 3.7143.
        TextBox3.Text = Round(ORTALAMA, 4)
    End Sub

    ''' <summary>
    ''' Closes the form. There is no Handles clause, so it runs only if it is attached to an event
    ''' some other way.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub YÖNETMELİKLERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YÖNETMELİKLERToolStripMenuItem.Click
        ' Hands a quoted web address to explorer, which opens it in the default browser.
        Shell("explorer ""https://kms.kaysis.gov.tr/Home/Goster/152892""", vbMaximizedFocus)
    End Sub

    ''' <summary>
    ''' Leaves the coefficient table without a highlighted cell once focus moves elsewhere.
    ''' </summary>
    Private Sub DataGridView2_LostFocus(sender As Object, e As EventArgs) Handles DataGridView2.LostFocus
        DataGridView2.ClearSelection()
    End Sub

    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu is rebuilt on every right-click. Clearing first keeps items, and the
            ' handlers attached to them, from piling up.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("AKTİF SATIRI SİL")
            ' Items(Count - 1) is the item just added, so each handler goes to its own entry.
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf AKTİF_SATIRI_SİL
            ContextMenuStrip1.Items.Add("AKTİF SATIRIN ÖNÜNE SATIR EKLE")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf AKTİF_SATIRIN_ÖNÜNE_SATIR_EKLE
            ' MousePosition is in screen coordinates, which is what Show(x, y) expects here.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Deletes the current row, which a right-click does not move, so it is the row last selected
    ''' with the left button or keyboard. With no current row, the method does nothing.
    ''' </summary>
    Sub AKTİF_SATIRI_SİL()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
    End Sub
    Sub AKTİF_SATIRIN_ÖNÜNE_SATIR_EKLE()
        ' Inserts one empty row above the current row, or at index 0 when there is none. The row
        ' headers are not renumbered afterwards.
        DataGridView1.Rows.Insert(If(DataGridView1.CurrentRow Is Nothing, 0, DataGridView1.CurrentRow.Index), 1)
    End Sub

    ''' <summary>
    ''' Builds a fixed RTF listing of a form's source code with coloured keywords, type names,
    ''' strings and comments, and shows it in the KOD_GÖSTER_RTF form. The listing is literal text,
    ''' so edits to the methods above do not change what is shown.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click

        Dim sb As New System.Text.StringBuilder

        ' Opens the outer RTF group, which the single "}" near the end closes. It also declares
        ' the code page and the font table that the \fN switches below refer to.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset238 Consolas;}{\f2\fnil\fcharset0 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The entries are numbered from 1 after the leading ";". A later \cfN picks entry N and
        ' \cf0 returns to the default colour.
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;\red0\green128\blue0;}")
        ' \par ends each listed line, and the leading spaces on later lines give the listing its
        ' indentation.
        sb.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 OPT16_GENELORTALAMA\cf3\par")

        sb.AppendLine(" \cf1 Sub\cf3  BUTON_LABEL_MET\f1\u304?\f0 NLER\f1\u304?\f0 ()\par")
        ' Doubled quotes inside a VB literal produce one quote character, so the listed string
        ' literals keep their quotes in the RTF text.
        sb.AppendLine("  Button1.Text = \cf5 ""DERS L\f1\u304?\f0 STES\f1\u304?\f0 ""\cf3\par")
        sb.AppendLine("  Button2.Text = \cf5 ""DERS L\f1\u304?\f0 STES\f1\u304?\f0  KAYDET""\cf3\par")
        sb.AppendLine("  Button3.Text = \cf5 ""ESK\f1\u304?\f0  DERS L\f1\u304?\f0 STES\f1\u304?\f0 N\f1\u304?\f0  A\f2\'c7\f0 ""\cf3\par")
        sb.AppendLine("  Button4.Text = \cf5 ""B\f1\u304?\f0 LG\f1\u304?\f0 LER\f1\u304?\f0  S\f1\u304?\f0 L""\cf3\par")
        sb.AppendLine("  Button5.Text = \cf5 ""HARF NOTLARINI RASGELE DOLDUR""\cf3\par")
        sb.AppendLine("  Button6.Text = \cf5 ""ORTALAMA HESAPLA""\cf3\par")

        sb.AppendLine("  Label1.Text = \cf5 ""D\f2\'d6\f0 NEM SE\f2\'c7\f1\u304?\f0 M\f1\u304?\f0 ""\cf3\par")
        sb.AppendLine("  Label2.Text = \cf5 ""KRED\f1\u304?\f0  TOPLAMI""\cf3\par")
        sb.AppendLine("  Label3.Text = \cf5 ""KRED\f1\u304?\f0  X HARFKATSAYISI""\cf3\par")
        sb.AppendLine("  Label4.Text = \cf5 ""ORTALAMA""\cf3\par")
        sb.AppendLine("  \cf1 Me\cf3 .Text = \cf5 ""GENEL ORTALAMA HESAPLAMA YAZILIMI""\cf3\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Function\cf3  HARFKATSAYISI(\cf1 ByVal\cf3  harfnotu)\par")
        sb.AppendLine("  harfnotu = UCase(harfnotu)\par")
        sb.AppendLine("  HARFKATSAYISI = 0\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""AA""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 4\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""AB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3.7\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BA""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3.3\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 3\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""BC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2.7\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""CB""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2.3\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""CC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 2\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""DC""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 1.5\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""DD""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 1\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""FF""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 0\par")
        sb.AppendLine("  \cf1 If\cf3  harfnotu = \cf5 ""YT""\cf3  \cf1 Then\cf3  HARFKATSAYISI = 0\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        sb.AppendLine("  DataGridView1.Rows.Clear()\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MAT101""\cf3 , \cf5 ""Matematik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""ENF101""\cf3 , \cf5 ""Temel Bilgi Teknolojisi Kullan\f1\u305?\f0 m\f1\u305?\f0 ""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""FIZ101""\cf3 , \cf5 ""Fizik I""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""KIM103""\cf3 , \cf5 ""Genel Kimya""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MIM103""\cf3 , \cf5 ""Teknik Resim""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""MIM105""\cf3 , \cf5 ""Makine ve \f1\u304?\f0 malat M\f2\'fc\f0 hendisli\f1\u287?\f0 ine Giri\f1\'ba\f0 ""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""ATA101""\cf3 , \cf5 ""Atat\f2\'fc\f0 rk \f1\u304?\f0 lkeleri ve \f1\u304?\f0 nk\f1\u305?\f0 lap Tarihi I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""ENG101""\cf3 , \cf5 ""\f1\u304?\f0 ngilizce I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""1""\cf3 , \cf5 ""TRK101""\cf3 , \cf5 ""T\f2\'fc\f0 rk Dili I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MAT102""\cf3 , \cf5 ""Matematik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""FIZ102""\cf3 , \cf5 ""Fizik II""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MF102""\cf3 , \cf5 ""Temel Bilgisayar Bilimleri ve Programlama Dilleri""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MM106""\cf3 , \cf5 ""Statik""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""ATA102""\cf3 , \cf5 ""Atat\f2\'fc\f0 rk \f1\u304?\f0 lkeleri ve \f1\u304?\f0 nk\f1\u305?\f0 lap Tarihi II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""MIM104""\cf3 , \cf5 ""Bilgisayar Destekli Teknik Resim""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""ENG102""\cf3 , \cf5 ""\f1\u304?\f0 ngilizce II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""TRK102""\cf3 , \cf5 ""T\f2\'fc\f0 rk Dili II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""2""\cf3 , \cf5 ""TOS106""\cf3 , \cf5 ""Y\f2\'f6\f0 netim ve Organizasyon""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MAT201""\cf3 , \cf5 ""Diferansiyel Denklemler""\cf3 , \cf5 ""5""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MM203""\cf3 , \cf5 ""Mukavemet I""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MIM205""\cf3 , \cf5 ""Malzeme Bilimi""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MIM204""\cf3 , \cf5 ""Termodinamik I""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MIM402""\cf3 , \cf5 ""Bilgisayar Destekli Tasar\f1\u305?\f0 m""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""ENG201""\cf3 , \cf5 ""Teknik \f1\u304?\f0 ngilizce I""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""MSG101""\cf3 , \cf5 ""\f1\u304?\'ba\f0  Sa\f1\u287?\f0 l\f1\u305?\u287?\u305?\f0  ve G\f2\'fc\f0 venli\f1\u287?\f0 i I""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""3""\cf3 , \cf5 ""TOS224""\cf3 , \cf5 ""Ekoloji""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""MM202""\cf3 , \cf5 ""M\f2\'fc\f0 hendislik Matemati\f1\u287?\f0 i""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""MIM206""\cf3 , \cf5 ""M\f2\'fc\f0 hendislik Malzemeleri""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""MM212""\cf3 , \cf5 ""\f2\'dc\f0 retim Planlama ve Kontrol""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""MIM213""\cf3 , \cf5 ""At\f2\'f6\f0 lye""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""MM213""\cf3 , \cf5 ""Termodinamik II""\cf3 , \cf5 ""4""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""ENG202""\cf3 , \cf5 ""Teknik \f1\u304?\f0 ngilizce II""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""MSG102""\cf3 , \cf5 ""\f1\u304?\'ba\f0  Sa\f1\u287?\f0 l\f1\u305?\u287?\u305?\f0  ve G\f2\'fc\f0 venli\f1\u287?\f0 i II""\cf3 , \cf5 ""2""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.Rows.Add(\cf5 ""4""\cf3 , \cf5 ""B\f1\'aa\f2\'dc\f0 100""\cf3 , \cf5 ""Ders D\f1\u305?\'ba\u305?\f0  Etkinlik""\cf3 , \cf5 ""3""\cf3 , \cf5 """"\cf3 )\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        sb.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        sb.AppendLine("  SaveFileDialog1.FileName = \cf5 ""NOTLAR.TXT""\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("  FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output, \cf4 OpenAccess\cf3 .Write)\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   \cf1 If\cf3  DataGridView1(1, R).Value <> \cf5 """"\cf3  \cf1 Then\cf3  _\par")
        sb.AppendLine("   PrintLine(1, DataGridView1(0, R).Value & Chr(9) & DataGridView1(1, R).Value & Chr(9) & _\par")
        sb.AppendLine("   DataGridView1(2, R).Value & Chr(9) & DataGridView1(3, R).Value & Chr(9) & DataGridView1(4, R).Value)\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  FileClose()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        sb.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        sb.AppendLine("  OpenFileDialog1.FileName = \cf5 ""NOTLAR.TXT""\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("  DataGridView1.Rows.Clear()\par")
        sb.AppendLine("  FileOpen(1, OpenFileDialog1.FileName, \cf4 OpenMode\cf3 .Input)\par")
        sb.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par")
        sb.AppendLine("   DataGridView1.Rows.Add(Split(LineInput(1), Chr(9)))\par")
        sb.AppendLine("  \cf1 Loop\cf3\par")
        sb.AppendLine("  FileClose()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        sb.AppendLine("  DataGridView1.Rows.Clear()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button5.Click\par")
        sb.AppendLine("  Randomize()\par")
        ' Braces are escaped as \{ and \} because bare braces would open or close RTF groups and
        ' break the nesting.
        sb.AppendLine("  \cf1 Dim\cf3  NOTLAR() \cf1 As\cf3  \cf1 String\cf3  = \{\cf5 ""AA""\cf3 , \cf5 ""AB""\cf3 , \cf5 ""BA""\cf3 , \cf5 ""BB""\cf3 , \cf5 ""BC""\cf3 , \cf5 ""CB""\cf3 , \cf5 ""CC""\cf3 , \cf5 ""DC""\cf3 , \cf5 ""DD""\cf3 , \cf5 ""FF""\cf3\}\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   DataGridView1(4, R).Value = NOTLAR(\cf1 CInt\cf3 (Rnd() * UBound(NOTLAR)))\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Function\cf3  GRID_TO_KONTUR(DG \cf1 As\cf3  \cf4 DataGridView\cf3 , \cf1 Optional\cf3  C1 \cf1 As\cf3  \cf1 Integer\cf3  = 0)\par")
        sb.AppendLine("  \cf1 Dim\cf3  KONTUR \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        sb.AppendLine("  KONTUR.Add(\cf1 New\cf3  \cf4 Collection\cf3 )\par")
        sb.AppendLine("  \cf1 Dim\cf3  R1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        sb.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DG.ColumnCount - 1 : R1.Add(DG(C, 0).Value) : \cf1 Next\cf3\par")
        sb.AppendLine("  KONTUR(KONTUR.Count).Add(R1.ToArray)\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DG.Rows.Count - 1\par")
        sb.AppendLine("   R1 = \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        sb.AppendLine("   \cf1 For\cf3  C = 0 \cf1 To\cf3  DG.ColumnCount - 1 : R1.Add(DG(C, R).Value) : \cf1 Next\cf3\par")
        sb.AppendLine("   \cf1 If\cf3  R1(C1) <> KONTUR(KONTUR.Count)(1)(C1) \cf1 Then\cf3  KONTUR.Add(\cf1 New\cf3  \cf4 Collection\cf3 )\par")
        sb.AppendLine("   KONTUR(KONTUR.Count).Add(R1.ToArray)\par")
        sb.AppendLine("  \cf1 Next\cf3  R\par")
        sb.AppendLine("  \cf1 Return\cf3  KONTUR\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Function\cf3\par")

        sb.AppendLine(" \cf1 Sub\cf3  DGV1_SETUP()\par")
        sb.AppendLine("  \cf1 Dim\cf3  DGV \cf1 As\cf3  \cf4 DataGridView\cf3  = DataGridView1\par")
        sb.AppendLine("  DGV.Columns.Clear()\par")
        sb.AppendLine("  DGV.Columns.Add(\cf5 ""D\f2\'d6\f0 NEM""\cf3 , \cf5 ""D\f2\'d6\f0 NEM""\cf3 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf5 ""DERSKODU""\cf3 , \cf5 ""DERSKODU""\cf3 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf5 ""DERSADI""\cf3 , \cf5 ""DERSADI""\cf3 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf5 ""KREDI""\cf3 , \cf5 ""KREDI""\cf3 )\par")
        sb.AppendLine("  DGV.Columns.Add(\cf5 ""NOTU""\cf3 , \cf5 ""NOTU""\cf3 )\par")
        sb.AppendLine("  DGV.RowTemplate.MinimumHeight = 32\par")
        sb.AppendLine("  \cf6 'DGV.Width = Me.Width - DGV.Left - 50\cf3\par")
        sb.AppendLine("  DGV.Height = \cf1 Me\cf3 .Height - DGV.Top - 50\par")
        sb.AppendLine("  DGV.AutoSizeColumnsMode = \cf4 DataGridViewAutoSizeColumnsMode\cf3 .Fill\par")
        sb.AppendLine("  DGV.AllowUserToAddRows = \cf1 False\cf3\par")
        sb.AppendLine("  DGV.Columns(0).Width = 100\par")
        sb.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        sb.AppendLine("  DGV.Columns(3).DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .BottomLeft\par")
        sb.AppendLine("  DGV.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        sb.AppendLine("  \cf6 REM SATIR NUMARALARINI G\f2\'dc\f0 NCELLEME\cf3\par")
        sb.AppendLine("  DGV.TopLeftHeaderCell.Value = \cf5 ""SIRA""\cf3\par")
        sb.AppendLine("  DGV.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DGV.Rows.Count - 1\par")
        sb.AppendLine("   DGV.Rows(R).HeaderCell.Value = (R + 1).ToString\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  DGV.RowHeadersWidth = 90\par")
        sb.AppendLine("  \cf1 If\cf3  DGV.Rows.Count > 0 \cf1 Then\cf3\par")
        sb.AppendLine("   DGV.FirstDisplayedScrollingRowIndex = DGV.Rows.Count - 1\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("  DGV.RowHeadersVisible = \cf1 False\cf3\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        sb.AppendLine("  \cf1 Me\cf3 .WindowState = \cf4 FormWindowState\cf3 .Maximized\par")
        sb.AppendLine("  BUTON_LABEL_MET\f1\u304?\f0 NLER\f1\u304?\f0 ()\par")
        sb.AppendLine("  DGV1_SETUP()\par")
        sb.AppendLine("  \cf1 Dim\cf3  A1 \cf1 As\cf3  \cf1 New\cf3  \cf4 ArrayList\cf3\par")
        sb.AppendLine("  A1.Add(\cf5 ""T\f2\'dc\f0 M\f2\'dc\f0 ""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""0""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""1""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""2""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""3""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""4""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""5""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""6""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""7""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""8""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""9""\cf3 )\par")
        sb.AppendLine("  A1.Add(\cf5 ""10""\cf3 )\par")
        sb.AppendLine("  ComboBox1.DataSource = A1.ToArray\par")
        sb.AppendLine("  \cf1 If\cf3  ComboBox1.Items.Count > 0 \cf1 Then\cf3  ComboBox1.SelectedIndex = 0\par")
        sb.AppendLine("  DataGridView1.Height = \cf1 Me\cf3 .Height - DataGridView1.Top - 50\par")
        sb.AppendLine("  DATAGRID2_HARF_KATSAYI()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Sub\cf3  DATAGRID2_HARF_KATSAYI()\par")
        sb.AppendLine("  \cf1 Dim\cf3  P1 \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        sb.AppendLine("  P1.Add(\{\cf5 ""AA""\cf3 , \cf5 ""AB""\cf3 , \cf5 ""BA""\cf3 , \cf5 ""BB""\cf3 , \cf5 ""BC""\cf3 , \cf5 ""CB""\cf3 , \cf5 ""CC""\cf3 , \cf5 ""DC""\cf3 , \cf5 ""OD""\cf3 , \cf5 ""FF""\cf3 , \cf5 ""YT""\cf3\})\par")
        sb.AppendLine("  P1.Add(\{\cf5 ""4""\cf3 , \cf5 ""3 7""\cf3 , \cf5 ""3,3""\cf3 , \cf5 ""3""\cf3 , \cf5 ""2,7""\cf3 , \cf5 ""2,3""\cf3 , \cf5 ""2""\cf3 , \cf5 ""1,5""\cf3 , \cf5 ""1""\cf3 , \cf5 ""0""\cf3 , \cf5 ""0""\cf3\})\par")
        sb.AppendLine("  \cf1 Dim\cf3  SUTUN \cf1 As\cf3  \cf4 ArrayList\cf3  : SUTUN = \cf1 New\cf3  \cf4 ArrayList\cf3  : SUTUN.AddRange(P1(1))\par")
        sb.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  SUTUN.Count - 1\par")
        sb.AppendLine("   DataGridView2.Columns.Add(SUTUN(C), SUTUN(C))\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  DataGridView2.ColumnHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .BottomCenter\par")
        sb.AppendLine("  DataGridView2.DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        sb.AppendLine("  \cf6 'DataGridView2.Columns(0).DefaultCellStyle.Format = ""N2""\cf3\par")
        sb.AppendLine("  \cf1 Dim\cf3  SATIR \cf1 As\cf3  \cf4 ArrayList\cf3\par")
        sb.AppendLine("  DataGridView2.Rows.Clear()\par")
        sb.AppendLine("  \cf1 For\cf3  R = 2 \cf1 To\cf3  P1.Count\par")
        sb.AppendLine("   SATIR = \cf1 New\cf3  \cf4 ArrayList\cf3  : SATIR.AddRange(P1(R))\par")
        sb.AppendLine("   DataGridView2.Rows.Add(SATIR.ToArray)\par")
        sb.AppendLine("  \cf1 Next\cf3  R\par")
        sb.AppendLine("  \cf1 For\cf3  r = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 2\par")
        sb.AppendLine("   DataGridView2.Rows(r).HeaderCell.Value = (r + 1).ToString\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  DataGridView2.DefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleCenter\par")
        sb.AppendLine("  DataGridView2.ClipboardCopyMode = \cf4 DataGridViewClipboardCopyMode\cf3 .EnableAlwaysIncludeHeaderText\par")
        sb.AppendLine("  DataGridView2.RowHeadersDefaultCellStyle.Alignment = \cf4 DataGridViewContentAlignment\cf3 .MiddleRight\par")
        sb.AppendLine("  DataGridView2.RowHeadersVisible = \cf1 False\cf3\par")
        sb.AppendLine("  DataGridView2.AllowUserToAddRows = \cf1 False\cf3\par")
        sb.AppendLine("  DataGridView2.AutoResizeColumns() : DataGridView2.AutoResizeRows()\par")
        sb.AppendLine("  DataGridView2.AutoResizeRowHeadersWidth(\cf4 DataGridViewRowHeadersWidthSizeMode\cf3 .AutoSizeToAllHeaders)\par")
        sb.AppendLine("  \cf6 'DataGridView2.Height = Me.Height - DataGridView2.Top - 50\cf3\par")
        sb.AppendLine("  \cf6 'DataGridView2.Width = Me.Width - DataGridView2.Left - 50\cf3\par")
        sb.AppendLine("  DataGridView2.CurrentCell = DataGridView2(0, DataGridView2.Rows.Count - 1)\par")
        sb.AppendLine("  DataGridView2.ClearSelection()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button6_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button6.Click\par")
        sb.AppendLine("  \cf1 Dim\cf3  KREDI, KREDI_TOPLAM, KREDIXHARFKATSAYI_TOPLAM, ORTALAMA \cf1 As\cf3  \cf1 Single\cf3 , HARFNOTU \cf1 As\cf3  \cf1 String\cf3\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   \cf1 If\cf3  DataGridView1(0, R).Value = ComboBox1.Text \cf1 Or\cf3  ComboBox1.Text = \cf5 ""T\f2\'dc\f0 M\f2\'dc\f0 ""\cf3  \cf1 Then\cf3\par")
        sb.AppendLine("    KREDI = DataGridView1(3, R).Value\par")
        sb.AppendLine("    HARFNOTU = DataGridView1(4, R).Value\par")
        sb.AppendLine("    KREDI_TOPLAM += KREDI\par")
        sb.AppendLine("    KREDIXHARFKATSAYI_TOPLAM += KREDI * HARFKATSAYISI(HARFNOTU)\par")
        sb.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  TextBox1.Text = KREDI_TOPLAM\par")
        sb.AppendLine("  TextBox2.Text = KREDIXHARFKATSAYI_TOPLAM\par")
        sb.AppendLine("  ORTALAMA = KREDIXHARFKATSAYI_TOPLAM / KREDI_TOPLAM\par")
        sb.AppendLine("  TextBox3.Text = \cf4 Math\cf3 .Round(ORTALAMA, 4)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button9_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 )\par")
        sb.AppendLine("  \cf1 Me\cf3 .Close()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Y\f2\'d6\f0 NETMEL\f1\u304?\f0 KLERToolStripMenuItem_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Y\f2\'d6\f0 NETMEL\f1\u304?\f0 KLERToolStripMenuItem.Click\par")
        ' Four quotes in a row inside the VB literal give two quote characters in the listed text.
        sb.AppendLine("  Shell(\cf5 ""explorer """"https://kms.kaysis.gov.tr/Home/Goster/41946""""""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView2_LostFocus(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  DataGridView2.LostFocus\par")
        sb.AppendLine("  DataGridView2.ClearSelection()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")

        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView1_MouseDown(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView1.MouseDown\par")
        sb.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        sb.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""AKT\f1\u304?\f0 F SATIRI S\f1\u304?\f0 L""\cf3 )\par")
        sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  AKT\f1\u304?\f0 F_SATIRI_S\f1\u304?\f0 L\par")
        sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""AKT\f1\u304?\f0 F SATIRIN \f2\'d6\f0 N\f2\'dc\f0 NE SATIR EKLE""\cf3 )\par")
        sb.AppendLine("   \cf1 AddHandler\cf3  ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, \cf1 AddressOf\cf3  AKT\f1\u304?\f0 F_SATIRIN_\f2\'d6\f0 N\f2\'dc\f0 NE_SATIR_EKLE\par")
        sb.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine(" \cf1 Sub\cf3  AKT\f1\u304?\f0 F_SATIRI_S\f1\u304?\f0 L()\par")
        sb.AppendLine("  DataGridView1.Rows.Remove(DataGridView1.CurrentRow)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine(" \cf1 Sub\cf3  AKT\f1\u304?\f0 F_SATIRIN_\f2\'d6\f0 N\f2\'dc\f0 NE_SATIR_EKLE()\par")
        sb.AppendLine("  DataGridView1.Rows.Insert(DataGridView1.CurrentRow.Index, 1)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")

        ' \pard resets the paragraph formatting, and \highlight0 and \cf0 clear the background and
        ' text colours.
        sb.AppendLine("\pard\cf1 End\cf3  \cf1 Class\cf0\highlight0\f3\fs29\par")


        ' Closes the group opened on the first appended line. Without it the markup is unbalanced.
        sb.AppendLine("}")
        sb.AppendLine("")

        ' Setting Rtf parses the markup, and the RichTextBox raises ArgumentException if it is not
        ' valid RTF.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString
        ' ZoomFactor enlarges the displayed listing to 1.7 times its normal size.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.7
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' Passes this form's Name to the FORM_CALL member of the other form.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' KOD_GÖSTER_RTF is used through its VB default instance, so each call reuses and shows
        ' the same form, modelessly.
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
