' Reads disc titles from a Jet database file through OLE DB, sorted by artist ID, and prints each
' one to the console.
Imports System
Imports System.Data.OleDb

Module TestDB
    Sub Main()
        ' Dim the variables.
        Dim strConnection As String
        Dim strCommand As String
        Dim objConn As OleDbConnection
        Dim objCmd As OleDbCommand
        Dim objReader As OleDbDataReader

        ' Initialize the strings.
        strConnection = "Provider=Microsoft.Jet.OLEDB.4.0;" _
            & "Data Source=C:\vb21_book_cd\VBdotNET\Site\Day11\cd.mdb"
        strCommand = "SELECT CDTitle FROM Disc ORDER BY " _
            & "ArtistID Asc"

        ' Create objects.
        objConn = new OleDbConnection(strConnection)
        objCmd = new OleDbCommand(strCommand, objConn)

        ' ExecuteReader needs an open connection, so the connection is opened first.
        objConn.Open()
        objReader = objCmd.ExecuteReader()
        ' Read returns False once the rows run out, so an empty table prints nothing.
        While objReader.Read()
            Console.WriteLine(objReader("CDTitle"))
        End While
        objReader.Close()
        objConn.Close()
        ' Waits for Enter so the output stays visible.
        Console.ReadLine()
    End Sub
End Module
