' Runs an Artist-to-Disc join over an OLE DB connection and prints one line per matching row,
' waiting for Return before the query and again after the output.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Module Module1
    Private Const sConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\CyvoTro\59362\Day12\CD.mdb;Persist Security Info=False"

    Public Sub Main()
        Dim iCmd As OleDbCommand
        Dim iConn As OleDbConnection
        Dim sSQL As String = "SELECT Artist.ArtistID, Artist.ArtistName, Disc.CDTitle " & _
            "FROM Artist INNER JOIN Disc ON Artist.ArtistID = Disc.ArtistID;"

        iConn = New OleDbConnection(sConnection)

        'define new ole db command for use with connection
        iCmd = New OleDbCommand(sSQL, iConn)

        Try
            iConn.Open()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

        Console.Write("Press Return to Execute SQL: {0}", sSQL)
        Console.ReadLine()

        ' A failed Open only prints its message, so the query runs only when the connection
        ' actually opened.
        If iConn.State = ConnectionState.Open Then
            Dim iReader As OleDbDataReader = Nothing

            Try
                iReader = iCmd.ExecuteReader()
                ' Column 0 is read as Int32 and columns 1 and 2 as strings, so a null or
                ' differently typed value throws and goes to the Catch.
                While iReader.Read()
                    ' Procees loop
                    'column index positions start w/zeroth position
                    Console.WriteLine("{0} {1} - {2}", iReader.GetInt32(0), iReader.GetString(1), iReader.GetString(2))
                End While
                Console.ReadLine()
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Console.ReadLine()
            Finally
                ' If ExecuteReader throws, iReader stays Nothing, so Close is skipped.
                If Not iReader Is Nothing Then
                    iReader.Close()
                End If
            End Try

        End If
        ' Runs even when Open failed; closing a connection that is not open is allowed.
        iConn.Close()
    End Sub
End Module
