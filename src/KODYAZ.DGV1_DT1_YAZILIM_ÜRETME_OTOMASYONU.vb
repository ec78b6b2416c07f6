' Turns tab-separated text from RTB01_KAYNAK, or from a chosen file, into Visual Basic source that
' fills a DataGridView or DataTable, and also emits fixed open and save routines for such a grid.
' Each generator collects the emitted lines in an ArrayList or StringBuilder, then writes the
' result to RTB02_KOD and the clipboard, replacing what was there. The generators that read input
' split cells on tabs and double quote characters so the values survive inside string literals.
' The Button22 mouse handler rebuilds ContextMenuStrip1 on each press and wires its items to the
' DT1 generators. Nothing is kept between calls except the two text boxes and the clipboard.
Imports System.IO
Imports System.Text

Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emits a DataGridView1_ADD sub with one Rows.Add call per source line, for a grid whose
    ''' columns already exist. For example, the line a&lt;TAB&gt;b"c becomes DataGridView1.Rows.Add
    ''' ("a","b""c").
    ''' </summary>
    Private Sub DGV1_01_SATIRLAR_EKLE()
        Dim KOD1 As New ArrayList
        KOD1.Add("SUB DataGridView1_ADD()")
        KOD1.Add("DataGridView1.Rows.Clear()")
        Dim X
        For S = 0 To RTB01_KAYNAK.Lines.Length - 1
            X = Trim(RTB01_KAYNAK.Lines(S))
            ' Quotes must be doubled before tabs are replaced, because the tab replacement itself
            ' inserts quote characters that must stay unescaped.
            X = Replace(X, """", """""")
            X = Replace(X, Chr(9), """,""")
            KOD1.Add("DataGridView1.Rows.Add (""" & X & """)")
        Next
        KOD1.Add("For r = 0 To DataGridView1.Rows.Count - 1 ")
        KOD1.Add("DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString")
        KOD1.Add("Next")
        KOD1.Add("DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()")
        KOD1.Add("DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.rows.count-1)")
        KOD1.Add("END SUB")
        RTB02_KOD.Text = Join(KOD1.ToArray, vbNewLine) & vbNewLine
        ' Overwrites the clipboard's previous contents; each generator here ends the same way,
        ' right after filling RTB02_KOD.
        Clipboard.SetText(Join(KOD1.ToArray, vbNewLine) & vbNewLine)
    End Sub

    ''' <summary>
    ''' Emits code that stores each source line as a string array in a Collection, then uses the
    ''' first entry as column headers and the rest as rows, so the generated sub builds the columns
    ''' as well as the rows.
    ''' </summary>
    Private Sub DGV1_02_TABLO_COL_YÜKLE()
        Dim KOD4 As New ArrayList
        KOD4.Add("SUB DataGridView1_ADD()")
        KOD4.Add("DIM P1 AS NEW COLLECTION")
        Dim X
        For S = 0 To RTB01_KAYNAK.Lines.Length - 1
            X = Trim(RTB01_KAYNAK.Lines(S))

            ' Each pass turns a run of n spaces into ceil(n/2), so ten passes bring any run of up
            ' to 1024 spaces down to one; a run of 5 goes 5, 3, 2, 1.
            For k = 1 To 10
                X = Replace(X, "  ", " ")
            Next

            X = Replace(X, """", """""")
            X = Replace(X, Chr(9), """,""")
            ' Emits an array literal, e.g. P1.ADD ({"a","b"}), so each Collection entry keeps its
            ' cells separate.
            KOD4.Add("P1.ADD ({""" & X & """})")
        Next
        ' Adding vbNewLine as an item and then joining with vbNewLine leaves blank lines between
        ' sections of the emitted code.
        KOD4.Add(vbNewLine)
        KOD4.Add("DataGridView1.Columns.Clear")
        ' VB Collection indexes start at 1, so P1(1) is the header line and the emitted row loop
        ' starts at 2.
        KOD4.Add("Dim SUTUN As ArrayList : SUTUN = New ArrayList : SUTUN.AddRange(P1(1))")
        KOD4.Add("For C = 0 To SUTUN.Count - 1")
        KOD4.Add("DataGridView1.Columns.Add(SUTUN(C), SUTUN(C))")
        KOD4.Add("Next")
        KOD4.Add("DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter")
        KOD4.Add("'DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight")
        KOD4.Add("'DataGridView1.Columns(0).DefaultCellStyle.Format = ""N2""")
        KOD4.Add(vbNewLine)

        KOD4.Add("Dim SATIR As ArrayList")
        KOD4.Add("DataGridView1.Rows.Clear()")
        KOD4.Add("For R = 2 To P1.Count")
        KOD4.Add("SATIR = New ArrayList : SATIR.AddRange(P1(R))")
        KOD4.Add("DataGridView1.Rows.Add(SATIR.ToArray)")
        KOD4.Add("Next R")
        KOD4.Add(vbNewLine)

        ' The emitted loop stops at Count - 2 because AllowUserToAddRows is still True at that
        ' point, so the last row is the empty new-row placeholder and gets no number.
        KOD4.Add("For r = 0 To DataGridView1.Rows.Count - 2 ")
        KOD4.Add("DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString")
        KOD4.Add("Next")
        KOD4.Add("DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft")
        KOD4.Add("DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")
        KOD4.Add("DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight")
        KOD4.Add(vbNewLine)

        KOD4.Add("DataGridView1.AllowUserToAddRows = False")
        KOD4.Add("DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()")
        KOD4.Add("DataGridView1.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)")
        KOD4.Add("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        KOD4.Add("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        KOD4.Add("DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.rows.count-1)")
        KOD4.Add("END SUB")
        RTB02_KOD.Text = Join(KOD4.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(KOD4.ToArray, vbNewLine) & vbNewLine)
    End Sub

    Private Sub DGV1_03_DOSYA_SEÇEREK_AÇMA()
        Dim KOD6A As New ArrayList
        KOD6A.Add("SUB DataGridView1_OPEN")

        KOD6A.Add("OpenFileDialog1.InitialDirectory = Application.StartupPath")
        KOD6A.Add("OpenFileDialog1.Filter = ""txt|*.txt|*.*|*.*""")
        KOD6A.Add("OpenFileDialog1.FileName = ""dosya.txt""")
        KOD6A.Add("If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        KOD6A.Add("")

        KOD6A.Add("Dim P1 As New Collection")
        KOD6A.Add("For Each line As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.UTF8)")
        KOD6A.Add("P1.Add(Split(line, Chr(9)))")
        KOD6A.Add("Next")
        KOD6A.Add("")

        KOD6A.Add("DataGridView1.Columns.Clear()")
        KOD6A.Add("Dim SUTUN As ArrayList : SUTUN = New ArrayList : SUTUN.AddRange(P1(1))")
        KOD6A.Add("For C = 0 To SUTUN.Count - 1")
        KOD6A.Add("DataGridView1.Columns.Add(SUTUN(C), SUTUN(C))")
        KOD6A.Add("Next")
        KOD6A.Add("")

        KOD6A.Add("DataGridView1.Rows.Clear")
        KOD6A.Add("Dim SATIR As ArrayList")
        KOD6A.Add("For R = 2 To P1.Count")
        KOD6A.Add("SATIR = New ArrayList : SATIR.AddRange(P1(R))")
        KOD6A.Add("DataGridView1.Rows.Add(SATIR.ToArray)")
        KOD6A.Add("Next R")
        KOD6A.Add("")

        ' This For Each visits every row, including the new-row placeholder, since
        ' AllowUserToAddRows is turned off only further down.
        KOD6A.Add("For Each R As DataGridViewRow In DataGridView1.Rows")
        KOD6A.Add("DataGridView1.Rows(R.Index).HeaderCell.Value = (R.Index + 1).ToString")
        KOD6A.Add("Next")
        KOD6A.Add("DataGridView1.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)")
        KOD6A.Add("")


        KOD6A.Add("DataGridView1.AllowUserToAddRows = False")
        KOD6A.Add("DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()")
        KOD6A.Add("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        KOD6A.Add("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        KOD6A.Add("DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.rows.count - 1)")
        KOD6A.Add("")
        KOD6A.Add("END SUB")
        RTB02_KOD.Text = Join(KOD6A.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(KOD6A.ToArray, vbNewLine) & vbNewLine)
    End Sub

    ''' <summary>
    ''' Emits the counterpart of the open routine: one tab-joined line of column HeaderText values,
    ''' then one tab-joined line per data row, written as UTF-8. The result has the layout the
    ''' generated open sub reads back.
    ''' </summary>
    Private Sub DGV1_03_DOSYA_SEÇEREK_KAYDETME()
        Dim KOD = New ArrayList
        KOD.Add("SUB DataGridView1_SAVE")
        KOD.Add("On Error GoTo HATA")

        KOD.Add("SaveFileDialog1.InitialDirectory = Application.StartupPath")
        KOD.Add("SaveFileDialog1.Filter = ""txt|*.txt|*.*|*.*""")
        KOD.Add("SaveFileDialog1.FileName = ""dosya.txt""")
        KOD.Add("If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        KOD.Add("")

        KOD.Add("Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)")
        KOD.Add("")

        KOD.Add("Dim SUTUN As ArrayList : SUTUN = New ArrayList")
        KOD.Add("For C = 0 To DataGridView1.ColumnCount - 1 : SUTUN.Add(DataGridView1.Columns(C).HeaderText) : Next")
        KOD.Add("writer.WriteLine(Join(SUTUN.ToArray, Chr(9)))")
        KOD.Add("")

        KOD.Add("Dim SATIR As ArrayList")
        KOD.Add("For Each R As DataGridViewRow In DataGridView1.Rows")
        ' Skipping the placeholder row keeps an empty trailing line out of the file.
        KOD.Add("If R.IsNewRow Then Continue For")
        KOD.Add("SATIR = New ArrayList : For Each S As DataGridViewCell In R.Cells : SATIR.Add(S.Value) : Next")
        KOD.Add("writer.WriteLine(Join(SATIR.ToArray, Chr(9)))")
        KOD.Add("Next")
        KOD.Add("writer.Close()")
        KOD.Add("")
        KOD.Add("Exit Sub")
        ' Any error raised after On Error lands here: the writer is closed if it was created, and
        ' the error text is shown.
        KOD.Add("HATA:")
        KOD.Add("If writer IsNot Nothing Then writer.Close()")
        KOD.Add("MsgBox(Err.Description)")

        KOD.Add("END SUB")
        RTB02_KOD.Text = Join(KOD.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(KOD.ToArray, vbNewLine))
    End Sub

    ''' <summary>
    ''' Produces the same output as DGV1_01, but the lines come from a text file chosen in a dialog,
    ''' read with the legacy FileOpen and LineInput functions on file number 1.
    ''' </summary>
    Private Sub DGV1_05()
        'DATAGRİDVİEW
        Dim P1 As Collection
        OpenFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "SIRALA.TXT"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        P1 = New Collection
        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
        Do Until EOF(1)
            P1.Add(LineInput(1))
        Loop
        ' FileClose with no argument closes every file opened with FileOpen, not just number 1.
        FileClose()
        Dim KOD As New ArrayList
        KOD.Add("SUB DATAGRID1_ADD()")
        KOD.Add("DataGridView1.Rows.Clear()")
        Dim X
        ' P1 is a 1-based Collection, so the loop runs from 1 to Count.
        For I = 1 To P1.Count
            X = Trim(P1(I))
            X = Replace(X, """", """""")
            X = Replace(X, Chr(9), """,""")
            KOD.Add("DataGridView1.Rows.Add (""" & X & """)")
        Next
        ' The emitted numbering stops one row short of the end, which leaves the new-row
        ' placeholder unnumbered.
        KOD.Add("For r = 0 To DataGridView1.Rows.Count - 2 ")
        KOD.Add("DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString")
        KOD.Add("Next")
        KOD.Add("DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()")
        KOD.Add("END SUB")
        RTB02_KOD.Text = Join(KOD.ToArray, vbNewLine) & vbNewLine
        Clipboard.SetText(Join(KOD.ToArray, vbNewLine))
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
    End Sub

    ''' <summary>
    ''' Rebuilds the menu on every left or right press; clearing it first keeps items and their
    ''' Click handlers from piling up across presses. VB's relaxed delegate conversion lets each
    ''' item's Click be wired to a parameterless Sub of the same name.
    ''' </summary>
    Private Sub Button22_MouseDown(sender As Object, e As MouseEventArgs) Handles Button22.MouseDown
        If e.Button = MouseButtons.Right Or e.Button = MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("DT1_YÜKLE")
            ' The item just added is the last one, so Count - 1 reaches it for AddHandler.
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DT1_YÜKLE

            ContextMenuStrip1.Items.Add("DT1_01")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DT1_01

            ContextMenuStrip1.Items.Add("DT1_02")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DT1_02

            ContextMenuStrip1.Items.Add("DT1_03")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DT1_03

            ContextMenuStrip1.Items.Add("DT1_04")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DT1_04

            ContextMenuStrip1.Items.Add("DT1_05")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DT1_05

            ContextMenuStrip1.Items.Add("DT1_YAZILIM_ÜRETME_OTOMASYONU")
            AddHandler ContextMenuStrip1.Items.Item(ContextMenuStrip1.Items.Count - 1).Click, AddressOf DT1_YAZILIM_ÜRETME_OTOMASYONU

            ' Opens the menu at the cursor's screen position.
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub

    Public Sub DT1_YAZILIM_ÜRETME_OTOMASYONU()
        ' An empty source box has no header line to build the table from: nothing is built.
        If RTB01_KAYNAK.Lines.Length = 0 Then Exit Sub
        Dim Row1 As New ArrayList
        Dim Line1 As New ArrayList
        Dim KOD As New StringBuilder

        For Each Row As String In RTB01_KAYNAK.Lines
            ' Turning = into a tab lets name=formula lines and name<TAB>formula lines split the
            ' same way.
            Row = Replace(Row, "=", Chr(9))

            Line1 = New ArrayList(Split(Row, Chr(9)))
            For C = 0 To Line1.Count - 1
                Line1(C) = Trim(Line1(C))
            Next
            ' The first two lines are always kept, even when blank; later lines need at least a
            ' name and a formula, so blank or single-cell lines are dropped. Row1 therefore holds
            ' the header at index 0, the input line at 1, and formulas from 2 on.
            If Row1.Count >= 2 AndAlso Line1.Count < 2 Then Continue For
            Row1.Add(Line1)
        Next

        KOD.AppendLine("Sub DT1_SETUP()")
        KOD.AppendLine("Me.Text = ""OTOMATİK HESAPLAMA""")
        KOD.AppendLine("Me.AutoScaleMode = AutoScaleMode.None")
        KOD.AppendLine("Me.Font = New Font(""ARIAL"", 14)")
        KOD.AppendLine("Me.WindowState = FormWindowState.Maximized")

        ' The inputs are read again from the raw, untrimmed second source line, split first on
        ' tabs and then on =, so A=5<TAB>B=2 gives the entries {A,5} and {B,2}.
        Dim Títle1 = New ArrayList(Split(RTB01_KAYNAK.Lines(1), Chr(9)))
        For T = 0 To Títle1.Count - 1
            Títle1(T) = New ArrayList(Split(Títle1(T), "="))
        Next

        ' Only the names before = are declared; with the example this emits DIM A, B AS Double.
        KOD.Append("DIM ")
        For T = 0 To Títle1.Count - 1
            If T = Títle1.Count - 1 Then
                KOD.Append(Títle1(T)(0))
            Else
                KOD.Append(Títle1(T)(0) & ", ")
            End If
        Next
        KOD.AppendLine(" AS Double")

        ' Rejoining each entry with = emits the assignments A=5 and B=2.
        For Each Add As ArrayList In Títle1
            KOD.AppendLine(Join(Add.ToArray, "="))
        Next

        KOD.Append("DIM ")
        ' The loops start at 2 to skip the header and input rows, which are handled separately.
        For T = 2 To Row1.Count - 1
            If T = Row1.Count - 1 Then
                KOD.Append(Row1(T)(0))
            Else
                KOD.Append(Row1(T)(0) & ", ")
            End If
        Next
        KOD.AppendLine(" AS Double")

        For T = 2 To Row1.Count - 1
            Line1 = Row1(T)
            ' These assignment lines must be emitted before the loop below, because that loop
            ' rewrites the same ArrayLists in place.
            KOD.AppendLine(Join(Line1.ToArray, "="))
        Next

        KOD.AppendLine("Dim Dtbl As New DataTable")

        For Each Column As String In Row1(0)
            ' Column names come from the first source line, with quotes doubled so each one stays
            ' a valid literal.
            KOD.AppendLine("Dtbl.Columns.Add(""" & Replace(Column, """", """""") & """, GetType(String))")
        Next

        For Row = 2 To Row1.Count - 1
            Line1 = Row1(Row)

            ' Appending the formula and then the name, and only afterwards quoting the first two
            ' cells, turns {TOPLAM, A+B} into Dtbl.Rows.Add("TOPLAM","A+B",A+B,TOPLAM). That row
            ' holds the name and formula as text, then the computed formula and the variable's
            ' value, so the header line needs one column per value: four in this example.
            Line1.Add(Line1(1))
            Line1.Add(Line1(0))

            Line1(0) = """" & Line1(0) & """"
            Line1(1) = """" & Line1(1) & """"

            KOD.AppendLine("Dtbl.Rows.Add(" & Join(Line1.ToArray, ",") & ")")
        Next

        KOD.AppendLine("DataGridView1.RowTemplate.MinimumHeight = 32")
        KOD.AppendLine("DataGridView1.DataSource = Dtbl")
        KOD.AppendLine("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        KOD.AppendLine("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        KOD.AppendLine("DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        KOD.AppendLine("DataGridView1.AllowUserToAddRows = False")
        KOD.AppendLine("rem DataGridView1.Columns(0).Width = 100")
        KOD.AppendLine("DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")
        KOD.AppendLine("REM SATIR NUMARALARINI GÜNCELLEME")
        KOD.AppendLine("For c = 0 To DataGridView1.Columns.Count - 1")
        KOD.AppendLine("DataGridView1.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft")
        KOD.AppendLine("Next")

        KOD.AppendLine("DataGridView1.TopLeftHeaderCell.Value = ""SIRA""")
        KOD.AppendLine("DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight")
        KOD.AppendLine("DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter")
        ' AllowUserToAddRows is already off in the emitted code, so Count - 1 numbers every row.
        KOD.AppendLine("For R = 0 To DataGridView1.Rows.Count - 1")
        KOD.AppendLine("DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString")
        KOD.AppendLine("Next")
        KOD.AppendLine("DataGridView1.RowHeadersWidth = 90")


        ' The Count > 0 guard keeps an empty table from setting a scroll index of -1.
        KOD.AppendLine("If DataGridView1.Rows.Count > 0 Then")
        KOD.AppendLine("DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1")
        KOD.AppendLine("End If")

        KOD.AppendLine("End Sub")


        RTB02_KOD.Text = KOD.ToString
        Clipboard.SetText(KOD.ToString)

    End Sub

    ''' <summary>
    ''' Generates a DT1_SETUP sub that loads the source text into a DataTable of strings: the first
    ''' line gives the column names and each later line one row, with cells split on tabs.
    ''' </summary>
    Public Sub DT1_YÜKLE()
        ' An empty source box has no header line to build the table from: nothing is built.
        If RTB01_KAYNAK.Lines.Length = 0 Then Exit Sub
        Dim Row1 As New ArrayList
        Dim KOD1 As New StringBuilder

        For R = 0 To RTB01_KAYNAK.Lines.Count - 1
            ' Every line except the last is kept even when blank. The last line is kept only if
            ' Trim leaves text, so a trailing line break adds no empty row.
            If R <> RTB01_KAYNAK.Lines.Count - 1 Then
                ' Quotes are doubled here, so both the column names and the cells are ready to sit
                ' inside string literals.
                Dim Line1 = Replace(RTB01_KAYNAK.Lines(R), """", """""")
                Row1.Add(New ArrayList(Split(Line1, Chr(9))))
            ElseIf R = RTB01_KAYNAK.Lines.Count - 1 Then
                If Trim(RTB01_KAYNAK.Lines(R)) <> "" Then
                    Dim Line1 = Replace(RTB01_KAYNAK.Lines(R), """", """""")
                    Row1.Add(New ArrayList(Split(Line1, Chr(9))))
                End If
            End If
        Next

        KOD1.AppendLine("Sub DT1_SETUP()")
        KOD1.AppendLine("Dim Dt1 As New DataTable")

        For Each Column As String In Row1(0)
            KOD1.AppendLine("Dt1.Columns.Add(""" & Column & """, GetType(String))")
        Next

        For Each Line1 As ArrayList In Row1
            ' ArrayList.IndexOf falls back to reference equality for ArrayList items, and each
            ' line got its own ArrayList, so only the header list sits at index 0 and is skipped.
            ' For example, a<TAB>b becomes Dt1.Rows.Add("a","b").
            If Row1.IndexOf(Line1) <> 0 Then
                KOD1.AppendLine("Dt1.Rows.Add(""" & Join(Line1.ToArray, """,""") & """)")
            End If
        Next

        KOD1.AppendLine("DataGridView1.RowTemplate.MinimumHeight = 32")
        KOD1.AppendLine("DataGridView1.DataSource = Dt1")
        KOD1.AppendLine("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        KOD1.AppendLine("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        KOD1.AppendLine("DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill")
        KOD1.AppendLine("DataGridView1.AllowUserToAddRows = False")
        KOD1.AppendLine("rem DataGridView1.Columns(0).Width = 100")
        KOD1.AppendLine("DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText")
        KOD1.AppendLine("REM SATIR NUMARALARINI GÜNCELLEME")
        KOD1.AppendLine("For c = 0 To DataGridView1.Columns.Count - 1")
        KOD1.AppendLine("DataGridView1.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter")
        KOD1.AppendLine("Next")

        KOD1.AppendLine("DataGridView1.TopLeftHeaderCell.Value = ""SIRA""")
        KOD1.AppendLine("DataGridView1.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight")
        KOD1.AppendLine("DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter")
        KOD1.AppendLine("For R = 0 To DataGridView1.Rows.Count - 1")
        KOD1.AppendLine("DataGridView1.Rows(R).HeaderCell.Value = (R + 1).ToString")
        KOD1.AppendLine("Next")
        KOD1.AppendLine("DataGridView1.RowHeadersWidth = 90")


        KOD1.AppendLine("If DataGridView1.Rows.Count > 0 Then")
        KOD1.AppendLine("DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1")
        KOD1.AppendLine("End If")

        KOD1.AppendLine("End Sub")


        RTB02_KOD.Text = KOD1.ToString
        Clipboard.SetText(KOD1.ToString)

    End Sub

End Class
