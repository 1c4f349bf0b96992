' Stand-in for System.Data.OleDb.OleDbDataReader (Mono has no OleDb): reads the rows of a SQLite query.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader

        Private ReadOnly _inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            _inner = inner
        End Sub

        ''' <summary>
        ''' Only the by-name indexer is here; OleDb's reader also indexes by ordinal.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return _inner(name)
            End Get
        End Property

        Public Function Read() As Boolean
            Return _inner.Read()
        End Function

        Public Function GetInt32(ByVal ordinal As Integer) As Integer
            Return _inner.GetInt32(ordinal)
        End Function

        Public Function GetString(ByVal ordinal As Integer) As String
            Return _inner.GetString(ordinal)
        End Function

        Public Sub Close()
            _inner.Close()
        End Sub

    End Class

End Namespace
