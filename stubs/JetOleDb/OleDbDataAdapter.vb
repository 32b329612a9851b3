' Stand-in for the Jet OLE DB provider's data adapter: fills a DataSet from the SQLite connection,
' opening and closing it itself when it is closed.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter

        Private ReadOnly Sqlite As Mono.Data.Sqlite.SqliteDataAdapter

        Public Sub New(sql As String, connection As OleDbConnection)
            Sqlite = New Mono.Data.Sqlite.SqliteDataAdapter(sql, connection.Sqlite)
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Sqlite.Fill(dataSet, srcTable)
        End Function

    End Class

End Namespace
