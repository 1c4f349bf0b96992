' Inserts one fixed row into the CATEGORY table through an OLE DB connection, pausing for Return
' first; the insert runs only if opening succeeded.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System

Module Module1

   Const sConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data " & _
                        "Source=C:\CyvoTro\59362\Day12\CD.mdb;" & _
                        "Persist Security Info=False"
   Public Sub Main()
      Dim sSQL As String  =  "INSERT INTO CATEGORY " & _
                             "(CategoryID, Category) VALUES (7, 'Electronic')"

      Dim connection As OleDbConnection = new OleDbConnection(sConnection)
      Dim command As OleDbCommand = new OleDbCommand()
      command.Connection  = connection
      command.CommandText = sSQL

       ' An open failure is only printed, so the later State check skips the insert.
       Try
           connection.Open()
       Catch e As Exception
           Console.WriteLine(e.Message)
       End Try

       Console.Write("Press Return to Execute Query: {0}", sSQL)
       Console.ReadLine()

      'Before executing the command, check the current State of the 
      'connection.  If it has been opened, then execute the command

      If connection.State = ConnectionState.Open Then
         Try

            ' Insert errors are printed, then ReadLine holds them on screen.
            command.ExecuteNonQuery()
         Catch e As Exception
            Console.WriteLine(e.Message)
            Console.ReadLine()
         End Try
         ' Reached after success or a caught insert error.
         connection.Close()
      End If

   End Sub
End Module
