' Stand-in for System.Data.SqlClient.SqlDataAdapter (no SQL Server can be had here): SQLite's
' adapter fills the tables through the select command.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Public Class SqlDataAdapter

        Private ReadOnly _inner As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlConnection)
            SelectCommand = New SqlCommand(selectCommandText, selectConnection)
            _inner = New SqliteDataAdapter(SelectCommand.Inner)
        End Sub

        Public ReadOnly Property SelectCommand As SqlCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return _inner.Fill(dataSet, srcTable)
        End Function

    End Class

End Namespace
