' Stand-in for System.Data.OleDb.OleDbConnection (Mono has no OleDb, and the Jet and SQLOLEDB
' providers can't be had here): it opens the SQLite database named by the connection string, the
' file name of Data Source for Jet (C:\...\CD.mdb is CD) or Initial Catalog for SQL Server.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim settings As New DbConnectionStringBuilder()
            settings.ConnectionString = connectionString
            Dim name As Object = Nothing
            If Not settings.TryGetValue("Initial Catalog", name) Then
                name = IO.Path.GetFileNameWithoutExtension(CStr(settings("Data Source")).Replace("\"c, "/"c))
            End If
            Inner = Global.StandIns.Databases.Connection(CStr(name))
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose()
            Inner.Dispose()
        End Sub

    End Class

End Namespace
