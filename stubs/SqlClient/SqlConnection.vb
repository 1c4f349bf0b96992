' Stand-in for System.Data.SqlClient.SqlConnection (no SQL Server can be had here): it opens the
' SQLite database named by the connection string's Initial Catalog (or its other name, database).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection

        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Inner = Global.StandIns.Databases.Connection(New SqlConnectionStringBuilder(connectionString).InitialCatalog)
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

    End Class

End Namespace
