' Opens a connection to a fixed database file, prints the error if opening fails, then waits for
' Enter before closing.
Imports System.Data.OleDb

Module Module1
#Region " Code "

    Private Const sConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\PribeRexBooks\59362\Day12\CD.mdb;Persist Security Info=False"

    Sub Main()
        Dim oConn As New OleDbConnection(sConnection)

        Try
            oConn.Open()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        Console.ReadLine()
        ' Close is reached even when Open failed, and closing a connection that never opened does
        ' not throw.
        oConn.Close()

    End Sub

#End Region
End Module
