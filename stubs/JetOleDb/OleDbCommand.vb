' Stand-in for the Jet OLE DB provider's command: runs its SQL on the SQLite connection, with the
' "?" parameters bound by position, as OLE DB binds them.
Namespace Global.System.Data.OleDb

    Public Class OleDbCommand

        Private ReadOnly Sqlite As Mono.Data.Sqlite.SqliteCommand

        Public Sub New(sql As String, connection As OleDbConnection)
            Sqlite = New Mono.Data.Sqlite.SqliteCommand(sql, connection.Sqlite)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Sqlite.Parameters)
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Sqlite.ExecuteNonQuery()
        End Function

    End Class

End Namespace
