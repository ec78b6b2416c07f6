' Stand-in for System.Data.SqlClient, the SQL Server client of .NET: no SQL Server (nor LocalDB) runs on this
' machine. SqlConnection, SqlCommand, SqlDataAdapter and SqlParameter, with the members the program calls, hand the
' work to SQLite through Mono.Data.Sqlite. A database is a SQLite file: Database=<name> is <name>.db in the program
' folder (the working directory), or the file given by CREATE DATABASE ... FILENAME; AttachDbFilename=<path> is that
' file; with neither, the default (master) database, master.db, which also keeps the list of databases. The T-SQL
' the program sends is translated where SQLite differs (TOP n, 'ALIAS'=expr, SELECT ... INTO, DROP INDEX ... ON,
' @X + '...', IF OBJECT_ID(...) IS NOT NULL DROP TABLE); CREATE DATABASE and DROP DATABASE are carried out here.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Implements IDisposable
        Public Property ConnectionString As String = ""
        Friend Db As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ConnectionString As String)
            Me.ConnectionString = ConnectionString
        End Sub

        ''' <summary>Opens the database the connection string names; a database that does not exist fails at once.</summary>
        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Db = SqlServer.Connect(SqlServer.FileOf(ConnectionString))
        End Sub

        Public Sub Close()
            If Db Is Nothing Then Exit Sub
            Db.Close()
            Db = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class SqlParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ParameterName As String, Value As Object)
            Me.ParameterName = ParameterName
            Me.Value = Value
        End Sub
    End Class

    Public Class SqlParameterCollection
        Inherits List(Of SqlParameter)

        Public Function AddWithValue(ParameterName As String, Value As Object) As SqlParameter
            Dim P As New SqlParameter(ParameterName, Value)
            Add(P)
            Return P
        End Function
    End Class

    Public Class SqlCommand
        Public Property CommandText As String = ""
        Public Property Connection As SqlConnection
        Public ReadOnly Property Parameters As New SqlParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(CommandText As String, Connection As SqlConnection)
            Me.CommandText = CommandText
            Me.Connection = Connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            If Connection Is Nothing OrElse Connection.Db Is Nothing Then
                Throw New InvalidOperationException("ExecuteNonQuery requires an open and available Connection. The connection's current state is closed.")
            End If
            If SqlServer.IsDatabaseBatch(CommandText) Then Return SqlServer.RunDatabaseBatch(CommandText)
            Using C As SqliteCommand = Build()
                Return C.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>The SQLite command: the translated text on the open connection, with the parameters by name.</summary>
        Friend Function Build() As SqliteCommand
            Dim C As New SqliteCommand(SqlServer.Translate(CommandText), Connection.Db)
            For Each P As SqlParameter In Parameters
                C.Parameters.AddWithValue(If(P.ParameterName.StartsWith("@"), "", "@") & P.ParameterName, If(P.Value, DBNull.Value))
            Next
            Return C
        End Function
    End Class

    Public Class SqlDataAdapter
        Public Property SelectCommand As SqlCommand

        Public Sub New(SelectCommandText As String, SelectConnection As SqlConnection)
            SelectCommand = New SqlCommand(SelectCommandText, SelectConnection)
        End Sub

        Public Sub New(SelectCommandText As String, SelectConnectionString As String)
            Me.New(SelectCommandText, New SqlConnection(SelectConnectionString))
        End Sub

        ''' <summary>Runs the command (a query or any other statement) and adds the rows it returns to the table. A closed
        ''' connection is opened and closed again; an open one stays open.</summary>
        Public Function Fill(DataTable As DataTable) As Integer
            Dim Cnn As SqlConnection = SelectCommand.Connection
            Dim WasClosed As Boolean = Cnn.Db Is Nothing
            If WasClosed Then Cnn.Open()
            Try
                If SqlServer.IsDatabaseBatch(SelectCommand.CommandText) Then
                    SqlServer.RunDatabaseBatch(SelectCommand.CommandText)
                    Return 0
                End If
                Using C As SqliteCommand = SelectCommand.Build(), DA As New SqliteDataAdapter(C)
                    Return DA.Fill(DataTable)
                End Using
            Finally
                If WasClosed Then Cnn.Close()
            End Try
        End Function
    End Class

    ''' <summary>The server's side: where each database lives, CREATE/DROP DATABASE, and the T-SQL translation.</summary>
    Friend Module SqlServer
        Private Const Opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

        ''' <summary>The SQLite file a connection string names.</summary>
        Function FileOf(ConnectionString As String) As String
            Dim Database As String = Nothing, Attach As String = Nothing
            For Each Part As String In ConnectionString.Split(";"c)
                Dim I As Integer = Part.IndexOf("="c)
                If I < 0 Then Continue For
                Dim Key As String = Part.Substring(0, I).Trim().ToLowerInvariant()
                Dim Value As String = Part.Substring(I + 1).Trim()
                If Key = "database" Then Database = Value
                If Key = "attachdbfilename" Then Attach = Value
            Next
            If Attach <> "" Then
                Dim F As String = VBNET.SqliteFile.LocalPath(Attach)
                If Not File.Exists(F) Then Throw New DataException("Cannot attach the file '" & Attach & "' as database: the file does not exist.")
                Return F
            End If
            If Database = "" OrElse String.Equals(Database, "master", StringComparison.OrdinalIgnoreCase) Then Return Master()
            Dim DbFile As String = Lookup(Database)
            If DbFile Is Nothing Then Throw New DataException("Cannot open database """ & Database & """ requested by the login. The login failed.")
            Return DbFile
        End Function

        ''' <summary>An open SQLite connection to the file (made when missing).</summary>
        Function Connect(DbFile As String) As SqliteConnection
            Dim Cnn As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = DbFile}.ToString())
            Cnn.Open()
            Return Cnn
        End Function

        ''' <summary>master.db in the program folder, made on first use, with its list of databases.</summary>
        Function Master() As String
            Dim F As String = VBNET.SqliteFile.LocalPath("master.db")
            Using Cnn As SqliteConnection = Connect(F)
                Using C As New SqliteCommand("CREATE TABLE IF NOT EXISTS sysdatabases (name TEXT, filename TEXT)", Cnn)
                    C.ExecuteNonQuery()
                End Using
            End Using
            Return F
        End Function

        ''' <summary>The file of an existing database (listed in master, else name.db in the program folder), or
        ''' Nothing.</summary>
        Function Lookup(Name As String) As String
            Dim Listed As String = ListedFile(Name)
            If Listed IsNot Nothing Then Return If(File.Exists(Listed), Listed, Nothing)
            Dim F As String = VBNET.SqliteFile.LocalPath(Name & ".db")
            Return If(File.Exists(F), F, Nothing)
        End Function

        Private Function ListedFile(Name As String) As String
            Using Cnn As SqliteConnection = Connect(Master())
                Using C As New SqliteCommand("SELECT name, filename FROM sysdatabases", Cnn), R As SqliteDataReader = C.ExecuteReader()
                    While R.Read()
                        If String.Equals(R.GetString(0), Name, StringComparison.OrdinalIgnoreCase) Then Return R.GetString(1)
                    End While
                End Using
            End Using
            Return Nothing
        End Function

        Private Sub ListChange(Sql As String, Name As String, Optional FileName As String = "")
            Using Cnn As SqliteConnection = Connect(Master())
                Using C As New SqliteCommand(Sql, Cnn)
                    C.Parameters.AddWithValue("@name", Name)
                    C.Parameters.AddWithValue("@filename", FileName)
                    C.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        Private ReadOnly DatabaseStatement As New Regex(
            "\G\s*(?<op>CREATE|DROP)\s+DATABASE\s+(?<ifx>IF\s+EXISTS\s+)?(?<name>\[(?:[^\]]|\]\])*\]|[^\s;\[(]+)" &
            "(?:\s+ON\s+PRIMARY\s*\((?<opt>(?:'(?:[^']|'')*'|[^)'])*)\))?\s*;?", Opts)

        Function IsDatabaseBatch(Sql As String) As Boolean
            Return Regex.IsMatch(Sql, "^\s*(CREATE|DROP)\s+DATABASE\b", Opts)
        End Function

        ''' <summary>CREATE DATABASE name [ON PRIMARY (NAME = ..., FILENAME = 'path')] and DROP DATABASE [IF EXISTS] name,
        ''' one or more in a batch.</summary>
        Function RunDatabaseBatch(Sql As String) As Integer
            Dim At As Integer = 0
            Dim M As Match = DatabaseStatement.Match(Sql, 0)
            While M.Success AndAlso M.Length > 0
                Dim Name As String = M.Groups("name").Value
                If Name.StartsWith("[") Then Name = Name.Substring(1, Name.Length - 2).Replace("]]", "]")
                Dim DbFile As String = Lookup(Name)
                If M.Groups("op").Value.ToUpperInvariant() = "CREATE" Then
                    If DbFile IsNot Nothing Then Throw New DataException("Database '" & Name & "' already exists. Choose a different database name.")
                    Dim F As Match = Regex.Match(M.Groups("opt").Value, "FILENAME\s*=\s*'((?:[^']|'')*)'", Opts)
                    Dim NewFile As String = VBNET.SqliteFile.LocalPath(If(F.Success, F.Groups(1).Value.Replace("''", "'"), Name & ".db"))
                    If File.Exists(NewFile) Then Throw New DataException("Cannot create file '" & NewFile & "' because it already exists.")
                    File.WriteAllBytes(NewFile, New Byte() {})
                    ListChange("INSERT INTO sysdatabases (name, filename) VALUES (@name, @filename)", Name, NewFile)
                ElseIf DbFile IsNot Nothing Then
                    File.Delete(DbFile)
                    ListChange("DELETE FROM sysdatabases WHERE name = @name", Name)
                ElseIf Not M.Groups("ifx").Success Then
                    Throw New DataException("Cannot drop the database '" & Name & "', because it does not exist or you do not have permission.")
                End If
                At = M.Index + M.Length
                M = DatabaseStatement.Match(Sql, At)
            End While
            If Sql.Substring(At).Trim() <> "" Then Throw New DataException("Incorrect syntax near '" & Sql.Substring(At).Trim() & "'.")
            Return -1
        End Function

        ''' <summary>The T-SQL text as SQLite takes it.</summary>
        Function Translate(Sql As String) As String
            Dim S As String = Sql
            ' @X + '%': string concatenation in T-SQL, || in SQLite (where + is numeric).
            S = Regex.Replace(S, "(@\w+)\s*\+\s*('(?:[^']|'')*')", "$1 || $2")
            ' IF OBJECT_ID('[T]') IS NOT NULL DROP TABLE [T]: DROP TABLE IF EXISTS [T];
            S = Regex.Replace(S, "^\s*IF\s+OBJECT_ID\s*\(\s*'(?:[^']|'')*'\s*\)\s+IS\s+NOT\s+NULL\s+(DROP\s+TABLE)\s+(\[(?:[^\]]|\]\])*\]|[^\s\[;]+)\s*;?", "$1 IF EXISTS $2;", Opts)
            ' DROP INDEX name ON table: SQLite index names are not per table.
            S = Regex.Replace(S, "^(\s*DROP\s+INDEX\s+(?:\[[^\]]*\]|[^\s\[]+))\s+ON\s+(?:\[[^\]]*\]|[^\s\[;]+)", "$1", Opts)
            ' SELECT [DISTINCT] TOP n ...: LIMIT n at the end.
            Dim M As Match = Regex.Match(S, "^(\s*SELECT\s+(?:DISTINCT\s+)?)TOP\s*\(?\s*(\d+)\s*\)?\s+", Opts)
            If M.Success Then S = M.Groups(1).Value & S.Substring(M.Length).TrimEnd(" "c, ";"c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab) & " LIMIT " & M.Groups(2).Value
            ' SELECT columns INTO [T] FROM ...: CREATE TABLE [T] AS SELECT columns FROM ...
            M = Regex.Match(S, "^\s*SELECT\s+(?<cols>.*?)\s+INTO\s+(?<t>\[[^\]]*\]|[^\s\[]+)\s+(?=FROM\b)", Opts)
            If M.Success Then S = "CREATE TABLE " & M.Groups("t").Value & " AS SELECT " & M.Groups("cols").Value & " " & S.Substring(M.Length)
            Return Aliases(S)
        End Function

        ''' <summary>'ALIAS'=expr in a select list: expr AS "ALIAS" (in SQLite the former is a comparison).</summary>
        Private Function Aliases(S As String) As String
            Dim Pattern As New Regex("(?<=(?:\bSELECT|,)\s*)'(?<a>[^']*)'\s*=\s*", Opts)
            Dim M As Match = Pattern.Match(S)
            While M.Success
                ' The expression runs to the next comma or FROM outside parentheses, brackets and quotes.
                Dim Start As Integer = M.Index + M.Length, I As Integer = Start, Depth As Integer = 0
                Do While I < S.Length
                    Dim C As Char = S(I)
                    If C = "("c Then
                        Depth += 1
                    ElseIf C = ")"c Then
                        Depth -= 1
                        If Depth < 0 Then Exit Do
                    ElseIf C = "'"c OrElse C = "["c Then
                        I = S.IndexOf(If(C = "["c, "]"c, "'"c), I + 1)
                        If I < 0 Then I = S.Length
                    ElseIf Depth = 0 AndAlso (C = ","c OrElse (Regex.IsMatch(S.Substring(I), "^FROM\b", Opts) AndAlso
                            Not (Char.IsLetterOrDigit(S(I - 1)) OrElse S(I - 1) = "_"c))) Then
                        Exit Do
                    End If
                    I += 1
                Loop
                I = Math.Min(I, S.Length)
                Dim Expr As String = S.Substring(Start, I - Start).TrimEnd()
                Dim Replacement As String = Expr & " AS """ & M.Groups("a").Value & """"
                S = S.Substring(0, M.Index) & Replacement & S.Substring(Start + Expr.Length)
                M = Pattern.Match(S, M.Index + Replacement.Length)
            End While
            Return S
        End Function
    End Module

End Namespace
