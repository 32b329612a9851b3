' Stand-in for the Jet OLE DB provider (Microsoft.JET.OLEDB.4.0), which this machine lacks: the
' connection opens the Data Source of its connection string as an SQLite file through Mono.Data.Sqlite.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Friend ReadOnly Sqlite As Mono.Data.Sqlite.SqliteConnection

        Public Sub New(connectionString As String)
            Dim dataSource As String = ""
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then dataSource = pair(1).Trim()
            Next
            ' SQLite opens the path itself, past MONO_IOMAP, so the backslashes become this machine's separator.
            dataSource = dataSource.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & dataSource)
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

    End Class

End Namespace
