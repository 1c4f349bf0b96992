' Stand-in for System.Data.OleDb's OleDbDataAdapter and OleDbCommandBuilder (Mono has no OleDb):
' SQLite's adapter fills and saves the tables, and its command builder makes the saving commands.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter

        Friend ReadOnly Inner As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Inner = New SqliteDataAdapter(New OleDbCommand(selectCommandText, selectConnection).Inner)
        End Sub

        Public WriteOnly Property MissingSchemaAction As MissingSchemaAction
            Set(ByVal value As MissingSchemaAction)
                Inner.MissingSchemaAction = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike OleDb's adapter, these command properties are write-only and throw
        ''' NullReferenceException when given Nothing, which OleDb accepts.
        ''' </summary>
        Public WriteOnly Property InsertCommand As OleDbCommand
            Set(ByVal value As OleDbCommand)
                Inner.InsertCommand = value.Inner
            End Set
        End Property

        Public WriteOnly Property UpdateCommand As OleDbCommand
            Set(ByVal value As OleDbCommand)
                Inner.UpdateCommand = value.Inner
            End Set
        End Property

        Public WriteOnly Property DeleteCommand As OleDbCommand
            Set(ByVal value As OleDbCommand)
                Inner.DeleteCommand = value.Inner
            End Set
        End Property

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Update(dataSet, srcTable)
        End Function

    End Class

    Public Class OleDbCommandBuilder

        Private ReadOnly _inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            _inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub

    End Class

End Namespace
