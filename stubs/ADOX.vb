' Stand-in for ADOX (Microsoft ADO Extensions, COM): Catalog.Create makes the empty database file that the
' connection string names, a SQLite file (stubs/SqliteFile.vb). CreateObject("ADOX.Catalog") finds it by its name.
Namespace Global.ADOX
    Public Class Catalog
        ''' <summary>Creates an empty database at the Data Source; fails if a file is there already.</summary>
        Public Sub Create(ConnectString As String)
            VBNET.SqliteFile.OpenFile(ConnectString, True).Close()
        End Sub
    End Class
End Namespace
