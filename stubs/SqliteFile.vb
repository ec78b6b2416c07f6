' Shared helper of the stand-ins for the Access database engine (stubs/OleDb.vb, stubs/ADODB.vb, stubs/ADOX.vb):
' an .mdb/.accdb path is a SQLite file at that path, opened through Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Friend Module SqliteFile
    ''' <summary>The value of a key of an OLE DB connection string ("Data Source= 'x.accdb';"): keys case-insensitive,
    ''' values trimmed and unquoted, the last repeat wins; Nothing when absent.</summary>
    Function ConnectionValue(ConnectionString As String, Key As String) As String
        Dim Found As String = Nothing
        For Each Part In If(ConnectionString, "").Split(";"c)
            Dim Eq = Part.IndexOf("="c)
            If Eq < 0 Then Continue For
            If Not String.Equals(Part.Substring(0, Eq).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then Continue For
            Found = Part.Substring(Eq + 1).Trim().Trim("'"c, """"c)
        Next
        Return Found
    End Function

    ''' <summary>The file a Windows path names here: backslashes turned round, relative to the working directory,
    ''' each name matched without regard to case when it is not found as written.</summary>
    Function LocalPath(WindowsPath As String) As String
        Dim P = IO.Path.GetFullPath(WindowsPath.Replace("\"c, "/"c))
        If IO.File.Exists(P) OrElse IO.Directory.Exists(P) Then Return P
        Dim Names = P.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim Found = "/"
        For Each Name In Names
            Dim Exact = IO.Path.Combine(Found, Name)
            If IO.File.Exists(Exact) OrElse IO.Directory.Exists(Exact) OrElse Not IO.Directory.Exists(Found) Then
                Found = Exact
                Continue For
            End If
            Dim Match = IO.Directory.GetFileSystemEntries(Found).FirstOrDefault(
                Function(x) String.Equals(IO.Path.GetFileName(x), Name, StringComparison.OrdinalIgnoreCase))
            Found = If(Match, Exact)
        Next
        Return Found
    End Function

    ''' <summary>Opens the SQLite file at the connection string's Data Source; a missing file fails unless Create.</summary>
    Function OpenFile(ConnectionString As String, Optional Create As Boolean = False) As SqliteConnection
        Dim Source = ConnectionValue(ConnectionString, "Data Source")
        If String.IsNullOrEmpty(Source) Then Throw New ArgumentException("Data Source is missing from the connection string.")
        Dim Path = LocalPath(Source)
        If Create Then
            If IO.File.Exists(Path) Then Throw New InvalidOperationException("Database already exists: " & Source)
        ElseIf Not IO.File.Exists(Path) Then
            Throw New IO.FileNotFoundException("Could not find file '" & Source & "'.", Source)
        End If
        Dim B As New SqliteConnectionStringBuilder With {.DataSource = Path, .FailIfMissing = Not Create}
        Dim C As New SqliteConnection(B.ToString())
        C.Open()
        Return C
    End Function

    ''' <summary>Access SQL that SQLite reads otherwise: "DELETE * FROM" becomes "DELETE FROM".</summary>
    Function ToSqlite(Sql As String) As String
        Return Text.RegularExpressions.Regex.Replace(Sql, "^(\s*delete)\s+\*\s+(from\b)", "$1 $2",
            Text.RegularExpressions.RegexOptions.IgnoreCase)
    End Function

    ''' <summary>Runs a command and adds the rows it returns to Table (none for a statement without results), each
    ''' value as stored: text kept in a DATE or number column is read as that text. Returns the rows added.</summary>
    Function FillTable(Command As SqliteCommand, Table As DataTable) As Integer
        Dim Rows As New List(Of Object())
        Using R = Command.ExecuteReader()
            If R.FieldCount = 0 Then Return 0
            Dim Names(R.FieldCount - 1) As String
            For I = 0 To R.FieldCount - 1
                Names(I) = R.GetName(I)
            Next
            While R.Read()
                Dim V(R.FieldCount - 1) As Object
                For I = 0 To R.FieldCount - 1
                    V(I) = StoredValue(R, I)
                Next
                Rows.Add(V)
            End While
            For I = 0 To Names.Length - 1
                If Table.Columns.Contains(Names(I)) Then Continue For
                Dim Types = Rows.Select(Function(x) x(I)).Where(Function(x) Not IsDBNull(x)).Select(Function(x) x.GetType()).Distinct().ToList()
                Table.Columns.Add(Names(I), If(Types.Count = 1, Types(0), GetType(Object)))
            Next
            For Each V In Rows
                Dim Row = Table.NewRow()
                For I = 0 To Names.Length - 1
                    Row(Names(I)) = V(I)
                Next
                Table.Rows.Add(Row)
            Next
        End Using
        Return Rows.Count
    End Function

    Private Function StoredValue(R As SqliteDataReader, I As Integer) As Object
        Dim V As Object
        Try
            V = R.GetValue(I)
        Catch ex As FormatException
            Return R.GetString(I)
        End Try
        If TypeOf V Is Long OrElse TypeOf V Is Decimal OrElse TypeOf V Is Double Then
            Try
                Dim S = R.GetString(I)
                If Not Double.TryParse(S, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Nothing) Then Return S
            Catch ex As InvalidCastException
            End Try
        End If
        Return V
    End Function
End Module
