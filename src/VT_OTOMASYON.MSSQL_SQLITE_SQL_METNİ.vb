' Builds SQL statement text for SQL Server, SQLite and MySQL from the form's controls and shows it
' in RT1_DB; nothing is executed here. The table name comes from TB3_TABLOADI and the key column
' from TB4_PRIMARY_KEY. Column names come either from the first cell of every DG1_ALANLAR row or
' from its selected cells. Each method fills its own new StringBuilder and overwrites RT1_DB.Text,
' so the methods share no state and can be called in any order. Value literals are the column name
' followed by "1", so column Ad gives 'Ad1'.
Imports MySql.Data.MySqlClient
Imports System.Text

Partial Public Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

#Region "tsm_MSSQL"

    ''' <summary>
    ''' Uses the selected cells' values as column names, in the order of the SelectedCells
    ''' collection. With cells Ad and Soyad selected it produces WHERE [Ad]='Ad1' AND
    ''' [Soyad]='Soyad1'. With no selection only the SELECT line is written.
    ''' </summary>
    Sub MSSQL_SELECT_WHERE_AND()
        Dim DG_LIST As New ArrayList
        For Each _CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells()
            DG_LIST.Add(_CELL.Value)
        Next
        Dim sql_text As New StringBuilder
        sql_text.AppendLine("SELECT * FROM [" & TB3_TABLOADI.Text & "] ")
        For i = 0 To DG_LIST.Count - 1
            ' Only index 0 opens with WHERE, so the statement gets exactly one WHERE and every
            ' later condition is chained with AND.
            If i = 0 Then
                sql_text.AppendLine(" WHERE [" & DG_LIST(i) & "]=" & "'" & DG_LIST(i) & "1" & "'")
            Else
                sql_text.AppendLine(" AND [" & DG_LIST(i) & "]=" & "'" & DG_LIST(i) & "1" & "'")
            End If
        Next
        RT1_DB.Text = sql_text.ToString
    End Sub

    ''' <summary>
    ''' Only the table name is needed here; the grid and the key box are not read.
    ''' </summary>
    Sub MSSQL_TABLO_SİL()
        Dim SQL_TEXT2 As New StringBuilder
        SQL_TEXT2.AppendLine("DROP TABLE [" & TB3_TABLOADI.Text & "]")

        RT1_DB.Text = SQL_TEXT2.ToString
    End Sub

    Sub MSSQL_KAYIT_SİL()
        Dim SQL_TEXT2 As New StringBuilder
        SQL_TEXT2.AppendLine("DELETE FROM [" & TB3_TABLOADI.Text & "] ")
        ' Compares the key column with its own name plus "1". TB4 text Id gives WHERE [Id]='Id1'.
        SQL_TEXT2.AppendLine("WHERE [" & TB4_PRIMARY_KEY.Text & "]=" & "'" & TB4_PRIMARY_KEY.Text & "1" & "'")
        RT1_DB.Text = SQL_TEXT2.ToString
    End Sub

    Sub MSSQL_KAYIT_GÜNCELLE()
        Dim SQL_TEXT As New StringBuilder
        Dim DG_LIST As New ArrayList
        Dim DG_COL_LIST As New ArrayList
        ' Reads cell 0 of every row rather than the selection, so SET covers all listed columns,
        ' including the key column.
        For Each _ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG_LIST.Add(_ROW.Cells.Item(0).Value)
        Next

        SQL_TEXT.AppendLine("UPDATE [" & TB3_TABLOADI.Text & "] SET ")
        For i = 0 To DG_LIST.Count - 1
            ' Every column except the last gets a trailing comma. For A, B, C this gives [A]='A1',
            ' then [B]='B1', then [C]='C1' with no comma.
            If i <> DG_LIST.Count - 1 Then
                SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & "=" & "'" & DG_LIST(i) & "1" & "'" & ", ")
            Else
                SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & "=" & "'" & DG_LIST(i) & "1" & "'")
            End If
        Next
        SQL_TEXT.AppendLine("WHERE [" & TB4_PRIMARY_KEY.Text & "]=" & "'" & TB4_PRIMARY_KEY.Text & "1" & "'")
        RT1_DB.Text = SQL_TEXT.ToString
    End Sub

    Sub MSSQL_KAYIT_EKLE()
        Dim SQL_TEXT As New StringBuilder
        Dim DG_LIST As New ArrayList
        Dim DG_LIST_NEW As New ArrayList
        For Each _ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG_LIST.Add(_ROW.Cells.Item(0).Value)
        Next

        SQL_TEXT.AppendLine("INSERT INTO [" & TB3_TABLOADI.Text & "] ")
        ' Join puts "], [" between names and the outer brackets close the ends, so A, B becomes
        ' ([A], [B]).
        SQL_TEXT.AppendLine("([" & Join(DG_LIST.ToArray, "], [") & "])")
        ' The values are built from the same DG_LIST, so they stay in the same order and count as
        ' the column list: ('A1', 'B1').
        For Each _ROW In DG_LIST
            DG_LIST_NEW.Add("'" & _ROW & "1" & "'")
        Next
        SQL_TEXT.AppendLine("VALUES ")
        SQL_TEXT.AppendLine("(" & Join(DG_LIST_NEW.ToArray, ", ") & ")")
        RT1_DB.Text = SQL_TEXT.ToString
    End Sub

    Sub MSSQL_TABLO_EKLE()
        Dim SQL_TEXT As New StringBuilder
        Dim DG_LIST As New ArrayList
        For Each _ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG_LIST.Add(_ROW.Cells.Item(0).Value)
        Next

        ' Every column is varchar(64). Only a column whose name equals the TB4 text gets NOT NULL
        ' PRIMARY KEY; the rest get NULL. If no name matches, the table has no primary key.
        SQL_TEXT.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        For i = 0 To DG_LIST.Count - 1
            If i <> DG_LIST.Count - 1 Then
                If DG_LIST(i) = TB4_PRIMARY_KEY.Text Then
                    SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & " " & "[varchar](64) " & " NOT NULL PRIMARY KEY" & ", ")
                Else
                    SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & " " & "[varchar](64) " & " NULL" & ", ")
                End If
            Else
                If DG_LIST(i) = TB4_PRIMARY_KEY.Text Then
                    SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & " " & "[varchar](64) " & " NOT NULL PRIMARY KEY")
                Else
                    SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & " " & "[varchar](64) " & " NULL")
                End If
            End If
        Next
        SQL_TEXT.AppendLine(")")
        RT1_DB.Text = SQL_TEXT.ToString
    End Sub
