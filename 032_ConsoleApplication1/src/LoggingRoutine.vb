Imports System.IO

Public Class LoggingRoutine
    Private Const DefaultLogFile As String = "C:\LogFile.txt"

    ''' <summary>
    ''' Opens, writes and closes the file on each call, so no handle stays open between messages.
    ''' </summary>
    Public Shared Sub LogMsgToFile(ByVal Message As String, ByVal FileName As String, ByVal Source As IDebugInfo)
        Dim Writer As StreamWriter
        If File.Exists(FileName) Then
            Writer = File.AppendText(FileName)
        Else
            ' no such file, 2 possibilities:
            ' (1) directory exists, filename needs to be created
            ' (2) directory doesn't exist at all
            If Directory.Exists(Path.GetDirectoryName(FileName)) Then
                ' possibility 1:
                Writer = File.CreateText(FileName)
            Else
                ' possibility 2:
                ' write to the default location
                Writer = File.AppendText(DefaultLogFile)
            End If
        End If

        ' Each entry is framed by dashed lines, with the message followed by the source's debug
        ' details.
        Writer.WriteLine("-----------------------------")
        Writer.WriteLine(Message)
        Writer.WriteLine("From {0} ({1}) by {2}", Source.ClassName, Source.SourceFile, Source.Author)
        Writer.WriteLine("Description: {0}", Source.Description)
        Writer.WriteLine("-----------------------------")

        Writer.Flush()
        ' Closing releases the file so the next call can open it again.
        Writer.Close()
    End Sub
End Class
