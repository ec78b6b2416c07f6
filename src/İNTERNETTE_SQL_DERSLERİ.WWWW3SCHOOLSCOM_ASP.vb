' Fills ListView1 with a fixed table of ASP, Razor and ADO tutorial topics and their w3schools
' addresses, grouped under heading rows. The method sizes the list to the form and builds two
' columns: a visible name column and a zero-width address column. It collects each topic as a
' two-string ArrayList inside dizi1, then turns every pair into a ListViewItem, colouring headings
' red and linked topics blue. Each row's address is kept as its hidden second subitem. Columns and
' items are cleared before being added, so calling the method again rebuilds the list instead of
' appending to it.
Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The size is taken from the form's size at call time and is not recomputed here if the form
    ''' is resized later. For example, a form 800 wide with ListView1.Left at 20 gives a list width
    ''' of 800 - 20 - 50 = 730.
    ''' </summary>
    Sub wwww3schoolscom_asp()
        ListView1.Width = Me.Width - ListView1.Left - 50
        ' The same 50-pixel margin is applied to the height, measured from the list's top edge.
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' The columns are cleared first so repeated calls do not stack extra columns, because the
        ' code below reads exactly Columns(0) and Columns(1).
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            ' These widths of 200 are only a starting point, since both are overwritten right
            ' after the With block.
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The name column fills the list minus 100 pixels. With the 730-wide list from the example
        ' above, it becomes 630.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A width of 0 hides the address column from view while each item still carries the
        ' address as subitem 1.
        ListView1.Columns(1).Width = 0
        ' Each entry of dizi1 is one row, an ArrayList holding the topic name at index 0 and its
        ' address at index 1. The list order is the display order.
        Dim dizi1 As New ArrayList
        ' dizi2 holds the current row inside the loop, and its initial empty ArrayList is replaced
        ' on the first pass.
        Dim dizi2 As New ArrayList
        ' A row whose address is the empty string is a section heading. The loop tests index 1
        ' against "" to give such rows the heading colour, so every heading must keep an empty
        ' second element.
        dizi1.Add(New ArrayList(New String() {"ASP Tutorials", ""}))
        dizi1.Add(New ArrayList(New String() {"ASP HOME", "https://www.w3schools.com/asp/default.asp"}))
        dizi1.Add(New ArrayList(New String() {"WP Tutorial", ""}))
        dizi1.Add(New ArrayList(New String() {"WebPages Intro", "https://www.w3schools.com/asp/webpages_intro.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Razor", "https://www.w3schools.com/asp/webpages_razor.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Layout", "https://www.w3schools.com/asp/webpages_layout.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Folders", "https://www.w3schools.com/asp/webpages_folders.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Global", "https://www.w3schools.com/asp/webpages_global.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Forms", "https://www.w3schools.com/asp/webpages_forms.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Objects", "https://www.w3schools.com/asp/webpages_objects.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Files", "https://www.w3schools.com/asp/webpages_files.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Databases", "https://www.w3schools.com/asp/webpages_database.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Helpers", "https://www.w3schools.com/asp/webpages_helpers.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages WebGrid", "https://www.w3schools.com/asp/webpages_webgrid.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Charts", "https://www.w3schools.com/asp/webpages_chart.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Email", "https://www.w3schools.com/asp/webpages_email.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Security", "https://www.w3schools.com/asp/webpages_security.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Publish", "https://www.w3schools.com/asp/webpages_publish.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Examples", "https://www.w3schools.com/asp/webpages_examples.asp"}))
        dizi1.Add(New ArrayList(New String() {"WebPages Classes", "https://www.w3schools.com/asp/webpages_classes.asp"}))
        ' Each heading is placed directly before the topics it groups, because the list shows rows
        ' in the order they are added.
        dizi1.Add(New ArrayList(New String() {"ASP.NET Razor", ""}))
        dizi1.Add(New ArrayList(New String() {"Razor Intro", "https://www.w3schools.com/asp/razor_intro.asp"}))
        dizi1.Add(New ArrayList(New String() {"Razor Syntax", "https://www.w3schools.com/asp/razor_syntax.asp"}))
        dizi1.Add(New ArrayList(New String() {"Razor C# Variables", "https://www.w3schools.com/asp/razor_cs_variables.asp"}))
        dizi1.Add(New ArrayList(New String() {"Razor C# Loops", "https://www.w3schools.com/asp/razor_cs_loops.asp"}))
        dizi1.Add(New ArrayList(New String() {"Razor C# Logic", "https://www.w3schools.com/asp/razor_cs_logic.asp"}))
        dizi1.Add(New ArrayList(New String() {"Razor VB Variables", "https://www.w3schools.com/asp/razor_vb_variables.asp"}))
        dizi1.Add(New ArrayList(New String() {"Razor VB Loops", "https://www.w3schools.com/asp/razor_vb_loops.asp"}))
        dizi1.Add(New ArrayList(New String() {"Razor VB Logic", "https://www.w3schools.com/asp/razor_vb_logic.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Classic", ""}))
        dizi1.Add(New ArrayList(New String() {"ASP Intro", "https://www.w3schools.com/asp/asp_introduction.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Syntax", "https://www.w3schools.com/asp/asp_syntax.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Variables", "https://www.w3schools.com/asp/asp_variables.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Procedures", "https://www.w3schools.com/asp/asp_procedures.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Conditionals", "https://www.w3schools.com/asp/asp_conditionals.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Looping", "https://www.w3schools.com/asp/asp_looping.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Forms", "https://www.w3schools.com/asp/asp_inputforms.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Cookies", "https://www.w3schools.com/asp/asp_cookies.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Session", "https://www.w3schools.com/asp/asp_sessions.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Application", "https://www.w3schools.com/asp/asp_applications.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP #include", "https://www.w3schools.com/asp/asp_incfiles.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Global.asa", "https://www.w3schools.com/asp/asp_globalasa.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP AJAX", "https://www.w3schools.com/asp/asp_ajax.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP e-mail", "https://www.w3schools.com/asp/asp_send_email.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Examples", "https://www.w3schools.com/asp/asp_examples.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Certificate", "https://www.w3schools.com/asp/asp_exam.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Reference", ""}))
        dizi1.Add(New ArrayList(New String() {"ASP VB Functions", "https://www.w3schools.com/asp/asp_ref_vbscript_functions.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP VB Keywords", "https://www.w3schools.com/asp/asp_ref_vbscript_keywords.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Response", "https://www.w3schools.com/asp/asp_ref_response.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Request", "https://www.w3schools.com/asp/asp_ref_request.asp"}))
        ' "ASP Application" appears here a second time with a different address, and names are not
        ' deduplicated. A topic name therefore does not identify a row on its own; the address
        ' does.
        dizi1.Add(New ArrayList(New String() {"ASP Application", "https://www.w3schools.com/asp/asp_ref_application.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Session", "https://www.w3schools.com/asp/asp_ref_session.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Server", "https://www.w3schools.com/asp/asp_ref_server.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Error", "https://www.w3schools.com/asp/asp_ref_error.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP FileSystem", "https://www.w3schools.com/asp/asp_ref_filesystem.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP TextStream", "https://www.w3schools.com/asp/asp_ref_textstream.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Drive", "https://www.w3schools.com/asp/asp_ref_drive.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP File", "https://www.w3schools.com/asp/asp_ref_file.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Folder", "https://www.w3schools.com/asp/asp_ref_folder.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Dictionary", "https://www.w3schools.com/asp/asp_ref_dictionary.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP AdRotator", "https://www.w3schools.com/asp/asp_adrotator.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP BrowserCap", "https://www.w3schools.com/asp/asp_browser.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Content Linking", "https://www.w3schools.com/asp/asp_contentlinking.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Content Rotator", "https://www.w3schools.com/asp/asp_contentrotator.asp"}))
        dizi1.Add(New ArrayList(New String() {"ASP Quick Ref", "https://www.w3schools.com/asp/asp_quickref.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Tutorial", ""}))
        dizi1.Add(New ArrayList(New String() {"ADO Intro", "https://www.w3schools.com/asp/ado_intro.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Connect", "https://www.w3schools.com/asp/ado_connect.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Recordset", "https://www.w3schools.com/asp/ado_recordset.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Display", "https://www.w3schools.com/asp/ado_display.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Query", "https://www.w3schools.com/asp/ado_query.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Sort", "https://www.w3schools.com/asp/ado_sort.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Add", "https://www.w3schools.com/asp/ado_add.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Update", "https://www.w3schools.com/asp/ado_update.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Delete", "https://www.w3schools.com/asp/ado_delete.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Objects", ""}))
        dizi1.Add(New ArrayList(New String() {"ADO Command", "https://www.w3schools.com/asp/ado_ref_command.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Connection", "https://www.w3schools.com/asp/ado_ref_connection.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Error", "https://www.w3schools.com/asp/ado_ref_error.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Field", "https://www.w3schools.com/asp/ado_ref_field.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Parameter", "https://www.w3schools.com/asp/ado_ref_parameter.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Property", "https://www.w3schools.com/asp/ado_ref_property.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Record", "https://www.w3schools.com/asp/ado_ref_record.asp"}))
        ' "ADO Recordset" also repeats an earlier name with a different address.
        dizi1.Add(New ArrayList(New String() {"ADO Recordset", "https://www.w3schools.com/asp/ado_ref_recordset.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO Stream", "https://www.w3schools.com/asp/ado_ref_stream.asp"}))
        dizi1.Add(New ArrayList(New String() {"ADO DataTypes", "https://www.w3schools.com/asp/ado_datatypes.asp"}))
        ' The old items are removed so that a second call does not add a duplicate copy of the
        ' whole table.
        ListView1.Items.Clear()
        ' li is reassigned to a new ListViewItem on each pass, so no item object is shared between
        ' rows.
        Dim li As New ListViewItem
        For a As Integer = 0 To dizi1.Count - 1
            ' dizi1(a) is typed Object, and assigning it to an ArrayList variable depends on
            ' implicit late-bound conversion. The comparison dizi2(1) = "" below is late-bound the
            ' same way.
            dizi2 = dizi1(a)
            If dizi2(1) = "" Then
                ' ToArray with the String type produces a String() array, which matches the
                ' ListViewItem constructor. The first string becomes the item text and the second
                ' becomes subitem 1, the hidden address.
                li = New ListViewItem(dizi2.ToArray(Type.GetType("System.String")))
                ' Setting UseItemStyleForSubItems to False lets each cell keep its own style, and
                ' the item's ForeColor then colours the first cell, the visible name. Red marks
                ' the row as a heading.
                li.UseItemStyleForSubItems = False : li.ForeColor = Color.Red
                ListView1.Items.Add(li)
            Else
                li = New ListViewItem(dizi2.ToArray(Type.GetType("System.String")))
                ' Blue is the same colour set on the whole list above, so topic rows look like
                ' ordinary text and only the headings stand out.
                li.UseItemStyleForSubItems = False : li.ForeColor = Color.Blue
                ListView1.Items.Add(li)
            End If
        Next
    End Sub

End Class
