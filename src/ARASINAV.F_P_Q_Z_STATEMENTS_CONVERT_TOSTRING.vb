' Fills the form's ListView1 with a list of topic titles, each paired with a documentation
' address, and each Sub here builds one such list. All four Subs follow the same steps: size the
' list to the form, rebuild two columns with the second set to zero width so only titles show,
' collect two-string rows in an ArrayList, then turn each row into a ListViewItem. Each Sub clears
' both the columns and the items before adding its own, so the Subs can be called in any order or
' more than once and the list holds only the most recent set. A row whose address is an empty
' string is drawn red as a section heading, and every other row is drawn blue.
Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows 37 rows: one red heading with an empty address, followed by 36 overload signatures
    ''' that all carry the same address string.
    ''' </summary>
    Sub Convert_ToString_Method()
        ' Convert.ToString Method
        ' https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0
        ListView1.Width = Width - ListView1.Left - 50
        ' Together with the width line above, this leaves a 50-pixel gap to the form's outer right
        ' and bottom edges. For example, a 1000 x 700 form with the list at Left 20 and Top 60
        ' gives a list of 930 x 590.
        ListView1.Height = Height - ListView1.Top - 50
        ' A new Font is created on every call, and no item sets its own font, so Arial 14 applies
        ' to every row.
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing first is what stops repeated calls from piling up extra "KONU ADI" and "ADRES"
        ' columns, because Columns.Add always appends.
        ListView1.Columns.Clear()

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            ' The 200-pixel widths are only starting values, because both are replaced right after
            ' the With block.
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With

        ' Column 0 is sized from the width set above, so that sizing must run first. With a
        ' 930-pixel list this gives 830 pixels, which leaves room for the border and a vertical
        ' scroll bar.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' Zero width hides the address column, but the address text is still stored in each item's
        ' second subitem.
        ListView1.Columns(1).Width = 0

        ' Each entry of list_data is an inner ArrayList of exactly two strings, title first and
        ' address second. The loop below relies on that order: index 1 picks the row color and
        ' index 0 becomes the visible text.
        Dim list_data As ArrayList, array_data As ArrayList
        list_data = New ArrayList
        array_data = New ArrayList

        ' The empty second string marks this row as a heading, and the loop colors it red.
        list_data.Add(New ArrayList(New String() {"Convert.ToString Method", ""}))
        ' The overload rows differ only in their title text, because every one of them stores an
        ' identical address.
        list_data.Add(New ArrayList(New String() {"ToString(Int32, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Int16, Int32)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(DateTime, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Double, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Decimal, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Int32, Int32)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Int16, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Int64, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Single, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Object, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(SByte, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(String, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(UInt16, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(UInt32, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(UInt64, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Char, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Int64, Int32)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Byte, Int32)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Boolean, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Byte, IFormatProvider)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Boolean)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Byte)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Char)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(DateTime)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Double)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Int16)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Int32)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Decimal)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Object)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(SByte)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Single)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(String)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(UInt16)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(UInt32)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(UInt64)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))
        list_data.Add(New ArrayList(New String() {"ToString(Int64)", "https://learn.microsoft.com/en-us/dotnet/api/system.convert.tostring?view=net-8.0"}))

        ' Clearing removes rows left by an earlier call to any of these Subs, so the new rows are
        ' not appended below old ones.
        ListView1.Items.Clear()
        Dim lst As New ListViewItem
        For i As Integer = 0 To list_data.Count - 1
            ' Item returns Object, and assigning it straight to an ArrayList is a late-bound
            ' conversion that compiles only with Option Strict off.
            array_data = list_data.Item(i)
            ' The late-bound comparison treats the address as a string. In this Sub only the first
            ' row, whose address is "", takes this branch.
            If array_data.Item(1) = "" Then
                ' ToArray with the String type returns a String array. The ListViewItem
                ' constructor makes its first element the item Text, shown in column 0, and the
                ' rest become subitems, so the address lands in the hidden column.
                lst = New ListViewItem(array_data.ToArray((System.Type.GetType("System.String"))))
                ' With this set to False, subitems keep their own colors, so the red set next
                ' colors only the first column's title.
                lst.UseItemStyleForSubItems = False
                lst.ForeColor = Color.Red
                ListView1.Items.Add(lst)
            Else
                lst = New ListViewItem(array_data.ToArray((System.Type.GetType("System.String"))))
                lst.UseItemStyleForSubItems = False
                ' Blue is the same color given to ListView1 itself, so these rows look like the
                ' list's default text.
                lst.ForeColor = Color.Blue
                ListView1.Items.Add(lst)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows 9 rows: a red heading with an empty address, then 8 related topics, each with its own
    ''' address.
    ''' </summary>
    Sub If_Then_Else_Statement()
        ' If...Then...Else Statement
        ' https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/if-then-else-statement

        ListView1.Width = Width - ListView1.Left - 50
        ' Uses the same 50-pixel margins as the other Subs. A list placed further right or lower
        ' ends up narrower or shorter by that much.
        ListView1.Height = Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing is needed here too, because a list built by another Sub still has its two
        ' columns.
        ListView1.Columns.Clear()

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With

        ' Column 0 is recomputed from the list width set at the top of this Sub, not from any
        ' earlier call.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' As in the other Subs, the address is kept in the zero-width column rather than shown.
        ListView1.Columns(1).Width = 0

        Dim list_data As ArrayList, array_data As ArrayList
        list_data = New ArrayList
        array_data = New ArrayList

        ' The empty address string makes this first row the red heading.
        list_data.Add(New ArrayList(New String() {"If...Then...Else Statement", ""}))
        list_data.Add(New ArrayList(New String() {"Choose", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.choose"}))
        list_data.Add(New ArrayList(New String() {"Switch", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.switch"}))
        list_data.Add(New ArrayList(New String() {"#If...Then...#Else Directives", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/directives/if-then-else-directives"}))
        ' This title and address also appear in Q_Z_Statements. Each Sub builds its own separate
        ' list, so duplicates across lists do not affect each other.
        list_data.Add(New ArrayList(New String() {"Select...Case Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/select-case-statement"}))
        list_data.Add(New ArrayList(New String() {"Nested Control Structures", "https://learn.microsoft.com/en-us/dotnet/visual-basic/programming-guide/language-features/control-flow/nested-control-structures"}))
        list_data.Add(New ArrayList(New String() {"Decision Structures", "https://learn.microsoft.com/en-us/dotnet/visual-basic/programming-guide/language-features/control-flow/decision-structures"}))
        list_data.Add(New ArrayList(New String() {"Logical and Bitwise Operators in Visual Basic", "https://learn.microsoft.com/en-us/dotnet/visual-basic/programming-guide/language-features/operators-and-expressions/logical-and-bitwise-operators"}))
        list_data.Add(New ArrayList(New String() {"If Operator", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/operators/if-operator"}))

        ' Any rows from an earlier call are removed before this list is shown.
        ListView1.Items.Clear()
        Dim lst As New ListViewItem
        For i As Integer = 0 To list_data.Count - 1
            array_data = list_data.Item(i)
            ' Only the heading row has an empty address, so exactly one of the 9 rows turns red.
            If array_data.Item(1) = "" Then
                lst = New ListViewItem(array_data.ToArray((System.Type.GetType("System.String"))))
                lst.UseItemStyleForSubItems = False
                ' Because UseItemStyleForSubItems is False, the red applies to the title column
                ' only.
                lst.ForeColor = Color.Red
                ListView1.Items.Add(lst)
            Else
                lst = New ListViewItem(array_data.ToArray((System.Type.GetType("System.String"))))
                lst.UseItemStyleForSubItems = False
                ' The eight topic rows take this branch and keep the list's default blue.
                lst.ForeColor = Color.Blue
                ListView1.Items.Add(lst)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows 20 rows, all with non-empty addresses, so every row is drawn blue and none is marked
    ''' as a heading.
    ''' </summary>
    Sub Q_Z_Statements()
        ' Q-Z Statements
        ' https//learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/q-z-statements
        ListView1.Width = Width - ListView1.Left - 50
        ' Uses the same sizing arithmetic as the other Subs, based on the form's current size at
        ' the moment of the call.
        ListView1.Height = Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Columns are rebuilt from scratch so that calling this after another Sub still leaves
        ' exactly two columns.
        ListView1.Columns.Clear()

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With

        ' For a form narrow enough that the list is under 100 pixels wide, this width drops to
        ' zero or below.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        Dim list_data As ArrayList, array_data As ArrayList
        list_data = New ArrayList
        array_data = New ArrayList

        ' Unlike the first rows in the two Subs above, this one has an address, so it is colored
        ' blue like the rows after it.
        list_data.Add(New ArrayList(New String() {"Q-Z Statements", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/q-z-statements"}))
        list_data.Add(New ArrayList(New String() {"RaiseEvent Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/raiseevent-statement"}))
        list_data.Add(New ArrayList(New String() {"ReDim Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/redim-statement"}))
        list_data.Add(New ArrayList(New String() {"REM Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/rem-statement"}))
        list_data.Add(New ArrayList(New String() {"RemoveHandler Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/removehandler-statement"}))
        list_data.Add(New ArrayList(New String() {"Resume Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/resume-statement"}))
        list_data.Add(New ArrayList(New String() {"Return Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/return-statement"}))
        ' The same title and address appear in If_Then_Else_Statement's list as well.
        list_data.Add(New ArrayList(New String() {"Select...Case Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/select-case-statement"}))
        list_data.Add(New ArrayList(New String() {"Set Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/set-statement"}))
        list_data.Add(New ArrayList(New String() {"Stop Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/stop-statement"}))
        list_data.Add(New ArrayList(New String() {"Structure Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/structure-statement"}))
        list_data.Add(New ArrayList(New String() {"Sub Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/sub-statement"}))
        list_data.Add(New ArrayList(New String() {"SyncLock Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/synclock-statement"}))
        list_data.Add(New ArrayList(New String() {"Then Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/then-statement"}))
        list_data.Add(New ArrayList(New String() {"Throw Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/throw-statement"}))
        list_data.Add(New ArrayList(New String() {"Try...Catch...Finally Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/try-catch-finally-statement"}))
        list_data.Add(New ArrayList(New String() {"Using Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/using-statement"}))
        list_data.Add(New ArrayList(New String() {"While...End While Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/while-end-while-statement"}))
        list_data.Add(New ArrayList(New String() {"With...End With Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/with-end-with-statement"}))
        list_data.Add(New ArrayList(New String() {"Yield Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/yield-statement"}))

        ' Clearing the items keeps rows from a previous list out of this one.
        ListView1.Items.Clear()
        Dim lst As New ListViewItem
        For i As Integer = 0 To list_data.Count - 1
            array_data = list_data.Item(i)
            ' No row in this Sub has an empty address, so this branch is never taken here.
            If array_data.Item(1) = "" Then
                lst = New ListViewItem(array_data.ToArray((System.Type.GetType("System.String"))))
                lst.UseItemStyleForSubItems = False
                lst.ForeColor = Color.Red
                ListView1.Items.Add(lst)
            Else
                ' Every one of the 20 rows comes through here and gets blue text.
                lst = New ListViewItem(array_data.ToArray((System.Type.GetType("System.String"))))
                lst.UseItemStyleForSubItems = False
                lst.ForeColor = Color.Blue
                ListView1.Items.Add(lst)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows 23 rows, all with non-empty addresses, so every row is drawn blue and the topic list
    ''' starts directly with the "F-P Statements" entry.
    ''' </summary>
    Sub F_P_Statements()
        ListView1.Width = Width - ListView1.Left - 50
        ' Sets the height, which together with the width above leaves 50-pixel right and bottom
        ' margins from the form's outer size.
        ListView1.Height = Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing prevents the two columns from being added a second time when another Sub has
        ' already run.
        ListView1.Columns.Clear()

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With

        ' Uses the same width formula as the other Subs: the list width minus 100 pixels.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' The address column is hidden by width only, and its text still sits in subitem 1.
        ListView1.Columns(1).Width = 0

        Dim list_data As ArrayList, array_data As ArrayList
        list_data = New ArrayList
        array_data = New ArrayList

        ' Like the first row of Q_Z_Statements, this row has an address, so it does not get the
        ' red heading color.
        list_data.Add(New ArrayList(New String() {"F-P Statements", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/f-p-statements"}))
        list_data.Add(New ArrayList(New String() {"For Each...Next Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/for-each-next-statement"}))
        list_data.Add(New ArrayList(New String() {"For...Next Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/for-next-statement"}))
        list_data.Add(New ArrayList(New String() {"Function Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/function-statement"}))
        list_data.Add(New ArrayList(New String() {"Get Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/get-statement"}))
        list_data.Add(New ArrayList(New String() {"GoTo Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/goto-statement"}))
        ' Same title and address as the heading row of If_Then_Else_Statement. Here the row has an
        ' address, so it is shown in blue.
        list_data.Add(New ArrayList(New String() {"If...Then...Else Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/if-then-else-statement"}))
        list_data.Add(New ArrayList(New String() {"Implements Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/implements-statement"}))
        list_data.Add(New ArrayList(New String() {"Imports Statement (.NET Namespace and Type)", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/imports-statement-net-namespace-and-type"}))
        list_data.Add(New ArrayList(New String() {"Imports Statement (XML Namespace)", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/imports-statement-xml-namespace"}))
        list_data.Add(New ArrayList(New String() {"Inherits Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/inherits-statement"}))
        list_data.Add(New ArrayList(New String() {"Interface Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/interface-statement"}))
        list_data.Add(New ArrayList(New String() {"Mid Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/mid-statement"}))
        list_data.Add(New ArrayList(New String() {"Module Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/module-statement"}))
        list_data.Add(New ArrayList(New String() {"Namespace Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/namespace-statement"}))
        list_data.Add(New ArrayList(New String() {"On Error Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/on-error-statement"}))
        list_data.Add(New ArrayList(New String() {"Operator Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/operator-statement"}))
        list_data.Add(New ArrayList(New String() {"Option <keyword> Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/option-keyword-statement"}))
        list_data.Add(New ArrayList(New String() {"Option Compare Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/option-compare-statement"}))
        list_data.Add(New ArrayList(New String() {"Option Explicit Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/option-explicit-statement"}))
        list_data.Add(New ArrayList(New String() {"Option Infer Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/option-infer-statement"}))
        list_data.Add(New ArrayList(New String() {"Option Strict Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/option-strict-statement"}))
        list_data.Add(New ArrayList(New String() {"Property Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/property-statement"}))

        ' Any earlier list is cleared before these 23 rows are added.
        ListView1.Items.Clear()
        Dim lst As New ListViewItem
        For i As Integer = 0 To list_data.Count - 1
            array_data = list_data.Item(i)
            ' As in Q_Z_Statements, no row here has an empty address, so this red branch is never
            ' reached.
            If array_data.Item(1) = "" Then
                lst = New ListViewItem(array_data.ToArray((System.Type.GetType("System.String"))))
                lst.UseItemStyleForSubItems = False
                lst.ForeColor = Color.Red
                ListView1.Items.Add(lst)
            Else
                ' Each row becomes an item whose Text is the title and whose first subitem is the
                ' address.
                lst = New ListViewItem(array_data.ToArray((System.Type.GetType("System.String"))))
                lst.UseItemStyleForSubItems = False
                ' Blue is applied to every row in this list, matching ListView1's own ForeColor.
                lst.ForeColor = Color.Blue
                ListView1.Items.Add(lst)
            End If
        Next
    End Sub

End Class
