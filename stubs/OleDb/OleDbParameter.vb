' Stand-in for System.Data.OleDb's OleDbParameter, OleDbParameterCollection and OleDbType (Mono has
' no OleDb): each parameter is a SQLite parameter of the command, bound to its `?` by position.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>The parameter types the parts name; each stands for the DbType it is given.</summary>
    Public Enum OleDbType
        [Integer] = DbType.Int32
        [Char] = DbType.AnsiStringFixedLength
    End Enum

    Public Class OleDbParameterCollection

        Private ReadOnly _inner As SqliteParameterCollection

        Friend Sub New(ByVal inner As SqliteParameterCollection)
            _inner = inner
        End Sub

        Public Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Dim parameter As New SqliteParameter(parameterName, CType(oleDbType, DbType))
            _inner.Add(parameter)
            Return New OleDbParameter(parameter)
        End Function

    End Class

    Public Class OleDbParameter

        Private ReadOnly _inner As SqliteParameter

        Friend Sub New(ByVal inner As SqliteParameter)
            _inner = inner
        End Sub

        Public WriteOnly Property SourceColumn As String
            Set(ByVal value As String)
                _inner.SourceColumn = value
            End Set
        End Property

        Public WriteOnly Property SourceVersion As DataRowVersion
            Set(ByVal value As DataRowVersion)
                _inner.SourceVersion = value
            End Set
        End Property

    End Class

End Namespace
