' Fills the form's ListView with a fixed catalogue of SQL tutorial topics, each row pairing a
' display title with a web address kept in a hidden second column. The single method first sizes
' the list against the form's current size and rebuilds its two columns. It then builds an
' in-memory list of title/address pairs and turns each pair into a ListViewItem in the order the
' pairs were added. A pair with an empty address serves as a section heading and is drawn red,
' while every other pair is drawn blue. Columns and items are both cleared first, so calling the
' method again rebuilds the list instead of appending to it.
Partial Public Class İNTERNETTE_SQL_DERSLERİ
    Inherits System.Windows.Forms.Form

    Public Sub wwww3schoolscom_sql()

        ' The size is taken from the form's size at the moment of the call, with a 50-pixel margin
        ' past the list's own offset; for a form 800 wide and a list at Left 12, the width becomes
        ' 800 - 50 - 12 = 738.
        ListView1.Width = Me.Width - 50 - ListView1.Left
        ListView1.Height = Me.Height - 50 - ListView1.Top

        ' The trailing ! makes 14.0 a Single literal, which is the type the Font constructor
        ' expects for the size in points.
        ListView1.Font = New System.Drawing.Font("ARIAL", 14.0!)
        ' This colour only serves as the control default, because the loop below sets an explicit
        ' ForeColor on every item it adds.
        ListView1.ForeColor = Color.Blue

        ' Without this clear, each repeated call would add another pair of columns beside the old
        ' ones.
        ListView1.Columns.Clear()

        With ListView1
            ' Details view is required for the column headers and the second column to exist
            ' visually at all; FullRowSelect highlights the whole row on selection.
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("KONU ADI", 200)
            .Columns.Add("ADRES", 200)
        End With
        ' The title column takes the list width minus 100 pixels, so the 738-wide example gives a
        ' 638-wide title column.
        ListView1.Columns(0).Width = ListView1.Width - 100
        ' A zero width hides the address column, but each row still carries its address in
        ' SubItems(1).
        ListView1.Columns(1).Width = 0
        ' Each entry is itself an ArrayList of exactly two strings: the title at index 0 and the
        ' address at index 1. An empty address marks the entry as a heading, and the order of the
        ' Add calls is the display order.
        Dim alTumADRESLER As New ArrayList
        ' This instance is only a reusable cursor; the loop replaces it with a reference to each
        ' stored pair.
        Dim sub_al_AlroTeccom As New ArrayList
        ' First heading row, whose empty address makes the loop colour it red; topic numbering
        ' restarts after each heading.
        alTumADRESLER.Add(New ArrayList(New String() {"SQL Tutorial", ""}))
        alTumADRESLER.Add(New ArrayList(New String() {"01-SQL HOME", "https://www.w3schools.com/sql/default.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"02-SQL Intro", "https://www.w3schools.com/sql/sql_intro.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"03-SQL Syntax", "https://www.w3schools.com/sql/sql_syntax.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"04-SQL Select", "https://www.w3schools.com/sql/sql_select.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"05-SQL Select Distinct", "https://www.w3schools.com/sql/sql_distinct.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"06-SQL Where", "https://www.w3schools.com/sql/sql_where.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"07-SQL Order By", "https://www.w3schools.com/sql/sql_orderby.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"08-SQL And", "https://www.w3schools.com/sql/sql_and.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"09-SQL Or", "https://www.w3schools.com/sql/sql_or.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"10-SQL Not", "https://www.w3schools.com/sql/sql_not.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"11-SQL Insert Into", "https://www.w3schools.com/sql/sql_insert.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"12-SQL Null Values", "https://www.w3schools.com/sql/sql_null_values.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"13-SQL Update", "https://www.w3schools.com/sql/sql_update.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"14-SQL Delete", "https://www.w3schools.com/sql/sql_delete.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"15-SQL Select Top", "https://www.w3schools.com/sql/sql_top.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"16-SQL Aggregate Functions", "https://www.w3schools.com/sql/sql_aggregate_functions.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"17-SQL Min and Max", "https://www.w3schools.com/sql/sql_min_max.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"18-SQL Count", "https://www.w3schools.com/sql/sql_count.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"19-SQL Sum", "https://www.w3schools.com/sql/sql_sum.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"20-SQL Avg", "https://www.w3schools.com/sql/sql_avg.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"21-SQL Like", "https://www.w3schools.com/sql/sql_like.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"22-SQL Wildcards", "https://www.w3schools.com/sql/sql_wildcards.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"23-SQL In", "https://www.w3schools.com/sql/sql_in.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"24-SQL Between", "https://www.w3schools.com/sql/sql_between.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"25-SQL Aliases", "https://www.w3schools.com/sql/sql_alias.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"26-SQL Joins", "https://www.w3schools.com/sql/sql_join.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"27-SQL Inner Join", "https://www.w3schools.com/sql/sql_join_inner.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"28-SQL Left Join", "https://www.w3schools.com/sql/sql_join_left.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"29-SQL Right Join", "https://www.w3schools.com/sql/sql_join_right.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"30-SQL Full Join", "https://www.w3schools.com/sql/sql_join_full.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"31-SQL Self Join", "https://www.w3schools.com/sql/sql_join_self.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"32-SQL Union", "https://www.w3schools.com/sql/sql_union.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"33-SQL Group By", "https://www.w3schools.com/sql/sql_groupby.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"34-SQL Having", "https://www.w3schools.com/sql/sql_having.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"35-SQL Exists", "https://www.w3schools.com/sql/sql_exists.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"36-SQL Any, All", "https://www.w3schools.com/sql/sql_any_all.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"37-SQL Select Into", "https://www.w3schools.com/sql/sql_select_into.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"38-SQL Insert Into Select", "https://www.w3schools.com/sql/sql_insert_into_select.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"39-SQL Case", "https://www.w3schools.com/sql/sql_case.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"40-SQL Null Functions", "https://www.w3schools.com/sql/sql_isnull.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"41-SQL Stored Procedures", "https://www.w3schools.com/sql/sql_stored_procedures.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"42-SQL Comments", "https://www.w3schools.com/sql/sql_comments.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"43-SQL Operators", "https://www.w3schools.com/sql/sql_operators.asp"}))
        ' Second section heading, again recognised only by its empty address.
        alTumADRESLER.Add(New ArrayList(New String() {"SQL Database", ""}))
        alTumADRESLER.Add(New ArrayList(New String() {"01-SQL Create DB", "https://www.w3schools.com/sql/sql_create_db.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"02-SQL Drop DB", "https://www.w3schools.com/sql/sql_drop_db.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"03-SQL Backup DB", "https://www.w3schools.com/sql/sql_backup_db.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"04-SQL Create Table", "https://www.w3schools.com/sql/sql_create_table.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"05-SQL Drop Table", "https://www.w3schools.com/sql/sql_drop_table.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"06-SQL Alter Table", "https://www.w3schools.com/sql/sql_alter.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"07-SQL Constraints", "https://www.w3schools.com/sql/sql_constraints.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"08-SQL Not Null", "https://www.w3schools.com/sql/sql_notnull.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"09-SQL Unique", "https://www.w3schools.com/sql/sql_unique.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"10-SQL Primary Key", "https://www.w3schools.com/sql/sql_primarykey.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"11-SQL Foreign Key", "https://www.w3schools.com/sql/sql_foreignkey.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"12-SQL Check", "https://www.w3schools.com/sql/sql_check.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"13-SQL Default", "https://www.w3schools.com/sql/sql_default.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"14-SQL Index", "https://www.w3schools.com/sql/sql_create_index.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"15-SQL Auto Increment", "https://www.w3schools.com/sql/sql_autoincrement.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"16-SQL Dates", "https://www.w3schools.com/sql/sql_dates.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"17-SQL Views", "https://www.w3schools.com/sql/sql_view.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"18-SQL Injection", "https://www.w3schools.com/sql/sql_injection.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"19-SQL Hosting", "https://www.w3schools.com/sql/sql_hosting.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"20-SQL Data Types", "https://www.w3schools.com/sql/sql_datatypes.asp"}))
        ' Third section heading.
        alTumADRESLER.Add(New ArrayList(New String() {"SQL References", ""}))
        alTumADRESLER.Add(New ArrayList(New String() {"01-SQL Keywords", "https://www.w3schools.com/sql/sql_ref_keywords.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"02-MySQL Functions", "https://www.w3schools.com/sql/sql_ref_mysql.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"03-SQL Server Functions", "https://www.w3schools.com/sql/sql_ref_sqlserver.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"04-MS Access Functions", "https://www.w3schools.com/sql/sql_ref_msaccess.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"05-SQL Quick Ref", "https://www.w3schools.com/sql/sql_quickref.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"06-SQL Examples", "https://www.w3schools.com/sql/sql_examples.asp"}))
        ' Fourth and last section heading; the entries after it close the list.
        alTumADRESLER.Add(New ArrayList(New String() {"SQL Examples", ""}))
        alTumADRESLER.Add(New ArrayList(New String() {"01-SQL Editor", "https://www.w3schools.com/sql/sql_editor.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"02-SQL Quiz", "https://www.w3schools.com/sql/sql_quiz.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"03-SQL Exercises", "https://www.w3schools.com/sql/sql_exercises.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"04-SQL Server", "https://www.w3schools.com/sql/sql_server.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"05-SQL Bootcamp", "https://www.w3schools.com/sql/sql_bootcamp.asp"}))
        alTumADRESLER.Add(New ArrayList(New String() {"06-SQL Certificate", "https://www.w3schools.com/sql/sql_exam.asp"}))
        ' Clearing before the loop keeps rows from being duplicated when the method runs more than
        ' once.
        ListView1.Items.Clear()
        ' The initial empty item is discarded on the first iteration, when ssList is reassigned.
        Dim ssList As New ListViewItem

        ' Walks every stored pair by index, from 0 to Count - 1; an empty list would simply add
        ' nothing.
        For I As Integer = 0 To alTumADRESLER.Count - 1
            ' Assigning the Object returned by the indexer straight to an ArrayList variable is an
            ' implicit narrowing conversion, which compiles only with Option Strict Off.
            sub_al_AlroTeccom = alTumADRESLER(I)

            ' This compares an Object element with a String, which is resolved late-bound at run
            ' time; an element that is Nothing would also compare equal to "".
            If sub_al_AlroTeccom(1) = "" Then
                ' ToArray with the String type yields a String array, matching the ListViewItem
                ' constructor that takes one; element 0 becomes the row text and element 1 becomes
                ' the first sub-item.
                ssList = New ListViewItem(sub_al_AlroTeccom.ToArray(Type.GetType("System.String")))
                ' With this False, the item's ForeColor colours only the title cell, and each
                ' sub-item keeps its own style.
                ssList.UseItemStyleForSubItems = False

                ' Red marks a section heading.
                ssList.ForeColor = Color.Red
                ListView1.Items.Add(ssList)

            Else

                ' This is built the same way as the heading branch; the two branches differ only
                ' in colour.
                ssList = New ListViewItem(sub_al_AlroTeccom.ToArray(Type.GetType("System.String")))
                ssList.UseItemStyleForSubItems = False

                ' Blue matches the control default set above, so the topic rows look the same as
                ' plain text in the list.
                ssList.ForeColor = Color.Blue
                ListView1.Items.Add(ssList)
            End If

        Next

    End Sub

End Class
