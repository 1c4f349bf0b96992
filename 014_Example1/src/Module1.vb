' Tries opening an OLE DB connection to a Jet database file and prints the error message if it
' fails.
Imports System.Data.OleDb

Module Module1
    Const sConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source=C:\CyvoTro\59362\Day12\CD.mdb;" & _
        "Persist Security Info=False"
    Sub Main()
        Dim cn As New OleDbConnection(sConnection)
        Try
            cn.Open()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            ' Runs on success or failure, so the connection is released before waiting for Enter.
            cn.Dispose()
        End Try
        Console.ReadLine()
    End Sub
End Module
