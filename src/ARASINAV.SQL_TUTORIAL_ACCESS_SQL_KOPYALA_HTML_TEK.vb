' Fills the form's ListView with a fixed catalogue of tutorial or reference topics, and can turn
' whatever the list currently shows into a small HTML page of links. Each loader method resets the
' ListView to the same two-column layout, builds a list of title/address pairs and adds them as
' rows. Rows with an empty address become red section headings; all other rows become blue links.
' The address column is kept at zero width, so each row's address is carried invisibly in its
' second sub-item. KOPYALA_HTML_TEK reads those rows back, so one of the loaders has to run first
' for the page to hold anything beyond its title, which comes from ListBox1.
Imports System.Text

Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the sectioned SQL tutorial catalogue. Four entries have an empty address and act as
    ''' headings that split the links into groups.
    ''' </summary>
    Sub SQL_Tutorial_www_w3schools_com()

        ' Sizes the list to the form, leaving 50 pixels on the right and at the bottom. For
        ' example, a form 1000 wide with the list at Left 200 gives a list 750 wide.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing first lets the method run again without adding extra columns, because the code
        ' below indexes columns 0 and 1 directly.
        ListView1.Columns.Clear()
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The title column takes nearly the whole width; a 750-pixel list gives a 650-pixel title
        ' column.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' Width zero hides the address column, but the text stays in SubItems(1), which is where
        ' KOPYALA_HTML_TEK reads the link target from.
        ListView1.Columns(1).Width = 0

        ' Each entry of dizi is itself an ArrayList of two strings, title then address. Both the
        ' loop below and the HTML export index position 1, so every entry needs both strings.
        Dim dizi As New ArrayList
        Dim dizi2 As New ArrayList

        ' An empty address marks a heading row rather than a link.
        dizi.Add(New ArrayList({"SQL Tutorial(www.w3schools.com)", ""}))
        dizi.Add(New ArrayList({"SQL HOME", "https://www.w3schools.com/sql/default.asp"}))
        dizi.Add(New ArrayList({"SQL Intro", "https://www.w3schools.com/sql/sql_intro.asp"}))
        dizi.Add(New ArrayList({"SQL Syntax", "https://www.w3schools.com/sql/sql_syntax.asp"}))

        dizi.Add(New ArrayList({"SQL Select", "https://www.w3schools.com/sql/sql_select.asp"}))
        dizi.Add(New ArrayList({"SQL Select Distinct", "https://www.w3schools.com/sql/sql_distinct.asp"}))
        dizi.Add(New ArrayList({"SQL Where", "https://www.w3schools.com/sql/sql_where.asp"}))
        dizi.Add(New ArrayList({"SQL Order By", "https://www.w3schools.com/sql/sql_orderby.asp"}))

        dizi.Add(New ArrayList({"SQL And", "https://www.w3schools.com/sql/sql_and.asp"}))
        dizi.Add(New ArrayList({"SQL Or", "https://www.w3schools.com/sql/sql_or.asp"}))
        dizi.Add(New ArrayList({"SQL Not", "https://www.w3schools.com/sql/sql_not.asp"}))
        dizi.Add(New ArrayList({"SQL Insert Into", "https://www.w3schools.com/sql/sql_insert.asp"}))
        dizi.Add(New ArrayList({"SQL Null Values", "https://www.w3schools.com/sql/sql_null_values.asp"}))
        dizi.Add(New ArrayList({"SQL Update", "https://www.w3schools.com/sql/sql_update.asp"}))
        dizi.Add(New ArrayList({"SQL Delete", "https://www.w3schools.com/sql/sql_delete.asp"}))
        dizi.Add(New ArrayList({"SQL Select Top", "https://www.w3schools.com/sql/sql_top.asp"}))
        dizi.Add(New ArrayList({"SQL Aggregate Functions", "https://www.w3schools.com/sql/sql_aggregate_functions.asp"}))

        dizi.Add(New ArrayList({"SQL Min and Max", "https://www.w3schools.com/sql/sql_min_max.asp"}))
        dizi.Add(New ArrayList({"SQL Count", "https://www.w3schools.com/sql/sql_count.asp"}))
        dizi.Add(New ArrayList({"SQL Sum", "https://www.w3schools.com/sql/sql_sum.asp"}))
        dizi.Add(New ArrayList({"SQL Avg", "https://www.w3schools.com/sql/sql_avg.asp"}))
        dizi.Add(New ArrayList({"SQL Like", "https://www.w3schools.com/sql/sql_like.asp"}))
        dizi.Add(New ArrayList({"SQL Wildcards", "https://www.w3schools.com/sql/sql_wildcards.asp"}))
        dizi.Add(New ArrayList({"SQL In", "https://www.w3schools.com/sql/sql_in.asp"}))
        dizi.Add(New ArrayList({"SQL Between", "https://www.w3schools.com/sql/sql_between.asp"}))
        dizi.Add(New ArrayList({"SQL Aliases", "https://www.w3schools.com/sql/sql_alias.asp"}))

        dizi.Add(New ArrayList({"SQL Joins", "https://www.w3schools.com/sql/sql_join.asp"}))
        dizi.Add(New ArrayList({"SQL Inner Join", "https://www.w3schools.com/sql/sql_join_inner.asp"}))
        dizi.Add(New ArrayList({"SQL Left Join", "https://www.w3schools.com/sql/sql_join_left.asp"}))
        dizi.Add(New ArrayList({"SQL Right Join", "https://www.w3schools.com/sql/sql_join_right.asp"}))
        dizi.Add(New ArrayList({"SQL Full Join", "https://www.w3schools.com/sql/sql_join_full.asp"}))
        dizi.Add(New ArrayList({"SQL Self Join", "https://www.w3schools.com/sql/sql_join_self.asp"}))
        dizi.Add(New ArrayList({"SQL Union", "https://www.w3schools.com/sql/sql_union.asp"}))
        dizi.Add(New ArrayList({"SQL Group By", "https://www.w3schools.com/sql/sql_groupby.asp"}))

        dizi.Add(New ArrayList({"SQL Having", "https://www.w3schools.com/sql/sql_having.asp"}))
        dizi.Add(New ArrayList({"SQL Exists", "https://www.w3schools.com/sql/sql_exists.asp"}))
        dizi.Add(New ArrayList({"SQL Any, All", "https://www.w3schools.com/sql/sql_any_all.asp"}))
        dizi.Add(New ArrayList({"SQL Select Into", "https://www.w3schools.com/sql/sql_select_into.asp"}))
        dizi.Add(New ArrayList({"SQL Insert Into Select", "https://www.w3schools.com/sql/sql_insert_into_select.asp"}))
        dizi.Add(New ArrayList({"SQL Case", "https://www.w3schools.com/sql/sql_case.asp"}))

        dizi.Add(New ArrayList({"SQL Null Functions", "https://www.w3schools.com/sql/sql_isnull.asp"}))
        dizi.Add(New ArrayList({"SQL Stored Procedures", "https://www.w3schools.com/sql/sql_stored_procedures.asp"}))
        dizi.Add(New ArrayList({"SQL Comments", "https://www.w3schools.com/sql/sql_comments.asp"}))
        dizi.Add(New ArrayList({"SQL Operators", "https://www.w3schools.com/sql/sql_operators.asp"}))

        dizi.Add(New ArrayList({"SQL Database", ""}))
        dizi.Add(New ArrayList({"SQL Create DB", "https://www.w3schools.com/sql/sql_create_db.asp"}))
        dizi.Add(New ArrayList({"SQL Drop DB", "https://www.w3schools.com/sql/sql_drop_db.asp"}))
        dizi.Add(New ArrayList({"SQL Backup DB", "https://www.w3schools.com/sql/sql_backup_db.asp"}))

        dizi.Add(New ArrayList({"SQL Create Table", "https://www.w3schools.com/sql/sql_create_table.asp"}))
        dizi.Add(New ArrayList({"SQL Drop Table", "https://www.w3schools.com/sql/sql_drop_table.asp"}))
        dizi.Add(New ArrayList({"SQL Alter Table", "https://www.w3schools.com/sql/sql_alter.asp"}))

        dizi.Add(New ArrayList({"SQL Constraints", "https://www.w3schools.com/sql/sql_constraints.asp"}))
        dizi.Add(New ArrayList({"SQL Not Null", "https://www.w3schools.com/sql/sql_notnull.asp"}))
        dizi.Add(New ArrayList({"SQL Unique", "https://www.w3schools.com/sql/sql_unique.asp"}))
        dizi.Add(New ArrayList({"SQL Primary Key", "https://www.w3schools.com/sql/sql_primarykey.asp"}))
        dizi.Add(New ArrayList({"SQL Foreign Key", "https://www.w3schools.com/sql/sql_foreignkey.asp"}))
        dizi.Add(New ArrayList({"SQL Check", "https://www.w3schools.com/sql/sql_check.asp"}))
        dizi.Add(New ArrayList({"SQL Default", "https://www.w3schools.com/sql/sql_default.asp"}))
        dizi.Add(New ArrayList({"SQL Index", "https://www.w3schools.com/sql/sql_create_index.asp"}))

        dizi.Add(New ArrayList({"SQL Auto Increment", "https://www.w3schools.com/sql/sql_autoincrement.asp"}))
        dizi.Add(New ArrayList({"SQL Dates", "https://www.w3schools.com/sql/sql_dates.asp"}))
        dizi.Add(New ArrayList({"SQL Views", "https://www.w3schools.com/sql/sql_view.asp"}))
        dizi.Add(New ArrayList({"SQL Injection", "https://www.w3schools.com/sql/sql_injection.asp"}))
        dizi.Add(New ArrayList({"SQL Hosting", "https://www.w3schools.com/sql/sql_hosting.asp"}))
        dizi.Add(New ArrayList({"SQL Data Types", "https://www.w3schools.com/sql/sql_datatypes.asp"}))

        dizi.Add(New ArrayList({"SQL References", ""}))
        dizi.Add(New ArrayList({"SQL Keywords", "https://www.w3schools.com/sql/sql_ref_keywords.asp"}))
        dizi.Add(New ArrayList({"MySQL Functions", "https://www.w3schools.com/sql/sql_ref_mysql.asp"}))
        dizi.Add(New ArrayList({"SQL Server Functions", "https://www.w3schools.com/sql/sql_ref_sqlserver.asp"}))
        dizi.Add(New ArrayList({"MS Access Functions", "https://www.w3schools.com/sql/sql_ref_msaccess.asp"}))
        dizi.Add(New ArrayList({"SQL Quick Ref", "https://www.w3schools.com/sql/sql_quickref.asp"}))
        dizi.Add(New ArrayList({"SQL Examples", "https://www.w3schools.com/sql/sql_examples.asp"}))

        ' The same title can appear twice, here once as a link and once as a heading. Nothing
        ' looks rows up by title, so both are kept as separate rows.
        dizi.Add(New ArrayList({"SQL Examples", ""}))
        dizi.Add(New ArrayList({"SQL Editor", "https://www.w3schools.com/sql/sql_editor.asp"}))
        dizi.Add(New ArrayList({"SQL Quiz", "https://www.w3schools.com/sql/sql_quiz.asp"}))
        dizi.Add(New ArrayList({"SQL Exercises", "https://www.w3schools.com/sql/sql_exercises.asp"}))
        dizi.Add(New ArrayList({"SQL Server", "https://www.w3schools.com/sql/sql_server.asp"}))
        dizi.Add(New ArrayList({"SQL Bootcamp", "https://www.w3schools.com/sql/sql_bootcamp.asp"}))
        dizi.Add(New ArrayList({"SQL Certificate", "https://www.w3schools.com/sql/sql_exam.asp"}))


        ' Removing the old rows makes switching between catalogues replace the list instead of
        ' adding to it.
        ListView1.Items.Clear()
        Dim newitem As New ListViewItem

        ' Both branches build the item the same way and differ only in colour: red for a heading,
        ' blue for a link.
        For i As Integer = 0 To dizi.Count - 1 Step 1
            dizi2 = dizi(i)
            If dizi2(1) = "" Then
                ' ToArray with the String type yields a String array. The ListViewItem constructor
                ' then takes the first element as the item text and the second as its sub-item.
                newitem = New ListViewItem(dizi2.ToArray(Type.GetType("System.String")))
                ' With this off, sub-items keep their own style. The colour set next therefore
                ' colours the title cell and is not forced onto the whole row.
                newitem.UseItemStyleForSubItems = False
                newitem.ForeColor = Color.Red
                ListView1.Items.Add(newitem)
            Else
                newitem = New ListViewItem(dizi2.ToArray(Type.GetType("System.String")))
                newitem.UseItemStyleForSubItems = False
                newitem.ForeColor = Color.Blue
                ListView1.Items.Add(newitem)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads a flat list of SqlDataAdapter documentation topics, using the same layout and row
    ''' rules as the tutorial loader.
    ''' </summary>
    Sub SqlDataAdapter()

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
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        Dim dizi As New ArrayList
        Dim dizi2 As New ArrayList

        ' Every entry here has an address, so there are no heading rows and all rows are blue. The
        ' HTML export then numbers them 1 to 6 in one run.
        dizi.Add(New ArrayList({"SqlDataAdapter", "https://learn.microsoft.com/en-us/dotnet/api/system.data.sqlclient.sqldataadapter?view=dotnet-plat-ext-8.0"}))
        dizi.Add(New ArrayList({"DeleteCommand", "https://learn.microsoft.com/en-us/dotnet/api/system.data.sqlclient.sqldataadapter.deletecommand?view=dotnet-plat-ext-8.0"}))
        dizi.Add(New ArrayList({"InsertCommand", "https://learn.microsoft.com/en-us/dotnet/api/system.data.sqlclient.sqldataadapter.insertcommand?view=dotnet-plat-ext-8.0"}))
        dizi.Add(New ArrayList({"SelectCommand", "https://learn.microsoft.com/en-us/dotnet/api/system.data.sqlclient.sqldataadapter.selectcommand?view=dotnet-plat-ext-8.0"}))
        dizi.Add(New ArrayList({"UpdateBatchSize", "https://learn.microsoft.com/en-us/dotnet/api/system.data.sqlclient.sqldataadapter.updatebatchsize?view=dotnet-plat-ext-8.0"}))
        dizi.Add(New ArrayList({"UpdateCommand", "https://learn.microsoft.com/en-us/dotnet/api/system.data.sqlclient.sqldataadapter.updatecommand?view=dotnet-plat-ext-8.0"}))

        ListView1.Items.Clear()
        Dim newitem As New ListViewItem

        For i As Integer = 0 To dizi.Count - 1 Step 1
            dizi2 = dizi(i)
            If dizi2(1) = "" Then
                newitem = New ListViewItem(dizi2.ToArray(Type.GetType("System.String")))
                newitem.UseItemStyleForSubItems = False
                newitem.ForeColor = Color.Red
                ListView1.Items.Add(newitem)
            Else
                newitem = New ListViewItem(dizi2.ToArray(Type.GetType("System.String")))
                newitem.UseItemStyleForSubItems = False
                newitem.ForeColor = Color.Blue
                ListView1.Items.Add(newitem)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads a flat list of Access SQL statement topics, using the same layout and colouring as the
    ''' other loaders.
    ''' </summary>
    Sub Microsoft_Access_SQL()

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
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0

        Dim dizi As New ArrayList
        Dim dizi2 As New ArrayList

        ' This first entry has an address, so it is shown as a blue link rather than a red
        ' heading, and the export numbers it as item 1.
        dizi.Add(New ArrayList({"Microsoft Access SQL", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/data-manipulation-language"}))
        dizi.Add(New ArrayList({"DELETE statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/delete-statement-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"EXECUTE statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/execute-statement-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"INNER JOIN operation", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/inner-join-operation-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"INSERT INTO statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/insert-into-statement-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"LEFT JOIN, RIGHT JOIN operations", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/left-join-right-join-operations-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"PARAMETERS declaration", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/parameters-declaration-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"PROCEDURE clause", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/procedure-clause-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"SELECT statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/select-statement-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"SELECT.INTO statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/select-into-statement-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"SQL subqueries", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/sql-subqueries-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"TRANSACTION statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/transaction-statement-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"TRANSFORM statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/transform-statement-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"UNION operation", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/union-operation-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"UPDATE statement", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/update-statement-microsoft-access-sql"}))
        dizi.Add(New ArrayList({"WITH OWNERACCESS OPTION declaration", "https://learn.microsoft.com/en-us/office/client-developer/access/desktop-database-reference/with-owneraccess-option-declaration-microsoft-access-sql"}))

        ListView1.Items.Clear()
        Dim newitem As New ListViewItem

        For i As Integer = 0 To dizi.Count - 1 Step 1
            dizi2 = dizi(i)
            If dizi2(1) = "" Then
                newitem = New ListViewItem(dizi2.ToArray(Type.GetType("System.String")))
                newitem.UseItemStyleForSubItems = False
                newitem.ForeColor = Color.Red
                ListView1.Items.Add(newitem)
            Else
                newitem = New ListViewItem(dizi2.ToArray(Type.GetType("System.String")))
                newitem.UseItemStyleForSubItems = False
                newitem.ForeColor = Color.Blue
                ListView1.Items.Add(newitem)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Turns the shown list into a standalone HTML page of numbered links and passes it to
    ''' HTML_KOPYALA. The confirmation box appears only after that call returns, and only if it copied.
    ''' </summary>
    Sub KOPYALA_HTML_TEK()

        ' dizi collects one ArrayList per row, holding the text of each of the row's cells in
        ' column order.
        Dim dizi As New ArrayList
        Dim dizi2 As New ArrayList

        ' Rows are read in display order, which sets the order and numbering of the links in the
        ' page.
        For Each ITEM1 As ListViewItem In ListView1.Items
            dizi2 = New ArrayList
            ' The sub-item collection includes the item's own text as its first entry, so position
            ' 0 is the title and position 1 the hidden address. A row with fewer than two cells
            ' would make the indexing below throw.
            For Each ITEM2 As Object In ITEM1.SubItems
                dizi2.Add(ITEM2.TEXT)
            Next
            dizi.Add(dizi2)
        Next

        ' The page is built line by line. The style block makes every link state blue, and removes
        ' the underline from normal and visited links, so the page matches the list's look.
        Dim sb As New StringBuilder
        sb.AppendLine("<!DOCTYPE html>")
        sb.AppendLine("<html>")
        sb.AppendLine("<meta http-equiv='Content-Language' content='tr'>")
        sb.AppendLine("<meta http-equiv='Content-Type' content='text/html; charset=windows-1254'>")
        sb.AppendLine("<head>")
        sb.AppendLine("<style>")
        sb.AppendLine("a:link {")
        sb.AppendLine("color: blue;")
        sb.AppendLine("background-color: transparent;")
        sb.AppendLine("text-decoration: none;")
        sb.AppendLine("}")
        sb.AppendLine("a:visited {")
        sb.AppendLine("color: blue;")
        sb.AppendLine("background-color: transparent;")
        sb.AppendLine("text-decoration: none;")
        sb.AppendLine("}")
        sb.AppendLine("a:active {")
        sb.AppendLine("color: blue;")
        sb.AppendLine("background-color: transparent;")
        sb.AppendLine("}")
        sb.AppendLine("</style>")
        sb.AppendLine("</head>")
        sb.AppendLine("<body>")
        sb.AppendLine("<h2>")
        sb.AppendLine("<CENTER>")
        sb.AppendLine("<h4><font color=red>")
        ' The page title is whatever ListBox1 currently shows, written in red above the links.
        sb.AppendLine(ListBox1.Text)
        sb.AppendLine("</h4>")
        ' sayac numbers the links within a section and restarts at each heading.
        Dim sayac As Integer = 0
        For Each ITEM1 As ArrayList In dizi
            ' Exactly one of these two conditions holds for each row, so each row opens one
            ' paragraph: headings are indented 50 pixels, links 100 pixels.
            If ITEM1(1) = "" Then sb.AppendLine("<P ALIGN=LEFT  style=""margin-left:  50px""> ")
            If ITEM1(1) <> "" Then sb.AppendLine("<P ALIGN=LEFT  style=""margin-left:  100px""> ")
            ' The anchor tag is split over several lines, which HTML treats as ordinary whitespace
            ' inside a tag. The address is wrapped in single quotes and written as-is, so an
            ' address must not contain a single quote.
            sb.AppendLine("<a href=")
            sb.AppendLine("'" & ITEM1(1) & "'")
            If ITEM1(1) <> "" Then
                sb.AppendLine("target='_blank'>")
                ' For example, in the tutorial list the first heading resets the count, so the
                ' next links read 1.SQL HOME, 2.SQL Intro and 3.SQL Syntax. After the SQL Database
                ' heading, SQL Create DB is numbered 1 again.
                sayac += 1
                sb.Append(sayac & ".")
                sb.AppendLine(ITEM1(0))
            ElseIf ITEM1(1) = "" Then
                ' A heading is written as a red anchor with an empty href and no number.
                sayac = 0
                sb.AppendLine("target='_blank' style=""color: red"">")
                sb.AppendLine(ITEM1(0))
            End If
            sb.AppendLine("</a></P>")
        Next
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")

        ' HTML_KOPYALA receives the finished page as one string. The outcome is read from
        ' KOPYALAMA_BASARILI afterwards, so the message reflects that flag as it stands when the
        ' call returns.
        HTML_KOPYALA(sb.ToString)

        ' A message box appears in both cases, with one text for success and another for failure.
        If KOPYALAMA_BASARILI Then MsgBox("HTML BİÇİMLİ METİN HAFIZAYA ALINDI...") Else MsgBox("HTML HAFIZAYA ALINAMADI...")

    End Sub

End Class
