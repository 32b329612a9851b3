' Stand-in for the Jet OLE DB provider's parameter list: OLE DB binds "?" parameters by position,
' not by name, so each value goes to SQLite unnamed, in the order it is added.
Namespace Global.System.Data.OleDb

    Public Class OleDbParameterCollection

        Private ReadOnly Sqlite As Mono.Data.Sqlite.SqliteParameterCollection

        Friend Sub New(parameters As Mono.Data.Sqlite.SqliteParameterCollection)
            Sqlite = parameters
        End Sub

        Public Function AddWithValue(parameterName As String, value As Object) As Mono.Data.Sqlite.SqliteParameter
            Return Sqlite.AddWithValue(Nothing, value)
        End Function

    End Class

End Namespace
