' Fills ListView1 with a topic list and opens the web address behind a row when the user clicks it
' or presses Enter. Each of the five builder subs sizes and restyles the ListView from the form's
' current size, rebuilds the two columns, and then replaces all items. The first row of each list
' is a heading, drawn in red, and the other rows are blue. The address column is given zero width,
' so it stays hidden but can still be read through SubItems(1). The three event handlers depend
' only on that hidden column, so every builder must keep the address as the second element of each
' row.
Imports System.Windows.Forms

Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the Collection topic list. Calling it throws away whatever columns and rows a previous
    ''' builder left in ListView1.
    ''' </summary>
    Sub Microsoft_VisualBasic_Collection_Class()
        ' Sizes the list to fill the form, leaving a 50-pixel margin on the right and bottom. For
        ' example, a form 1000 wide with ListView1.Left at 20 gives a width of 1000 - 20 - 50 =
        ' 930. A form smaller than Left + 50 would give a negative size.
        ListView1.Width = Me.Width - ListView1.Left - 50 : ListView1.Height = Me.Height - ListView1.Top - 50
        ' A new Font object is created on every call. The blue ForeColor set here is the default,
        ' and each row below overrides it.
        ListView1.Font = New Drawing.Font("ARIAL", 14) : ListView1.ForeColor = Color.Blue
        ' The columns must be cleared before they are added again. Without this, calling a second
        ' builder would leave four columns, and the zero-width rule below would only hide the old
        ' second column.
        ListView1.Columns.Clear()
        With ListView1
            ' Details view is needed for columns to appear at all. FullRowSelect lets a click
            ' anywhere on the row select it, so SelectedItems(0) is set before the click handlers
            ' read it.
            .View = View.Details : .FullRowSelect = True
            ' Column 0 holds the visible topic name and column 1 holds the address. The 200-pixel
            ' widths are replaced on the next line.
            .Columns.Add("KONU ADI", 200) : .Columns.Add("ADRES", 200)
        End With
        ' The title column is set to the list width minus 100, so a list 930 wide gives 830. The
        ' address column is set to 0 so it is hidden but still stored per row.
        ListView1.Columns(0).Width = ListView1.Width - 100 : ListView1.Columns(1).Width = 0

        ' Each entry is a two-element ArrayList holding the display name and the address. The
        ' ArrayList first assigned to sublist is never used, because the loop reassigns it.
        Dim list As New ArrayList, sublist As New ArrayList
        ' The empty second element marks this row as the heading. The loop below turns that into
        ' red text, and a click on it passes an empty address to the handlers.
        list.Add(New ArrayList From {"Microsoft.VisualBasic.Collection Class", ""})
        ' The remaining rows pair a member name with its documentation address. They are shown in
        ' the order they are added.
        list.Add(New ArrayList From {"Add", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.collection.add"})
        list.Add(New ArrayList From {"Clear", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.collection.clear"})
        list.Add(New ArrayList From {"Contains", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.collection.contains"})
        list.Add(New ArrayList From {"Count", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.collection.count"})
        list.Add(New ArrayList From {"GetEnumerator", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.collection.getenumerator"})
        list.Add(New ArrayList From {"Item", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.collection.item"})
        list.Add(New ArrayList From {"Remove", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.collection.remove"})

        ' All existing rows are removed, so the list shows only this topic. The item declared on
        ' the next line is replaced in every loop pass.
        ListView1.Items.Clear()
        Dim item As New ListViewItem
        For i As Integer = 0 To list.Count - 1
            sublist = list(i)
            ' Relies on late-bound comparison of the Object element with a String. An empty
            ' address selects the heading style, and anything else selects the entry style.
            If sublist.Item(1) = "" Then
                ' ToArray with the String type gives a string array. The ListViewItem constructor
                ' uses its first element as the row text and its second as SubItems(1), which the
                ' click handlers read.
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                ' Setting UseItemStyleForSubItems to False lets each subitem keep its own style
                ' instead of taking the row's. The red colour marks the heading row.
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Red
                ListView1.Items.Add(item)
            Else
                ' Entry rows are built the same way as the heading; only the colour differs. The
                ' branch exists only to choose between red and blue.
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Blue
                ListView1.Items.Add(item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same steps as the Collection builder, but fills the list with the Conversion module heading
    ''' and its members. Rows appear in the order added, with the heading first.
    ''' </summary>
    Sub Microsoft_VisualBasic_Conversion_Module()
        ListView1.Width = Me.Width - ListView1.Left - 50 : ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Drawing.Font("ARIAL", 14) : ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details : .FullRowSelect = True
            .Columns.Add("KONU ADI", 200) : .Columns.Add("ADRES", 200)
        End With
        ' The column widths are recomputed from the current list width on every call, so resizing
        ' the form takes effect the next time a builder runs.
        ListView1.Columns(0).Width = ListView1.Width - 100 : ListView1.Columns(1).Width = 0

        Dim list As New ArrayList, sublist As New ArrayList
        ' This heading has an empty address, so it gets the red style and carries no target for
        ' the click handlers.
        list.Add(New ArrayList From {"Microsoft.VisualBasic.Conversion Module", ""})
        list.Add(New ArrayList From {"ErrorToString", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.conversion.errortostring"})
        list.Add(New ArrayList From {"Fix", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.conversion.fix"})
        list.Add(New ArrayList From {"Hex", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.conversion.hex"})
        list.Add(New ArrayList From {"Int", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.conversion.int"})
        list.Add(New ArrayList From {"Oct", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.conversion.oct"})
        list.Add(New ArrayList From {"Str", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.conversion.str"})
        list.Add(New ArrayList From {"Val", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.conversion.val"})

        ListView1.Items.Clear()
        Dim item As New ListViewItem
        For i As Integer = 0 To list.Count - 1
            sublist = list(i)
            If sublist.Item(1) = "" Then
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Red
                ListView1.Items.Add(item)
            Else
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Blue
                ListView1.Items.Add(item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same steps as the other builders, applied to the FileSystem module heading and its many
    ''' members. Only the contents of the list differ.
    ''' </summary>
    Sub Microsoft_VisualBasic_FileSystem_Module()
        ListView1.Width = Me.Width - ListView1.Left - 50 : ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Drawing.Font("ARIAL", 14) : ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details : .FullRowSelect = True
            .Columns.Add("KONU ADI", 200) : .Columns.Add("ADRES", 200)
        End With
        ListView1.Columns(0).Width = ListView1.Width - 100 : ListView1.Columns(1).Width = 0

        Dim list As New ArrayList, sublist As New ArrayList
        ' The heading row comes first, and every later row carries a non-empty address. This keeps
        ' only the top row red.
        list.Add(New ArrayList From {"Microsoft.VisualBasic.FileSystem Module", ""})
        list.Add(New ArrayList From {"ChDir", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.chdir"})
        list.Add(New ArrayList From {"ChDrive", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.chdrive"})
        list.Add(New ArrayList From {"CurDir", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.curdir"})
        list.Add(New ArrayList From {"Dir", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.dir"})
        list.Add(New ArrayList From {"EOF", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.eof"})
        list.Add(New ArrayList From {"FileAttr", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.fileattr"})
        list.Add(New ArrayList From {"FileClose", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.fileclose"})
        list.Add(New ArrayList From {"FileCopy", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.filecopy"})
        list.Add(New ArrayList From {"FileDateTime", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.filedatetime"})
        list.Add(New ArrayList From {"FileGet", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.fileget"})
        list.Add(New ArrayList From {"FileGetObject", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.filegetobject"})
        list.Add(New ArrayList From {"FileLen", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.filelen"})
        list.Add(New ArrayList From {"FileOpen", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.fileopen"})
        list.Add(New ArrayList From {"FilePut", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.fileput"})
        list.Add(New ArrayList From {"FilePutObject", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.fileputobject"})
        list.Add(New ArrayList From {"FileWidth", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.filewidth"})
        list.Add(New ArrayList From {"FreeFile", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.freefile"})
        list.Add(New ArrayList From {"GetAttr", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.getattr"})
        list.Add(New ArrayList From {"Input", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.input"})
        list.Add(New ArrayList From {"InputString", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.inputstring"})
        list.Add(New ArrayList From {"Kill", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.kill"})
        list.Add(New ArrayList From {"LineInput", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.lineinput"})
        list.Add(New ArrayList From {"Loc", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.loc"})
        list.Add(New ArrayList From {"Lock", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.lock"})
        list.Add(New ArrayList From {"LOF", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.lof"})
        list.Add(New ArrayList From {"MkDir", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.mkdir"})
        list.Add(New ArrayList From {"Print", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.print"})
        list.Add(New ArrayList From {"PrintLine", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.printline"})
        list.Add(New ArrayList From {"Rename", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.rename"})
        list.Add(New ArrayList From {"Reset", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.reset"})
        list.Add(New ArrayList From {"RmDir", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.rmdir"})
        list.Add(New ArrayList From {"Seek", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.seek"})
        list.Add(New ArrayList From {"SetAttr", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.setattr"})
        list.Add(New ArrayList From {"SPC", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.spc"})
        list.Add(New ArrayList From {"TAB", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.tab"})
        list.Add(New ArrayList From {"Unlock", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.unlock"})
        list.Add(New ArrayList From {"Write", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.write"})
        list.Add(New ArrayList From {"WriteLine", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.filesystem.writeline"})

        ' Clearing here matters because this list is the longest. Without it, rows from the
        ' previous topic would stay below the new ones.
        ListView1.Items.Clear()
        Dim item As New ListViewItem
        For i As Integer = 0 To list.Count - 1
            sublist = list(i)
            If sublist.Item(1) = "" Then
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Red
                ListView1.Items.Add(item)
            Else
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Blue
                ListView1.Items.Add(item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the DateAndTime module heading and member rows with the same sizing, columns and
    ''' colouring as the other builders.
    ''' </summary>
    Sub Microsoft_VisualBasic_DateAndTime_Module()
        ListView1.Width = Me.Width - ListView1.Left - 50 : ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Drawing.Font("ARIAL", 14) : ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details : .FullRowSelect = True
            .Columns.Add("KONU ADI", 200) : .Columns.Add("ADRES", 200)
        End With
        ListView1.Columns(0).Width = ListView1.Width - 100 : ListView1.Columns(1).Width = 0

        Dim list As New ArrayList, sublist As New ArrayList
        ' The heading is detected only by its empty address, not by its position, so a later row
        ' with an empty address would also turn red.
        list.Add(New ArrayList From {"Microsoft.VisualBasic.DateAndTime Module", ""})
        list.Add(New ArrayList From {"DateAdd", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.dateadd"})
        list.Add(New ArrayList From {"DateDiff", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.datediff"})
        list.Add(New ArrayList From {"DatePart", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.datepart"})
        list.Add(New ArrayList From {"DateSerial", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.dateserial"})
        list.Add(New ArrayList From {"DateString", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.datestring"})
        list.Add(New ArrayList From {"DateValue", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.datevalue"})
        list.Add(New ArrayList From {"Day", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.day"})
        list.Add(New ArrayList From {"Hour", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.hour"})
        list.Add(New ArrayList From {"Minute", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.minute"})
        list.Add(New ArrayList From {"Month", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.month"})
        list.Add(New ArrayList From {"MonthName", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.monthname"})
        list.Add(New ArrayList From {"Now", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.now"})
        list.Add(New ArrayList From {"Second", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.second"})
        list.Add(New ArrayList From {"TimeOfDay", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.timeofday"})
        list.Add(New ArrayList From {"Timer", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.timer"})
        list.Add(New ArrayList From {"TimeSerial", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.timeserial"})
        list.Add(New ArrayList From {"TimeString", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.timestring"})
        list.Add(New ArrayList From {"TimeValue", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.timevalue"})
        list.Add(New ArrayList From {"Today", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.today"})
        list.Add(New ArrayList From {"Weekday", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.weekday"})
        list.Add(New ArrayList From {"WeekdayName", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.weekdayname"})
        list.Add(New ArrayList From {"Year", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.dateandtime.year"})

        ' The loop runs from 0 to list.Count - 1, so every added row is shown. An empty list would
        ' simply leave the view empty after the clear.
        ListView1.Items.Clear()
        Dim item As New ListViewItem
        For i As Integer = 0 To list.Count - 1
            sublist = list(i)
            If sublist.Item(1) = "" Then
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Red
                ListView1.Items.Add(item)
            Else
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Blue
                ListView1.Items.Add(item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the list for the loop-structures guide. Its addresses point to sections of one page
    ''' rather than to separate member pages.
    ''' </summary>
    Sub Loop_Structures()
        ListView1.Width = Me.Width - ListView1.Left - 50 : ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Drawing.Font("ARIAL", 14) : ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details : .FullRowSelect = True
            .Columns.Add("KONU ADI", 200) : .Columns.Add("ADRES", 200)
        End With
        ListView1.Columns(0).Width = ListView1.Width - 100 : ListView1.Columns(1).Width = 0

        Dim list As New ArrayList, sublist As New ArrayList
        ' The heading row again has an empty address, so it is shown in red like the headings in
        ' the other builders.
        list.Add(New ArrayList From {"Loop Structures (Visual Basic)", ""})
        ' The part after the # in each address selects a section within the same page. The whole
        ' string is passed unchanged to Process.Start.
        list.Add(New ArrayList From {"While Loops", "https://learn.microsoft.com/en-us/dotnet/visual-basic/programming-guide/language-features/control-flow/loop-structures#while-loops"})
        list.Add(New ArrayList From {"Do Loops", "https://learn.microsoft.com/en-us/dotnet/visual-basic/programming-guide/language-features/control-flow/loop-structures#do-loops"})
        list.Add(New ArrayList From {"For Loops", "https://learn.microsoft.com/en-us/dotnet/visual-basic/programming-guide/language-features/control-flow/loop-structures#for-loops"})
        list.Add(New ArrayList From {"For Each Loops", "https://learn.microsoft.com/en-us/dotnet/visual-basic/programming-guide/language-features/control-flow/loop-structures#for-each-loops"})
        list.Add(New ArrayList From {"See also", "https://learn.microsoft.com/en-us/dotnet/visual-basic/programming-guide/language-features/control-flow/loop-structures#see-also"})
        ' Any rows from a previously shown topic are removed before the new ones are added.
        ListView1.Items.Clear()
        Dim item As New ListViewItem
        For i As Integer = 0 To list.Count - 1
            sublist = list(i)
            If sublist.Item(1) = "" Then
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Red
                ListView1.Items.Add(item)
            Else
                item = New ListViewItem(sublist.ToArray(Type.GetType("System.String")))
                item.UseItemStyleForSubItems = False : item.ForeColor = Color.Blue
                ListView1.Items.Add(item)
            End If
        Next
    End Sub

#Region "ListView1"
    ''' <summary>
    ''' Lets the keyboard open the selected row's hidden address, just as a click does.
    ''' </summary>
    Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Error trapping is turned on only for the Enter key. If no row is selected,
            ' SelectedItems(0) raises an error and execution moves on to Exit Sub.
            On Error Resume Next
            ' The address is read from the zero-width second column filled by the builders. For a
            ' heading row this text is empty, and any resulting error is skipped by the trap
            ' above.
            Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' A left click opens the clicked row immediately. FullRowSelect ensures the clicked row is
    ''' already the selection.
    ''' </summary>
    Private Sub ListView1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick
        ' Error trapping covers the case where nothing is selected and any failure from
        ' Process.Start. Execution simply continues past the failed line.
        On Error Resume Next
        If e.Button = MouseButtons.Left Then
            ' Reads the same hidden column as the Enter handler, so both paths open the same
            ' target for a given row.
            Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)
        End If
    End Sub
    ''' <summary>
    ''' Double-click opens for buttons other than left; a left click already opened the topic.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' Errors are trapped in the same way as in the single-click handler, for the case where
        ' nothing is selected.
        On Error Resume Next
        ' Returning here prevents a second launch for a left double-click, because MouseClick has
        ' already handled the left button.
        If e.Button = MouseButtons.Left Then Exit Sub
        ' Opens the selected row's address for a double-click with any button other than the left.
        Process.Start(ListView1.SelectedItems(0).SubItems(1).Text)
    End Sub
#End Region

End Class
