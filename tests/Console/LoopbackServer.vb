Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>An HTTP server on 127.0.0.1 that answers one request with a fixed body and keeps the request line.</summary>
Public Class LoopbackServer
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system pick a free port; Url reads the chosen port from LocalEndpoint after
    ''' Start.
    ''' </summary>
    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly worker As Threading.Tasks.Task(Of String)

    Public Sub New(ByVal body As String)
        listener.Start()
        ' The listener is already started when the worker begins, so a client can connect as soon
        ' as Url is read; the worker accepts exactly one connection.
        worker = Threading.Tasks.Task.Run(Function() Answer(body))
    End Sub

    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/"
        End Get
    End Property

    ''' <summary>The request's first line.</summary>
    Public ReadOnly Property Request As String
        Get
            ' Result blocks until the one request is answered, and rethrows, wrapped, any failure
            ' of the worker.
            Return worker.Result
        End Get
    End Property

    Private Function Answer(ByVal body As String) As String
        Using client = listener.AcceptTcpClient(), stream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim first = reader.ReadLine()
            ' Headers are skipped up to the blank line; in Visual Basic Nothing equals "", so the
            ' loop also ends if the stream closes first.
            Do While reader.ReadLine() <> ""
            Loop
            ' Content-Length counts UTF-8 bytes, not characters, and Connection: close plus the
            ' closed socket tell the client the body is complete.
            Dim bytes = Encoding.UTF8.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf &
                                               "Content-Length: " & Encoding.UTF8.GetByteCount(body) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & body)
            stream.Write(bytes, 0, bytes.Length)
            Return first
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stop makes a pending AcceptTcpClient fail, so a server that never got a request ends
        ' with a faulted worker, and reading Request then throws.
        listener.Stop()
    End Sub
End Class
