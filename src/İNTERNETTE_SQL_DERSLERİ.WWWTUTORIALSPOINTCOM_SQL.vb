' Fills ListView1 with a clickable-looking table of contents for an SQL tutorial site: section
' headings in red, each followed by its numbered topic pages in blue. The one method sizes and
' formats the list, builds an in-memory list of title/address pairs, and then turns each pair into
' a two-column row. A pair whose address is empty is treated as a section heading, which is the
' only thing that sets headings apart from topics. The address column is given zero width, so each
' page address rides along in its row without being seen. Both the columns and the rows are
' cleared before being rebuilt, so calling the method again replaces the list rather than adding
' to it.
Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole list from the hard-coded entries below each time it is called; nothing is
    ''' read from outside the form except the form's and control's current size and position.
    ''' </summary>
    Sub wwwtutorialspointcom_sql()

        ' Stretches the list to the form's right edge less a 50-pixel margin; for example a form
        ' 1000 wide with the list at Left 20 gives a list 1000 - 20 - 50 = 930 wide. This uses the
        ' form's outer Width, so the result follows the form's size at the moment of the call, not
        ' later resizes.
        ListView1.Width = Me.Width - ListView1.Left - 50
        ' Same rule vertically: a form 700 high with the list at Top 60 gives a list 700 - 60 - 50
        ' = 590 high.
        ListView1.Height = Me.Height - ListView1.Top - 50

        ' Sets the default font for every row, headings and topics alike; only the colour differs
        ' between the two kinds of row.
        ListView1.Font = New Font("ARIAL", 14)
        ' Blue is the control's default text colour, which the loop below also sets on topic rows
        ' and overrides with red on headings.
        ListView1.ForeColor = Color.Blue

        ' Removing old columns first keeps repeated calls from stacking extra KONU ADI and ADRES
        ' columns next to the existing ones.
        ListView1.Columns.Clear()

        ' Details view is what makes the columns and per-row text visible, and FullRowSelect lets
        ' a click anywhere on the row select the whole entry.
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            ' The 200 widths here are only starting values; both are overwritten right after the
            ' columns exist.
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With

        ' The title column takes the list's width less 100 pixels, e.g. 930 - 100 = 830, leaving
        ' room for the vertical scroll bar that the long list will need.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A zero-width second column keeps each topic's address in the row's second subitem while
        ' hiding it from the user.
        ListView1.Columns(1).Width = 0

        ' Each element of this list is itself a two-element ArrayList of strings: index 0 is the
        ' text shown, index 1 is the address or an empty string for a heading.
        Dim Liste As New ArrayList
        ' Holds the pair currently being turned into a row inside the loop.
        Dim alt_liste As New ArrayList
        ' Reused for each new row created in the loop; every row is a fresh object, so the
        ' variable keeps only the last one added.
        Dim LİSTVİEW_EKLEME As ListViewItem


        '----------------------------------------- NOTLAR ------------------------

        Liste.Add(New ArrayList(New String() {"SQL Tutorial", ""}))
        ' Topic entries carry a three-digit prefix that restarts at 001 under every heading; the
        ' prefix is part of the displayed text and is not used for ordering, which comes only from
        ' the order of these Add calls.
        Liste.Add(New ArrayList(New String() {"001-SQL - Home", "https://www.tutorialspoint.com/sql/index.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Overview", "https://www.tutorialspoint.com/sql/sql-overview.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - RDBMS Concepts", "https://www.tutorialspoint.com/sql/sql-rdbms-concepts.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Databases", "https://www.tutorialspoint.com/sql/sql-databases.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Syntax", "https://www.tutorialspoint.com/sql/sql-syntax.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Data Types", "https://www.tutorialspoint.com/sql/sql-data-types.htm"}))
        Liste.Add(New ArrayList(New String() {"007-SQL - Operators", "https://www.tutorialspoint.com/sql/sql-operators.htm"}))
        Liste.Add(New ArrayList(New String() {"008-SQL - Expressions", "https://www.tutorialspoint.com/sql/sql-expressions.htm"}))
        ' Every heading has the same shape as the first one: a title plus an empty address. The
        ' loop recognizes headings by that empty string alone, so a topic accidentally given an
        ' empty address would be shown as a red heading.
        Liste.Add(New ArrayList(New String() {"SQL Database", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Create Database", "https://www.tutorialspoint.com/sql/sql-create-database.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Drop Database", "https://www.tutorialspoint.com/sql/sql-drop-database.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Select Database", "https://www.tutorialspoint.com/sql/sql-select-database.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Rename Database", "https://www.tutorialspoint.com/sql/sql-rename-database.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Show Databases", "https://www.tutorialspoint.com/sql/sql-show-databases.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Backup Database", "https://www.tutorialspoint.com/sql/sql-backup-database.htm"}))
        ' Headings work only by position: the entries listed after a heading are the ones shown
        ' beneath it, so new topics must be inserted after their section's heading and before the
        ' next one.
        Liste.Add(New ArrayList(New String() {"SQL Table", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Create Table", "https://www.tutorialspoint.com/sql/sql-create-table.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Show Tables", "https://www.tutorialspoint.com/sql/sql-show-tables.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Rename Table", "https://www.tutorialspoint.com/sql/sql-rename-table.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Truncate Table", "https://www.tutorialspoint.com/sql/sql-truncate-table.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Clone Tables", "https://www.tutorialspoint.com/sql/sql-clone-tables.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Temporary Tables", "https://www.tutorialspoint.com/sql/sql-temporary-tables.htm"}))
        Liste.Add(New ArrayList(New String() {"007-SQL - Alter Tables", "https://www.tutorialspoint.com/sql/sql-alter-command.htm"}))
        Liste.Add(New ArrayList(New String() {"008-SQL - Drop Table", "https://www.tutorialspoint.com/sql/sql-drop-table.htm"}))
        Liste.Add(New ArrayList(New String() {"009-SQL - Delete Table", "https://www.tutorialspoint.com/sql/sql-delete-table.htm"}))
        Liste.Add(New ArrayList(New String() {"010-SQL - Constraints", "https://www.tutorialspoint.com/sql/sql-constraints.htm"}))
        Liste.Add(New ArrayList(New String() {"SQL Queries", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Insert Query", "https://www.tutorialspoint.com/sql/sql-insert-query.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Select Query", "https://www.tutorialspoint.com/sql/sql-select-query.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Select Into", "https://www.tutorialspoint.com/sql/sql-select-into.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Insert Into Select", "https://www.tutorialspoint.com/sql/sql-insert-into-select.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Update Query", "https://www.tutorialspoint.com/sql/sql-update-query.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Delete Query", "https://www.tutorialspoint.com/sql/sql-delete-query.htm"}))
        Liste.Add(New ArrayList(New String() {"007-SQL - Sorting Results", "https://www.tutorialspoint.com/sql/sql-sorting-results.htm"}))
        Liste.Add(New ArrayList(New String() {"SQL Views", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Create Views", "https://www.tutorialspoint.com/sql/sql-create-view.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Update Views", "https://www.tutorialspoint.com/sql/sql-update-view.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Drop Views", "https://www.tutorialspoint.com/sql/sql-drop-view.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Rename Views", "https://www.tutorialspoint.com/sql/sql-rename-view.htm"}))
        ' This section is the longest block, running from 001 to 024 without a break; adding a
        ' topic in the middle means renumbering the prefixes by hand, because nothing in the code
        ' produces them.
        Liste.Add(New ArrayList(New String() {"SQL Operators and Clauses", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Where Clause", "https://www.tutorialspoint.com/sql/sql-where-clause.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Top Clause", "https://www.tutorialspoint.com/sql/sql-top-clause.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Distinct Clause", "https://www.tutorialspoint.com/sql/sql-distinct-keyword.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Order By Clause", "https://www.tutorialspoint.com/sql/sql-order-by.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Group By Clause", "https://www.tutorialspoint.com/sql/sql-group-by.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Having Clause", "https://www.tutorialspoint.com/sql/sql-having-clause.htm"}))
        Liste.Add(New ArrayList(New String() {"007-SQL - AND & OR", "https://www.tutorialspoint.com/sql/sql-and-or-clauses.htm"}))
        Liste.Add(New ArrayList(New String() {"008-SQL - BOOLEAN (BIT) Operator", "https://www.tutorialspoint.com/sql/sql-boolean-bit-operator.htm"}))
        Liste.Add(New ArrayList(New String() {"009-SQL - LIKE Operator", "https://www.tutorialspoint.com/sql/sql-like-clause.htm"}))
        Liste.Add(New ArrayList(New String() {"010-SQL - IN Operator", "https://www.tutorialspoint.com/sql/sql-in.htm"}))
        Liste.Add(New ArrayList(New String() {"011-SQL - ANY, ALL Operators", "https://www.tutorialspoint.com/sql/sql-any-all-operator.htm"}))
        Liste.Add(New ArrayList(New String() {"012-SQL - EXISTS Operator", "https://www.tutorialspoint.com/sql/sql-exists.htm"}))
        Liste.Add(New ArrayList(New String() {"013-SQL - CASE", "https://www.tutorialspoint.com/sql/sql-case.htm"}))
        Liste.Add(New ArrayList(New String() {"014-SQL - NOT Operator", "https://www.tutorialspoint.com/sql/sql-not.htm"}))
        Liste.Add(New ArrayList(New String() {"015-SQL - NOT EQUAL", "https://www.tutorialspoint.com/sql/sql-not-equal.htm"}))
        Liste.Add(New ArrayList(New String() {"016-SQL - IS NULL", "https://www.tutorialspoint.com/sql/sql-is-null.htm"}))
        Liste.Add(New ArrayList(New String() {"017-SQL - IS NOT NULL", "https://www.tutorialspoint.com/sql/sql-is-not-null.htm"}))
        Liste.Add(New ArrayList(New String() {"018-SQL - NOT NULL", "https://www.tutorialspoint.com/sql/sql-not-null-constraint.htm"}))
        Liste.Add(New ArrayList(New String() {"019-SQL - BETWEEN Operator", "https://www.tutorialspoint.com/sql/sql-between-operator.htm"}))
        Liste.Add(New ArrayList(New String() {"020-SQL - UNION Operator", "https://www.tutorialspoint.com/sql/sql-unions-operator.htm"}))
        Liste.Add(New ArrayList(New String() {"021-SQL - UNION vs UNION ALL", "https://www.tutorialspoint.com/sql/sql-union-vs-union-all.htm"}))
        Liste.Add(New ArrayList(New String() {"022-SQL - INTERSECT Operator", "https://www.tutorialspoint.com/sql/sql-intersect-clause.htm"}))
        Liste.Add(New ArrayList(New String() {"023-SQL - EXCEPT Operator", "https://www.tutorialspoint.com/sql/sql-except-clause.htm"}))
        Liste.Add(New ArrayList(New String() {"024-SQL - Aliases", "https://www.tutorialspoint.com/sql/sql-alias-syntax.htm"}))
        ' Each address is a complete page address stored as plain text; the method itself never
        ' opens or checks it.
        Liste.Add(New ArrayList(New String() {"SQL Joins", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Using Joins", "https://www.tutorialspoint.com/sql/sql-using-joins.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Inner Join", "https://www.tutorialspoint.com/sql/sql-inner-joins.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Left Join", "https://www.tutorialspoint.com/sql/sql-left-joins.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Right Join", "https://www.tutorialspoint.com/sql/sql-right-joins.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Cross Join", "https://www.tutorialspoint.com/sql/sql-cross-join.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Full Join", "https://www.tutorialspoint.com/sql/sql-full-joins.htm"}))
        Liste.Add(New ArrayList(New String() {"007-SQL - Self Join", "https://www.tutorialspoint.com/sql/sql-self-joins.htm"}))
        Liste.Add(New ArrayList(New String() {"008-SQL - Delete Join", "https://www.tutorialspoint.com/sql/sql-delete-joins.htm"}))
        Liste.Add(New ArrayList(New String() {"009-SQL - Update Join", "https://www.tutorialspoint.com/sql/sql-update-joins.htm"}))
        Liste.Add(New ArrayList(New String() {"010-SQL - Left Join vs Right Join", "https://www.tutorialspoint.com/sql/sql-leftjoin-vs-rightjoin.htm"}))
        Liste.Add(New ArrayList(New String() {"011-SQL - Union vs Join", "https://www.tutorialspoint.com/sql/sql-union-vs-join.htm"}))
        Liste.Add(New ArrayList(New String() {"SQL Keys", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Unique Key", "https://www.tutorialspoint.com/sql/sql-unique-key.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Primary Key", "https://www.tutorialspoint.com/sql/sql-primary-key.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Foreign Key", "https://www.tutorialspoint.com/sql/sql-foreign-key.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Composite Key", "https://www.tutorialspoint.com/sql/sql-composite-key.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Alternate Key", "https://www.tutorialspoint.com/sql/sql-alternate-key.htm"}))
        Liste.Add(New ArrayList(New String() {"SQL Indexes", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Indexes", "https://www.tutorialspoint.com/sql/sql-indexes.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Create Index", "https://www.tutorialspoint.com/sql/sql-create-index.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Drop Index", "https://www.tutorialspoint.com/sql/sql-drop-index.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Show Indexes", "https://www.tutorialspoint.com/sql/sql-show-indexes.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Unique Index", "https://www.tutorialspoint.com/sql/sql-unique-index.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Clustered Index", "https://www.tutorialspoint.com/sql/sql-clustered-index.htm"}))
        Liste.Add(New ArrayList(New String() {"007-SQL - Non-Clustered Index", "https://www.tutorialspoint.com/sql/sql-non-clustered-index.htm"}))
        ' Titles may contain characters such as the ampersand; they are shown exactly as written
        ' because the list treats them as plain text.
        Liste.Add(New ArrayList(New String() {"Advanced SQL", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Wildcards", "https://www.tutorialspoint.com/sql/sql-wildcards.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Comments", "https://www.tutorialspoint.com/sql/sql-comments.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Injection", "https://www.tutorialspoint.com/sql/sql-injection.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Hosting", "https://www.tutorialspoint.com/sql/sql-hosting.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Min & Max", "https://www.tutorialspoint.com/sql/sql-min-and-max.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Null Functions", "https://www.tutorialspoint.com/sql/sql-null-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"007-SQL - Check Constraint", "https://www.tutorialspoint.com/sql/sql-check-constraint.htm"}))
        Liste.Add(New ArrayList(New String() {"008-SQL - Default Constraint", "https://www.tutorialspoint.com/sql/sql-default-constraint.htm"}))
        Liste.Add(New ArrayList(New String() {"009-SQL - Stored Procedures", "https://www.tutorialspoint.com/sql/sql-stored-procedures.htm"}))
        Liste.Add(New ArrayList(New String() {"010-SQL - NULL Values", "https://www.tutorialspoint.com/sql/sql-null-values.htm"}))
        Liste.Add(New ArrayList(New String() {"011-SQL - Transactions", "https://www.tutorialspoint.com/sql/sql-transactions.htm"}))
        Liste.Add(New ArrayList(New String() {"012-SQL - Sub Queries", "https://www.tutorialspoint.com/sql/sql-sub-queries.htm"}))
        Liste.Add(New ArrayList(New String() {"013-SQL - Handling Duplicates", "https://www.tutorialspoint.com/sql/sql-handling-duplicates.htm"}))
        Liste.Add(New ArrayList(New String() {"014-SQL - Using Sequences", "https://www.tutorialspoint.com/sql/sql-using-sequences.htm"}))
        Liste.Add(New ArrayList(New String() {"015-SQL - Auto Increment", "https://www.tutorialspoint.com/sql/sql-auto-increment.htm"}))
        Liste.Add(New ArrayList(New String() {"016-SQL - Date & Time", "https://www.tutorialspoint.com/sql/sql-date-and-time.htm"}))
        Liste.Add(New ArrayList(New String() {"017-SQL - Cursors", "https://www.tutorialspoint.com/sql/sql-cursors.htm"}))
        Liste.Add(New ArrayList(New String() {"018-SQL - Common Table Expression", "https://www.tutorialspoint.com/sql/sql-common-table-expression.htm"}))
        Liste.Add(New ArrayList(New String() {"019-SQL - Group By vs Order By", "https://www.tutorialspoint.com/sql/sql-group-by-vs-order-by.htm"}))
        Liste.Add(New ArrayList(New String() {"020-SQL - IN vs EXISTS", "https://www.tutorialspoint.com/sql/sql-in-vs-exists.htm"}))
        Liste.Add(New ArrayList(New String() {"021-SQL - Database Tuning", "https://www.tutorialspoint.com/sql/sql-database-tuning.htm"}))
        ' Headings need not mention SQL; any entry with an empty second element is painted red,
        ' whatever its wording.
        Liste.Add(New ArrayList(New String() {"SQL Function Reference", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Date Functions", "https://www.tutorialspoint.com/sql/sql-date-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - String Functions", "https://www.tutorialspoint.com/sql/sql-string-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Aggregate Functions", "https://www.tutorialspoint.com/sql/sql-aggregate-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Numeric Functions", "https://www.tutorialspoint.com/sql/sql-numeric-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Text & Image Functions", "https://www.tutorialspoint.com/sql/sql-text-image-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"006-SQL - Statistical Functions", "https://www.tutorialspoint.com/sql/sql-statistical-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"007-SQL - Logical Functions", "https://www.tutorialspoint.com/sql/sql-logical-funtions.htm"}))
        Liste.Add(New ArrayList(New String() {"008-SQL - Cursor Functions", "https://www.tutorialspoint.com/sql/sql-cursor-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"009-SQL - JSON Functions", "https://www.tutorialspoint.com/sql/sql-json-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"010-SQL - Conversion Functions", "https://www.tutorialspoint.com/sql/sql-conversion-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"011-SQL - Datatype Functions", "https://www.tutorialspoint.com/sql/sql-datatype-functions.htm"}))
        ' Pages further down in this section use underscores rather than hyphens in their
        ' addresses; the strings are stored exactly as typed.
        Liste.Add(New ArrayList(New String() {"SQL Useful Resources", ""}))
        Liste.Add(New ArrayList(New String() {"001-SQL - Questions and Answers", "https://www.tutorialspoint.com/sql/sql_questions_answers.htm"}))
        Liste.Add(New ArrayList(New String() {"002-SQL - Quick Guide", "https://www.tutorialspoint.com/sql/sql-quick-guide.htm"}))
        Liste.Add(New ArrayList(New String() {"003-SQL - Useful Functions", "https://www.tutorialspoint.com/sql/sql-useful-functions.htm"}))
        Liste.Add(New ArrayList(New String() {"004-SQL - Useful Resources", "https://www.tutorialspoint.com/sql/sql-useful-resources.htm"}))
        Liste.Add(New ArrayList(New String() {"005-SQL - Discussion", "https://www.tutorialspoint.com/sql/sql-discussion.htm"}))
        ' The final section lists pages outside the SQL topic area; it goes through the same
        ' heading and topic handling as the SQL sections above.
        Liste.Add(New ArrayList(New String() {"Selected Reading", ""}))
        Liste.Add(New ArrayList(New String() {"001-UPSC IAS Exams Notes", "https://www.tutorialspoint.com/upsc_ias_exams.htm"}))
        Liste.Add(New ArrayList(New String() {"002-Developer's Best Practices", "https://www.tutorialspoint.com/developers_best_practices/index.htm"}))
        Liste.Add(New ArrayList(New String() {"003-Questions and Answers", "https://www.tutorialspoint.com/questions_and_answers.htm"}))
        Liste.Add(New ArrayList(New String() {"004-Effective Resume Writing", "https://www.tutorialspoint.com/effective_resume_writing.htm"}))
        Liste.Add(New ArrayList(New String() {"005-HR Interview Questions", "https://www.tutorialspoint.com/hr_interview_questions/index.htm"}))
        Liste.Add(New ArrayList(New String() {"006-Computer Glossary", "https://www.tutorialspoint.com/computer_glossary.htm"}))
        ' The list ends here; the loop below relies on Count, so entries can be added or removed
        ' without changing any index.
        Liste.Add(New ArrayList(New String() {"007-Who is Who", "https://www.tutorialspoint.com/computer_whoiswho.htm"}))

        ' Clearing first makes the method safe to call again: without it every call would append
        ' another full copy of the table of contents.
        ListView1.Items.Clear()

        LİSTVİEW_EKLEME = New ListViewItem

        ' Walks the pairs in insertion order, so the screen order matches the order of the Add
        ' calls above, with each heading just before its topics.
        For Ara = 0 To Liste.Count - 1
            ' Each element comes back as Object, and the assignment relies on late binding to
            ' treat it as the inner ArrayList.
            alt_liste = Liste.Item(Ara)

            ' An empty address marks a heading. The comparison is made on the second element, so
            ' every pair must have at least two elements or this index fails.
            If alt_liste(1) = "" Then
                ' ToArray with the String type turns the pair into a String() so the ListViewItem
                ' constructor can use element 0 as the row text and element 1 as its hidden
                ' subitem, here an empty one.
                LİSTVİEW_EKLEME = New ListViewItem(alt_liste.ToArray(Type.GetType("System.String")))

                ' Turning off the shared item style lets the row's own colour and each subitem's
                ' colour be set separately; since the second column has no width, only the title's
                ' colour is ever seen.
                LİSTVİEW_EKLEME.UseItemStyleForSubItems = False
                ' Red is what sets a heading apart on screen; there is no other flag, and the row
                ' stays selectable like any topic.
                LİSTVİEW_EKLEME.ForeColor = Color.Red


                ' Headings are added as ordinary rows, so anything that reacts to a selected row
                ' will also see them, with an empty string as their second subitem.
                ListView1.Items.Add(LİSTVİEW_EKLEME)
            Else
                ' Same conversion as for headings, but here the second subitem holds the page
                ' address, which stays in the zero-width column.
                LİSTVİEW_EKLEME = New ListViewItem(alt_liste.ToArray(Type.GetType("System.String")))
                ' Set for the same reason as on headings, so the two kinds of rows are styled the
                ' same way apart from colour.
                LİSTVİEW_EKLEME.UseItemStyleForSubItems = False
                ' Blue matches the control's default colour set at the start, so topic rows look
                ' the same whether or not the control's own colour is kept.
                LİSTVİEW_EKLEME.ForeColor = Color.Blue

                ' Rows are added one at a time in loop order with no sort applied here, so the
                ' list keeps the section order of the entries above.
                ListView1.Items.Add(LİSTVİEW_EKLEME)
            End If
        Next

    End Sub

End Class
