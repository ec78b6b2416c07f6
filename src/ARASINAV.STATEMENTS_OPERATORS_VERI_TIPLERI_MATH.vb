' Fills the form's ListView1 with lists of Visual Basic reference topics, one method per topic
' group: statements, A-E statements, operators, data types, Math functions and the VbMath module.
' Every method runs the same steps in the same order. It sizes the list to the form, resets the
' font and the two columns, builds an in-memory list of title/address pairs, then clears the rows
' and refills them. A row whose address is empty is drawn in red as a heading, and every other row
' in blue. The only state the methods share is ListView1 itself, and each call replaces its
' columns and items, so the method called last decides what is shown. The address column has zero
' width, so each address stays in its row's second cell without being visible.
Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows 18 statement topics running from AddHandler to Exit. The first entry carries an
    ''' address, so none of them is a red heading.
    ''' </summary>
    Public Sub A_E_Statements()
        ' Stretches the list to the form's outer width, less its own left offset and a 50-pixel
        ' margin; for example, a form Width of 1000 with Left 20 gives 930. This must run before
        ' the column widths below are set, because those are derived from the new list width.
        Me.ListView1.Width = Me.Width - ListView1.Left - 50
        ' Works the same way for height: a form Height of 700 with Top 60 gives 590 pixels. Both
        ' results are recomputed on every call, so calling again after the form is resized refits
        ' the list.
        Me.ListView1.Height = Me.Height - ListView1.Top - 50

        ' ------------------------------------FONT---------------------------------------------------
        Me.ListView1.Font = New Font("ARIAL", 14) ' PUNTO
        ' Each call creates a new 14-point Arial font object. The control-wide blue set here is
        ' the default color, and each row below sets its own color on top of it.
        Me.ListView1.ForeColor = Color.Blue ' RENK
        ' -------------------------------------------------------------------------------------------


        ' ------------------------------------LISTVIEW STYLE-----------------------------------------
        Me.ListView1.Columns.Clear()
        ' Columns were cleared just before this, and items are cleared later, so repeated calls or
        ' a switch from another topic method still leave exactly two columns rather than a growing
        ' set.
        With Me.ListView1
            ' Details view is what makes the column headers and the second (address) cell part of
            ' the display; other views show only the item text.
            .View = View.Details
            ' A click anywhere on a row selects the whole row, not only the title text in the
            ' first cell.
            .FullRowSelect = True

            ' Column 0 shows each row's title, which becomes ListViewItem.Text. The 200-pixel
            ' width is only a starting value and is overwritten two steps later.
            .Columns.Add("KONU ADI", 200) ' COLOUMN ADD
            ' Column 1 receives each row's address as SubItems(1), so the address is stored with
            ' the row it belongs to.
            .Columns.Add("ADRES", 200) ' COLOUMN ADD
        End With

        ' The title column takes the list width less 100 pixels; with the 930-pixel list from the
        ' example above it becomes 830.
        ListView1.Columns(0).Width = Me.ListView1.Width - 100
        ' Zero width hides the address column, but its text stays in each row's SubItems(1), where
        ' code that reads a selected row can still get it.
        ListView1.Columns(1).Width = 0

        ' -------------------------------------------------------------------------------------------


        Dim Konu_Sutun_Adi As New ArrayList
        ' Each element added below is a two-element ArrayList: index 0 is the title and index 1 is
        ' the address. The instance created here is replaced on the first pass of the loop.
        Dim ROW_ARAMA As New ArrayList
        ' Holds the row currently being built; it is reassigned on every pass of the loop.
        Dim LVItem1 As ListViewItem
        ' ---------------------------------------------------------------------------------------------------
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"A-E Statements", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/a-e-statements"}))
        ' Rows appear in the order they are added here. Because the entry just above already has
        ' an address, this topic list starts without a heading.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"AddHandler Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/addhandler-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Call Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/call-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Class Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/class-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Const Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/const-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Continue Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/continue-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Declare Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/declare-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Delegate Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/delegate-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Dim Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/dim-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Do...Loop Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/do-loop-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Else Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/else-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"End Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/end-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"End <keyword> Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/end-keyword-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Enum Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/enum-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Erase Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/erase-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Error Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/error-statement"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Event Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/event-statement"}))
        ' This is the last of the 18 rows, so the loop below runs i = 0 to 17.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Exit Statement", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/exit-statement"}))

        ' ---------------------------------------------------------------------------------------------------
        ' read list items and add
        ' ---------------------------------------------------------------------------------------------------
        ListView1.Items.Clear()
        ' Each pass of the loop assigns a newly constructed item, so no color or style carries
        ' over from one row to the next.
        LVItem1 = New ListViewItem 'YENI SATIR HAZIRLIK
        ' Using Count - 1 as the upper bound keeps i inside the list; an empty list would give 0
        ' To -1 and add no rows.
        For i As Integer = 0 To Konu_Sutun_Adi.Count - 1
            ' The indexer returns Object, and with Option Strict Off it is converted to ArrayList
            ' at run time. An element of any other type would raise InvalidCastException here.
            ROW_ARAMA = Konu_Sutun_Adi(i) ' casting collection
            ' ROW_ARAMA(1) is typed Object, so this is a late-bound string comparison. Every row
            ' above has exactly two elements, so index 1 always exists.
            If ROW_ARAMA(1) = "" Then
                ' ToArray with the String type yields a two-element String(). The constructor uses
                ' element 0 as the visible title and element 1 as SubItems(1) in the hidden
                ' column.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String"))) 'HEADING ROW (NO ADDRESS)
                ' Set to False, so the color given to the item applies to the title cell itself
                ' and is not forced onto the address sub-item.
                LVItem1.UseItemStyleForSubItems = False
                ' Red marks a heading row. No row in this method takes this branch, because all 18
                ' addresses are non-empty.
                LVItem1.ForeColor = Color.Red
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            Else
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String")))
                LVItem1.UseItemStyleForSubItems = False
                ' Blue matches the control default set above, but setting it on each item keeps
                ' these rows blue no matter what that default is.
                LVItem1.ForeColor = Color.Blue
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            End If
        Next

        ' ---------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Shows the top-level statement reference list. It has one red heading followed by 10 blue
    ''' entries that include the A-E, F-P and Q-Z groups.
    ''' </summary>
    Public Sub Statements_Visual_Basic()
        ' Same fitting rule as in A_E_Statements: the list width is the form width minus Left
        ' minus 50, and it must come before the column widths below.
        Me.ListView1.Width = Me.Width - ListView1.Left - 50
        ' The height is the form height minus Top minus 50; a form 800 high with Top 40 gives 710.
        Me.ListView1.Height = Me.Height - ListView1.Top - 50

        ' ------------------------------------FONT---------------------------------------------------
        Me.ListView1.Font = New Font("ARIAL", 14) ' PUNTO
        ' The list-wide default color; the rows below set their own colors, red or blue.
        Me.ListView1.ForeColor = Color.Blue ' RENK
        ' -------------------------------------------------------------------------------------------


        ' ------------------------------------LISTVIEW STYLE-----------------------------------------
        Me.ListView1.Columns.Clear()
        ' Without clearing the columns just before this, a second call would append columns 3 and
        ' 4 after the existing two.
        With Me.ListView1
            ' Details view is needed so the two columns, including the hidden address column, are
            ' laid out.
            .View = View.Details
            .FullRowSelect = True

            ' This width is replaced by the calculation below.
            .Columns.Add("KONU ADI", 200) ' COLOUMN ADD
            ' Holds the row addresses, which are never shown, because this column's width is set
            ' to zero below.
            .Columns.Add("ADRES", 200) ' COLOUMN ADD
        End With

        ' The title column is derived from the list width set above: a list 900 wide gives a
        ' column of 800.
        ListView1.Columns(0).Width = Me.ListView1.Width - 100
        ' At zero width the column is invisible, but each row still stores its address in it.
        ListView1.Columns(1).Width = 0

        ' -------------------------------------------------------------------------------------------


        Dim Konu_Sutun_Adi As New ArrayList
        ' The initial instance is discarded on the first pass, when the loop assigns each row to
        ' this variable.
        Dim ROW_ARAMA As New ArrayList
        Dim LVItem1 As ListViewItem
        ' ---------------------------------------------------------------------------------------------------
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Statements (Visual Basic)", ""}))
        ' The entry just above has an empty address, which makes it the red heading at index 0;
        ' this row and the nine after it have addresses and are drawn in blue.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"In This Section", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/#in-this-section"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Related Sections", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/#related-sections"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"A-E Statements", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/a-e-statements"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"F-P Statements", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/f-p-statements"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Q-Z Statements", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/q-z-statements"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Clauses", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/clauses"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Declaration Contexts and Default Access Levels", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/declaration-contexts-and-default-access-levels"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Attribute List", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/attribute-list"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Parameter List", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/parameter-list"}))
        ' This is the eleventh and final row, so the loop runs i = 0 to 10.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Type List", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/statements/type-list"}))

        ' ---------------------------------------------------------------------------------------------------
        ' read list items and add
        ' ---------------------------------------------------------------------------------------------------
        ListView1.Items.Clear()
        ' This item is overwritten on every pass of the loop, so it never reaches the list itself.
        LVItem1 = New ListViewItem 'YENI SATIR HAZIRLIK
        ' Walks the rows in the order they were added, so the heading stays at the top of the
        ' list.
        For i As Integer = 0 To Konu_Sutun_Adi.Count - 1
            ' A run-time conversion from Object; each element added above is an ArrayList, so it
            ' succeeds for all 11 rows.
            ROW_ARAMA = Konu_Sutun_Adi(i) ' casting collection
            ' At i = 0 the address is "", so this row takes the heading branch; for i = 1 to 10
            ' the address is filled in, so those rows take the else branch.
            If ROW_ARAMA(1) = "" Then
                ' The two strings become the title cell and the hidden address cell. For the
                ' heading, the hidden cell is simply empty.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String"))) 'HEADING ROW (NO ADDRESS)
                ' Keeps the address sub-item's style separate, so the red applies only to the
                ' title cell.
                LVItem1.UseItemStyleForSubItems = False
                LVItem1.ForeColor = Color.Red
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            Else
                ' A regular row: its address text goes into SubItems(1), in the zero-width column.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String")))
                LVItem1.UseItemStyleForSubItems = False
                ' Regular rows are blue, which sets them apart from the red heading above them.
                LVItem1.ForeColor = Color.Blue
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            End If
        Next

        ' ---------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Shows a red heading followed by seven operator categories, from arithmetic to miscellaneous.
    ''' It replaces whatever list was on screen before.
    ''' </summary>
    Public Sub Operators_Listed_by_Functionality()
        ' The list is fitted to the form before the column widths are derived from it, as in the
        ' other methods.
        Me.ListView1.Width = Me.Width - ListView1.Left - 50
        ' With the 50-pixel margin, a form Height of 600 and a Top of 50 leave a list 500 pixels
        ' high.
        Me.ListView1.Height = Me.Height - ListView1.Top - 50

        ' ------------------------------------FONT---------------------------------------------------
        Me.ListView1.Font = New Font("ARIAL", 14) ' PUNTO
        ' The default item color; each row's own color set in the loop takes over for the title
        ' cell.
        Me.ListView1.ForeColor = Color.Blue ' RENK
        ' -------------------------------------------------------------------------------------------


        ' ------------------------------------LISTVIEW STYLE-----------------------------------------
        Me.ListView1.Columns.Clear()
        ' The columns were cleared first, so this rebuilds exactly the two-column layout every
        ' time the method is called.
        With Me.ListView1
            .View = View.Details
            .FullRowSelect = True

            ' The title column; its width is recalculated below from the current list width.
            .Columns.Add("KONU ADI", 200) ' COLOUMN ADD
            ' The address column, which is hidden by giving it zero width.
            .Columns.Add("ADRES", 200) ' COLOUMN ADD
        End With

        ' For a list 700 wide, the title column becomes 600 pixels.
        ListView1.Columns(0).Width = Me.ListView1.Width - 100
        ' Hides the addresses while keeping them stored in each row.
        ListView1.Columns(1).Width = 0

        ' -------------------------------------------------------------------------------------------


        Dim Konu_Sutun_Adi As New ArrayList
        ' This instance is replaced by each row on every pass of the loop.
        Dim ROW_ARAMA As New ArrayList
        Dim LVItem1 As ListViewItem
        ' ---------------------------------------------------------------------------------------------------
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Operators Listed by Functionality", ""}))
        ' Follows the heading row just above, which has an empty address. Eight rows in total, so
        ' the loop runs i = 0 to 7.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Arithmetic Operators", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/operators/arithmetic-operators"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Assignment Operators", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/operators/assignment-operators"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Comparison Operators", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/operators/comparison-operators"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Concatenation Operators", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/operators/concatenation-operators"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Logical/Bitwise Operators", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/operators/logical-bitwise-operators"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Bit Shift Operators", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/operators/bit-shift-operators"}))
        ' The last of the seven categories, at index 7.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Miscellaneous Operators", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/operators/miscellaneous-operators"}))

        ' ---------------------------------------------------------------------------------------------------
        ' read list items and add
        ' ---------------------------------------------------------------------------------------------------
        ListView1.Items.Clear()
        ' Overwritten on the first pass of the loop.
        LVItem1 = New ListViewItem 'YENI SATIR HAZIRLIK
        ' Eight passes in total: one heading and seven category rows.
        For i As Integer = 0 To Konu_Sutun_Adi.Count - 1
            ' Relies on Option Strict Off for the implicit conversion from Object.
            ROW_ARAMA = Konu_Sutun_Adi(i) ' casting collection
            ' Only index 0 has an empty address, so only the first row is drawn in red.
            If ROW_ARAMA(1) = "" Then
                ' Turns the heading title and its empty address into a two-cell row.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String"))) 'HEADING ROW (NO ADDRESS)
                ' Keeps the red limited to the title cell.
                LVItem1.UseItemStyleForSubItems = False
                LVItem1.ForeColor = Color.Red
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            Else
                ' The category title is shown, and its address is kept in the hidden column.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String")))
                LVItem1.UseItemStyleForSubItems = False
                ' Blue marks each operator category that has an address.
                LVItem1.ForeColor = Color.Blue
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            End If
        Next

        ' ---------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Shows the data type list: one red heading followed by 35 blue rows, some of which share a
    ''' title.
    ''' </summary>
    Public Sub Veri_Tipleri()
        ' Fits the width the same way as the other methods. This must run before the title column
        ' is sized, since that column depends on it.
        Me.ListView1.Width = Me.Width - ListView1.Left - 50
        ' Fits the height to the form, leaving a 50-pixel margin at the bottom.
        Me.ListView1.Height = Me.Height - ListView1.Top - 50

        ' ------------------------------------FONT---------------------------------------------------
        Me.ListView1.Font = New Font("ARIAL", 14) ' PUNTO
        ' The default item color, before each row sets its own color.
        Me.ListView1.ForeColor = Color.Blue ' RENK
        ' -------------------------------------------------------------------------------------------


        ' ------------------------------------LISTVIEW STYLE-----------------------------------------
        Me.ListView1.Columns.Clear()
        ' The earlier clear makes the result the same whether this is the first call or the method
        ' follows another topic.
        With Me.ListView1
            .View = View.Details
            .FullRowSelect = True

            ' This width is replaced by the list width less 100, set below.
            .Columns.Add("KONU ADI", 200) ' COLOUMN ADD
            ' Stores the address for each row; with several titles appearing twice, this hidden
            ' cell is the only thing that tells those rows apart.
            .Columns.Add("ADRES", 200) ' COLOUMN ADD
        End With

        ' For example, a 1100-pixel list gives a title column of 1000 pixels.
        ListView1.Columns(0).Width = Me.ListView1.Width - 100
        ' Set to zero width, so duplicate titles look identical on screen.
        ListView1.Columns(1).Width = 0

        ' -------------------------------------------------------------------------------------------


        Dim Konu_Sutun_Adi As New ArrayList
        ' Replaced by each element on every pass of the loop.
        Dim ROW_ARAMA As New ArrayList
        Dim LVItem1 As ListViewItem
        ' ---------------------------------------------------------------------------------------------------
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Veri Tipleri", ""}))
        ' This row follows the red heading, whose address is empty. There are 36 rows in total, so
        ' i runs from 0 to 35.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Data Type Summary", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Boolean", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/boolean-data-type"}))
        ' A second "Boolean" row with a different address. ArrayList keeps duplicates, so both
        ' appear, one after the other in the order added.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Boolean", "https://learn.microsoft.com/en-us/dotnet/api/system.boolean"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Byte", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/byte-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Byte", "https://learn.microsoft.com/en-us/dotnet/api/system.byte"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Char", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/char-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Char", "https://learn.microsoft.com/en-us/dotnet/api/system.char"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Date", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/date-data-type"}))
        ' A title that differs from the "Date" row just above; each row keeps its own address.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"DateTime", "https://learn.microsoft.com/en-us/dotnet/api/system.datetime"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Decimal", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/decimal-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Decimal", "https://learn.microsoft.com/en-us/dotnet/api/system.decimal"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Double", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/double-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Double", "https://learn.microsoft.com/en-us/dotnet/api/system.double"}))
        ' Rows are listed in the order written, not sorted; here Int16, Int32 and Int64 come
        ' before Integer and Long.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Int16", "https://learn.microsoft.com/en-us/dotnet/api/system.int16"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Int32", "https://learn.microsoft.com/en-us/dotnet/api/system.int32"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Int64", "https://learn.microsoft.com/en-us/dotnet/api/system.int64"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Integer", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/integer-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Long", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/long-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Object", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/object-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Object", "https://learn.microsoft.com/en-us/dotnet/api/system.object"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"SByte", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/sbyte-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"SByte", "https://learn.microsoft.com/en-us/dotnet/api/system.sbyte"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Short", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/short-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Single", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/single-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Single", "https://learn.microsoft.com/en-us/dotnet/api/system.single"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"String", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/string-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"String", "https://learn.microsoft.com/en-us/dotnet/api/system.string"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"UInt16", "https://learn.microsoft.com/en-us/dotnet/api/system.uint16"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"UInt32", "https://learn.microsoft.com/en-us/dotnet/api/system.uint32"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"UInt64", "https://learn.microsoft.com/en-us/dotnet/api/system.uint64"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"UInteger", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/uinteger-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"ULong", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/ulong-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"User-Defined", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/user-defined-data-type"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"UShort", "https://learn.microsoft.com/en-us/dotnet/visual-basic/language-reference/data-types/ushort-data-type"}))
        ' The final row, at index 35.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"ValueType", "https://learn.microsoft.com/en-us/dotnet/api/system.valuetype"}))

        ' ---------------------------------------------------------------------------------------------------
        ' read list items and add
        ' ---------------------------------------------------------------------------------------------------
        ListView1.Items.Clear()
        ' Overwritten on the first pass of the loop.
        LVItem1 = New ListViewItem 'YENI SATIR HAZIRLIK
        ' 36 passes, one for each row added above, duplicates included.
        For i As Integer = 0 To Konu_Sutun_Adi.Count - 1
            ' A run-time conversion from Object to ArrayList; it succeeds because every element
            ' added above is an ArrayList.
            ROW_ARAMA = Konu_Sutun_Adi(i) ' casting collection
            ' Only the "Veri Tipleri" row has an empty address, so it is the only one drawn in
            ' red.
            If ROW_ARAMA(1) = "" Then
                ' The heading row has an empty second cell in the hidden column.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String"))) 'HEADING ROW (NO ADDRESS)
                ' Limits the red to the title cell.
                LVItem1.UseItemStyleForSubItems = False
                LVItem1.ForeColor = Color.Red
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            Else
                ' Each data type row stores its address in SubItems(1).
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String")))
                LVItem1.UseItemStyleForSubItems = False
                ' All 35 data type rows are blue.
                LVItem1.ForeColor = Color.Blue
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            End If
        Next

        ' ---------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Shows a red heading followed by 26 Math method names, from Abs to Truncate, each stored with
    ''' its address.
    ''' </summary>
    Public Sub Math_Functions_Visual_Basic()
        ' Fits the list to the form's width before the columns are sized from it.
        Me.ListView1.Width = Me.Width - ListView1.Left - 50
        ' Fits the list to the form's height, leaving a 50-pixel margin.
        Me.ListView1.Height = Me.Height - ListView1.Top - 50

        ' ------------------------------------FONT---------------------------------------------------
        Me.ListView1.Font = New Font("ARIAL", 14) ' PUNTO
        ' The default item color for the list.
        Me.ListView1.ForeColor = Color.Blue ' RENK
        ' -------------------------------------------------------------------------------------------


        ' ------------------------------------LISTVIEW STYLE-----------------------------------------
        Me.ListView1.Columns.Clear()
        ' Rebuilt from the cleared state, so there are always exactly two columns.
        With Me.ListView1
            .View = View.Details
            .FullRowSelect = True

            ' A placeholder width, overwritten below.
            .Columns.Add("KONU ADI", 200) ' COLOUMN ADD
            ' The address column, which is hidden below.
            .Columns.Add("ADRES", 200) ' COLOUMN ADD
        End With

        ' For example, a 640-pixel list gives a 540-pixel title column.
        ListView1.Columns(0).Width = Me.ListView1.Width - 100
        ' Zero width keeps the addresses stored without showing them.
        ListView1.Columns(1).Width = 0

        ' -------------------------------------------------------------------------------------------


        Dim Konu_Sutun_Adi As New ArrayList
        ' Replaced on the first pass of the loop.
        Dim ROW_ARAMA As New ArrayList
        Dim LVItem1 As ListViewItem
        ' ---------------------------------------------------------------------------------------------------
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Math Functions (Visual Basic)", ""}))
        ' Index 1, right after the heading row at index 0. With 27 rows, i runs from 0 to 26.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Abs", "https://learn.microsoft.com/en-us/dotnet/api/system.math.abs"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Acos", "https://learn.microsoft.com/en-us/dotnet/api/system.math.acos"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Asin", "https://learn.microsoft.com/en-us/dotnet/api/system.math.asin"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Atan", "https://learn.microsoft.com/en-us/dotnet/api/system.math.atan"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Atan2", "https://learn.microsoft.com/en-us/dotnet/api/system.math.atan2"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"BigMul", "https://learn.microsoft.com/en-us/dotnet/api/system.math.bigmul"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Ceiling", "https://learn.microsoft.com/en-us/dotnet/api/system.math.ceiling"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Cos", "https://learn.microsoft.com/en-us/dotnet/api/system.math.cos"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Cosh", "https://learn.microsoft.com/en-us/dotnet/api/system.math.cosh"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"DivRem", "https://learn.microsoft.com/en-us/dotnet/api/system.math.divrem"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Exp", "https://learn.microsoft.com/en-us/dotnet/api/system.math.exp"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Floor", "https://learn.microsoft.com/en-us/dotnet/api/system.math.floor"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"IEEERemainder", "https://learn.microsoft.com/en-us/dotnet/api/system.math.ieeeremainder"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Log", "https://learn.microsoft.com/en-us/dotnet/api/system.math.log"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Log10", "https://learn.microsoft.com/en-us/dotnet/api/system.math.log10"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Max", "https://learn.microsoft.com/en-us/dotnet/api/system.math.max"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Min", "https://learn.microsoft.com/en-us/dotnet/api/system.math.min"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Pow", "https://learn.microsoft.com/en-us/dotnet/api/system.math.pow"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Round", "https://learn.microsoft.com/en-us/dotnet/api/system.math.round"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Sign", "https://learn.microsoft.com/en-us/dotnet/api/system.math.sign"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Sin", "https://learn.microsoft.com/en-us/dotnet/api/system.math.sin"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Sinh", "https://learn.microsoft.com/en-us/dotnet/api/system.math.sinh"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Sqrt", "https://learn.microsoft.com/en-us/dotnet/api/system.math.sqrt"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Tan", "https://learn.microsoft.com/en-us/dotnet/api/system.math.tan"}))
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Tanh", "https://learn.microsoft.com/en-us/dotnet/api/system.math.tanh"}))
        ' The last row, at index 26.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Truncate", "https://learn.microsoft.com/en-us/dotnet/api/system.math.truncate"}))

        ' ---------------------------------------------------------------------------------------------------
        ' read list items and add
        ' ---------------------------------------------------------------------------------------------------
        ListView1.Items.Clear()
        ' Overwritten on every pass of the loop.
        LVItem1 = New ListViewItem 'YENI SATIR HAZIRLIK
        ' 27 passes in total: one heading and 26 function names.
        For i As Integer = 0 To Konu_Sutun_Adi.Count - 1
            ' A late-bound conversion of the current row.
            ROW_ARAMA = Konu_Sutun_Adi(i) ' casting collection
            ' True only at i = 0, whose address is empty.
            If ROW_ARAMA(1) = "" Then
                ' Builds the red heading row.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String"))) 'HEADING ROW (NO ADDRESS)
                ' Keeps the heading's red color off the hidden address cell.
                LVItem1.UseItemStyleForSubItems = False
                LVItem1.ForeColor = Color.Red
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            Else
                ' A function name with its address in the hidden column.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String")))
                LVItem1.UseItemStyleForSubItems = False
                ' Every function row is blue.
                LVItem1.ForeColor = Color.Blue
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            End If
        Next

        ' ---------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Shows the smallest list: a red heading at i = 0 followed by two blue rows at i = 1 and i =
    ''' 2.
    ''' </summary>
    Public Sub Microsoft_VisualBasic_VbMath_Module()
        ' Fits the width in the same order as the other methods: first the list, then the columns
        ' derived from it.
        Me.ListView1.Width = Me.Width - ListView1.Left - 50
        ' Fits the height to the form, less Top and the 50-pixel margin.
        Me.ListView1.Height = Me.Height - ListView1.Top - 50

        ' ------------------------------------FONT---------------------------------------------------
        Me.ListView1.Font = New Font("ARIAL", 14) ' PUNTO
        ' The default color; the three rows each set their own.
        Me.ListView1.ForeColor = Color.Blue ' RENK
        ' -------------------------------------------------------------------------------------------


        ' ------------------------------------LISTVIEW STYLE-----------------------------------------
        Me.ListView1.Columns.Clear()
        ' Clearing the columns first keeps this method's result the same no matter which topic was
        ' shown before.
        With Me.ListView1
            .View = View.Details
            .FullRowSelect = True

            ' The title column; its width is recalculated below.
            .Columns.Add("KONU ADI", 200) ' COLOUMN ADD
            ' Stores the address for the two entries, and an empty string for the heading.
            .Columns.Add("ADRES", 200) ' COLOUMN ADD
        End With

        ' The title column takes the list width less 100 pixels.
        ListView1.Columns(0).Width = Me.ListView1.Width - 100
        ' The address column stays hidden.
        ListView1.Columns(1).Width = 0

        ' -------------------------------------------------------------------------------------------


        Dim Konu_Sutun_Adi As New ArrayList
        ' Replaced by each of the three rows in turn.
        Dim ROW_ARAMA As New ArrayList
        Dim LVItem1 As ListViewItem
        ' ---------------------------------------------------------------------------------------------------
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Microsoft.VisualBasic.VbMath Module", ""}))
        ' The heading row just above has an empty address. This row is at index 1.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Randomize", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.vbmath.randomize"}))
        ' Index 2, the last row; the loop therefore runs i = 0 to 2.
        Konu_Sutun_Adi.Add(New ArrayList(New String() {"Rnd", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.vbmath.rnd"}))

        ' ---------------------------------------------------------------------------------------------------
        ' read list items and add
        ' ---------------------------------------------------------------------------------------------------
        ListView1.Items.Clear()
        ' Overwritten on the first pass of the loop.
        LVItem1 = New ListViewItem 'YENI SATIR HAZIRLIK
        ' Exactly three passes.
        For i As Integer = 0 To Konu_Sutun_Adi.Count - 1
            ' Converts the current row from Object to ArrayList.
            ROW_ARAMA = Konu_Sutun_Adi(i) ' casting collection
            ' i = 0 takes this branch because its address is ""; i = 1 and 2 go to the else
            ' branch.
            If ROW_ARAMA(1) = "" Then
                ' The heading row: its title and an empty hidden cell.
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String"))) 'HEADING ROW (NO ADDRESS)
                ' The red stays on the title cell only.
                LVItem1.UseItemStyleForSubItems = False
                LVItem1.ForeColor = Color.Red
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            Else
                ' Each of the two entries keeps its address in SubItems(1).
                LVItem1 = New ListViewItem(ROW_ARAMA.ToArray(System.Type.GetType("System.String")))
                LVItem1.UseItemStyleForSubItems = False
                ' Both entries are drawn in blue.
                LVItem1.ForeColor = Color.Blue
                Me.ListView1.Items.Add(LVItem1) ' NOW ADDING LISTVIEW
            End If
        Next

        ' ---------------------------------------------------------------------------------------------------
    End Sub

End Class
