Imports System.IO

''' <summary>What one run of a part's program printed, and how it ended.</summary>
Public Class RunResult
    Public Output As String
    Public ExitCode As Integer
End Class

''' <summary>Finds the parts' built programs and runs them under mono, as the README starts them.</summary>
Public Module Parts

    ''' <summary>The checkout's root, the folder of Parts.slnx.</summary>
    Public Function Root() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        Do Until File.Exists(Path.Combine(dir, "Parts.slnx"))
            dir = Path.GetDirectoryName(dir)
        Loop
        Return dir
    End Function

    ''' <summary>The program a part's project builds, in the configuration the tests were built in.</summary>
    Public Function Exe(ByVal folder As String, ByVal name As String) As String
        Dim configuration As String = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)).Parent.Name
        Return Path.Combine(Root(), folder, "src", "bin", configuration, "net48", name & ".exe")
    End Function

    ''' <summary>Runs a program under mono with arguments, standard input and extra environment, and waits for it.</summary>
    Public Function Run(ByVal program As String, Optional ByVal arguments As String = "", Optional ByVal input As String = "",
                        Optional ByVal workDir As String = Nothing, Optional ByVal environment As IDictionary(Of String, String) = Nothing) As RunResult
        Dim info As New ProcessStartInfo("mono", """" & program & """ " & arguments)
        info.UseShellExecute = False
        info.RedirectStandardInput = True
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        info.WorkingDirectory = If(workDir, Path.GetDirectoryName(program))
        If environment IsNot Nothing Then
            For Each pair In environment
                info.EnvironmentVariables(pair.Key) = pair.Value
            Next
        End If
        Using p As Process = Process.Start(info)
            Dim output = p.StandardOutput.ReadToEndAsync()
            Dim errors = p.StandardError.ReadToEndAsync()
            Try
                p.StandardInput.Write(input)
                p.StandardInput.Close()
            Catch ex As IOException
                ' The program ended without reading all of its input.
            End Try
            If Not p.WaitForExit(120000) Then
                p.Kill()
                Throw New TimeoutException(program & " did not end")
            End If
            Return New RunResult With {.Output = output.Result & errors.Result, .ExitCode = p.ExitCode}
        End Using
    End Function

End Module
