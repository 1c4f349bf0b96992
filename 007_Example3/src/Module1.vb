''' <summary>
''' Adds one fixed row to a Jet database's CATEGORY table over OLE DB. It opens the connection,
''' waits for Return, runs the insert only if the open succeeded, then releases the command and
''' connection.
''' </summary>
Module Module1
    Const sConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\SampleData\59362\Day12\CD.mdb;Persist Security Info=False"

    Sub Main()
        Dim strSql As String
        Dim oConnection As OleDb.OleDbConnection
        Dim oCommand As OleDb.OleDbCommand

        strSql = "INSERT INTO CATEGORY (CategoryID, Category)VALUES (7, 'Electronic')"

        oConnection = New OleDb.OleDbConnection(sConnection)
        oCommand = New OleDb.OleDbCommand(strSql, oConnection)
        Try
            oConnection.Open()
        Catch e As Exception
            Console.WriteLine(e.Message)
        End Try

        Console.Write("Press Return to Execute Query: {0}", strSql)
        Console.ReadLine()

        ' A failed Open was only printed above, so this check is what skips the insert in that
        ' case.
        If oConnection.State = ConnectionState.Open Then
            Try
                oCommand.ExecuteNonQuery()
            Catch e As Exception
                Console.WriteLine(e.Message)
                ' Pauses so the error stays visible before exit.
                Console.ReadLine()

            End Try
        End If

        ' Both failure paths are caught above, so this cleanup runs whether or not the connection
        ' opened.
        oCommand.Dispose()
        oConnection.Close()
        oConnection.Dispose()

    End Sub

End Module
