' Downloads the page at a fixed URL as text and prints it to the console, printing an error
' message instead if the request fails, then waits for Enter.
Imports System.Net
Imports System.IO
Module DalvaVo
    Sub Main()
        Dim value As String
        Dim siteUrl As String = "http://msdn.microsoft.com"
        ' The catches run from most specific to most general, and each one sets value, so Finally
        ' prints either the page text or an error.
        Try
            'Create the web request
            Dim objReq As WebRequest = WebRequest.Create(siteUrl)
            'Get Response
            Using objResponse As WebResponse = objReq.GetResponse()
                'Attach reader to the response
                Using sr As New StreamReader(objResponse.GetResponseStream())
                    'read stream
                    value = sr.ReadToEnd()
                End Using
            End Using
        Catch uriEx As UriFormatException
            value = "Error in URL Format: [" + siteUrl + "]" + _
                    Environment.NewLine + uriEx.Message
        Catch webEx As WebException
            value = "Error With Web Request: " + _
                     Environment.NewLine + webEx.Message
        Catch ex As Exception
            ' Any other failure prints the full exception text, including its stack trace.
            value = ex.ToString()
        Finally
            'write to screen
            Console.Write(value)
        End Try
        'Pause
        Console.ReadLine()
    End Sub
End Module