#End Region '--------- MSSQL 

#Region "tsm_SQLITE3"

    ''' <summary>
    ''' The SQLite region repeats the SQL Server builders with the same bracket quoting; only the
    ''' column types in table creation differ.
    ''' </summary>
    Sub SQL_TABLO_SİL()
        Dim SQL_TEXT2 As New StringBuilder
        SQL_TEXT2.AppendLine("DROP TABLE [" & TB3_TABLOADI.Text & "]")

        RT1_DB.Text = SQL_TEXT2.ToString
    End Sub

    ''' <summary>
    ''' Each selected column becomes a prefix match, joined with OR. Ad and Soyad give WHERE [Ad]
    ''' LIKE 'Ad%' OR [Soyad] LIKE 'Soyad%'.
    ''' </summary>
    Sub SQL_SELECT_WHERE_LIKE_OR()
        Dim DG_LIST As New ArrayList
        For Each _CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells()
            DG_LIST.Add(_CELL.Value)
        Next
        Dim sql_text As New StringBuilder
        sql_text.AppendLine("SELECT * FROM [" & TB3_TABLOADI.Text & "] ")
        For i = 0 To DG_LIST.Count - 1
            If i = 0 Then
                sql_text.AppendLine(" WHERE [" & DG_LIST(i) & "]" & " LIKE " & "'" & DG_LIST(i) & "%" & "'")
            Else
                sql_text.AppendLine(" OR [" & DG_LIST(i) & "]" & " LIKE " & "'" & DG_LIST(i) & "%" & "'")
            End If
        Next
        RT1_DB.Text = sql_text.ToString
    End Sub

    ''' <summary>
    ''' Same prefix matching as the OR variant, but the conditions are joined with AND, so a row
    ''' must match every selected column.
    ''' </summary>
    Sub SQL_SELECT_WHERE_LIKE_AND()
        Dim DG_LIST As New ArrayList
        For Each _CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells()
            DG_LIST.Add(_CELL.Value)
        Next
        Dim sql_text As New StringBuilder
        sql_text.AppendLine("SELECT * FROM [" & TB3_TABLOADI.Text & "] ")
        For i = 0 To DG_LIST.Count - 1
            If i = 0 Then
                sql_text.AppendLine(" WHERE [" & DG_LIST(i) & "]" & " LIKE " & "'" & DG_LIST(i) & "%" & "'")
            Else
                sql_text.AppendLine(" AND [" & DG_LIST(i) & "]" & " LIKE " & "'" & DG_LIST(i) & "%" & "'")
            End If
        Next
        RT1_DB.Text = sql_text.ToString
    End Sub

    ''' <summary>
    ''' Exact equality on each selected column joined with OR, so any one match returns the row.
    ''' </summary>
    Sub SQL_SELECT_WHERE_OR()
        Dim DG_LIST As New ArrayList
        For Each _CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells()
            DG_LIST.Add(_CELL.Value)
        Next
        Dim sql_text As New StringBuilder
        sql_text.AppendLine("SELECT * FROM [" & TB3_TABLOADI.Text & "] ")
        For i = 0 To DG_LIST.Count - 1
            If i = 0 Then
                sql_text.AppendLine(" WHERE [" & DG_LIST(i) & "]" & "=" & "'" & DG_LIST(i) & "1" & "'")
            Else
                sql_text.AppendLine(" OR [" & DG_LIST(i) & "]" & "=" & "'" & DG_LIST(i) & "1" & "'")
            End If
        Next
        RT1_DB.Text = sql_text.ToString
    End Sub

    Sub SQL_SELECT_WHERE_AND()
        Dim DG_LIST As New ArrayList
        For Each _CELL As DataGridViewCell In DG1_ALANLAR.SelectedCells()
            DG_LIST.Add(_CELL.Value)
        Next
        Dim sql_text As New StringBuilder
        sql_text.AppendLine("SELECT * FROM [" & TB3_TABLOADI.Text & "] ")
        For i = 0 To DG_LIST.Count - 1
            If i = 0 Then
                sql_text.AppendLine(" WHERE [" & DG_LIST(i) & "]" & "=" & "'" & DG_LIST(i) & "1" & "'")
            Else
                sql_text.AppendLine(" AND [" & DG_LIST(i) & "]" & "=" & "'" & DG_LIST(i) & "1" & "'")
            End If
        Next
        RT1_DB.Text = sql_text.ToString
    End Sub

    ''' <summary>
    ''' Produces the same DELETE text as the SQL Server version, with the key column and its value
    ''' taken from TB4_PRIMARY_KEY.
    ''' </summary>
    Sub SQL_KAYIT_SİL()
        Dim SQL_TEXT2 As New StringBuilder
        SQL_TEXT2.AppendLine("DELETE FROM [" & TB3_TABLOADI.Text & "] ")
        SQL_TEXT2.AppendLine("WHERE [" & TB4_PRIMARY_KEY.Text & "]=" & "'" & TB4_PRIMARY_KEY.Text & "1" & "'")
        RT1_DB.Text = SQL_TEXT2.ToString
    End Sub

    ''' <summary>
    ''' Builds the same UPDATE text as the SQL Server builder: every grid row's first cell goes into
    ''' SET, and the key box supplies the WHERE.
    ''' </summary>
    Sub SQL_KAYIT_GÜNCELLE()
        Dim SQL_TEXT As New StringBuilder
        Dim DG_LIST As New ArrayList
        Dim DG_COL_LIST As New ArrayList
        For Each _ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG_LIST.Add(_ROW.Cells.Item(0).Value)
        Next

        SQL_TEXT.AppendLine("UPDATE [" & TB3_TABLOADI.Text & "] SET ")
        For i = 0 To DG_LIST.Count - 1
            If i <> DG_LIST.Count - 1 Then
                SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & "=" & "'" & DG_LIST(i) & "1" & "'" & ", ")
            Else
                SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & "=" & "'" & DG_LIST(i) & "1" & "'")
            End If
        Next
        SQL_TEXT.AppendLine("WHERE [" & TB4_PRIMARY_KEY.Text & "]=" & "'" & TB4_PRIMARY_KEY.Text & "1" & "'")
        RT1_DB.Text = SQL_TEXT.ToString
    End Sub

    ''' <summary>
    ''' Builds the same column list and matching value list as the SQL Server INSERT builder.
    ''' </summary>
    Sub SQL_KAYIT_EKLE()
        Dim SQL_TEXT As New StringBuilder
        Dim DG_LIST As New ArrayList
        Dim DG_LIST_NEW As New ArrayList
        For Each _ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG_LIST.Add(_ROW.Cells.Item(0).Value)
        Next

        SQL_TEXT.AppendLine("INSERT INTO [" & TB3_TABLOADI.Text & "] ")
        SQL_TEXT.AppendLine("([" & Join(DG_LIST.ToArray, "], [") & "])")
        For Each _ROW In DG_LIST
            DG_LIST_NEW.Add("'" & _ROW & "1" & "'")
        Next
        SQL_TEXT.AppendLine("VALUES ")
        SQL_TEXT.AppendLine("(" & Join(DG_LIST_NEW.ToArray, ", ") & ")")
        RT1_DB.Text = SQL_TEXT.ToString
    End Sub

    ''' <summary>
    ''' Columns are typed TEXT(64) with no NULL or NOT NULL marker. The column whose name matches
    ''' TB4 text adds PRIMARY KEY.
    ''' </summary>
    Sub SQL_TABLO_EKLE()
        Dim SQL_TEXT As New StringBuilder
        Dim DG_LIST As New ArrayList
        For Each _ROW As DataGridViewRow In DG1_ALANLAR.Rows
            DG_LIST.Add(_ROW.Cells.Item(0).Value)
        Next

        SQL_TEXT.AppendLine("CREATE TABLE [" & TB3_TABLOADI.Text & "](")
        For i = 0 To DG_LIST.Count - 1
            If i <> DG_LIST.Count - 1 Then
                If DG_LIST(i) = TB4_PRIMARY_KEY.Text Then
                    SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & " " & "TEXT(64) PRIMARY KEY" & ", ")
                Else
                    SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & " " & "TEXT(64)" & ", ")
                End If
            Else
                If DG_LIST(i) = TB4_PRIMARY_KEY.Text Then
                    SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & " " & "TEXT(64) PRIMARY KEY")
                Else
                    SQL_TEXT.AppendLine("[" & DG_LIST(i) & "]" & " " & "TEXT(64)")
                End If
            End If
        Next
        SQL_TEXT.AppendLine(")")
        RT1_DB.Text = SQL_TEXT.ToString
    End Sub
