Imports System.Data.OleDb

Module Module1

    'Connection string for the Access database
    Private Const sConnection As String = _
      "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
      "C:\CyvoTro\59362\Day12\CD.mdb;Persist Security Info=False"

    Sub Main()
        'Create a command to insert a new music category into the Category table
        Dim sSQLAction As String
        sSQLAction = "INSERT INTO CATEGORY " & _
          "(CategoryID, Category) VALUES (7, 'Electronic')"
        Dim cnn As New OleDbConnection(sConnection)
        Dim cmd As New OleDbCommand(sSQLAction, cnn)

        'Open the connection and execute the non query.

        Try
            ' A failed open is only reported, not fatal.
            cnn.Open()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Console.Write("Press Return to Execute SQL: {0}", sSQLAction)
        Console.ReadLine()
        ' If Open failed, the prompt still shows but the insert is skipped, so only the open error
        ' is printed.
        If cnn.State = ConnectionState.Open Then
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                ' Pause so the error stays readable before the program ends.
                Console.ReadLine()
            Finally
                cnn.Close()
            End Try
        End If
    End Sub

End Module
