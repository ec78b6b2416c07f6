' Fills the form's ListView1 with a catalogue of members from one Microsoft.VisualBasic module or
' class, with one method per category and each call replacing whatever the list held before. Every
' method runs the same sequence: size the list from the current form size, rebuild its two
' columns, build the rows in memory, then clear the items and add one ListViewItem per row. The
' first string of a row is the name the user sees, and the second is an address kept in a
' zero-width column, so it stays attached to the row without being visible. A row with an empty
' address acts as a section heading and is drawn red, while member rows are drawn blue. The
' methods share only ListView1 and the form's size, so they can be called in any order and any
' number of times.
Imports MySql.Data.MySqlClient

Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the Strings module heading followed by its string-handling functions. The row list is
    ''' local, so nothing survives between calls except what ends up in ListView1.
    ''' </summary>
    Sub Microsoft_VisualBasic_Strings_Module()

        ' The list stretches to leave a 50-pixel margin inside the form's outer size. For a form
        ' 1000 wide with the list at Left 20, the width becomes 1000 - 20 - 50 = 930.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ' Font and default text colour are reset on every call, so the list looks the same
        ' whichever of the five methods ran last.
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing first stops repeated calls from stacking extra KONU ADI and ADRES columns. The
        ' two Add calls below then always produce exactly the columns 0 and 1 that the width lines
        ' index.
        ListView1.Columns.Clear()

        With ListView1
            ' Details view is needed for columns and sub-items to appear at all. FullRowSelect
            ' lets a click anywhere on a row select the whole row.
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' This overrides the widths passed to Add and must come after the resize, because it reads
        ' the new ListView1.Width. With a width of 930, the name column gets 830, and the address
        ' column at width 0 is hidden while its text stays in each item's second sub-item.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        ' dl holds the rows in display order, and each element is itself an ArrayList of two
        ' strings, name then address. dll is only a handle to the row currently being read.
        Dim dl As New ArrayList
        Dim dll As New ArrayList

        ' The empty second string is the only thing that marks this row as the red heading instead
        ' of a member entry.
        dl.Add(New ArrayList(New String() {"Microsoft.VisualBasic.Strings Module", ""}))
        ' Each member row pairs the visible function name with its address. Adding a function
        ' means adding one more two-string row after the heading.
        dl.Add(New ArrayList(New String() {"Asc", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.asc"}))
        dl.Add(New ArrayList(New String() {"AscW", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.ascw"}))
        dl.Add(New ArrayList(New String() {"Chr", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.chr"}))
        dl.Add(New ArrayList(New String() {"ChrW", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.chrw"}))
        dl.Add(New ArrayList(New String() {"Filter", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.filter"}))
        dl.Add(New ArrayList(New String() {"Format", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.format"}))
        dl.Add(New ArrayList(New String() {"FormatCurrency", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.formatcurrency"}))
        dl.Add(New ArrayList(New String() {"FormatDateTime", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.formatdatetime"}))
        dl.Add(New ArrayList(New String() {"FormatNumber", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.formatnumber"}))
        dl.Add(New ArrayList(New String() {"FormatPercent", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.formatpercent"}))
        dl.Add(New ArrayList(New String() {"GetChar", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.getchar"}))
        dl.Add(New ArrayList(New String() {"InStr", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.instr"}))
        dl.Add(New ArrayList(New String() {"InStrRev", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.instrrev"}))
        dl.Add(New ArrayList(New String() {"Join", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.join"}))
        dl.Add(New ArrayList(New String() {"LCase", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.lcase"}))
        dl.Add(New ArrayList(New String() {"Left", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.left"}))
        dl.Add(New ArrayList(New String() {"Len", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.len"}))
        dl.Add(New ArrayList(New String() {"LSet", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.lset"}))
        dl.Add(New ArrayList(New String() {"LTrim", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.ltrim"}))
        dl.Add(New ArrayList(New String() {"Mid", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.mid"}))
        dl.Add(New ArrayList(New String() {"Replace", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.replace"}))
        dl.Add(New ArrayList(New String() {"Right", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.right"}))
        dl.Add(New ArrayList(New String() {"RSet", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.rset"}))
        dl.Add(New ArrayList(New String() {"RTrim", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.rtrim"}))
        dl.Add(New ArrayList(New String() {"Space", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.space"}))
        dl.Add(New ArrayList(New String() {"Split", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.split"}))
        dl.Add(New ArrayList(New String() {"StrComp", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.strcomp"}))
        dl.Add(New ArrayList(New String() {"StrConv", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.strconv"}))
        dl.Add(New ArrayList(New String() {"StrDup", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.strdup"}))
        dl.Add(New ArrayList(New String() {"StrReverse", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.strreverse"}))
        dl.Add(New ArrayList(New String() {"Trim", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.trim"}))
        dl.Add(New ArrayList(New String() {"UCase", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.strings.ucase"}))

        ' Items are cleared only after the new rows are built, so the old list is replaced in one
        ' pass of Add calls.
        ListView1.Items.Clear()
        Dim dee As New ListViewItem
        ' i runs from 0 to Count - 1. An empty dl would run zero times and leave the list blank
        ' under its columns.
        For i = 0 To dl.Count - 1
            dll = dl.Item(i)
            ' Each row needs at least two entries, or Item(1) throws an
            ' ArgumentOutOfRangeException. The heading {"Microsoft.VisualBasic.Strings Module",
            ' ""} takes this branch, and {"Asc", address} takes the Else branch.
            If dll.Item(1) = "" Then
                ' ToArray with the String type yields a String() array. The ListViewItem
                ' constructor then takes element 0 as the item text and element 1 as the first
                ' sub-item, which is the hidden ADRES column.
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                ' With UseItemStyleForSubItems False, sub-items keep their own style instead of
                ' copying the item's. The ForeColor set next colours the text in the KONU ADI
                ' column.
                dee.UseItemStyleForSubItems = False
                ' The two branches differ only in this colour: red for headings, blue for members.
                dee.ForeColor = Drawing.Color.Red
                ListView1.Items.Add(dee)
            Else
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                dee.ForeColor = Drawing.Color.Blue
                ListView1.Items.Add(dee)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds the Interaction module list using the same layout and fill steps as the Strings list.
    ''' A change to column layout or row colours has to be repeated in all five methods to keep them
    ''' alike.
    ''' </summary>
    Sub Microsoft_VisualBasic_Interaction_Module()

        ' The size is taken from Me.Width and Me.Height at the moment of the call. Calling this
        ' again after the form changes size recomputes the list size.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Without this Clear, a second call would add a third and fourth column. The width lines
        ' would then size only the first two.
        ListView1.Columns.Clear()

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' As a worked case, a form 800 wide with the list at Left 10 gives a list width of 740 and
        ' a name column of 640. The address column stays at 0.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        Dim dl As New ArrayList
        Dim dll As New ArrayList

        ' The heading row for this category keeps an empty address so the loop colours it red.
        dl.Add(New ArrayList(New String() {"Microsoft.VisualBasic.Interaction Module", ""}))
        ' From here on, every row has a non-empty address and is drawn blue.
        dl.Add(New ArrayList(New String() {"AppActivate", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.appactivate"}))
        dl.Add(New ArrayList(New String() {"Beep", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.beep"}))
        dl.Add(New ArrayList(New String() {"CallByName", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.callbyname"}))
        dl.Add(New ArrayList(New String() {"Choose", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.choose"}))
        dl.Add(New ArrayList(New String() {"Command", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.command"}))
        dl.Add(New ArrayList(New String() {"CreateObject", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.createobject"}))
        dl.Add(New ArrayList(New String() {"DeleteSetting", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.deletesetting"}))
        dl.Add(New ArrayList(New String() {"Environ", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.environ"}))
        dl.Add(New ArrayList(New String() {"GetAllSettings", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.getallsettings"}))
        dl.Add(New ArrayList(New String() {"GetObject", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.getobject"}))
        dl.Add(New ArrayList(New String() {"GetSetting", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.getsetting"}))
        dl.Add(New ArrayList(New String() {"IIf", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.iif"}))
        dl.Add(New ArrayList(New String() {"InputBox", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.inputbox"}))
        dl.Add(New ArrayList(New String() {"MsgBox", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.msgbox"}))
        dl.Add(New ArrayList(New String() {"Partition", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.partition"}))
        dl.Add(New ArrayList(New String() {"SaveSetting", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.savesetting"}))
        dl.Add(New ArrayList(New String() {"Shell", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.shell"}))
        dl.Add(New ArrayList(New String() {"Switch", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.interaction.switch"}))

        ' Any rows left from another category are removed here before this category's rows are
        ' added.
        ListView1.Items.Clear()
        Dim dee As New ListViewItem
        For i = 0 To dl.Count - 1
            dll = dl.Item(i)
            ' Only the second entry decides the branch. A member row given an empty address by
            ' mistake would also show red as a heading.
            If dll.Item(1) = "" Then
                ' The String() conversion matters because the ListViewItem constructor used here
                ' expects text values, one per column.
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                dee.ForeColor = Drawing.Color.Red
                ListView1.Items.Add(dee)
            Else
                ' Member rows take the same construction path as the heading.
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                ' Blue here matches the list-wide ForeColor set above, so member rows look the
                ' same as the list's default text.
                dee.ForeColor = Drawing.Color.Blue
                ListView1.Items.Add(dee)
            End If
        Next


    End Sub

    ''' <summary>
    ''' Builds the Information module list: a heading, then its type-testing and information
    ''' functions, in the same two-column form.
    ''' </summary>
    Sub Microsoft_VisualBasic_Information_Module()

        ' Width and height are set before the columns are built, because the name column width is
        ' derived from the new list width.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' The column set is rebuilt from scratch on each call, not adjusted, so its headers and
        ' order are always KONU ADI then ADRES.
        ListView1.Columns.Clear()

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The 100 pixels held back keep the name column narrower than the list. The zero-width
        ' ADRES column hides the address without dropping it from the item.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        Dim dl As New ArrayList
        Dim dll As New ArrayList

        ' Heading row for this category. Its empty second string is what the loop tests.
        dl.Add(New ArrayList(New String() {"Microsoft.VisualBasic.Information Module", ""}))
        dl.Add(New ArrayList(New String() {"Erl", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.erl"}))
        dl.Add(New ArrayList(New String() {"Err", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.err"}))
        dl.Add(New ArrayList(New String() {"IsArray", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.isarray"}))
        dl.Add(New ArrayList(New String() {"IsDate", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.isdate"}))
        dl.Add(New ArrayList(New String() {"IsDBNull", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.isdbnull"}))
        dl.Add(New ArrayList(New String() {"IsError", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.iserror"}))
        dl.Add(New ArrayList(New String() {"IsNothing", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.isnothing"}))
        dl.Add(New ArrayList(New String() {"IsNumeric", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.isnumeric"}))
        dl.Add(New ArrayList(New String() {"IsReference", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.isreference"}))
        dl.Add(New ArrayList(New String() {"LBound", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.lbound"}))
        dl.Add(New ArrayList(New String() {"QBColor", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.qbcolor"}))
        dl.Add(New ArrayList(New String() {"RGB", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.rgb"}))
        dl.Add(New ArrayList(New String() {"SystemTypeName", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.systemtypename"}))
        dl.Add(New ArrayList(New String() {"TypeName", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.typename"}))
        dl.Add(New ArrayList(New String() {"UBound", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.ubound"}))
        dl.Add(New ArrayList(New String() {"VarType", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.vartype"}))
        dl.Add(New ArrayList(New String() {"VbTypeName", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.information.vbtypename"}))

        ' Clearing items resets the list before the loop adds this category's rows in the order
        ' they were added to dl.
        ListView1.Items.Clear()
        Dim dee As New ListViewItem
        For i = 0 To dl.Count - 1
            dll = dl.Item(i)
            ' For the heading row this comparison is true and the row goes red. For a row such as
            ' {"IsDate", address} it is false.
            If dll.Item(1) = "" Then
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                dee.ForeColor = Drawing.Color.Red
                ListView1.Items.Add(dee)
            Else
                ' Each new ListViewItem gets one sub-item from the address string, beside its text
                ' from the name.
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                dee.ForeColor = Drawing.Color.Blue
                ListView1.Items.Add(dee)
            End If
        Next


    End Sub

    ''' <summary>
    ''' Builds the Financial module list: a heading followed by its depreciation, payment, rate and
    ''' value functions.
    ''' </summary>
    Sub Microsoft_VisualBasic_Financial_Module()

        ' The same 50-pixel margins as the other lists keep all five categories in an identical
        ' frame on the form.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' Because it reads ListView1.Width, this must stay after the resize lines. Moving it
        ' earlier would base the column on the old width.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        Dim dl As New ArrayList
        Dim dll As New ArrayList

        ' Heading row, marked by its empty address.
        dl.Add(New ArrayList(New String() {"Microsoft.VisualBasic.Financial Module", ""}))
        dl.Add(New ArrayList(New String() {"DDB", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.ddb"}))
        dl.Add(New ArrayList(New String() {"FV", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.fv"}))
        dl.Add(New ArrayList(New String() {"IPmt", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.ipmt"}))
        dl.Add(New ArrayList(New String() {"IRR", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.irr"}))
        dl.Add(New ArrayList(New String() {"MIRR", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.mirr"}))
        dl.Add(New ArrayList(New String() {"NPer", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.nper"}))
        dl.Add(New ArrayList(New String() {"NPV", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.npv"}))
        dl.Add(New ArrayList(New String() {"Pmt", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.pmt"}))
        dl.Add(New ArrayList(New String() {"PPmt", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.ppmt"}))
        dl.Add(New ArrayList(New String() {"PV", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.pv"}))
        dl.Add(New ArrayList(New String() {"Rate", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.rate"}))
        dl.Add(New ArrayList(New String() {"SLN", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.sln"}))
        dl.Add(New ArrayList(New String() {"SYD", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.financial.syd"}))

        ListView1.Items.Clear()
        Dim dee As New ListViewItem
        ' One ListViewItem is added per inner list. For this category that is the heading plus
        ' each function row in dl.
        For i = 0 To dl.Count - 1
            dll = dl.Item(i)
            ' The test compares the second entry of the current row to an empty string.
            If dll.Item(1) = "" Then
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                dee.ForeColor = Drawing.Color.Red
                ListView1.Items.Add(dee)
            Else
                ' The address travels with the item in its sub-item, so selecting a row gives
                ' access to both name and address.
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                dee.ForeColor = Drawing.Color.Blue
                ListView1.Items.Add(dee)
            End If
        Next


    End Sub

    ''' <summary>
    ''' Builds the ControlChars class list: a heading followed by the class's character constants.
    ''' The fill loop needs nothing extra here, because it only checks whether an address is empty.
    ''' </summary>
    Sub Microsoft_VisualBasic_ControlChars_Class()

        ' The layout steps are repeated unchanged from the other methods, so switching between
        ' categories does not shift the list on the form.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing columns keeps exactly two columns whichever category was shown before.
        ListView1.Columns.Clear()

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' Hiding the address column keeps the longer addresses of this class out of view.
        ListView1.Columns(1).Width = 0

        Dim dl As New ArrayList
        Dim dll As New ArrayList

        ' Heading row for the class, with an empty address like the module headings.
        dl.Add(New ArrayList(New String() {"Microsoft.VisualBasic.ControlChars Class", ""}))
        ' These addresses carry a fragment after '#', but they are stored and hidden exactly like
        ' the others.
        dl.Add(New ArrayList(New String() {"Back", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.back#microsoft-visualbasic-controlchars-back"}))
        dl.Add(New ArrayList(New String() {"Cr", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.cr#microsoft-visualbasic-controlchars-cr"}))
        dl.Add(New ArrayList(New String() {"CrLf", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.crlf#microsoft-visualbasic-controlchars-crlf"}))
        dl.Add(New ArrayList(New String() {"FormFeed", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.formfeed#microsoft-visualbasic-controlchars-formfeed"}))
        dl.Add(New ArrayList(New String() {"Lf", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.lf#microsoft-visualbasic-controlchars-lf"}))
        dl.Add(New ArrayList(New String() {"NewLine", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.newline#microsoft-visualbasic-controlchars-newline"}))
        dl.Add(New ArrayList(New String() {"NullChar", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.nullchar#microsoft-visualbasic-controlchars-nullchar"}))
        dl.Add(New ArrayList(New String() {"Quote", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.quote#microsoft-visualbasic-controlchars-quote"}))
        dl.Add(New ArrayList(New String() {"Tab", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.tab#microsoft-visualbasic-controlchars-tab"}))
        dl.Add(New ArrayList(New String() {"VerticalTab", "https://learn.microsoft.com/en-us/dotnet/api/microsoft.visualbasic.controlchars.verticaltab#microsoft-visualbasic-controlchars-verticaltab"}))

        ' Earlier rows are removed so only the ControlChars entries remain after the loop.
        ListView1.Items.Clear()
        Dim dee As New ListViewItem
        For i = 0 To dl.Count - 1
            dll = dl.Item(i)
            ' The heading is the only row in this category with an empty second entry, so it is
            ' the only red row.
            If dll.Item(1) = "" Then
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                dee.ForeColor = Drawing.Color.Red
                ListView1.Items.Add(dee)
            Else
                ' Construction is the same as for headings: element 0 becomes the text and element
                ' 1 the hidden sub-item.
                dee = New ListViewItem(dll.ToArray(Type.GetType("System.String")))
                dee.UseItemStyleForSubItems = False
                ' Member constants are drawn blue, like member functions in the other categories.
                dee.ForeColor = Drawing.Color.Blue
                ListView1.Items.Add(dee)
            End If
        Next


    End Sub

End Class
