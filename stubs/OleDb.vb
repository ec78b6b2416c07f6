' Stand-in for System.Data.OleDb with the Access (ACE/Jet) provider, which Mono lacks: the members the forms call,
' handing the work on to SQLite (stubs/SqliteFile.vb). "?" placeholders take the parameters by position.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Friend Sqlite As SqliteConnection
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ConnectionString As String)
            Me.ConnectionString = ConnectionString
        End Sub

        ''' <summary>The Data Source of the connection string, as written, unquoted.</summary>
        Public ReadOnly Property DataSource As String
            Get
                Return If(VBNET.SqliteFile.ConnectionValue(ConnectionString, "Data Source"), "")
            End Get
        End Property

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Sqlite = VBNET.SqliteFile.OpenFile(ConnectionString)
        End Sub

        Public Sub Close()
            If Sqlite Is Nothing Then Return
            Sqlite.Close()
            Sqlite = Nothing
        End Sub

        ''' <summary>"TABLES" with restriction TABLE_TYPE "TABLE": the user tables, in the TABLE_NAME column.</summary>
        Public Function GetSchema(CollectionName As String, RestrictionValues As String()) As DataTable
            If Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            If Not String.Equals(CollectionName, "TABLES", StringComparison.OrdinalIgnoreCase) Then Throw New NotSupportedException(CollectionName)
            Dim T As New DataTable("TABLES")
            Using C As New SqliteCommand("SELECT name AS TABLE_NAME FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite\_%' ESCAPE '\' ORDER BY name", Sqlite)
                VBNET.SqliteFile.FillTable(C, T)
            End Using
            Return T
        End Function
    End Class

    ''' <summary>A command's parameter: its position, not its name, binds it to a "?".</summary>
    Public Class OleDbParameter
        Friend ReadOnly Value As Object

        Friend Sub New(Value As Object)
            Me.Value = Value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Function AddWithValue(ParameterName As String, Value As Object) As OleDbParameter
            Dim P As New OleDbParameter(Value)
            Add(P)
            Return P
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Friend ReadOnly Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(CommandText As String, Connection As OleDbConnection)
            Me.CommandText = CommandText
            Me.Connection = Connection
        End Sub

        ''' <summary>The SQLite command for an open connection: Access SQL translated, parameters by position.</summary>
        Friend Function ToSqlite() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("ExecuteNonQuery requires an open and available Connection.")
            Dim C As New SqliteCommand(VBNET.SqliteFile.ToSqlite(CommandText), Connection.Sqlite)
            For Each P In Parameters
                C.Parameters.Add(New SqliteParameter With {.Value = If(P.Value, DBNull.Value)})
            Next
            Return C
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using C = ToSqlite()
                Return C.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(SelectCommandText As String, SelectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(SelectCommandText, SelectConnection)
        End Sub

        ''' <summary>Runs the command (any statement) and adds the rows it returns; a closed connection is opened and
        ''' closed again, an open one stays open.</summary>
        Public Function Fill(DataTable As DataTable) As Integer
            Dim Cnn = SelectCommand.Connection
            Dim WasClosed = Cnn.Sqlite Is Nothing
            If WasClosed Then Cnn.Open()
            Try
                Using C = SelectCommand.ToSqlite()
                    Return VBNET.SqliteFile.FillTable(C, DataTable)
                End Using
            Finally
                If WasClosed Then Cnn.Close()
            End Try
        End Function
    End Class
End Namespace
