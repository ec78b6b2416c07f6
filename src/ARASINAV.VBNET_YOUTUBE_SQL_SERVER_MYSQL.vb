' Fills the form's ListView1 with one of three fixed link menus, one per public method, and each
' call replaces whatever the control showed before. Every method runs the same three steps: it
' sizes and styles ListView1 from the form's current size, builds a list of title/address pairs in
' code, then turns each pair into a row whose hidden second column carries the address. A pair
' with an empty address is drawn red and acts as a section heading, and every other pair is drawn
' blue. The methods share no state except ListView1 itself, so they can be called in any order and
' as often as needed.
Imports System.Data.OleDb
Partial Public Class ARASINAV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the video lesson menu, one heading row followed by fifteen link rows. Me.Width and
    ''' Me.Height are read at call time, so calling it again after the form is resized refits the
    ''' list.
    ''' </summary>
    Public Sub VBNET_YOUTUBE_TT()

        ' Keeps a 50-pixel margin to the right and below. For a form 1000 wide with ListView1.Left
        ' at 20, the width becomes 1000 - 20 - 50 = 930. Height is worked out the same way from
        ' Top.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ' A new Font object is built on every call, and 14-point text sets the row height for the
        ' whole list.
        ListView1.Font = New Font("ARIAL", 14)
        ' This is only the control-wide default, because each row sets its own color in the loop
        ' below.
        ListView1.ForeColor = Color.Blue
        ' Clearing first matters because without it each call would append two more columns, and
        ' Columns(0) and Columns(1) below would still point at the old ones.
        ListView1.Columns.Clear()
        ' ------------------ Some properties 
        With ListView1
            ' Details view is needed for columns and subitems to show at all, and FullRowSelect
            ' lets a click anywhere on a row select it.
            .View = View.Details
            .FullRowSelect = True
            ' The 200-pixel widths are temporary, because both are overwritten right after the
            ' With block.
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With

        ' The title column takes all but 100 pixels of the list width (930 gives 830). The address
        ' column is then set to zero width, so each row keeps its address without showing it. Both
        ' indexes exist only because the two Add calls ran first.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0
        ' ALIST holds one two-string ArrayList per row. Index 0 is the title that is shown and
        ' index 1 is the address, where "" marks a heading. The loop points VALUES at each inner
        ' list in turn, so the instance created for VALUES here is replaced on the first pass.
        Dim ALIST As New ArrayList
        Dim VALUES As New ArrayList

        ' This pair has an empty address, so it becomes the red heading at the top of the menu.
        ALIST.Add(New ArrayList(New String() {"VBNET(YOUTUBE-TT)", ""}))
        ' VB string literals do not decode entities, so these addresses are written with a plain
        ' "&" separator.
        ALIST.Add(New ArrayList(New String() {"PISTON PROGRAMI", "https://videos.example/watch?v=lesson01&list=playlist01&index=1"}))
        ALIST.Add(New ArrayList(New String() {"VBNET GRAFIK CIZIMI", "https://videos.example/watch?v=lesson02&list=playlist01&index=2"}))
        ALIST.Add(New ArrayList(New String() {"SQL ACCESS01", "https://videos.example/watch?v=lesson03&list=playlist01&index=3"}))
        ALIST.Add(New ArrayList(New String() {"SELECT CASE IF THEN-1", "https://videos.example/watch?v=lesson04&list=playlist01&index=4"}))
        ALIST.Add(New ArrayList(New String() {"SELECT CASE IF THEN-2", "https://videos.example/watch?v=lesson05&list=playlist01&index=5"}))
        ALIST.Add(New ArrayList(New String() {"ÇİZİM VE YAZDIRMA1", "https://videos.example/watch?v=lesson06&list=playlist01&index=6"}))
        ALIST.Add(New ArrayList(New String() {"ÇİZİM VE YAZDIRMA2", "https://videos.example/watch?v=lesson07&list=playlist01&index=7"}))
        ALIST.Add(New ArrayList(New String() {"SQL FROM TAB FILE-1", "https://videos.example/watch?v=lesson08&list=playlist01&index=8"}))
        ALIST.Add(New ArrayList(New String() {"SQL FROM TAB FILE-2", "https://videos.example/watch?v=lesson09&list=playlist01&index=9"}))
        ALIST.Add(New ArrayList(New String() {"SQL SERVER 1", "https://videos.example/watch?v=lesson10&list=playlist01&index=10"}))
        ALIST.Add(New ArrayList(New String() {"SQL SERVER 2", "https://videos.example/watch?v=lesson11&list=playlist01&index=11"}))
        ALIST.Add(New ArrayList(New String() {"SQL SERVER 3", "https://videos.example/watch?v=lesson12&list=playlist01&index=12"}))
        ALIST.Add(New ArrayList(New String() {"SQL SERVER PROGRAM HAZIRLAMA 1", "https://videos.example/watch?v=lesson13&list=playlist01&index=13"}))
        ALIST.Add(New ArrayList(New String() {"SQL SERVER PROGRAM HAZIRLAMA 2", "https://videos.example/watch?v=lesson14&list=playlist01&index=14"}))
        ALIST.Add(New ArrayList(New String() {"SQL SERVER KULLANICI VE ŞİFRE İLE ERİŞİM", "https://videos.example/watch?v=lesson15&list=playlist01&index=15"}))

        ' Removing the old items means only one menu shows at a time when the code switches
        ' between methods.
        ListView1.Items.Clear()
        ' ITEM is replaced by a fresh ListViewItem on each pass, so every row is a separate object
        ' in the control.
        Dim ITEM As New ListViewItem
        ' ------------------ itemadd
        For I = 0 To ALIST.Count - 1
            ' This takes a reference to the inner list, not a copy.
            VALUES = ALIST.Item(I)
            ' This is the heading test: only an address equal to the empty string takes the red
            ' branch. Every inner list here has two elements, so Item(1) always exists, but a pair
            ' with a single element would throw at this line.
            If VALUES.Item(1) = "" Then
                ' ToArray with the String type gives a String() array. The ListViewItem
                ' constructor turns its first entry into Text (the title) and the second into one
                ' subitem (the address).
                ITEM = New ListViewItem(VALUES.ToArray(Type.GetType("System.String")))
                ' With this set to False, the address subitem keeps its own style instead of
                ' following the row's color.
                ITEM.UseItemStyleForSubItems = False
                ITEM.ForeColor = Color.Red
                ListView1.Items.Add(ITEM)
            Else
                ' This is built the same way as in the heading branch, and only the color differs.
                ITEM = New ListViewItem(VALUES.ToArray(Type.GetType("System.String")))
                ITEM.UseItemStyleForSubItems = False
                ITEM.ForeColor = Color.Blue
                ListView1.Items.Add(ITEM)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Shows the second menu, one heading row and sixteen tutorial page links. It uses the same
    ''' layout and row rules as VBNET_YOUTUBE_TT, and its size follows the form at call time.
    ''' </summary>
    Public Sub SQL_Server_2014()

        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ' Clearing before adding, as in VBNET_YOUTUBE_TT, stops repeated calls from stacking
        ' columns.
        ListView1.Columns.Clear()
        ' ------------------ Some properties 
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With

        ' The title column fills the list minus 100 pixels, and the address column is hidden at
        ' zero width. Both lines depend on the two columns added just above.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0
        Dim ALIST As New ArrayList
        Dim VALUES As New ArrayList
        ' This heading row has an empty address, which sends it down the red branch.
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014", ""}))
        ALIST.Add(New ArrayList(New String() {"About SQL Server 2014", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/about_sql_server.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Editions", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_editions.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Installation", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_installation.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Management Studio", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_management_studio.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Create a Database", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/create_a_database.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Create a Table", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/create_a_table.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Adding Data", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/adding_data.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - SQL Scripts", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_scripts.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Query Designer", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/query_designer.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Views", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_views.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Stored Procedures", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_stored_procedures.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - User Logins", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_user_logins.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Server Roles", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/server_roles.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Database Schemas", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/sql_server_database_schemas.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Linked Servers", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/linked_servers.cfm"}))
        ALIST.Add(New ArrayList(New String() {"SQL Server 2014 - Summary", "https://www.quackit.com/sql_server/sql_server_2014/tutorial/summary.cfm"}))

        ' Clearing here replaces whatever menu was shown before.
        ListView1.Items.Clear()
        Dim ITEM As New ListViewItem
        ' ------------------ itemadd
        For I = 0 To ALIST.Count - 1
            VALUES = ALIST.Item(I)
            ' Only an empty address counts as a heading, so every other row of this list is drawn
            ' blue.
            If VALUES.Item(1) = "" Then
                ' ToArray returns a String() array whose first entry becomes the visible text and
                ' whose second becomes the hidden subitem.
                ITEM = New ListViewItem(VALUES.ToArray(Type.GetType("System.String")))
                ITEM.UseItemStyleForSubItems = False
                ITEM.ForeColor = Color.Red
                ListView1.Items.Add(ITEM)
            Else
                ITEM = New ListViewItem(VALUES.ToArray(Type.GetType("System.String")))
                ITEM.UseItemStyleForSubItems = False
                ITEM.ForeColor = Color.Blue
                ListView1.Items.Add(ITEM)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Shows the largest menu, 64 rows divided into sections by five heading rows that have empty
    ''' addresses. Layout and coloring come from the same code as the other two methods, so a change
    ''' to one copy has to be repeated in all three to keep the menus alike.
    ''' </summary>
    Public Sub MySQL_Tutorial()

        ListView1.Width = Me.Width - ListView1.Left - 50
        ListView1.Height = Me.Height - ListView1.Top - 50
        ListView1.Font = New Font("ARIAL", 14)
        ListView1.ForeColor = Color.Blue
        ListView1.Columns.Clear()
        ' ------------------ Some properties 
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With

        ' The width rule is the same as in the other methods: 100 pixels short of the list width
        ' for titles, and zero for the hidden addresses.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ListView1.Columns(1).Width = 0
        Dim ALIST As New ArrayList
        Dim VALUES As New ArrayList
        ' This is the first of five heading rows. Rows keep the order in which they are added, so
        ' each section's links must follow its heading in this list.
        ALIST.Add(New ArrayList(New String() {"MySQL Tutorial(www.w3schools.com)", ""}))
        ALIST.Add(New ArrayList(New String() {"MySQL HOME", "https://www.w3schools.com/MySQL/default.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Intro", "https://www.w3schools.com/MySQL/mysql_intro.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL RDBMS", "https://www.w3schools.com/MySQL/mysql_rdbms.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL SQL", "https://www.w3schools.com/MySQL/mysql_sql.asp"}))
        ' The title can repeat, because this heading has the same text as the link row above it.
        ' No check removes duplicates, so both rows appear, one blue and one red.
        ALIST.Add(New ArrayList(New String() {"MySQL SQL", ""}))
        ALIST.Add(New ArrayList(New String() {"MySQL SELECT", "https://www.w3schools.com/MySQL/mysql_select.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL WHERE", "https://www.w3schools.com/MySQL/mysql_where.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL AND, OR, NOT", "https://www.w3schools.com/MySQL/mysql_and_or.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL ORDER BY", "https://www.w3schools.com/MySQL/mysql_orderby.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL INSERT INTO", "https://www.w3schools.com/MySQL/mysql_insert.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL NULL Values", "https://www.w3schools.com/MySQL/mysql_null_values.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL UPDATE", "https://www.w3schools.com/MySQL/mysql_update.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL DELETE", "https://www.w3schools.com/MySQL/mysql_delete.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL LIMIT", "https://www.w3schools.com/MySQL/mysql_limit.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL MIN and MAX", "https://www.w3schools.com/MySQL/mysql_min_max.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL COUNT, AVG, SUM", "https://www.w3schools.com/MySQL/mysql_count_avg_sum.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL LIKE", "https://www.w3schools.com/MySQL/mysql_like.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Wildcards", "https://www.w3schools.com/MySQL/mysql_wildcards.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL IN", "https://www.w3schools.com/MySQL/mysql_in.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL BETWEEN", "https://www.w3schools.com/MySQL/mysql_between.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Aliases", "https://www.w3schools.com/MySQL/mysql_alias.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Joins", "https://www.w3schools.com/MySQL/mysql_join.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL INNER JOIN", "https://www.w3schools.com/MySQL/mysql_join_inner.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL LEFT JOIN", "https://www.w3schools.com/MySQL/mysql_join_left.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL RIGHT JOIN", "https://www.w3schools.com/MySQL/mysql_join_right.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL CROSS JOIN", "https://www.w3schools.com/MySQL/mysql_join_cross.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Self Join", "https://www.w3schools.com/MySQL/mysql_join_self.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL UNION", "https://www.w3schools.com/MySQL/mysql_union.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL GROUP BY", "https://www.w3schools.com/MySQL/mysql_groupby.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL HAVING", "https://www.w3schools.com/MySQL/mysql_having.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL EXISTS", "https://www.w3schools.com/MySQL/mysql_exists.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL ANY, ALL", "https://www.w3schools.com/MySQL/mysql_any_all.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL INSERT SELECT", "https://www.w3schools.com/MySQL/mysql_insert_into_select.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL CASE", "https://www.w3schools.com/MySQL/mysql_case.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Null Functions", "https://www.w3schools.com/MySQL/mysql_ifnull.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Comments", "https://www.w3schools.com/MySQL/mysql_comments.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Operators", "https://www.w3schools.com/MySQL/mysql_operators.asp"}))
        ' This heading opens a new section. Moving a pair within ALIST moves its row in the menu
        ' in the same way.
        ALIST.Add(New ArrayList(New String() {"MySQL Database", ""}))
        ALIST.Add(New ArrayList(New String() {"MySQL Create DB", "https://www.w3schools.com/MySQL/mysql_create_db.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Drop DB", "https://www.w3schools.com/MySQL/mysql_drop_db.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Create Table", "https://www.w3schools.com/MySQL/mysql_create_table.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Drop Table", "https://www.w3schools.com/MySQL/mysql_drop_table.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Alter Table", "https://www.w3schools.com/MySQL/mysql_alter.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Constraints", "https://www.w3schools.com/MySQL/mysql_constraints.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Not Null", "https://www.w3schools.com/MySQL/mysql_notnull.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Unique", "https://www.w3schools.com/MySQL/mysql_unique.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Primary Key", "https://www.w3schools.com/MySQL/mysql_primarykey.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Foreign Key", "https://www.w3schools.com/MySQL/mysql_foreignkey.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Check", "https://www.w3schools.com/MySQL/mysql_check.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Default", "https://www.w3schools.com/MySQL/mysql_default.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Create Index", "https://www.w3schools.com/MySQL/mysql_create_index.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Auto Increment", "https://www.w3schools.com/MySQL/mysql_autoincrement.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Dates", "https://www.w3schools.com/MySQL/mysql_dates.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Views", "https://www.w3schools.com/MySQL/mysql_view.asp"}))
        ' This is another heading row, kept red by its empty address.
        ALIST.Add(New ArrayList(New String() {"MySQL References", ""}))
        ALIST.Add(New ArrayList(New String() {"MySQL Data Types", "https://www.w3schools.com/MySQL/mysql_datatypes.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Functions", "https://www.w3schools.com/MySQL/mysql_ref_functions.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Examples", "https://www.w3schools.com/MySQL/mysql_examples.asp"}))
        ' The title is the same as the link row just above. The empty address makes this copy a
        ' red heading rather than a second link.
        ALIST.Add(New ArrayList(New String() {"MySQL Examples", ""}))
        ALIST.Add(New ArrayList(New String() {"MySQL Editor", "https://www.w3schools.com/MySQL/mysql_editor.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Quiz", "https://www.w3schools.com/MySQL/mysql_quiz.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Exercises", "https://www.w3schools.com/MySQL/mysql_exercises.asp"}))
        ALIST.Add(New ArrayList(New String() {"MySQL Certificate", "https://www.w3schools.com/MySQL/mysql_exam.asp"}))

        ' Clearing here makes this long list replace the current menu rather than extend it.
        ListView1.Items.Clear()
        Dim ITEM As New ListViewItem
        ' ------------------ itemadd
        For I = 0 To ALIST.Count - 1
            VALUES = ALIST.Item(I)
            ' All five heading rows of this list take this red branch.
            If VALUES.Item(1) = "" Then
                ITEM = New ListViewItem(VALUES.ToArray(Type.GetType("System.String")))
                ITEM.UseItemStyleForSubItems = False
                ITEM.ForeColor = Color.Red
                ListView1.Items.Add(ITEM)
            Else
                ' This is a blue link row, with the title in the visible column and the address in
                ' the zero-width one.
                ITEM = New ListViewItem(VALUES.ToArray(Type.GetType("System.String")))
                ITEM.UseItemStyleForSubItems = False
                ITEM.ForeColor = Color.Blue
                ListView1.Items.Add(ITEM)
            End If
        Next


    End Sub
End Class
