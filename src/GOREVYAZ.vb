' Builds a weekly duty roster that hands out tasks from a task list to a list of students.
' DataGridView1 holds the roster: a number column, a name column, then one column per week.
' DataGridView2 holds the task list: a number column and a task-name column. Students and tasks
' are loaded from tab-separated text files or generated here; GÖREVLERİ_HAZIRLA then creates the
' week columns through TARIHLERI_HAZIRLA and fills every cell by stepping through the task list
' with an offset that moves each week. The roster can be copied to the clipboard, saved as text,
' or exported as an HTML table under a .DOC name, and every file handler reuses file number 1 and
' closes it with FileClose.
Option Explicit On
Imports System.Text

''' <summary>
''' The form owns both grids as shared state. Handlers that write into the roster expect column 0 to
''' be the number and column 1 to be the name, and they expect column 1 of the task grid to be the
''' task name.
''' </summary>
Public Class GOREVYAZ

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The tab control is sized once from the form's size at load, 100 pixels narrower and 200
        ' pixels shorter, and nothing in this file resizes it again.
        TabControl1.Width = Me.Width - 100
        TabControl1.Height = Me.Height - 200
        ' Today() carries a midnight time, and this date is the first week's header when
        ' TARIHLERI_HAZIRLA builds the week columns.
        DateTimePicker1.Value = Today()
        ' Calling the task handler directly fills DataGridView2 with the default list, so a roster
        ' can be made without opening a file; it also switches to tab 1, so the form opens on the
        ' task list.
        GÖREVLERToolStripMenuItem_Click(sender, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Renumbers column 0 of both grids as 1, 2, 3 … in their current display order, so after rows
    ''' are inserted, deleted or sorted the numbers run without gaps again.
    ''' </summary>
    Private Sub SIRAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SIRAToolStripMenuItem.Click
        For R = 0 To DataGridView1.Rows.Count - 1
            ' Roster numbers are stored as Long and task numbers as Integer; both display the same
            ' way.
            DataGridView1(0, R).Value = CLng(R + 1)
        Next
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2(0, R).Value = R + 1
        Next
        ' The columns are resized after the numbers change, because new values can be wider than
        ' the old ones.
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
        DataGridView2.AutoResizeColumns()
        DataGridView2.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Puts the whole roster on the clipboard as tab-separated text: one header line from the
    ''' column headers, then one line per row, each ending in CRLF, which spreadsheet programs split
    ''' into cells when it is pasted.
    ''' </summary>
    Private Sub KOPYALAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KOPYALAToolStripMenuItem.Click
        ' Clearing first makes the first GetText below return nothing, so the text does not start
        ' with whatever was on the clipboard before.
        Clipboard.Clear()

        ' Each SetText replaces the clipboard with what is already there plus one more piece, so
        ' the clipboard itself serves as the growing buffer; with two columns "No" and "Ad" the
        ' first line becomes "No", then "No<TAB>Ad", then gets CRLF.
        Clipboard.SetText(Clipboard.GetText & DataGridView1.Columns(0).HeaderText)
        For C = 1 To DataGridView1.Columns.Count - 1
            Clipboard.SetText(Clipboard.GetText & Chr(9) & DataGridView1.Columns(C).HeaderText)
        Next C
        Clipboard.SetText(Clipboard.GetText & vbCrLf)

        ' An empty cell's Nothing value joins as an empty string, so its tab is still written and
        ' later cells stay under the right header.
        For R = 0 To DataGridView1.Rows.Count - 1
            Clipboard.SetText(Clipboard.GetText & DataGridView1(0, R).Value)
            For C = 1 To DataGridView1.Columns.Count - 1
                Clipboard.SetText(Clipboard.GetText & Chr(9) & DataGridView1(C, R).Value)
            Next C
            Clipboard.SetText(Clipboard.GetText & vbCrLf)
        Next R
        ' The message is shown only after every row has been appended.
        MsgBox("HAFIZAYA ALINDI")
    End Sub

    ''' <summary>
    ''' Opens the folder that holds the executable, where the open dialogs for ISIM.TXT and
    ''' GOREV.TXT also start; Shell returns at once with the new process id in AC and does not wait
    ''' for the window.
    ''' </summary>
    Private Sub GÖZATToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GÖZATToolStripMenuItem.Click
        ' The quotes keep a path with spaces as one argument.
        Dim AC = Shell("EXPLORER """ & Application.StartupPath & """", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Rebuilds the week columns of the roster: one column per week set in NumericUpDown1, each
    ''' headed with the start date plus a whole number of weeks.
    ''' </summary>
    Private Sub TARIHLERI_HAZIRLA_Click(sender As Object, e As EventArgs) Handles TARIHLERI_HAZIRLA.Click
        ' Setting the count to 2 deletes every week column with its values and keeps the number
        ' and name columns; if the grid has fewer columns, blank ones are added.
        DataGridView1.ColumnCount = 2
        ' Int drops the fraction of the Decimal spinner value; a value of 0 skips the loop and
        ' leaves only the two base columns.
        For T = 0 To Int(NumericUpDown1.Value) - 1
            DataGridView1.ColumnCount += 1
            ' DateAdd with Weekday adds days, so week T starts T*7 days after the picker date:
            ' with T=0 the header is the start date itself, with T=2 it is fourteen days later.
            ' CDate reads the picker's displayed text in the current culture.
            DataGridView1.Columns(DataGridView1.ColumnCount - 1).HeaderText =
                    Format(DateAdd(DateInterval.Weekday, T * 7, CDate(DateTimePicker1.Text)), "dd/MM/yy")
        Next
        ' Switches to the roster tab so the new headers are visible.
        TabControl1.SelectedIndex = 0
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Fills every week cell of the roster with a task name, so that in each week consecutive
    ''' students get consecutive tasks and every student moves one task further each week.
    ''' </summary>
    Private Sub GÖREVLERİ_HAZIRLA_Click(sender As Object, e As EventArgs) Handles GÖREVLERİ_HAZIRLA.Click
        ' Any runtime error from here on is skipped and execution continues with the next
        ' statement, so a failure leaves a partly filled roster and shows no message.
        On Error Resume Next
        ' The default task list is loaded when the grid is empty, so n is never zero in the Mod
        ' below. The student list is built as placeholder names from NumericUpDown2 only when
        ' the grid is empty, so names already loaded are kept.
        If DataGridView2.Rows.Count = 0 Then _
                 GÖREVLERToolStripMenuItem_Click(GÖREVLERToolStripMenuItem, EventArgs.Empty)
        ' Because this runs only when the roster has no rows, pressing the button again keeps the
        ' same students and only reassigns tasks.
        If DataGridView1.Rows.Count = 0 Then _
                 ÖĞRENCİLERToolStripMenuItem_Click(sender, EventArgs.Empty)

        ' Rebuilding the dates first drops the previous assignment, so every week column starts
        ' empty before it is filled.
        TARIHLERI_HAZIRLA_Click(TARIHLERI_HAZIRLA, EventArgs.Empty)
        ' Randomize seeds Rnd from the system timer, so the starting offset differs from run to
        ' run.
        Randomize()
        ' Rnd is at least 0 and below 1; the implicit conversion to Integer rounds, so with 20
        ' tasks a draw of 0.99 gives 19.8, which becomes 20, and the Mod below brings that back
        ' into 0..19.
        Dim NO1 As Integer = Rnd() * DataGridView2.Rows.Count
        Dim NO2 As Integer = NO1
        ' Column 0 is the number and column 1 the name, so week columns start at index 2.
        For C = 2 To DataGridView1.Columns.Count - 1
            ' The week's base offset grows by one per column: with 20 tasks and NO1 = 5, week
            ' column 2 starts from 7 and week column 3 from 8.
            NO2 = (NO1 + C) Mod (DataGridView2.Rows.Count)
            For R = 0 To DataGridView1.Rows.Count - 1
                ' The offset moves before it is used, so student R in column C gets task row (NO1
                ' + C + R + 1) Mod n: in the example above the first student gets row 8 in column
                ' 2 and row 9 in column 3.
                NO2 = (NO2 + 1) Mod (DataGridView2.Rows.Count)
                ' The task name in column 1 is copied into the cell; when there are more students
                ' than tasks, the Mod wraps and tasks repeat within the same week.
                DataGridView1(C, R).Value = DataGridView2(1, NO2).Value
            Next R
        Next C
        TabControl1.SelectedIndex = 0
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Shortens each name in column 1 to initials plus the last word, all upper-cased: "ayla nur
    ''' kara" becomes "A.N.KARA".
    ''' </summary>
    Private Sub İSİMLERİKISALTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles İSİMLERİKISALTToolStripMenuItem.Click
        ' The declarations have no type, so all four are Object variables.
        Dim ISIMLER(), KISAAD, TAMAD, SATIR
        For R = 0 To DataGridView1.Rows.Count - 1
            ' An empty cell trims to an empty string; Split then returns one empty word, so the
            ' result stays empty.
            SATIR = Trim(DataGridView1(1, R).Value)
            ' One pass turns each pair of spaces into one; a run of three spaces still becomes
            ' two, and the empty word between them then adds a lone "." to the initials.
            SATIR = Replace(SATIR, "  ", " ")
            ' UCase uses the current culture's upper-case rules.
            ISIMLER = Split(UCase(SATIR), " ")
            KISAAD = ""
            ' Every word except the last becomes its first letter and a dot; for a one-word name
            ' UBound is 0 and the loop does not run.
            For A = 0 To UBound(ISIMLER) - 1
                KISAAD &= Microsoft.VisualBasic.Left(ISIMLER(A), 1) & "."
            Next
            ' The last word is kept whole, so "ayla nur kara" gives "A.N." plus "KARA".
            TAMAD = KISAAD & ISIMLER(UBound(ISIMLER))
            ' The shortened name replaces the original; a shortened name has no spaces, so running
            ' this again leaves it as it is.
            DataGridView1(1, R).Value = TAMAD
        Next
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Saves the roster as plain text: each row becomes one line of its cell values joined by tabs.
    ''' No header line is written, so the week dates are not saved.
    ''' </summary>
    Private Sub KAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KAYDETToolStripMenuItem.Click

        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "ISIM.TXT"
        ' Cancelling the dialog leaves the file untouched.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Output mode creates the file or empties an existing one before writing.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Write)
        For R = 0 To DataGridView1.Rows.Count - 1
            ' The first cell is written without a tab and every later cell with a leading tab, so
            ' a line holds exactly one tab fewer than there are columns.
            Print(1, DataGridView1(0, R).Value)
            For C = 1 To DataGridView1.Columns.Count - 1
                Print(1, Chr(9) & DataGridView1(C, R).Value)
            Next
            ' Print writes no line end; PrintLine with an empty string closes the line.
            PrintLine(1, "")
        Next
        ' FileClose with no argument closes every file opened with FileOpen, which frees file
        ' number 1 for the next handler.
        FileClose()

    End Sub

    ''' <summary>
    ''' Loads a student list saved by KAYDET; only the number and name of each line are kept, so any
    ''' week columns are rebuilt later.
    ''' </summary>
    Private Sub AÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AÇToolStripMenuItem.Click
        ' The first filter entry matches only files named ISIM.TXT; the second shows every file.
        OpenFileDialog1.Filter = "TXT|ISIM.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "ISIM.TXT"
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Two columns are set before any row is added, so both loaded fields have a cell and any
        ' old week columns are gone.
        DataGridView1.ColumnCount = 2
        DataGridView1.Rows.Clear()

        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
        DataGridView1.Rows.Clear()
        ' Only the first two fields of a line are loaded: a saved roster's week fields are dropped.
        Do While Not EOF(1)
            ' LineInput returns the line without its line end; a line with no tab fills only the
            ' number column, and a blank line adds one row with an empty number.
            DataGridView1.Rows.Add(Split(LineInput(1), Chr(9)).Take(2).ToArray())
        Loop
        FileClose()
        ' Switches to the roster tab to show what was loaded.
        TabControl1.SelectedIndex = 0
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Loads a task list saved by GÖREVLERİKAYDET into DataGridView2, replacing the current tasks.
    ''' </summary>
    Private Sub GÖREVLERİAÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GÖREVLERİAÇToolStripMenuItem.Click
        OpenFileDialog1.Filter = "TXT|GOREV.TXT|*.*|*.*"
        OpenFileDialog1.FileName = "GOREV.TXT"
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' The grid is set to the two columns the saved file holds: number and task name.
        DataGridView2.ColumnCount = 2
        DataGridView2.Rows.Clear()

        FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
        DataGridView2.Rows.Clear()
        Do While Not EOF(1)
            ' Every field of the line is passed to the new row; a file written by GÖREVLERİKAYDET
            ' has exactly two.
            DataGridView2.Rows.Add(Split(LineInput(1), Chr(9)))
        Loop
        FileClose()
        ' Switches to the task tab.
        TabControl1.SelectedIndex = 1
        DataGridView2.AutoResizeColumns()
        DataGridView2.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Saves the task list as tab-separated lines of number and task name, the format GÖREVLERİAÇ
    ''' reads back.
    ''' </summary>
    Private Sub GÖREVLERİKAYDETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GÖREVLERİKAYDETToolStripMenuItem.Click

        SaveFileDialog1.Filter = "TXT|*.TXT|*.*|*.*"
        SaveFileDialog1.FileName = "GOREV.TXT"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' This cuts the grid itself back to two columns before writing, so any extra column and
        ' its values are removed from the screen as well as left out of the file.
        DataGridView2.ColumnCount = 2
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output, OpenAccess.Write)
        For R = 0 To DataGridView2.Rows.Count - 1
            ' Same line format as the roster save: first cell bare, later cells after a tab, then
            ' PrintLine ends the line.
            Print(1, DataGridView2(0, R).Value)
            For C = 1 To DataGridView2.Columns.Count - 1
                Print(1, Chr(9) & DataGridView2(C, R).Value)
            Next
            PrintLine(1, "")
        Next

        ' Closes file number 1 so other handlers can open it again.
        FileClose()
    End Sub

    ''' <summary>
    ''' Replaces all roster rows with numbered placeholder students, as many as NumericUpDown2
    ''' shows; existing names and assignments are lost, but the columns stay.
    ''' </summary>
    Private Sub ÖĞRENCİLERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÖĞRENCİLERToolStripMenuItem.Click
        DataGridView1.Rows.Clear()
        ' SON is Decimal, so the loop counter R is Decimal as well.
        Dim SON As Decimal = Int(NumericUpDown2.Value)

        For R = 1 To SON
            ' Format pads to two digits, so student 7 is named "ÖĞR07"; from 100 on the number is
            ' written in full, as in "ÖĞR123".
            DataGridView1.Rows.Add(R, "ÖĞR" & Format(R, "00"))
        Next R
        TabControl1.SelectedIndex = 0
        DataGridView1.AutoResizeColumns()
        DataGridView1.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Replaces the task list with a fixed default list of 20 tasks and numbers them 1 to 20.
    ''' </summary>
    Private Sub GÖREVLERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GÖREVLERToolStripMenuItem.Click
        ' R is declared here and then reused as the loop counter further down.
        Dim R As Integer = 0
        DataGridView2.Rows.Clear()
        DataGridView2.Rows.Add("", "Takımcı")
        DataGridView2.Rows.Add("", "Bileme")

        DataGridView2.Rows.Add("", "Kürek")
        DataGridView2.Rows.Add("", "Süpürge1")
        DataGridView2.Rows.Add("", "Süpürge2")
        DataGridView2.Rows.Add("", "Mengene")

        DataGridView2.Rows.Add("", "Torna1")
        DataGridView2.Rows.Add("", "Torna2")
        DataGridView2.Rows.Add("", "Torna3")
        DataGridView2.Rows.Add("", "Torna4")
        DataGridView2.Rows.Add("", "Torna5")
        DataGridView2.Rows.Add("", "Torna6")
        DataGridView2.Rows.Add("", "Torna7")

        DataGridView2.Rows.Add("", "Freze1")
        DataGridView2.Rows.Add("", "Freze2")
        DataGridView2.Rows.Add("", "Freze3")

        ' The rotation treats every row as its own slot, so a task listed twice can go to two
        ' students in the same week.
        DataGridView2.Rows.Add("", "Lavobo")
        DataGridView2.Rows.Add("", "Lavobo")
        DataGridView2.Rows.Add("", "Testere")
        DataGridView2.Rows.Add("", "Matkap")

        ' The rows are added with an empty number, and this loop fills in 1..20 as Long values.
        For R = 0 To DataGridView2.Rows.Count - 1
            DataGridView2(0, R).Value = CLng(R + 1)
        Next

        ' Switches to the task tab, which also happens at start-up through Form1_Load.
        TabControl1.SelectedIndex = 1
        DataGridView2.AutoResizeColumns()
        DataGridView2.AutoResizeRows()
    End Sub

    ''' <summary>
    ''' Exports the roster as an HTML page with one table row per grid row, saved under a .DOC name,
    ''' and then opens that file.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.Filter = "DOC|*.DOC|*.*|*.*"
        ' The default name has no extension; the save dialog adds the one from the chosen filter.
        SaveFileDialog1.FileName = "GÖREVLENDİRME"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Output mode creates or empties the file, and file number 1 is the same one the text
        ' saves use.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)

        ' The meta tags declare Turkish content in windows-1254, which the re-encoding step after
        ' FileClose makes true for the bytes on disk.
        PrintLine(1, "<HTML>")
        PrintLine(1, "<meta http-equiv='Content-Language' content='tr'>")
        PrintLine(1, "<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        PrintLine(1, "<CENTER>")
        PrintLine(1, "<P>T.C. Örnek Meslek Okulu</P>")

        PrintLine(1, "</CENTER>")

        ' A border and zero cell spacing draw the table as a grid of ruled cells.
        PrintLine(1, "<table border='2' width='100%' cellspacing='0'bordercolor='0'>")

        ' The header row takes every column's HeaderText, so the number, the name and each week
        ' date become the first row.
        Print(1, "<tr>")
        For C = 0 To DataGridView1.ColumnCount - 1
            Print(1, "<td>")
            Print(1, DataGridView1.Columns(C).HeaderText)
            ' Two line breaks after each value make every cell taller than its text.
            Print(1, "<BR><BR>")
            Print(1, "</td>")
        Next
        Print(1, "</tr>")

        ' Each roster row becomes one table row; an empty cell still gets its td, so the columns
        ' stay aligned under the headers.
        For R = 0 To DataGridView1.Rows.Count - 1
            Print(1, "<tr>")
            For C = 0 To DataGridView1.ColumnCount - 1
                Print(1, "<td>")
                Print(1, DataGridView1(C, R).Value)
                Print(1, "<BR><BR>")
                Print(1, "</td>")
            Next
            Print(1, "</tr>")
        Next
        ' The table is followed by a centred closing sentence.
        PrintLine(1, "</table>")
        PrintLine(1, "<CENTER>")
        PrintLine(1, "Bilgilerinize arz ederim.")
        PrintLine(1, "</CENTER>")
        ' The file must be closed here so that everything written is flushed before it is read
        ' back and re-encoded.
        FileClose()
        ' Mono: FileOpen writes Encoding.Default (UTF-8 here), not the windows-1254 the page declares.
        IO.File.WriteAllText(SaveFileDialog1.FileName, IO.File.ReadAllText(SaveFileDialog1.FileName, System.Text.Encoding.Default), System.Text.Encoding.GetEncoding(1254))

        ' Explorer opens the file with the program registered for its extension; style 1 is normal
        ' size with focus, and the quotes keep a path with spaces as one argument.
        Shell("EXPLORER """ & SaveFileDialog1.FileName & """", 1)
    End Sub


    ''' <summary>
    ''' Handles the task grid's right-click menu by comparing the clicked item's text with the four
    ''' captions added in DataGridView2_MouseDown; the texts must match exactly.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked1(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        ' With no current row, CurrentRow is Nothing and the failing statement is skipped instead
        ' of raising an error.
        On Error Resume Next
        If e.ClickedItem.ToString = "SATIR EKLE" Then
            ' Inserts one blank row at the current row's index, so the current row moves down one
            ' place; the new row has no number until SIRA renumbers.
            DataGridView2.Rows.Insert(DataGridView2.CurrentRow.Index, 1)
        End If

        If e.ClickedItem.ToString = "SATIR SİL" Then
            ' The menu is hidden before the modal question so it does not stay open over the
            ' message box.
            ContextMenuStrip1.Visible = False
            Dim Cevap = MsgBox("SEÇİLEN SATIR SİLİNECEKTİR!", MsgBoxStyle.YesNo, "UYARI")
            If Cevap <> MsgBoxResult.Yes Then Exit Sub
            ' Only the current row is removed; a No answer leaves the sub before this line.
            DataGridView2.Rows.Remove(DataGridView2.CurrentRow)
        End If

        If e.ClickedItem.ToString = "SATIRLARI SİL" Then
            ContextMenuStrip1.Visible = False
            Dim Cevap = MsgBox("TÜM SATIRLAR SİLİNECEKTİR!", MsgBoxStyle.YesNo, "UYARI")
            If Cevap <> MsgBoxResult.Yes Then Exit Sub
            ' Removes every task; GÖREVLERİ_HAZIRLA then reloads the default list because the grid
            ' is empty.
            DataGridView2.Rows.Clear()
        End If

        ' Sorts the tasks through a temporary key column that is added, filled, sorted on and
        ' removed again.
        If e.ClickedItem.ToString = "SATIRLARI SIRALA" Then
            ' With the usual two columns, the new key column has index 2, so the third value read
            ' into the key below is the key cell itself, which is still empty.
            DataGridView2.ColumnCount += 1
            For R = 0 To DataGridView2.Rows.Count - 1
                ' Val reads the leading number of each value and gives 0 when there is none, so
                ' row number 3 with task "Torna1" gets the key "03" & "00" & "00" = "030000".
                DataGridView2(DataGridView2.ColumnCount - 1, R).Value =
                            Format(Val(DataGridView2(0, R).Value), "00") &
                            Format(Val(DataGridView2(1, R).Value), "00") &
                            Format(Val(DataGridView2(2, R).Value), "00")
            Next
            ' 0 is ascending order; the keys are strings and compare character by character, and
            ' the two-digit padding keeps numbers 1 to 99 in numeric order.
            DataGridView2.Sort(DataGridView2.Columns(DataGridView2.ColumnCount - 1), 0)
            ' Lowering the count removes the last column, which is the temporary key, so the grid
            ' returns to its earlier columns in the new row order.
            DataGridView2.ColumnCount -= 1
        End If
    End Sub

    ''' <summary>
    ''' Shows the row menu for the task grid on a right click.
    ''' </summary>
    Private Sub DataGridView2_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The items are cleared and added again on every click, so the menu never holds two
            ' copies of a caption.
            ContextMenuStrip1.Items.Clear()
            ContextMenuStrip1.Items.Add("SATIR EKLE")
            ContextMenuStrip1.Items.Add("SATIR SİL")
            ContextMenuStrip1.Items.Add("SATIRLARI SİL")

            ContextMenuStrip1.Items.Add("SATIRLARI SIRALA")
            ' Control.MousePosition is in screen coordinates, which is what this overload of Show
            ' expects, so the menu opens at the cursor.
            ContextMenuStrip1.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Builds a syntax-coloured RTF listing of this form's code as one string and shows it in the
    ''' KOD_GÖSTER_RTF form. The listing is literal text written in this method, so changes to the
    ''' handlers above do not change what it shows.
    ''' </summary>
    Private Sub KODUGÖSTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KODUGÖSTERToolStripMenuItem.Click
        Dim sb As New StringBuilder()

        ' The RTF header names the ANSI code page and a font table; the \f numbers used in later
        ' lines refer to its entries. Visual Basic does not treat backslashes as escapes, so RTF
        ' control words pass through as written and only double quotes must be doubled.
        sb.AppendLine("{\rtf1\ansi\ansicpg1254\deff0\deflang1055{\fonttbl{\f0\fnil Consolas;}{\f1\fnil\fcharset0 Consolas;}{\f2\fnil\fcharset238 Consolas;}{\f3\fnil\fcharset162{\*\fname Arial;}Arial TUR;}}")
        ' The colour table starts with an empty entry, so \cf1 to \cf5 in the listing refer to the
        ' five colours that follow.
        sb.AppendLine("{\colortbl ;\red0\green0\blue255;\red255\green255\blue255;\red0\green0\blue0;\red43\green145\blue175;\red163\green21\blue21;}")

        ' \pard starts the paragraph settings, \fs19 sets the font size in half-points, and each
        ' \par ends one listed line; \cf switches the text colour before and after each coloured
        ' word.
        sb.AppendLine("\viewkind4\uc1\pard\cf1\highlight2\f0\fs19 Public\cf3  \cf1 Class\cf3  \cf4 GOREVYAZ\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Form1_Load(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \cf1 MyBase\cf3 .Load\par")
        sb.AppendLine("  TabControl1.Width = \cf1 Me\cf3 .Width - 100\par")
        sb.AppendLine("  TabControl1.Height = \cf1 Me\cf3 .Height - 200\par")
        sb.AppendLine("  DateTimePicker1.Value = Today\par")
        sb.AppendLine("  G\f1\'d6\f0 REVLERToolStripMenuItem_Click(sender, \cf4 EventArgs\cf3 .Empty)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  SIRAToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  SIRAToolStripMenuItem.Click\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   DataGridView1(0, R).Value = \cf1 CLng\cf3 (R + 1)\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        sb.AppendLine("   DataGridView2(0, R).Value = R + 1\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine("  DataGridView2.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView2.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KOPYALAToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KOPYALAToolStripMenuItem.Click\par")
        sb.AppendLine("  \cf4 Clipboard\cf3 .Clear()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf4 Clipboard\cf3 .SetText(\cf4 Clipboard\cf3 .GetText & DataGridView1.Columns(0).HeaderText)\par")
        sb.AppendLine("  \cf1 For\cf3  C = 1 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        sb.AppendLine("   \cf4 Clipboard\cf3 .SetText(\cf4 Clipboard\cf3 .GetText & Chr(9) & DataGridView1.Columns(C).HeaderText)\par")
        sb.AppendLine("  \cf1 Next\cf3  C\par")
        sb.AppendLine("  \cf4 Clipboard\cf3 .SetText(\cf4 Clipboard\cf3 .GetText & vbCrLf)\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   \cf4 Clipboard\cf3 .SetText(\cf4 Clipboard\cf3 .GetText & DataGridView1(0, R).Value)\par")
        sb.AppendLine("   \cf1 For\cf3  C = 1 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        sb.AppendLine("    \cf4 Clipboard\cf3 .SetText(\cf4 Clipboard\cf3 .GetText & Chr(9) & DataGridView1(C, R).Value)\par")
        sb.AppendLine("   \cf1 Next\cf3  C\par")
        sb.AppendLine("   \cf4 Clipboard\cf3 .SetText(\cf4 Clipboard\cf3 .GetText & vbCrLf)\par")
        sb.AppendLine("  \cf1 Next\cf3  R\par")
        ' Each doubled quote in the literal becomes one quote in the RTF, so the listing shows the
        ' string with ordinary quotes around it.
        sb.AppendLine("  MsgBox(\cf5 ""HAFIZAYA ALINDI""\cf3 )\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  G\f1\'d6\f0 ZATToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  G\f1\'d6\f0 ZATToolStripMenuItem.Click\par")
        sb.AppendLine("  \cf1 Dim\cf3  AC = Shell(\cf5 ""EXPLORER ""\cf3  & \cf4 Application\cf3 .StartupPath & \cf5 ""\\""\cf3 , \cf4 AppWinStyle\cf3 .MaximizedFocus)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  TARIHLERI_HAZIRLA_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  TARIHLERI_HAZIRLA.Click\par")
        sb.AppendLine("  DataGridView1.ColumnCount = 2\par")
        sb.AppendLine("  \cf1 For\cf3  T = 0 \cf1 To\cf3  Int(NumericUpDown1.Value) - 1\par")
        sb.AppendLine("   DataGridView1.ColumnCount += 1\par")
        sb.AppendLine("   DataGridView1.Columns(DataGridView1.ColumnCount - 1).HeaderText =\par")
        sb.AppendLine("            Format(DateAdd(\cf4 DateInterval\cf3 .Weekday, T * 7, \cf1 CDate\cf3 (DateTimePicker1.Text)), \cf5 ""dd/MM/yy""\cf3 )\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  TabControl1.SelectedIndex = 0\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  G\f1\'d6\f0 REVLER\f2\u304?\f0 _HAZIRLA_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  G\f1\'d6\f0 REVLER\f2\u304?\f0 _HAZIRLA.Click\par")
        sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  DataGridView2.Rows.Count = 0 \cf1 Then\cf3  _\par")
        sb.AppendLine("           G\f1\'d6\f0 REVLERToolStripMenuItem_Click(G\f1\'d6\f0 REVLERToolStripMenuItem, \cf4 EventArgs\cf3 .Empty)\par")
        sb.AppendLine("  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LERToolStripMenuItem_Click(sender, \cf4 EventArgs\cf3 .Empty)\par")
        sb.AppendLine("\par")
        sb.AppendLine("  TARIHLERI_HAZIRLA_Click(TARIHLERI_HAZIRLA, \cf4 EventArgs\cf3 .Empty)\par")
        sb.AppendLine("  Randomize()\par")
        sb.AppendLine("  \cf1 Dim\cf3  NO1 \cf1 As\cf3  \cf1 Integer\cf3  = Rnd() * DataGridView2.Rows.Count\par")
        sb.AppendLine("  \cf1 Dim\cf3  NO2 \cf1 As\cf3  \cf1 Integer\cf3  = NO1\par")
        sb.AppendLine("  \cf1 For\cf3  C = 2 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        sb.AppendLine("   NO2 = (NO1 + C) \cf1 Mod\cf3  (DataGridView2.Rows.Count)\par")
        sb.AppendLine("   \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("    NO2 = (NO2 + 1) \cf1 Mod\cf3  (DataGridView2.Rows.Count)\par")
        sb.AppendLine("    DataGridView1(C, R).Value = DataGridView2(1, NO2).Value\par")
        sb.AppendLine("   \cf1 Next\cf3  R\par")
        sb.AppendLine("  \cf1 Next\cf3  C\par")
        sb.AppendLine("  TabControl1.SelectedIndex = 0\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  \f2\u304?\f0 S\f2\u304?\f0 MLER\f2\u304?\f0 KISALTToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \f2\u304?\f0 S\f2\u304?\f0 MLER\f2\u304?\f0 KISALTToolStripMenuItem.Click\par")
        sb.AppendLine("  \cf1 Dim\cf3  ISIMLER(), KISAAD, TAMAD, SATIR\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   SATIR = Trim(DataGridView1(1, R).Value)\par")
        sb.AppendLine("   SATIR = Replace(SATIR, \cf5 ""  ""\cf3 , \cf5 "" ""\cf3 )\par")
        sb.AppendLine("   ISIMLER = Split(UCase(SATIR), \cf5 "" ""\cf3 )\par")
        sb.AppendLine("   KISAAD = \cf5 """"\cf3\par")
        sb.AppendLine("   \cf1 For\cf3  A = 0 \cf1 To\cf3  UBound(ISIMLER) - 1\par")
        sb.AppendLine("    KISAAD &= Microsoft.VisualBasic.Left(ISIMLER(A), 1) & \cf5 "".""\cf3\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   TAMAD = KISAAD & ISIMLER(UBound(ISIMLER))\par")
        sb.AppendLine("   DataGridView1(1, R).Value = TAMAD\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  KAYDETToolStripMenuItem.Click\par")
        sb.AppendLine("\par")
        sb.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        sb.AppendLine("  SaveFileDialog1.FileName = \cf5 ""ISIM.TXT""\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("  FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output, \cf4 OpenAccess\cf3 .Write)\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   Print(1, DataGridView1(0, R).Value)\par")
        sb.AppendLine("   \cf1 For\cf3  C = 1 \cf1 To\cf3  DataGridView1.Columns.Count - 1\par")
        sb.AppendLine("    Print(1, Chr(9) & DataGridView1(C, R).Value)\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   PrintLine(1, \cf5 """"\cf3 )\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  FileClose()\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  A\f1\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  A\f1\'c7\f0 ToolStripMenuItem.Click\par")
        sb.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TXT|ISIM.TXT|*.*|*.*""\cf3\par")
        sb.AppendLine("  OpenFileDialog1.FileName = \cf5 ""ISIM.TXT""\cf3\par")
        sb.AppendLine("  OpenFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        sb.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("  DataGridView1.ColumnCount = 2\par")
        sb.AppendLine("  DataGridView1.Rows.Clear()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  FileOpen(1, OpenFileDialog1.FileName, \cf4 OpenMode\cf3 .Input)\par")
        sb.AppendLine("  DataGridView1.Rows.Clear()\par")
        sb.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par")
        sb.AppendLine("   DataGridView1.Rows.Add(Split(LineInput(1), Chr(9)))\par")
        sb.AppendLine("  \cf1 Loop\cf3\par")
        sb.AppendLine("  FileClose()\par")
        sb.AppendLine("  TabControl1.SelectedIndex = 0\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  G\f1\'d6\f0 REVLER\f2\u304?\f0 A\f1\'c7\f0 ToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  G\f1\'d6\f0 REVLER\f2\u304?\f0 A\f1\'c7\f0 ToolStripMenuItem.Click\par")
        sb.AppendLine("  OpenFileDialog1.Filter = \cf5 ""TXT|GOREV.TXT|*.*|*.*""\cf3\par")
        sb.AppendLine("  OpenFileDialog1.FileName = \cf5 ""GOREV.TXT""\cf3\par")
        sb.AppendLine("  OpenFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        sb.AppendLine("  \cf1 If\cf3  OpenFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  DataGridView2.ColumnCount = 2\par")
        sb.AppendLine("  DataGridView2.Rows.Clear()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  FileOpen(1, OpenFileDialog1.FileName, \cf4 OpenMode\cf3 .Input)\par")
        sb.AppendLine("  DataGridView2.Rows.Clear()\par")
        sb.AppendLine("  \cf1 Do\cf3  \cf1 While\cf3  \cf1 Not\cf3  EOF(1)\par")
        sb.AppendLine("   DataGridView2.Rows.Add(Split(LineInput(1), Chr(9)))\par")
        sb.AppendLine("  \cf1 Loop\cf3\par")
        sb.AppendLine("  FileClose()\par")
        sb.AppendLine("  TabControl1.SelectedIndex = 1\par")
        sb.AppendLine("  DataGridView2.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView2.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  G\f1\'d6\f0 REVLER\f2\u304?\f0 KAYDETToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  G\f1\'d6\f0 REVLER\f2\u304?\f0 KAYDETToolStripMenuItem.Click\par")
        sb.AppendLine("\par")
        sb.AppendLine("  SaveFileDialog1.Filter = \cf5 ""TXT|*.TXT|*.*|*.*""\cf3\par")
        sb.AppendLine("  SaveFileDialog1.FileName = \cf5 ""GOREV.TXT""\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("  DataGridView2.ColumnCount = 2\par")
        sb.AppendLine("  FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output, \cf4 OpenAccess\cf3 .Write)\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        sb.AppendLine("   Print(1, DataGridView2(0, R).Value)\par")
        sb.AppendLine("   \cf1 For\cf3  C = 1 \cf1 To\cf3  DataGridView2.Columns.Count - 1\par")
        sb.AppendLine("    Print(1, Chr(9) & DataGridView2(C, R).Value)\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   PrintLine(1, \cf5 """"\cf3 )\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  FileClose()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LERToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  \f1\'d6\f2\u286?\f0 RENC\f2\u304?\f0 LERToolStripMenuItem.Click\par")
        sb.AppendLine("  DataGridView1.Rows.Clear()\par")
        sb.AppendLine("  \cf1 For\cf3  R = 1 \cf1 To\cf3  Int(NumericUpDown2.Value)\par")
        sb.AppendLine("   DataGridView1.Rows.Add(R, \cf5 ""\f1\'d6\f2\u286?\f0 R""\cf3  & Format(R, \cf5 ""00""\cf3 ))\par")
        sb.AppendLine("  \cf1 Next\cf3  R\par")
        sb.AppendLine("  TabControl1.SelectedIndex = 0\par")
        sb.AppendLine("  DataGridView1.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView1.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  G\f1\'d6\f0 REVLERToolStripMenuItem_Click(sender \cf1 As\cf3  \cf1 Object\cf3 , e \cf1 As\cf3  \cf4 EventArgs\cf3 ) \cf1 Handles\cf3  G\f1\'d6\f0 REVLERToolStripMenuItem.Click\par")
        sb.AppendLine("  \cf1 Dim\cf3  R \cf1 As\cf3  \cf1 Integer\cf3  = 0\par")
        sb.AppendLine("  DataGridView2.Rows.Clear()\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Tak\f2\u305?\f0 mc\f2\u305?\f0 ""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Bileme""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""K\f1\'fc\f0 rek""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""S\f1\'fc\f0 p\f1\'fc\f0 rge1""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""S\f1\'fc\f0 p\f1\'fc\f0 rge2""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Mengene""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Torna1""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Torna2""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Torna3""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Torna4""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Torna5""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Torna6""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Torna7""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Freze1""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Freze2""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Freze3""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Lavobo""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Lavobo""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Testere""\cf3 )\par")
        sb.AppendLine("  DataGridView2.Rows.Add(\cf5 """"\cf3 , \cf5 ""Matkap""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 1\par")
        sb.AppendLine("   DataGridView2(0, R).Value = \cf1 CLng\cf3 (R + 1)\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  TabControl1.SelectedIndex = 1\par")
        sb.AppendLine("  DataGridView2.AutoResizeColumns()\par")
        sb.AppendLine("  DataGridView2.AutoResizeRows()\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  Button1_Click(\cf1 ByVal\cf3  sender \cf1 As\cf3  System.\cf4 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.\cf4 EventArgs\cf3 ) \cf1 Handles\cf3  Button1.Click\par")
        sb.AppendLine("  SaveFileDialog1.InitialDirectory = \cf4 Application\cf3 .StartupPath\par")
        sb.AppendLine("  SaveFileDialog1.Filter = \cf5 ""DOC|*.DOC|*.*|*.*""\cf3\par")
        sb.AppendLine("  SaveFileDialog1.FileName = \cf5 ""G\f1\'d6\f0 REVLEND\f2\u304?\f0 RME""\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  SaveFileDialog1.ShowDialog() <> Windows.Forms.\cf4 DialogResult\cf3 .OK \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  FileOpen(1, SaveFileDialog1.FileName, \cf4 OpenMode\cf3 .Output)\par")
        sb.AppendLine("\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""<HTML>""\cf3 )\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""<meta http-equiv='Content-Language' content='tr'>""\cf3 )\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>""\cf3 )\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""<CENTER>""\cf3 )\par")

        sb.AppendLine("  PrintLine(1, \cf5 ""<P>T.C. \f1\'d6\f0 rnek Meslek Okulu</P>""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""</CENTER>""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""<table border='2' width='100%' cellspacing='0'bordercolor='0'>""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  Print(1, \cf5 ""<tr>""\cf3 )\par")
        sb.AppendLine("  \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.ColumnCount - 1\par")
        sb.AppendLine("   Print(1, \cf5 ""<td>""\cf3 )\par")
        sb.AppendLine("   Print(1, DataGridView1.Columns(C).HeaderText)\par")
        sb.AppendLine("   Print(1, \cf5 ""<BR><BR>""\cf3 )\par")
        sb.AppendLine("   Print(1, \cf5 ""</td>""\cf3 )\par")
        sb.AppendLine("  \cf1 Next\cf3  C\par")
        sb.AppendLine("  Print(1, \cf5 ""</tr>""\cf3 )\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView1.Rows.Count - 1\par")
        sb.AppendLine("   Print(1, \cf5 ""<tr>""\cf3 )\par")
        sb.AppendLine("   \cf1 For\cf3  C = 0 \cf1 To\cf3  DataGridView1.ColumnCount - 1\par")
        sb.AppendLine("    Print(1, \cf5 ""<td>""\cf3 )\par")
        sb.AppendLine("    Print(1, DataGridView1(C, R).Value)\par")
        sb.AppendLine("    Print(1, \cf5 ""<BR><BR>""\cf3 )\par")
        sb.AppendLine("    Print(1, \cf5 ""</td>""\cf3 )\par")
        sb.AppendLine("   \cf1 Next\cf3  C\par")
        sb.AppendLine("   Print(1, \cf5 ""</tr>""\cf3 )\par")
        sb.AppendLine("  \cf1 Next\cf3\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""</table>""\cf3 )\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""<CENTER>""\cf3 )\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""Bilgilerinize arz ederim.""\cf3 )\par")
        sb.AppendLine("  PrintLine(1, \cf5 ""</CENTER>""\cf3 )\par")
        sb.AppendLine("  FileClose()\par")
        sb.AppendLine("\par")
        sb.AppendLine("  Shell(\cf5 ""EXPLORER ""\cf3  & SaveFileDialog1.FileName, 1)\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  ContextMenuStrip1_ItemClicked1(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 ToolStripItemClickedEventArgs\cf3 ) \cf1 Handles\cf3  ContextMenuStrip1.ItemClicked\par")
        sb.AppendLine("  \cf1 On\cf3  \cf1 Error\cf3  \cf1 Resume\cf3  \cf1 Next\cf3\par")
        sb.AppendLine("  \cf1 If\cf3  e.ClickedItem.ToString = \cf5 ""SATIR EKLE""\cf3  \cf1 Then\cf3\par")
        sb.AppendLine("   DataGridView2.Rows.Insert(DataGridView2.CurrentRow.Index, 1)\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf3  e.ClickedItem.ToString = \cf5 ""SATIR S\f2\u304?\f0 L""\cf3  \cf1 Then\cf3\par")
        sb.AppendLine("   ContextMenuStrip1.Visible = \cf1 False\cf3\par")
        sb.AppendLine("   \cf1 Dim\cf3  Cevap = MsgBox(\cf5 ""SE\f1\'c7\f2\u304?\f0 LEN SATIR S\f2\u304?\f0 L\f2\u304?\f0 NECEKT\f2\u304?\f0 R!""\cf3 , \cf4 MsgBoxStyle\cf3 .YesNo, \cf5 ""UYARI""\cf3 )\par")
        sb.AppendLine("   \cf1 If\cf3  Cevap <> \cf4 MsgBoxResult\cf3 .Yes \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("   DataGridView2.Rows.Remove(DataGridView2.CurrentRow)\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf3  e.ClickedItem.ToString = \cf5 ""SATIRLARI S\f2\u304?\f0 L""\cf3  \cf1 Then\cf3\par")
        sb.AppendLine("   ContextMenuStrip1.Visible = \cf1 False\cf3\par")
        sb.AppendLine("   \cf1 Dim\cf3  Cevap = MsgBox(\cf5 ""T\f1\'dc\f0 M SATIRLAR S\f2\u304?\f0 L\f2\u304?\f0 NECEKT\f2\u304?\f0 R!""\cf3 , \cf4 MsgBoxStyle\cf3 .YesNo, \cf5 ""UYARI""\cf3 )\par")
        sb.AppendLine("   \cf1 If\cf3  Cevap <> \cf4 MsgBoxResult\cf3 .Yes \cf1 Then\cf3  \cf1 Exit Sub\cf3\par")
        sb.AppendLine("   DataGridView2.Rows.Clear()\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("  \cf1 If\cf3  e.ClickedItem.ToString = \cf5 ""SATIRLARI SIRALA""\cf3  \cf1 Then\cf3\par")
        sb.AppendLine("   DataGridView2.ColumnCount += 1\par")
        sb.AppendLine("   \cf1 For\cf3  R = 0 \cf1 To\cf3  DataGridView2.Rows.Count - 2\par")
        sb.AppendLine("    DataGridView2(DataGridView2.ColumnCount - 1, R).Value =\par")
        sb.AppendLine("                Format(Val(DataGridView2(0, R).Value), \cf5 ""00""\cf3 ) &\par")
        sb.AppendLine("                Format(Val(DataGridView2(1, R).Value), \cf5 ""00""\cf3 ) &\par")
        sb.AppendLine("                Format(Val(DataGridView2(2, R).Value), \cf5 ""00""\cf3 )\par")
        sb.AppendLine("   \cf1 Next\cf3\par")
        sb.AppendLine("   DataGridView2.Sort(DataGridView2.Columns(DataGridView2.ColumnCount - 1), 0)\par")
        sb.AppendLine("   DataGridView2.ColumnCount -= 1\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine(" \cf1 Private\cf3  \cf1 Sub\cf3  DataGridView2_MouseDown(\cf1 ByVal\cf3  sender \cf1 As\cf3  \cf1 Object\cf3 , \cf1 ByVal\cf3  e \cf1 As\cf3  System.Windows.Forms.\cf4 MouseEventArgs\cf3 ) \cf1 Handles\cf3  DataGridView2.MouseDown\par")
        sb.AppendLine("  \cf1 If\cf3  e.Button = Windows.Forms.\cf4 MouseButtons\cf3 .Right \cf1 Then\cf3\par")
        sb.AppendLine("   ContextMenuStrip1.Items.Clear()\par")
        sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR EKLE""\cf3 )\par")
        sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIR S\f2\u304?\f0 L""\cf3 )\par")
        sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIRLARI S\f2\u304?\f0 L""\cf3 )\par")
        sb.AppendLine("   ContextMenuStrip1.Items.Add(\cf5 ""SATIRLARI SIRALA""\cf3 )\par")
        sb.AppendLine("   ContextMenuStrip1.Show(\cf4 Control\cf3 .MousePosition.X, \cf4 Control\cf3 .MousePosition.Y)\par")
        sb.AppendLine("  \cf1 End\cf3  \cf1 If\cf3\par")
        sb.AppendLine(" \cf1 End\cf3  \cf1 Sub\cf3\par")
        sb.AppendLine("\par")
        sb.AppendLine("\cf1 End\cf3  \cf1 Class\cf3\par")
        ' The last paragraph sets colour, highlight and font back to their defaults before the
        ' closing brace ends the RTF group opened in the header.
        sb.AppendLine("\pard\cf0\highlight0\f3\fs29\par")
        sb.AppendLine("}")
        sb.AppendLine("")

        ' The RichTextBox parses the RTF string into formatted text when it is assigned to Rtf.
        KOD_GÖSTER_RTF.RichTextBox1.Rtf = sb.ToString
        ' A zoom factor of 1.6 shows the listing at 160 percent.
        KOD_GÖSTER_RTF.RichTextBox1.ZoomFactor = 1.6
        KOD_GÖSTER_RTF.SaveFileDialog1.FileName = "KONU.DOC"
        ' The other form is given this form's Name in its FORM_CALL member.
        KOD_GÖSTER_RTF.FORM_CALL = Me.Name
        ' Show opens the form without blocking, so this form stays usable while the listing is
        ' open.
        KOD_GÖSTER_RTF.Show()
    End Sub

End Class
