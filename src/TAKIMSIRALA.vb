''' <summary>
''' Runs a small league simulation on one form: a team count becomes numbered team names, every pair
''' of teams becomes a fixture row, random scores are drawn, each match is scored 3/1/0, and a
''' standings table is built and sorted. The handlers share no fields; they share state only through
''' the controls. ListBox1 holds the team names, DataGridView1 holds one row per match (home team,
''' away team, home goals, away goals, home points, away points, home and away goal difference), and
''' DataGridView2 holds one row per team. Each step reads what the previous one wrote, so a complete
''' table comes from pressing Button1, Button2, Button3, Button4 and Button5 in that order. Menu
''' items save and reload the match grid as tab-separated text, copy the standings to the clipboard,
''' and pass an RTF listing of the class to another form.
''' </summary>
Public Class TAKIMSIRALA
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The text is converted implicitly to Integer, so non-numeric text throws and a fractional
        ' entry is rounded to the nearest even integer on a tie, e.g. "4.5" gives 4. Zero or a
        ' negative count adds no teams.
        Dim TAKIM_ADET As Integer = TextBox1.Text
        ' Clearing first means pressing the button again replaces the teams rather than appending,
        ' e.g. 3 then 5 leaves five names, not eight.
        ListBox1.Items.Clear()
        For A = 1 To TAKIM_ADET
            ' Names are zero-padded to two digits, e.g. 7 gives "TAKIM07". From 100 upward they
            ' grow to three digits. These exact strings are what Button5 later matches against the
            ' match grid, so changing the format here changes the lookup too.
            ListBox1.Items.Add("TAKIM" & Format(A, "00"))
        Next
    End Sub

    ''' <summary>
    ''' Fills the match-type choice. Index 0 means each pair plays once, and index 1 means each pair
    ''' also plays the return match; Button2 tests only the index, so the order of these two items
    ''' matters.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("TEK MAÇ")
        ComboBox1.Items.Add("ÇİFT MAÇ")
        ' Selecting index 0 makes single matches the default, so Button2 never sees an unselected
        ' value of -1 unless the user clears it.
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds the fixture list from the current team names. With n teams the nested loops give
    ''' n(n-1)/2 pairs; for 4 teams that is 6 matches, or 12 rows when return matches are chosen.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A VB Collection is 1-based, which is why the copy loop below runs from 1 to Count.
        Dim MAÇ_LISTE As New Collection
        For K = 0 To ListBox1.Items.Count - 1
            ' Starting L at K + 1 pairs each team only with later teams, so no team meets itself
            ' and no pair appears twice. Team 1 lists as home against every other team, and the
            ' last team only as away.
            For L = K + 1 To ListBox1.Items.Count - 1
                ' Each entry is a two-element array: index 0 is the home team and index 1 the away
                ' team.
                MAÇ_LISTE.Add({ListBox1.Items(K), ListBox1.Items(L)})
            Next
        Next

        ' Old matches and any scores or points entered against them are discarded here, so the
        ' scores must be drawn again after rebuilding.
        DataGridView1.Rows.Clear()
        For R = 1 To MAÇ_LISTE.Count
            DataGridView1.Rows.Add(MAÇ_LISTE(R)(0), MAÇ_LISTE(R)(1))
            ' The return match is added directly after the first leg with the sides swapped, e.g.
            ' TAKIM01–TAKIM02 is followed by TAKIM02–TAKIM01. The two legs sit side by side, not
            ' in two separate halves.
            If ComboBox1.SelectedIndex = 1 Then _
                DataGridView1.Rows.Add(MAÇ_LISTE(R)(1), MAÇ_LISTE(R)(0))
        Next
        ' Row headers get 1-based match numbers as strings. They are set after all rows exist
        ' because the numbering follows the final row order, including return legs.
        For r As Integer = 0 To DataGridView1.Rows.Count - 1 : DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString : Next

        ' Columns are sized to the team names just added; the row resize is the one the
        ' RowHeightChanged handler below may enlarge.
        DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()
        DataGridView1.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders)
    End Sub

    ' Mono's AutoResizeRows makes a row lower than the 14.25 pt font, and Mono draws no text in such a row;
    ' the font's line plus 4 px is what .NET's AutoResizeRows gives, so there this changes nothing.
    Private Sub DataGridView1_RowHeightChanged(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView1.RowHeightChanged
        ' Measuring "Ag" gives a line height with both a tall and a descending letter. Math.Max
        ' only ever raises the height, so rows already taller than text plus 4 pixels keep their
        ' size.
        e.Row.Height = Math.Max(e.Row.Height, TextRenderer.MeasureText("Ag", DataGridView1.DefaultCellStyle.Font).Height + 4)
    End Sub

    ''' <summary>
    ''' Gives every match row a random score for both sides, overwriting any earlier scores. The
    ''' points columns are not refreshed, so Button4 must be pressed again afterwards.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Randomize reseeds Rnd from the system timer, so each click gives a different set of
        ' scores rather than repeating the same sequence.
        Randomize()
        Dim ATILAN As Integer
        ' The maximum goals is kept as the box's text and converted only when multiplied, so
        ' non-numeric text throws inside the loop on the first row.
        Dim GOL_MAX = TextBox2.Text
        For R = 0 To DataGridView1.Rows.Count - 1
            ' Rnd returns a value from 0 up to but not including 1, and assigning the product to
            ' an Integer rounds it. With a maximum of 5, 5 × 0.93 = 4.65 gives 5, 5 × 0.05 = 0.25
            ' gives 0, and 5 × 0.5 = 2.5 gives 2 by rounding to even. Scores therefore span 0 to
            ' the maximum, with both ends only half as likely as the middle values.
            ATILAN = GOL_MAX * Rnd()
            DataGridView1(2, R).Value = ATILAN
            ' A second draw is taken so the two sides' goals are independent of each other.
            ATILAN = GOL_MAX * Rnd()
            DataGridView1(3, R).Value = ATILAN
        Next
    End Sub

    ''' <summary>
    ''' Turns each row's score into points and goal differences: win 3, draw 1, loss 0. Cells 4 and
    ''' 5 are home and away points, and cells 6 and 7 are the difference from each side, which are
    ''' always negatives of each other.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        For R = 0 To DataGridView1.Rows.Count - 1
            ' CDbl is applied because scores loaded from a file are strings. Comparing them as
            ' text would rank "10" below "9".
            If CDbl(DataGridView1(2, R).Value) < CDbl(DataGridView1(3, R).Value) Then
                DataGridView1(4, R).Value = 0
                DataGridView1(5, R).Value = 3
                ' The subtraction works on the cell objects directly, so VB converts numeric
                ' strings before subtracting, e.g. "1" - "3" gives -2 for home and 2 for away.
                DataGridView1(6, R).Value = DataGridView1(2, R).Value - DataGridView1(3, R).Value
                DataGridView1(7, R).Value = DataGridView1(3, R).Value - DataGridView1(2, R).Value
            End If

            ' The three tests are mutually exclusive for numeric scores, so exactly one block
            ' writes each row, e.g. 2–2 gives 1 point each and a difference of 0.
            If CDbl(DataGridView1(2, R).Value) = CDbl(DataGridView1(3, R).Value) Then
                DataGridView1(4, R).Value = 1
                DataGridView1(5, R).Value = 1
                DataGridView1(6, R).Value = DataGridView1(2, R).Value - DataGridView1(3, R).Value
                DataGridView1(7, R).Value = DataGridView1(3, R).Value - DataGridView1(2, R).Value
            End If
            ' A home win such as 3–1 gives 3 points to home and 0 to away, with differences of 2
            ' and -2.
            If CDbl(DataGridView1(2, R).Value) > CDbl(DataGridView1(3, R).Value) Then
                DataGridView1(4, R).Value = 3
                DataGridView1(5, R).Value = 0
                DataGridView1(6, R).Value = DataGridView1(2, R).Value - DataGridView1(3, R).Value
                DataGridView1(7, R).Value = DataGridView1(3, R).Value - DataGridView1(2, R).Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds one standings row per team name in ListBox1 by scanning every match row. Each team's
    ''' totals are therefore recomputed from scratch, and the cost grows as teams × matches.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim TAKIMADI As String
        Dim ATTIGI As Integer
        Dim YEDIGI As Integer
        Dim AVERAGE As Integer
        Dim PUAN As Integer
        ' Standings are rebuilt completely each time, so values edited in the table by hand are
        ' lost.
        DataGridView2.Rows.Clear()
        ' Rows made after this are tall enough for the 14.25 pt font (Mono draws no text in a lower row).
        DataGridView2.RowTemplate.Height = 32
        For L = 0 To ListBox1.Items.Count - 1
            ' All four totals are reset per team. Without the reset, one team's goals and points
            ' would carry into the next team's row.
            TAKIMADI = ListBox1.Items(L) : PUAN = 0 : ATTIGI = 0 : YEDIGI = 0 : AVERAGE = 0
            For R = 0 To DataGridView1.Rows.Count - 1
                ' As the home side, the team's goals are cell 2 and its conceded goals cell 3, and
                ' its points come from cell 4.
                If DataGridView1(0, R).Value = TAKIMADI Then
                    ATTIGI += DataGridView1(2, R).Value
                    YEDIGI += DataGridView1(3, R).Value
                    AVERAGE += DataGridView1(2, R).Value - DataGridView1(3, R).Value
                    PUAN += DataGridView1(4, R).Value
                End If
                ' As the away side, the roles of cells 2 and 3 swap and the points come from cell
                ' 5. A team appears on only one side of any row, so at most one of the two blocks
                ' runs per match.
                If DataGridView1(1, R).Value = TAKIMADI Then
                    ATTIGI += DataGridView1(3, R).Value
                    YEDIGI += DataGridView1(2, R).Value
                    AVERAGE += DataGridView1(3, R).Value - DataGridView1(2, R).Value
                    PUAN += DataGridView1(5, R).Value
                End If
            Next
            ' Row layout: name, points, goals scored, goals conceded, goal difference. Cell 5 is
            ' filled by the loop below.
            DataGridView2.Rows.Add(TAKIMADI, PUAN, ATTIGI, YEDIGI, AVERAGE)
        Next

        For R = 0 To DataGridView2.Rows.Count - 1
            ' The sort key packs points and goal difference into one number: points × 1000 +
            ' difference. For example, 7 points with -3 gives 6997, which ranks above 6 points
            ' with +12 (6012). Points dominate as long as a difference stays within ±500.
            DataGridView2(5, R).Value = DataGridView2(1, R).Value * 1000 + DataGridView2(4, R).Value
        Next
        ' Highest key first, so the leader is the top row. Teams with equal points and equal
        ' difference get equal keys, and their relative order is left to the grid.
        DataGridView2.Sort(DataGridView2.Columns(5), _
            System.ComponentModel.ListSortDirection.Descending)
    End Sub

    ''' <summary>
    ''' Recomputes the sort key from the current points and difference cells, so hand edits to those
    ''' cells are taken into account, then ranks the teams top-down.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2(5, R).Value = DataGridView2(1, R).Value * 1000 + DataGridView2(4, R).Value
        Next
        DataGridView2.Sort(DataGridView2.Columns(5), _
            System.ComponentModel.ListSortDirection.Descending)
    End Sub

    ''' <summary>
    ''' Same key as above, sorted the opposite way so the lowest-ranked team comes first.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2(5, R).Value = DataGridView2(1, R).Value * 1000 + DataGridView2(4, R).Value
        Next
        DataGridView2.Sort(DataGridView2.Columns(5), _
            System.ComponentModel.ListSortDirection.Ascending)
    End Sub


    ''' <summary>
    ''' Writes the match grid to a text file, one line per row with eight tab-separated cells. The
    ''' menu item that reads files back expects this layout.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KAYDETToolStripMenuItem.Click
        ' Filter pairs are "label|pattern". The dialog offers .TKM files first and all files
        ' second.
        SaveFileDialog1.Filter = "TKM|*.TKM|*.*|*.*"
        SaveFileDialog1.FileName = "MAÇLAR"
        ' A cancelled dialog leaves any existing file untouched.
        If SaveFileDialog1.ShowDialog() <> _
        Windows.Forms.DialogResult.OK Then Exit Sub

        ' File number 1 is the handle used by PrintLine. Output mode creates the file or truncates
        ' an existing one.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        For R = 0 To DataGridView1.Rows.Count - 1
            ' Every cell, including the last one, is followed by a tab, so each line ends in a
            ' trailing tab that the loader trims off. Empty cells become empty strings between
            ' tabs.
            PrintLine(1, _
            DataGridView1(0, R).Value & Chr(9) & _
            DataGridView1(1, R).Value & Chr(9) & _
            DataGridView1(2, R).Value & Chr(9) & _
            DataGridView1(3, R).Value & Chr(9) & _
            DataGridView1(4, R).Value & Chr(9) & _
            DataGridView1(5, R).Value & Chr(9) & _
            DataGridView1(6, R).Value & Chr(9) & _
            DataGridView1(7, R).Value & Chr(9))
        Next
        ' FileClose with no argument closes every file opened with FileOpen, including number 1.
        FileClose()
        MsgBox("KAYIT TAMAMLANDI")

    End Sub

    ''' <summary>
    ''' Replaces the match grid with the rows of a saved file. Every loaded cell is a string, which
    ''' is why Button4 converts scores with CDbl before comparing them.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AÇToolStripMenuItem.Click
        OpenFileDialog1.Filter = "TKM|*.TKM|*.*|*.*"
        OpenFileDialog1.FileName = "MAÇLAR"
        If OpenFileDialog1.ShowDialog() <> _
        Windows.Forms.DialogResult.OK Then Exit Sub
        ' The grid is cleared only after the user confirms a file, so cancelling keeps the current
        ' matches.
        DataGridView1.Rows.Clear()

        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
        ' EOF is checked before each read, so an empty file adds no rows.
        Do While Not EOF(1)
            ' TrimEnd removes the trailing tab the saver writes, so Split does not yield an extra
            ' empty ninth value. It also strips all trailing tabs, so "A<tab>B<tab><tab>" becomes
            ' two cells. Each piece of the split fills the next column from the left.
            DataGridView1.Rows.Add(Split(LineInput(1).TrimEnd(Chr(9)), Chr(9)))
        Loop
        ' Row headers are not renumbered after loading, unlike in Button2.
        FileClose()
        DataGridView1.AutoResizeRows()
        MsgBox("BİLGİLER YÜKLENDİ")

    End Sub

    ''' <summary>
    ''' Copies the standings to the clipboard as tab-separated lines ending in CR LF, in the current
    ''' row order, so text pasted into a spreadsheet lands one cell per value.
    ''' </summary>
    Private Sub SIRALAMAYIHAFIZAYAKOPYALAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SIRALAMAYIHAFIZAYAKOPYALAToolStripMenuItem.Click
        ' The clipboard itself is the accumulator: each pass reads back the text so far and
        ' appends one row. Clearing first keeps earlier clipboard contents out of the copy.
        Clipboard.Clear()
        For R = 0 To DataGridView2.Rows.Count - 1
            ' Each row lists name, points, scored, conceded, difference and the sort key.
            Clipboard.SetText(Clipboard.GetText & _
            DataGridView2(0, R).Value & Chr(9) & _
            DataGridView2(1, R).Value & Chr(9) & _
            DataGridView2(2, R).Value & Chr(9) & _
            DataGridView2(3, R).Value & Chr(9) & _
            DataGridView2(4, R).Value & Chr(9) & _
            DataGridView2(5, R).Value & vbCrLf _
            )
        Next
        MsgBox("HAFIZAYA ALINDI")

    End Sub


    ''' <summary>
    ''' Builds a Rich Text document holding a colour-highlighted listing of the TAKIMSIRALA class
    ''' and shows it on the KOD_GÖSTER_RTF form.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        ' Each AppendLine adds one piece of RTF markup, and the RichTextBox ignores the line
        ' breaks between them. The paragraph breaks shown come from the \par control words.
        Dim sourcecode As New System.Text.StringBuilder
        ' The RTF header with its font table. In the listing, \f0, \f1 and \f2 switch between
        ' these entries, and \f3 is used only in the closing paragraph.
        sourcecode.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The colour table. A \cfN word later selects entry N: 1 is used for keywords, 3 for plain
        ' code, 4 for type names and 5 for string literals.
        sourcecode.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")
        ' \highlight2 sets the background from colour entry 2 and \fs19 sets the size in
        ' half-points. Both stay in effect until the final \pard resets them.
        sourcecode.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 TAKIMSIRALA\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  TAKIM_ADET \cf1 As\cf3  \cf1 Integer\cf3  = TextBox1.Text\par")
        sourcecode.AppendLine("  ListBox1.Items.Clear()\par")
        sourcecode.AppendLine("  \cf1 For\cf3  A = 1 \cf1 To\cf3  TAKIM_ADET\par")
        sourcecode.AppendLine("   ListBox1.Items.Add(\cf5 ""TAKIM""\cf3  & Format(A, \cf5 ""00""\cf3 ))\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        sourcecode.AppendLine("  ComboBox1.Items.Clear()\par")
        ' Inside a VB string a doubled quote produces one quote character, so the listing shows
        ' normal string literals. \'hh escapes write a single character by its code in the stated
        ' code page.
        sourcecode.AppendLine("  ComboBox1.Items.Add(\cf5 ""TEK MA\f1\'c7\f0 ""\cf3 )\par")
        sourcecode.AppendLine("  ComboBox1.Items.Add(\cf5 ""\f1\'c7\f2\u304?\f0 FT MA\f1\'c7\f0 ""\cf3 )\par")
        sourcecode.AppendLine("  ComboBox1.SelectedIndex = 0\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button2_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button2.Click\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  MA\f1\'c7\f0 _LISTE \cf1 As\cf3  \cf1 New\cf3  \cf4 Collection\cf3\par")
        sourcecode.AppendLine("  \cf1 For\cf3  K = 0 \cf1 To\cf3  ListBox1.Items.Count - 1\par")
        sourcecode.AppendLine("   \cf1 For\cf3  L = K + 1 \cf1 To\cf3  ListBox1.Items.Count - 1\par")
        ' Braces are escaped as \{ and \} because bare braces open and close RTF groups and would
        ' break the document.
        sourcecode.AppendLine("    MA\f1\'c7\f0 _LISTE.Add(\{ListBox1.Items(K), ListBox1.Items(L)\})\par")
        sourcecode.AppendLine("   \cf1 Next\cf3\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine("  DataGridView1.Rows.Clear()\par")
        sourcecode.AppendLine("  \cf1 For\cf3  R = 1 \cf1 To\cf3  MA\f1\'c7\f0 _LISTE.Count\par")
        sourcecode.AppendLine("   DataGridView1.Rows.Add(MA\f1\'c7\f0 _LISTE(R)(0), MA\f1\'c7\f0 _LISTE(R)(1))\par")
        sourcecode.AppendLine("   \cf1 If\cf3  ComboBox1.SelectedIndex = 1 \cf1 Then\cf3  _\par")
        sourcecode.AppendLine("       DataGridView1.Rows.Add(MA\f1\'c7\f0 _LISTE(R)(1), MA\f1\'c7\f0 _LISTE(R)(0))\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        ' Indentation in the listing is plain leading spaces inside each paragraph.
        sourcecode.AppendLine("  \cf1 For\cf3  r = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1 : DataGridView1.Rows(r).HeaderCell.Value = (r + 1).ToString : \cf1 Next\cf3\par")
        sourcecode.AppendLine("  DataGridView1.AutoResizeColumns() : DataGridView1.AutoResizeRows()\par")
        sourcecode.AppendLine("  DataGridView1.AutoResizeRowHeadersWidth(\cf4 DataGridViewRowHeadersWidthSizeMode\cf3 .AutoSizeToDisplayedHeaders)\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button3_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button3.Click\par")
        sourcecode.AppendLine("  Randomize()\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  ATILAN \cf1 As\cf3  \cf1 Integer\cf3\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  GOL_MAX = TextBox2.Text\par")
        sourcecode.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sourcecode.AppendLine("   ATILAN = GOL_MAX * Rnd()\par")
        sourcecode.AppendLine("   DataGridView1(2, R).Value = ATILAN\par")
        sourcecode.AppendLine("   ATILAN = GOL_MAX * Rnd()\par")
        sourcecode.AppendLine("   DataGridView1(3, R).Value = ATILAN\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button4_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button4.Click\par")
        sourcecode.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sourcecode.AppendLine("   \cf1 If\cf3  DataGridView1(2, R).Value < DataGridView1(3, R).Value \cf1 Then\cf3\par")
        sourcecode.AppendLine("    DataGridView1(4, R).Value = 0\par")
        sourcecode.AppendLine("    DataGridView1(5, R).Value = 3\par")
        sourcecode.AppendLine("    DataGridView1(6, R).Value = DataGridView1(2, R).Value - DataGridView1(3, R).Value\par")
        sourcecode.AppendLine("    DataGridView1(7, R).Value = DataGridView1(3, R).Value - DataGridView1(2, R).Value\par")
        sourcecode.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine("   \cf1 If\cf3  DataGridView1(2, R).Value = DataGridView1(3, R).Value \cf1 Then\cf3\par")
        sourcecode.AppendLine("    DataGridView1(4, R).Value = 1\par")
        sourcecode.AppendLine("    DataGridView1(5, R).Value = 1\par")
        sourcecode.AppendLine("    DataGridView1(6, R).Value = DataGridView1(2, R).Value - DataGridView1(3, R).Value\par")
        sourcecode.AppendLine("    DataGridView1(7, R).Value = DataGridView1(3, R).Value - DataGridView1(2, R).Value\par")
        sourcecode.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        sourcecode.AppendLine("   \cf1 If\cf3  DataGridView1(2, R).Value > DataGridView1(3, R).Value \cf1 Then\cf3\par")
        sourcecode.AppendLine("    DataGridView1(4, R).Value = 3\par")
        sourcecode.AppendLine("    DataGridView1(5, R).Value = 0\par")
        sourcecode.AppendLine("    DataGridView1(6, R).Value = DataGridView1(2, R).Value - DataGridView1(3, R).Value\par")
        sourcecode.AppendLine("    DataGridView1(7, R).Value = DataGridView1(3, R).Value - DataGridView1(2, R).Value\par")
        sourcecode.AppendLine("   \cf1 End\cf3  \cf1 If\cf3\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button5_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button5.Click\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  TAKIMADI \cf1 As\cf3  \cf1 String\cf3\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  ATTIGI \cf1 As\cf3  \cf1 Integer\cf3\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  YEDIGI \cf1 As\cf3  \cf1 Integer\cf3\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  AVERAGE \cf1 As\cf3  \cf1 Integer\cf3\par")
        sourcecode.AppendLine("  \cf1 Dim\cf3  PUAN \cf1 As\cf3  \cf1 Integer\cf3\par")
        sourcecode.AppendLine("  DataGridView2.Rows.Clear()\par")
        sourcecode.AppendLine("  DataGridView2.RowTemplate.Height = 32\par")
        sourcecode.AppendLine("  \cf1 For\cf3  L = 0 \cf1 To\cf3  ListBox1.Items.Count - 1\par")
        sourcecode.AppendLine("   TAKIMADI = ListBox1.Items(L) : PUAN = 0 : ATTIGI = 0 : YEDIGI = 0 : AVERAGE = 0\par")
        sourcecode.AppendLine("   \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sourcecode.AppendLine("    \cf1 If\cf3  DataGridView1(0, R).Value = TAKIMADI \cf1 Then\cf3\par")
        sourcecode.AppendLine("     ATTIGI += DataGridView1(2, R).Value\par")
        sourcecode.AppendLine("     YEDIGI += DataGridView1(3, R).Value\par")
        sourcecode.AppendLine("     AVERAGE += DataGridView1(2, R).Value - DataGridView1(3, R).Value\par")
        sourcecode.AppendLine("     PUAN += DataGridView1(4, R).Value\par")
        sourcecode.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        sourcecode.AppendLine("    \cf1 If\cf3  DataGridView1(1, R).Value = TAKIMADI \cf1 Then\cf3\par")
        sourcecode.AppendLine("     ATTIGI += DataGridView1(3, R).Value\par")
        sourcecode.AppendLine("     YEDIGI += DataGridView1(2, R).Value\par")
        sourcecode.AppendLine("     AVERAGE += DataGridView1(3, R).Value - DataGridView1(2, R).Value\par")
        sourcecode.AppendLine("     PUAN += DataGridView1(5, R).Value\par")
        sourcecode.AppendLine("    \cf1 End\cf3  \cf1 If\cf3\par")
        sourcecode.AppendLine("   \cf1 Next\cf3\par")
        sourcecode.AppendLine("   DataGridView2.Rows.Add(TAKIMADI, PUAN, ATTIGI, YEDIGI, AVERAGE)\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        sourcecode.AppendLine("   DataGridView2(5, R).Value = DataGridView2(1, R).Value * 1000 + DataGridView2(4, R).Value\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine("  DataGridView2.Sort(DataGridView2.Columns(5), _\par")
        sourcecode.AppendLine("      System.ComponentModel.\cf4 ListSortDirection\cf3 .Descending)\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button6_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button6.Click\par")
        sourcecode.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        sourcecode.AppendLine("   DataGridView2(5, R).Value = DataGridView2(1, R).Value * 1000 + DataGridView2(4, R).Value\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine("  DataGridView2.Sort(DataGridView2.Columns(5), _\par")
        sourcecode.AppendLine("      System.ComponentModel.\cf4 ListSortDirection\cf3 .Descending)\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button7_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button7.Click\par")
        sourcecode.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        sourcecode.AppendLine("   DataGridView2(5, R).Value = DataGridView2(1, R).Value * 1000 + DataGridView2(4, R).Value\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine("  DataGridView2.Sort(DataGridView2.Columns(5), _\par")
        sourcecode.AppendLine("      System.ComponentModel.\cf4 ListSortDirection\cf3 .Ascending)\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par")
        sourcecode.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TKM|*.TKM|*.*|*.*""\cf3\par")
        sourcecode.AppendLine("  SaveFileDialog1.FileName = \cf5 ""MA\f1\'c7\f0 LAR""\cf3\par")
        sourcecode.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> _\par")
        sourcecode.AppendLine("  Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine("  FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output)\par")
        sourcecode.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 2\par")
        sourcecode.AppendLine("   PrintLine(1, _\par")
        sourcecode.AppendLine("   DataGridView1(0, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView1(1, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView1(2, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView1(3, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView1(4, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView1(5, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView1(6, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView1(7, R).Value & Chr(9))\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine("  FileClose()\par")
        sourcecode.AppendLine("  MsgBox(\cf5 ""KAYIT TAMAMLANDI""\cf3 )\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f1\'c7\f0 ToolStripMenuItem_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f1\'c7\f0 ToolStripMenuItem.Click\par")
        sourcecode.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TKM|*.TKM|*.*|*.*""\cf3\par")
        sourcecode.AppendLine("  OpenFileDialog1.FileName = \cf5 ""MA\f1\'c7\f0 LAR""\cf3\par")
        sourcecode.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> _\par")
        sourcecode.AppendLine("  Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sourcecode.AppendLine("  DataGridView1.Rows.Clear()\par")
        sourcecode.AppendLine("  FileOpen(1, OpenFileDialog1.FileName, \cf4 OpenMode\cf3 .Input)\par")
        sourcecode.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par")
        ' Each line of listed code is one RTF paragraph, so the displayed text keeps the same line
        ' structure.
        sourcecode.AppendLine("   DataGridView1.Rows.Add(Split(LineInput(1), Chr(9)))\par")
        sourcecode.AppendLine("  \cf1 Loop\cf3\par")
        sourcecode.AppendLine("  FileClose()\par")
        sourcecode.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sourcecode.AppendLine("  MsgBox(\cf5 ""B\f2\u304?\f0 LG\f2\u304?\f0 LER Y\f1\'dc\f0 KLEND\f2\u304?\f0 ""\cf3 )\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  SIRALAMAYIHAFIZAYAKOPYALAToolStripMenuItem_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  SIRALAMAYIHAFIZAYAKOPYALAToolStripMenuItem.Click\par")
        sourcecode.AppendLine("  \cf4 Clipboard\cf3 .Clear()\par")
        sourcecode.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 2\par")
        sourcecode.AppendLine("   \cf4 Clipboard\cf3 .SetText(\cf4 Clipboard\cf3 .GetText & _\par")
        sourcecode.AppendLine("   DataGridView2(0, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView2(1, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView2(2, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView2(3, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView2(4, R).Value & Chr(9) & _\par")
        sourcecode.AppendLine("   DataGridView2(5, R).Value & vbCrLf\par")
        sourcecode.AppendLine("   )\par")
        sourcecode.AppendLine("  \cf1 Next\cf3\par")
        sourcecode.AppendLine("  MsgBox(\cf5 ""HAFIZAYA ALINDI""\cf3 )\par")
        sourcecode.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sourcecode.AppendLine("\par")
        sourcecode.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' \pard resets paragraph settings, \cf0 and \highlight0 go back to default colours, and
        ' the document ends with an empty paragraph in font 3.
        sourcecode.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        sourcecode.AppendLine("}")
        sourcecode.AppendLine("")
        ' Assigning Rtf parses the whole string at once, so unbalanced braces anywhere above would
        ' make this assignment fail.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sourcecode.ToString
        ' A zoom factor of 1.4 displays the listing at 140% of its set size.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.4
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' The other form receives this form's Name in its FORM_CALL field before it is shown.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        KOD_GÖSTER_RTF.Show()
    End Sub
End Class
