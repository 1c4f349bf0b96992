' Loads the Artist table into a DataSet, applies a delete, an insert and an edit to the in-memory
' rows one keypress at a time, and then sends all three to the database in one adapter Update
' call. Main wires parameterised delete, update and insert commands onto the adapter and seeds a
' row with ID 11. It then fills the table with key information so rows can be found by ArtistID.
' After each change, DisplayTable prints every row tagged with its RowState.
Imports System.Data.OleDb

Module Module1
    Private Const sConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\SampleBooks\59362\Day12\CD.mdb;Persist Security Info=False"

    Public Sub Main()

        Dim objADOConnection As OleDb.OleDbConnection

        Dim sSQLSource As String = "SELECT ArtistID, ArtistName From Artist"

        Dim objDataAdapter As OleDb.OleDbDataAdapter

        Dim objDataSet As DataSet

        Dim objADOCommand As OleDb.OleDbCommand
        Dim objADOInsertCommand As OleDb.OleDbCommand
        Dim objADOUpdateCommand As OleDb.OleDbCommand

        Dim objADOParameter As OleDb.OleDbParameter

        objADOConnection = New OleDb.OleDbConnection(sConnection)

        objDataAdapter = New OleDb.OleDbDataAdapter(sSQLSource, objADOConnection)

        objDataSet = New DataSet("Artists")

        objADOCommand = New OleDb.OleDbCommand
        objADOUpdateCommand = New OleDb.OleDbCommand
        objADOInsertCommand = New OleDb.OleDbCommand


        ' OLE DB binds ? placeholders by position, not by parameter name, so the order of the
        ' Parameters.Add calls must match the order of the ? marks.
        Dim strDelete As String = _
             "DELETE FROM Artist WHERE ArtistID = ?"

        objADOCommand.Connection = objADOConnection
        objADOCommand.CommandText = strDelete

        objADOParameter = objADOCommand.Parameters.Add("@ArtistID", OleDbType.Integer)
        objADOParameter.SourceColumn = "ArtistID"
        ' The Original version keys the delete on the ArtistID as it was loaded, because a deleted
        ' row has no Current values.
        objADOParameter.SourceVersion = DataRowVersion.Original

        objDataAdapter.DeleteCommand = objADOCommand

        Dim strUpdate As String = _
  "Update Artist SET ArtistName = ? WHERE ArtistID = ?"

        objADOUpdateCommand.Connection = objADOConnection
        objADOUpdateCommand.CommandText = strUpdate

        objADOParameter = objADOUpdateCommand.Parameters.Add("@ArtistName", OleDbType.Char)
        objADOParameter.SourceColumn = "ArtistName"
        objADOParameter.SourceVersion = DataRowVersion.Current

        ' ArtistName takes the edited value while ArtistID uses the Original version, so the WHERE
        ' clause finds the database row even if the key was changed in memory.
        objADOParameter = objADOUpdateCommand.Parameters.Add("@ArtistID", OleDbType.Integer)
        objADOParameter.SourceColumn = "ArtistID"
        objADOParameter.SourceVersion = DataRowVersion.Original

        objDataAdapter.UpdateCommand = objADOUpdateCommand

        Dim strInsert As String = _
  "INSERT INTO Artist (ArtistID, ArtistName) VALUES (?,?)"

        objADOInsertCommand.Connection = objADOConnection
        objADOInsertCommand.CommandText = strInsert

        objADOParameter = objADOInsertCommand.Parameters.Add("@ArtistID", OleDbType.Integer)
        objADOParameter.SourceColumn = "ArtistID"
        objADOParameter.SourceVersion = DataRowVersion.Current

        objADOParameter = objADOInsertCommand.Parameters.Add("@ArtistName", OleDbType.Char)
        objADOParameter.SourceColumn = "ArtistName"
        objADOParameter.SourceVersion = DataRowVersion.Current

        objDataAdapter.InsertCommand = objADOInsertCommand

        ' If opening fails, the message is printed and the State check below skips all remaining
        ' work.
        Try
            objADOConnection.Open()
        Catch objException As Exception
            Console.WriteLine(objException.Message)
        End Try


        ' Seeds the row with ArtistID 11 that the delete step removes; if the insert fails, its
        ' error is printed and execution continues.
        Try
            Dim sSQL As String = _
                "INSERT INTO Artist " & _
                "(ArtistID, ArtistName, ArtistFirstName, ArtistLastName)" & _
                "VALUES (11, 'Weird Al Yankovich', 'Al', 'Yankovich')"


            Dim objCommand As New OleDb.OleDbCommand(sSQL, _
                 objADOConnection)
            objCommand.ExecuteNonQuery()
        Catch objException As Exception
            Console.WriteLine(objException.Message)
        End Try


        If objADOConnection.State = ConnectionState.Open Then
            Try
                ' AddWithKey loads the primary key from the database schema; without a key,
                ' Rows.Find throws.
                objDataAdapter.MissingSchemaAction = MissingSchemaAction.AddWithKey
                objDataAdapter.Fill(objDataSet, "Artist")
                ' The edits below touch only the in-memory table, so the connection is reopened
                ' just before Update.
                objADOConnection.Close()
                Dim objTable As DataTable = objDataSet.Tables("Artist")
                Dim objRows As DataRowCollection = objTable.Rows
                Dim objRow As DataRow
                DisplayTable(objTable)
                Console.Write("About to Delete, press return to start!")
                Console.ReadLine()
                ' Delete only marks the row as Deleted, and it stays in Rows. If no row has key
                ' 11, Find returns Nothing and the call throws, which the Catch below reports.
                objRows.Find(11).Delete()
                Console.Write("After Deletion, press return to view results")
                Console.ReadLine()
                DisplayTable(objTable)

                Console.Write("About to Insert, press return to start!")
                Console.ReadLine()
                objRow = objTable.NewRow
                objRow.Item("ArtistID") = 40
                objRow.Item("ArtistName") = "Mary Major"
                ' The row enters as Added, so Update later sends it through the InsertCommand.
                objTable.Rows.Add(objRow)
                Console.Write("After Insert, press return to view!")
                Console.ReadLine()
                DisplayTable(objTable)

                Console.Write("About to Update, press return to start!")
                Console.ReadLine()
                objRow = objRows.Find(7)
                ' EndEdit commits the buffered change and moves the row from Unchanged to
                ' Modified.
                objRow.BeginEdit()
                objRow.Item("ArtistName") = "John Doe"
                objRow.EndEdit()
                Console.Write("After Update, press return to view results")
                Console.ReadLine()
                DisplayTable(objTable)
                objADOConnection.Open()
                ' Update runs the delete, insert or update command that matches each row's
                ' RowState, so all three pending changes reach the database here.
                objDataAdapter.Update(objDataSet, "Artist")

            Catch objException As Exception
                Console.WriteLine(objException.Message)
            Finally
                ' Runs after success or an exception, so the connection reopened for Update is
                ' closed either way.
                objADOConnection.Close()
            End Try

            Console.Write("Press Return to End.")
            Console.ReadLine()
        End If
    End Sub

    Public Sub DisplayTable(ByRef objTable As DataTable)
        Dim intRowCount As Integer
        Dim objColumn As DataColumn
        Dim objRow As DataRow
        Dim intTo, intLastRow, intCnt As Integer

        intTo = objTable.Columns.Count - 1
        For intCnt = 0 To intTo
            objColumn = objTable.Columns.Item(intCnt)
            Console.Write("{0}:{1} ", objColumn.ColumnName, objColumn.DataType().Name)
        Next
        Console.WriteLine()
        ' Count includes rows marked Deleted, so they are listed too. For an empty table the bound
        ' is -1 and the loop never runs.
        intLastRow = objTable.Rows.Count - 1
        For intRowCount = 0 To intLastRow
            objRow = objTable.Rows(intRowCount)
            Select Case objRow.RowState
                Case DataRowState.Deleted
                    Console.Write("[Deleted]   ")
                Case DataRowState.Modified
                    Console.Write("[Modified]  ")
                Case DataRowState.Added
                    Console.Write("[New]       ")
                Case DataRowState.Unchanged
                    Console.Write("[Unchanged] ")
            End Select
            For intCnt = 0 To objTable.Columns.Count - 1
                ' Reading Current values of a Deleted row throws, so its values come from the
                ' Original version.
                If objRow.RowState <> DataRowState.Deleted Then
                    Console.Write("{0} ", objRow(intCnt))
                Else
                    Console.Write("{0} ", objRow(intCnt, DataRowVersion.Original))

                End If
            Next
            Console.WriteLine()
        Next
    End Sub

End Module
