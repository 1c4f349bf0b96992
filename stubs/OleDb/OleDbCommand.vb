' Stand-in for System.Data.OleDb.OleDbCommand (Mono has no OleDb): the SQL runs as written, `?`
' markers and all, on the connection's SQLite database.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand

        Friend ReadOnly Inner As New SqliteCommand()

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public WriteOnly Property CommandText As String
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike OleDb's Connection, this property is write-only and throws NullReferenceException
        ''' when given Nothing, which OleDb accepts.
        ''' </summary>
        Public WriteOnly Property Connection As OleDbConnection
            Set(ByVal value As OleDbConnection)
                Inner.Connection = value.Inner
            End Set
        End Property

        Public ReadOnly Property Parameters As New OleDbParameterCollection(Inner.Parameters)

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader())
        End Function

        Public Sub Dispose()
            Inner.Dispose()
        End Sub

    End Class

End Namespace
