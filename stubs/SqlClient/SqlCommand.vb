' Stand-in for System.Data.SqlClient's SqlCommand, SqlParameter and SqlParameterCollection (no SQL
' Server can be had here): the T-SQL runs on the connection's SQLite database, each @name parameter
' bound by its name. A + beside a string literal joins text in T-SQL; SQLite joins with ||, so that
' one operator is translated, and the rest of the text stays as written.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Public Class SqlCommand

        Friend ReadOnly Inner As New SqliteCommand()

        Public Sub New(ByVal commandText As String, ByVal connection As SqlConnection)
            ' Literals are matched whole, so a + found is outside them.
            Inner.CommandText = Regex.Replace(commandText, "'(?:[^']|'')*'|\+",
                Function(found) If(found.Value = "+" AndAlso
                    (commandText.Substring(0, found.Index).TrimEnd().EndsWith("'") OrElse
                     commandText.Substring(found.Index + 1).TrimStart().StartsWith("'")), "||", found.Value))
            Inner.Connection = connection.Inner
        End Sub

        Public ReadOnly Property Parameters As New SqlParameterCollection(Inner.Parameters)

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

    End Class

    Public Class SqlParameterCollection

        Private ReadOnly _inner As SqliteParameterCollection

        Friend Sub New(ByVal inner As SqliteParameterCollection)
            _inner = inner
        End Sub

        Public Function Add(ByVal value As SqlParameter) As SqlParameter
            _inner.Add(value.Inner)
            Return value
        End Function

    End Class

    Public Class SqlParameter

        Friend ReadOnly Inner As SqliteParameter

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Inner = New SqliteParameter(parameterName, value)
        End Sub

    End Class

End Namespace
