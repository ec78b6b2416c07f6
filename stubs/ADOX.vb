' Stand-in for ADOX (Microsoft ADO Extensions, COM): Catalog.Create makes the empty database file that the
' connection string names, a SQLite file (stubs/SqliteFile.vb), and leaves ActiveConnection open on it.
' CreateObject("ADOX.Catalog") finds it by its name.
Namespace Global.ADOX
    Public Class Catalog
        ''' <summary>The connection to the database that Create made, left open as ADOX leaves it.</summary>
        Public Property ActiveConnection As Object

        ''' <summary>Creates an empty database at the Data Source; fails if a file is there already.</summary>
        Public Sub Create(ConnectString As String)
            VBNET.SqliteFile.OpenFile(ConnectString, True).Close()
            ActiveConnection = New ADODB.Connection
            ActiveConnection.Open(ConnectString)
        End Sub
    End Class
End Namespace
