' Stand-in for ADODB (ActiveX Data Objects, COM) over an Access file: Connection, a keyset Recordset on one table with
' Filter, AddNew, Update, CancelUpdate and Delete, and its Fields; the data is a SQLite file (stubs/SqliteFile.vb).
Imports Mono.Data.Sqlite

Namespace Global.ADODB
    Public Enum CursorTypeEnum
        adOpenKeyset = 1
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Enum EditModeEnum
        adEditNone = 0
        adEditInProgress = 1
        adEditAdd = 2
    End Enum

    Public Class Connection
        Friend Sqlite As SqliteConnection

        Public Sub Open(ConnectionString As String)
            Sqlite = VBNET.SqliteFile.OpenFile(ConnectionString)
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class Field
        Private ReadOnly Owner As Recordset
        Private ReadOnly Index As Integer

        Friend Sub New(Owner As Recordset, Index As Integer)
            Me.Owner = Owner
            Me.Index = Index
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Owner.Data.Columns(Index + 1).ColumnName
            End Get
        End Property

        Public Property Value As Object
            Get
                Return Owner.GetValue(Index)
            End Get
            Set(V As Object)
                Owner.SetValue(Index, V)
            End Set
        End Property
    End Class

    Public Class Fields
        Implements IEnumerable
        Private ReadOnly Owner As Recordset

        Friend Sub New(Owner As Recordset)
            Me.Owner = Owner
        End Sub

        ''' <summary>
        ''' Only an ordinal is taken here, counted without the hidden rowid column, whereas ADO's
        ''' Fields also finds a field by its name.
        ''' </summary>
        Default Public ReadOnly Property Item(Index As Integer) As Field
            Get
                If Index < 0 OrElse Index >= Owner.Data.Columns.Count - 1 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Return New Field(Owner, Index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Enumerable.Range(0, Owner.Data.Columns.Count - 1).Select(Function(i) New Field(Owner, i)).GetEnumerator()
        End Function
    End Class

    ''' <summary>The rows of one table (the source is a table name), each with its rowid in the first column;
    ''' Filter re-reads the rows that match; changes are written by Update and Delete.</summary>
    Public Class Recordset
        Private Cnn As Connection
        Private Table As String
        Private FilterText As String = ""
        Private Position As Integer
        Private Pending As Dictionary(Of Integer, Object)
        Private Adding As Boolean
        Friend Data As DataTable

        ''' <summary>
        ''' CursorType and LockType are ignored here, whereas ADO opens the cursor and lock type
        ''' they name.
        ''' </summary>
        Public Sub Open(Source As String, ActiveConnection As Connection, CursorType As CursorTypeEnum, LockType As LockTypeEnum)
            Cnn = ActiveConnection
            Table = Source
            FilterText = ""
            Requery()
        End Sub

        Private Sub Requery()
            Dim Sql = "SELECT rowid AS [__rowid__], * FROM [" & Table & "]"
            If FilterText <> "" Then Sql &= " WHERE " & AdoLike(FilterText)
            Data = New DataTable
            Using C As New SqliteCommand(Sql, Cnn.Sqlite)
                VBNET.SqliteFile.FillTable(C, Data)
            End Using
            Position = 0
            Pending = Nothing
            Adding = False
        End Sub

        ''' <summary>ADO's "*" wildcard inside a quoted LIKE pattern is SQL's "%".</summary>
        Private Shared Function AdoLike(Criteria As String) As String
            Return Text.RegularExpressions.Regex.Replace(Criteria, "'(?:[^']|'')*'", Function(m) m.Value.Replace("*", "%"))
        End Function

        ''' <summary>
        ''' Write-only here, and each assignment re-runs the query with the criteria as a WHERE
        ''' clause, whereas ADO's Filter can also be read and screens the records the recordset
        ''' already holds.
        ''' </summary>
        Public WriteOnly Property Filter As String
            Set(V As String)
                FilterText = If(V, "")
                Requery()
            End Set
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Not Adding AndAlso Position >= Data.Rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Position += 1
            ' Unsaved field changes are thrown away here, whereas ADO saves pending changes when
            ' the cursor moves off the edited record.
            Pending = Nothing
        End Sub

        Friend Function GetValue(Index As Integer) As Object
            If Pending IsNot Nothing AndAlso Pending.ContainsKey(Index) Then Return Pending(Index)
            If Adding Then Return DBNull.Value
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return Data.Rows(Position)(Index + 1)
        End Function

        Friend Sub SetValue(Index As Integer, Value As Object)
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            If Pending Is Nothing Then Pending = New Dictionary(Of Integer, Object)
            Pending(Index) = Value
        End Sub

        Public Sub AddNew()
            Adding = True
            Pending = New Dictionary(Of Integer, Object)
        End Sub

        Public ReadOnly Property EditMode As EditModeEnum
            Get
                If Adding Then Return EditModeEnum.adEditAdd
                Return If(Pending Is Nothing, EditModeEnum.adEditNone, EditModeEnum.adEditInProgress)
            End Get
        End Property

        ''' <summary>Drops the pending field values and a record begun by AddNew.</summary>
        Public Sub CancelUpdate()
            Pending = Nothing
            Adding = False
        End Sub

        ''' <summary>Writes the pending field values: a new row after AddNew, else the current row.</summary>
        Public Sub Update()
            If Pending Is Nothing Then Return
            Dim Names = Pending.Keys.Select(Function(i) "[" & Data.Columns(i + 1).ColumnName & "]").ToList()
            Dim Sql As String
            If Adding Then
                Sql = "INSERT INTO [" & Table & "] (" & String.Join(",", Names) & ") VALUES (" & String.Join(",", Names.Select(Function(x) "?")) & ")"
            Else
                Sql = "UPDATE [" & Table & "] SET " & String.Join(",", Names.Select(Function(x) x & "=?")) & " WHERE rowid=?"
            End If
            Using C As New SqliteCommand(Sql, Cnn.Sqlite)
                For Each V In Pending.Values
                    C.Parameters.Add(New SqliteParameter With {.Value = If(V, DBNull.Value)})
                Next
                If Not Adding Then C.Parameters.Add(New SqliteParameter With {.Value = Data.Rows(Position)(0)})
                C.ExecuteNonQuery()
            End Using
            ' The inserted row is not added to Data, so this recordset does not show it until
            ' Filter or Open re-reads the table, whereas in ADO the new record stays current after
            ' Update.
            Pending = Nothing
            Adding = False
        End Sub

        ''' <summary>Deletes the current row.</summary>
        Public Sub Delete()
            If EOF OrElse Adding Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Using C As New SqliteCommand("DELETE FROM [" & Table & "] WHERE rowid=?", Cnn.Sqlite)
                C.Parameters.Add(New SqliteParameter With {.Value = Data.Rows(Position)(0)})
                C.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Data = Nothing
            Cnn = Nothing
        End Sub
    End Class
End Namespace
