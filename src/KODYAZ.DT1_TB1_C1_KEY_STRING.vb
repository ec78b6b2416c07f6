' Turns the lines typed into RTB01_KAYNAK into Visual Basic source text, shows it in RTB02_KOD and
' copies it to the clipboard, so the data can be pasted into another program as literals. Each
' generator walks the source lines and doubles every double quote so the line fits inside a string
' literal. For tabular output it also turns each tab into "," so that a tab-separated line becomes
' an array literal. The DT1 generators emit routines that load a DataTable into DataGridView1,
' from literals or from a tab-separated UTF-8 file, and one routine that writes the grid back out;
' the TB1 and C1 generators emit TextBox, ArrayList and Collection fillers. Button29 and Button1
' rebuild the shared ContextMenuStrip1 on each mouse press so its entries call the matching
' generator.
Imports System.IO
Imports System.Text
' https://analysistabs.com/vb-net/datagridview-multiple-filter/
Partial Public Class KODYAZ
    Inherits System.Windows.Forms.Form

#Region "DATATABLE -2"
    ''' <summary>
    ''' Emits a sub with one string column named Column1, in which each source line becomes one row
    ''' after trimming and space collapsing, so a header line in the source ends up as an ordinary
    ''' row.
    ''' </summary>
    Private Sub DT1_01()
        'FORMdaki RTB01_KAYNAK` dan Dt1 olusturur
        'DT_01 Basliklar haric (EGER BASLIK saytiri yoksa KULLAN)
        'KULLANIcI Notlari:DataGrid1.DataSource = Dt1, ıcerıgı dt1 Satırları eklenir
        'Kodun Sonunda Datasource = Dt1 var 
        Dim SB As New ArrayList
        SB.Add("SUB DataTable_ADD")
        SB.Add("DIM P1 AS NEW COLLECTION")
        Dim SATIR
        ' Every line is kept, blank ones included, so an empty source line yields an empty-string
        ' row in the generated table.
        For I = 0 To RTB01_KAYNAK.Lines.Length - 1
            SATIR = Trim(RTB01_KAYNAK.Lines(I))
            ' Each pass replaces non-overlapping pairs of spaces, so a run of n spaces shrinks to
            ' n/2 rounded up: 5 spaces become 3, then 2, then 1. Ten passes bring any run of up to
            ' 1024 spaces down to one space, while a run of 1025 still leaves 2.
            For K = 1 To 10
                SATIR = Replace(SATIR, "  ", " ")
            Next
            ' Doubling each quote keeps the text valid inside the generated literal: a source line
            ' Say "hi" is emitted as "Say ""hi""".
            SATIR = Replace(SATIR, """", """""")
            SB.Add("P1.ADD (""" & SATIR & """)")
        Next
        SB.Add("")
        SB.Add("Dim Dt1 As New DataTable")
        SB.Add("Dt1.Columns.Add(""Column1"", GetType(String))")
        SB.Add("")
        SB.Add("Dt1.Rows.Clear")
        SB.Add("For Each R In P1")
        SB.Add("Dt1.Rows.Add({R})")
        SB.Add("Next R")
        SB.Add("")
        SB.Add("DataGridView1.DataSource = Dt1")
        SB.Add("DataGridView1.AutoResizeColumns")
        SB.Add("END SUB")
        ' The box gets a trailing line break that the clipboard copy lacks; otherwise both hold
        ' the same generated routine.
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
    ''' <summary>
    ''' Tab-separated variant of DT1_01: the first source line supplies the column names, and every
    ''' later line becomes one row whose cells are split at tabs.
    ''' </summary>
    Private Sub DT1_02()
        ' An empty source box has no header line to build the table from: nothing is built.
        If RTB01_KAYNAK.Lines.Length = 0 Then Exit Sub
        'FORMdaki RTB01_KAYNAK` dan Dt1 olusturur
        Dim SB As New ArrayList
        SB.Add("SUB DataTable_ADD")
        SB.Add("DIM P1 AS NEW COLLECTION")
        Dim SATIR As Object, SUTUN_SAYISI As Array
        ' Starting at 1 skips the header line, which is read separately below.
        For I = 1 To RTB01_KAYNAK.Lines.Length - 1
            SATIR = Trim(RTB01_KAYNAK.Lines(I))
            For K = 1 To 10
                SATIR = Replace(SATIR, "  ", " ")
            Next
            SATIR = Replace(SATIR, """", """""")
            ' This runs after quote doubling so the inserted quotes stay unescaped: a line A<tab>B
            ' becomes P1.ADD ({"A","B"}). The space collapse above never touches tabs, so cell
            ' boundaries survive it.
            SATIR = Replace(SATIR, vbTab, """,""")
            SB.Add("P1.ADD ({""" & SATIR & """})")
        Next
        SB.Add("" & vbCrLf)
        SB.Add("Dim Dt1 As New DataTable")
        ' Lines(0) exists (an empty box has returned above) and is split raw on tabs. Its cells
        ' are not trimmed, unlike the data rows.
        SUTUN_SAYISI = Split(RTB01_KAYNAK.Lines(0), vbTab)
        For I = 0 To SUTUN_SAYISI.Length - 1
            ' Header names are quote-escaped the same way, so a name containing a quote still
            ' yields a valid literal.
            SB.Add("Dt1.Columns.Add(""" & Replace(SUTUN_SAYISI(I), """", """""") & """, GetType(String))")
        Next
        SB.Add("")
        SB.Add("Dt1.Rows.Clear()")
        SB.Add("Dim SATIR As ArrayList")
        SB.Add("For Each R As Array In P1")
        ' Each string array is copied into an ArrayList so Rows.Add receives an Object array. A
        ' row with fewer cells than columns leaves the remaining cells empty, while a row with
        ' more cells makes the generated Rows.Add throw.
        SB.Add("SATIR = New ArrayList : SATIR.AddRange(R)")
        SB.Add("Dt1.Rows.Add(SATIR.ToArray)")
        SB.Add("Next R")
        SB.Add("")
        SB.Add("Dim DV As DataView = New DataView(Dt1)")
        ' The commented filter lines are emitted as ready-made RowFilter samples; the live line
        ' sets an empty filter, which shows every row.
        SB.Add("'DV.RowFilter = Dt1.Columns(0).Caption & "" = 'KOD3'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(0).Caption & "" LIKE 'KO%'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(1).Caption & "">='50'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(1).Caption & "">='50'"" & "" AND "" & Dt1.Columns(1).Caption & ""<='55'""")
        SB.Add("DV.RowFilter = """"")
        ' Binding the DataView instead of the table means later RowFilter changes on DV are
        ' reflected in the grid.
        SB.Add("DataGridView1.DataSource = DV")
        SB.Add("")
        SB.Add("DataGridView1.AllowUserToAddRows = False")
        SB.Add("DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()")
        SB.Add("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        SB.Add("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        ' With the add-row placeholder turned off above, Rows.Count - 1 is the last data row, so
        ' the current cell moves to the final loaded line.
        SB.Add("DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)")
        SB.Add("DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders")
        SB.Add("")
        ' Row headers are numbered from 1, so the grid shows line numbers, and the width mode set
        ' above sizes the header column to fit them.
        SB.Add("For Each R As DataGridViewRow In DataGridView1.Rows")
        SB.Add("DataGridView1.Rows(R.Index).HeaderCell.Value = (R.Index + 1).ToString")
        SB.Add("Next")
        SB.Add("END SUB")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
    ''' <summary>
    ''' Variant of DT1_02 that stores every source line, header included, in P1 and leaves the
    ''' generated code to separate the header from the data.
    ''' </summary>
    Private Sub DT1_03()
        'FORMdaki RTB01_KAYNAK` dan Dt1 olusturur
        Dim SB As New ArrayList
        SB.Add("SUB DataTable_ADD")
        SB.Add("DIM P1 AS NEW COLLECTION")
        Dim SATIR
        For I = 0 To RTB01_KAYNAK.Lines.Length - 1
            SATIR = Trim(RTB01_KAYNAK.Lines(I))
            For K = 1 To 10
                SATIR = Replace(SATIR, "  ", " ")
            Next
            SATIR = Replace(SATIR, """", """""")
            SATIR = Replace(SATIR, vbTab, """,""")
            SB.Add("P1.ADD ({""" & SATIR & """})")
        Next
        SB.Add("")
        SB.Add("Dim Dt1 As New DataTable")
        ' Collection indices start at 1, so P1(1) is the header array; the column loop runs from 1
        ' to Count and reads SUTUN(R - 1) from the zero-based ArrayList.
        SB.Add("Dim SUTUN As ArrayList : SUTUN = New ArrayList : SUTUN.AddRange(P1(1))")
        SB.Add("For R = 1 To SUTUN.Count")
        SB.Add("Dt1.Columns.Add(SUTUN(R - 1), GetType(String))")
        SB.Add("Next")
        SB.Add("")
        SB.Add("Dt1.Rows.Clear()")
        ' Rows are read from P1(2) onward, so a source holding only a header line gives a table
        ' with columns but no rows.
        SB.Add("For R = 2 To P1.Count")
        SB.Add("Dim SATIR As ArrayList :SATIR = New ArrayList : SATIR.AddRange(P1(R))")
        SB.Add("Dt1.Rows.Add(SATIR.ToArray)")
        SB.Add("Next R")
        SB.Add("")
        SB.Add("Dim DV As DataView = New DataView(Dt1)")
        SB.Add("'DV.RowFilter = Dt1.Columns(0).Caption & "" = 'KOD3'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(0).Caption & "" LIKE 'KO%'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(1).Caption & "">='50'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(1).Caption & "">='50'"" & "" AND "" & Dt1.Columns(1).Caption & ""<='55'""")
        SB.Add("DV.RowFilter = """"")
        SB.Add("DataGridView1.DataSource = DV")
        SB.Add("")
        SB.Add("DataGridView1.AllowUserToAddRows = False")
        SB.Add("DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()")
        SB.Add("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        SB.Add("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        SB.Add("DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)")
        SB.Add("DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders")
        SB.Add("")
        SB.Add("For Each R As DataGridViewRow In DataGridView1.Rows")
        SB.Add("DataGridView1.Rows(R.Index).HeaderCell.Value = (R.Index + 1).ToString")
        SB.Add("Next")
        SB.Add("END SUB")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
    ''' <summary>
    ''' Emits a sub that builds the same kind of table from a tab-separated text file the user
    ''' picks, using the file's first line as the headers.
    ''' </summary>
    Private Sub DT1_04()
        'DT_04 dosya acar
        Dim SB As New ArrayList
        SB.Add("SUB DataTable_OPEN")
        SB.Add("")
        SB.Add("OpenFileDialog1.InitialDirectory = Application.StartupPath")
        SB.Add("OpenFileDialog1.Filter = ""txt|*.txt|*.*|*.*""")
        SB.Add("OpenFileDialog1.FileName = ""dosya.txt""")
        ' Cancelling the dialog exits before the grid is touched.
        SB.Add("If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")

        SB.Add("DIM P1 AS NEW COLLECTION")
        ' The whole file is read at once as UTF-8, and each line is split at Chr(9), the tab
        ' character, giving one string array per line in P1.
        SB.Add("For Each line As String In System.IO.File.ReadAllLines(OpenFileDialog1.FileName, System.Text.Encoding.UTF8)")
        SB.Add("P1.Add(Split(line, Chr(9)))")
        SB.Add("Next")

        SB.Add("")
        SB.Add("Dim Dt1 As New DataTable")
        SB.Add("Dim SUTUN As ArrayList : SUTUN = New ArrayList : SUTUN.AddRange(P1(1))")
        SB.Add("For R = 1 To SUTUN.Count")
        SB.Add("Dt1.Columns.Add(SUTUN(R - 1), GetType(String))")
        SB.Add("Next")
        SB.Add("")
        SB.Add("Dt1.Rows.Clear()")
        SB.Add("For R = 2 To P1.Count")
        SB.Add("Dim SATIR As ArrayList :SATIR = New ArrayList : SATIR.AddRange(P1(R))")
        SB.Add("Dt1.Rows.Add(SATIR.ToArray)")
        SB.Add("Next R")
        SB.Add("")
        SB.Add("Dim DV As DataView = New DataView(Dt1)")
        SB.Add("'DV.RowFilter = Dt1.Columns(0).Caption & "" = 'KOD3'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(0).Caption & "" LIKE 'KO%'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(1).Caption & "">='50'""")
        SB.Add("'DV.RowFilter = Dt1.Columns(1).Caption & "">='50'"" & "" AND "" & Dt1.Columns(1).Caption & ""<='55'""")
        SB.Add("DV.RowFilter = """"")
        SB.Add("DataGridView1.DataSource = DV")
        SB.Add("")
        SB.Add("DataGridView1.AllowUserToAddRows = False")
        SB.Add("DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()")
        SB.Add("DataGridView1.Height = Me.Height - DataGridView1.Top - 50")
        SB.Add("DataGridView1.Width = Me.Width - DataGridView1.Left - 50")
        SB.Add("DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.Rows.Count - 1)")
        SB.Add("DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders")
        SB.Add("")
        SB.Add("For Each R As DataGridViewRow In DataGridView1.Rows")
        SB.Add("DataGridView1.Rows(R.Index).HeaderCell.Value = (R.Index + 1).ToString")
        SB.Add("Next")
        SB.Add("END SUB")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
    ''' <summary>
    ''' Emits the reverse of the DT1_04 routine: it writes the grid's header texts and cell values
    ''' as tab-separated UTF-8 lines, so a file saved here can be loaded back by that routine.
    ''' </summary>
    Private Sub DT1_05()
        'DT_05 dosyaya kaydeder
        Dim SB As New ArrayList
        SB.Add("SUB DataTable_SAVE")
        ' In the generated routine, any failure from here on is shown in a message box, including
        ' a failed open of the writer.
        SB.Add("Try")
        SB.Add("SaveFileDialog1.InitialDirectory = Application.StartupPath")
        SB.Add("SaveFileDialog1.Filter = ""txt|*.txt|*.*|*.*""")
        SB.Add("SaveFileDialog1.FileName = ""dosya.txt""")
        SB.Add("If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub")
        SB.Add("")
        ' False means an existing file is overwritten, not appended to.
        SB.Add("Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)")
        SB.Add("")
        SB.Add("Dim SUTUN As New ArrayList")
        SB.Add("For C = 0 To DataGridView1.ColumnCount - 1 : SUTUN.Add(DataGridView1.Columns(C).HeaderText) : Next")
        ' The header line comes from the visible HeaderText of each column, in column index order.
        SB.Add("writer.WriteLine(Join(SUTUN.ToArray, Chr(9)))")
        SB.Add("")
        SB.Add("Dim SATIR As New ArrayList")
        SB.Add("For Each R As DataGridViewRow In DataGridView1.Rows")
        ' The uncommitted new-row placeholder is skipped so that no empty trailing line is
        ' written.
        SB.Add("If R.IsNewRow Then Continue For")
        ' Cell values are joined without escaping, so a value that itself contains a tab would
        ' split into extra columns when the file is loaded again.
        SB.Add("SATIR = New ArrayList : For Each S As DataGridViewCell In R.Cells : SATIR.Add(S.Value) : Next")
        SB.Add("writer.WriteLine(Join(SATIR.ToArray, Chr(9)))")
        SB.Add("Next")
        ' Closing the writer flushes the buffered lines to the file.
        SB.Add("writer.Close()")
        SB.Add("Catch ex As Exception")
        SB.Add("MsgBox(ex.Message)")
        SB.Add("End Try")
        SB.Add("")
        SB.Add("END SUB")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
#End Region
#Region "BUTTON29 TEXTBOX1 KODLARI"
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
    End Sub
    ''' <summary>
    ''' Both left and right presses rebuild ContextMenuStrip1 from scratch. Clear runs first so that
    ''' entries from earlier presses, or from Button1's menu on the same strip, don't pile up. Each
    ''' new item is then reached as the last one added and wired to its generator.
    ''' </summary>
    Private Sub Button29_MouseDown(sender As Object, e As MouseEventArgs) Handles Button29.MouseDown
        If e.Button = MouseButtons.Right Or e.Button = MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("TB1_SB")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TB1_SB
            '----------------------
            ContextMenuStrip1.Items.Add("TB1_01")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TB1_01
            '----------------------
            ContextMenuStrip1.Items.Add("TB1_02")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TB1_02
            '----------------------
            ContextMenuStrip1.Items.Add("TB1_03")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf TB1_03
            '----------------------
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    ''' <summary>
    ''' Emits a sub that rebuilds the source text with StringBuilder.AppendLine and puts it in
    ''' TextBox1, so line breaks are kept. Unlike the other generators it does not trim lines, so
    ''' leading indentation survives, although runs of spaces are still collapsed.
    ''' </summary>
    Sub TB1_SB()
        Dim SB As New Text.StringBuilder
        SB.AppendLine("SUB TB1_TEXT()")
        SB.AppendLine("Dim SB As New System.Text.StringBuilder")
        For Each S In RTB01_KAYNAK.Lines
            For K = 1 To 10
                S = Replace(S, "  ", " ")
            Next
            S = Replace(S, """", """""")
            SB.AppendLine("SB.AppendLine(""" & S & """)")
        Next
        SB.AppendLine("TextBox1.Text=SB.ToString")
        SB.AppendLine("END SUB")
        ' AppendLine ends the output with a line break, so the box and the clipboard receive
        ' identical text here.
        RTB02_KOD.Text = SB.ToString
        Clipboard.SetText(SB.ToString)
    End Sub
    ''' <summary>
    ''' Emits a function that appends every trimmed line to a new TextBox and returns its text.
    ''' AppendText adds no line break, so the returned text is the lines run together with nothing
    ''' between them.
    ''' </summary>
    Private Sub TB1_01()
        Dim SB As New ArrayList
        SB.Add("FUNCTION KOD001()")
        SB.Add("Dim Tb1 As New TextBox")
        SB.Add("Tb1.Clear()")
        Dim S
        For I = 0 To RTB01_KAYNAK.Lines.Length - 1
            S = Trim(RTB01_KAYNAK.Lines(I))
            For K = 1 To 10
                S = Replace(S, "  ", " ")
            Next
            S = Replace(S, """", """""")
            SB.Add("Tb1.AppendText (""" & S & """)")
        Next
        SB.Add("Return Tb1.text")
        SB.Add("End Function")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
    ''' <summary>
    ''' Same text building as TB1_01, but the generated sub clears and fills the form's TextBox1
    ''' directly instead of returning a string.
    ''' </summary>
    Private Sub TB1_02()
        Dim SB As New ArrayList
        SB.Add("Sub TextBox1_ADD()")
        SB.Add("TextBox1.Clear()")
        Dim S
        For I = 0 To RTB01_KAYNAK.Lines.Length - 1
            S = Trim(RTB01_KAYNAK.Lines(I))
            For K = 1 To 10
                S = Replace(S, "  ", " ")
            Next
            S = Replace(S, """", """""")
            SB.Add("TextBox1.AppendText (""" & S & """ )")
        Next
        SB.Add("End Sub")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
    ''' <summary>
    ''' Emits a function that stores each trimmed line as one ArrayList item. When run, it puts the
    ''' lines joined with CR LF on the clipboard and in TextBox1, and it returns the list.
    ''' </summary>
    Sub TB1_03()
        Dim SB As New ArrayList
        SB.Add("FUNCTION KOD001()")
        SB.Add(" Dim A1 As New ArrayList")
        Dim S As String
        For I = 0 To RTB01_KAYNAK.Lines.Length - 1
            S = Trim(RTB01_KAYNAK.Lines(I))
            For K = 1 To 10
                S = Replace(S, "  ", " ")
            Next
            S = Replace(S, """", """""")
            SB.Add(" A1.Add (""" & S & """)")
        Next
        SB.Add("Clipboard.SetText(Join(A1.ToArray, vbCrLf) & vbCrLf)")
        SB.Add("TextBox1.Text=Join(A1.ToArray, vbCrLf) & vbCrLf")
        SB.Add("RETURN A1")
        SB.Add("END FUNCTION")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        ' Unlike the other generators, the clipboard copy here also keeps the trailing line break.
        Clipboard.SetText(Join(SB.ToArray, vbCrLf) & vbCrLf)
    End Sub
#End Region

#Region "BUTON1 COLLECTION KODLARI"
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub
    ''' <summary>
    ''' Rebuilds the shared menu the same way as Button29. The second entry calls C1_03 and the
    ''' third calls C1_02, so the label order and the routine numbers differ.
    ''' </summary>
    Private Sub Button1_MouseDown(sender As Object, e As MouseEventArgs) Handles Button1.MouseDown
        If e.Button = MouseButtons.Right Or e.Button = MouseButtons.Left Then
            ContextMenuStrip1.Items.Clear()

            ContextMenuStrip1.Items.Add("C1_01(KODLAR FONKSİYONU)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf C1_01
            '----------------------
            ContextMenuStrip1.Items.Add("C1.Add (""..."")")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf C1_03
            '----------------------
            ContextMenuStrip1.Items.Add("C1.Add ({""..."",""...""})")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf C1_02
            '----------------------
            ContextMenuStrip1.Items.Add("C1.Add (New ArrayList({""..."",""...""})")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf C1_NEW_ARRAYLIST
            '----------------------
            ContextMenuStrip1.Items.Add("C1.Add ({""...""},KEY)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf C1_04_C1_KEY_STRING_ADD
            '----------------------
            ContextMenuStrip1.Items.Add("C1.Add (New ArrayList({""...""}),KEY)")
            AddHandler ContextMenuStrip1.Items(ContextMenuStrip1.Items.Count - 1).Click, AddressOf C1_04_C1_KEY_STRING
            '-----------------------
            ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
            Timer1.Enabled = True
            Timer1.Interval = 1000
        End If
    End Sub
    ''' <summary>
    ''' Emits a function that fills a keyed Collection: each tab-separated line becomes an ArrayList
    ''' of its cells, stored under the text of the column the user picks. With KEY 1, the line
    ''' A&lt;tab&gt;B gives C1.Add (New ArrayList({"A","B"}),"B").
    ''' </summary>
    Private Sub C1_04_C1_KEY_STRING()
        Dim SB As New ArrayList
        SB.Add("Function C1_ADD() As Collection")
        SB.Add("Dim C1 As New COLLECTION")
        Dim S, KEY_HU As String
        Dim SA As New ArrayList
        ' InputBox returns text that is converted to Integer here, so a non-numeric entry or
        ' Cancel (an empty string) ends the routine before any output is built. The default 0
        ' picks the first column.
        Dim KEY As Integer
        If Not Integer.TryParse(InputBox("KEY ANAHTARI SÜTÜNU?", "KEY SÜTUNU SEÇİMİ", 0), KEY) Then Exit Sub
        For I = 0 To RTB01_KAYNAK.Lines.Length - 1
            ' Runs of spaces are not collapsed here, so cells keep their inner spacing.
            S = Trim(RTB01_KAYNAK.Lines(I))
            S = Replace(S, """", """""")
            SA = New ArrayList(Split(S, vbTab))
            ' Lines with no cell at KEY, blank lines included, are skipped, since SA(KEY) would
            ' throw. The key is taken after quote doubling, so it is already a valid literal
            ' body.
            If KEY >= SA.Count Then Continue For
            ' Only the whole line and the key are trimmed. With the line A<tab> B<tab>C and KEY 1,
            ' the array keeps " B" while the key is "B".
            KEY_HU = Trim(SA(KEY))
            ' Collection keys must be unique, so two lines with the same key cell make the
            ' generated function throw when it runs.
            SB.Add("C1.Add (New ArrayList({""" & Join(SA.ToArray, """,""") & """}),""" & KEY_HU & """)")
        Next
        SB.Add("Return C1")
        SB.Add("End Function")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
    ''' <summary>
    ''' Same steps as C1_04_C1_KEY_STRING, except that each stored item is a plain string array
    ''' literal instead of an ArrayList.
    ''' </summary>
    Private Sub C1_04_C1_KEY_STRING_ADD()
        Dim SB As New ArrayList
        SB.Add("Function C1_ADD() As Collection")
        SB.Add("Dim C1 As New COLLECTION")
        Dim S, KEY_HU As String
        Dim SA As New ArrayList
        Dim KEY As Integer
        If Not Integer.TryParse(InputBox("KEY ANAHTARI SÜTÜNU?", "KEY SÜTUNU SEÇİMİ", 0), KEY) Then Exit Sub
        For I = 0 To RTB01_KAYNAK.Lines.Length - 1
            S = Trim(RTB01_KAYNAK.Lines(I))
            S = Replace(S, """", """""")
            SA = New ArrayList(Split(S, vbTab))
            If KEY >= SA.Count Then Continue For
            KEY_HU = Trim(SA(KEY))
            SB.Add("C1.Add ({""" & Join(SA.ToArray, """,""") & """},""" & KEY_HU & """)")
        Next
        SB.Add("Return C1")
        SB.Add("End Function")
        RTB02_KOD.Text = Join(SB.ToArray, vbCrLf) & vbCrLf
        Clipboard.SetText(Join(SB.ToArray, vbCrLf))
    End Sub
#End Region

End Class