#End Region '--------- SQLITE 

#Region "tsm_MYSQL"
    ''' <summary>
    ''' The MySQL variants quote names with backticks instead of brackets and end the statement with
    ''' a semicolon.
    ''' </summary>
    Sub MYSQL_TABLO_SİL()
        Dim SQL_TEXT2 As New StringBuilder
        SQL_TEXT2.AppendLine("DROP TABLE `" & TB3_TABLOADI.Text & "`;")

        RT1_DB.Text = SQL_TEXT2.ToString
    End Sub

    ''' <summary>
    ''' Unlike the other DELETE builders, the key column is taken from the grid, not from
    ''' TB4_PRIMARY_KEY.
    ''' </summary>
    Sub MYSQL_KAYIT_SİL()
        Dim PRIMARY_KEY As String
        If DG1_ALANLAR.CurrentCell IsNot Nothing Then
            ' Reads column 0 of the row that holds the current cell. If that row holds Id, the
            ' output is DELETE FROM `T` WHERE `Id`='Id1';
            PRIMARY_KEY = DG1_ALANLAR.Item(0, DG1_ALANLAR.CurrentRow.Index).Value
        End If
        Dim SQL_TEXT2 As New StringBuilder
        SQL_TEXT2.AppendLine("DELETE FROM `" & TB3_TABLOADI.Text & "` ")
        SQL_TEXT2.AppendLine("WHERE `" & PRIMARY_KEY & "`=" & "'" & PRIMARY_KEY & "1" & "';")
        RT1_DB.Text = SQL_TEXT2.ToString
    End Sub

#End Region '--------- MYSQL

End Class
