' Downloads the resource at the URL given as the first command-line argument and writes its body,
' a usage message or an error description to the console.
Imports System.IO
Imports System.Net

Module [GetURL]

Sub Main()
    Dim sBuffer As String
    Dim sUrl As String
    Try
        Dim t As String() = System.Environment.GetCommandLineArgs
        ' Element 0 of the argument array is the program itself, so index 1 is the first user
        ' argument; without one, "/?" is used so usage text prints.
        If (t.Length > 1) Then
            sUrl = System.Environment.GetCommandLineArgs(1)
        Else
            sUrl = "/?"
        End If

        ' Trimming means a padded " /? " also shows usage instead of being requested.
        If sUrl.Trim() <> "/?" Then
            Dim myRequest As WebRequest
            myRequest = WebRequest.Create(sUrl)
            Using myResponse As WebResponse = myRequest.GetResponse()
                Using sr As New StreamReader(myResponse.GetResponseStream())
                    sBuffer = sr.ReadToEnd()
                End Using
            End Using
        Else
            sBuffer = "   Usage: Get <URL>" & System.Environment.NewLine & "      example: GET http://www.microsoft.com"
        End If

    Catch e As UriFormatException
        sBuffer = "Error in URL Format: [" & sUrl & "]" & System.Environment.NewLine & e.Message
    Catch e As WebException
        sBuffer = "Error With Web Request: " & System.Environment.NewLine & e.Message
    Catch e As Exception
        sBuffer = e.ToString()
    Finally
        ' The try block and each Catch set sBuffer before this single write.
        System.Console.Write(sBuffer)
    End Try
End Sub
End Module
