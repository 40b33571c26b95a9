Imports System.Net

''' <summary>A plain HTTP server on this machine that answers every path with the same body and counts the requests.</summary>
Friend Class LocalServer
    Implements IDisposable

    ''' <summary>
    ''' The listener receives requests on Address until Dispose closes it.
    ''' </summary>
    Private ReadOnly _listener As New HttpListener
    Public ReadOnly Address As String
    Public Requests As Integer

    Public Sub New(body As Byte())
        ' Binding to port 0 lets the system pick a free port. The probe is stopped straight away
        ' so that the HttpListener can take the same port.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Address = "http://127.0.0.1:" & DirectCast(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        _listener.Prefixes.Add(Address)
        _listener.Start()
        ' The background loop counts each request and answers it with the full body, whatever the
        ' requested path.
        Threading.Tasks.Task.Run(Sub()
                                     While _listener.IsListening
                                         Try
                                             ' GetContext blocks until a request arrives. Once
                                             ' Dispose closes the listener, GetContext throws, and
                                             ' the Catch ends the loop.
                                             Dim ctx = _listener.GetContext()
                                             Threading.Interlocked.Increment(Requests)
                                             ctx.Response.ContentLength64 = body.Length
                                             ctx.Response.OutputStream.Write(body, 0, body.Length)
                                             ctx.Response.Close()
                                         Catch
                                             Exit While
                                         End Try
                                     End While
                                 End Sub)
    End Sub

    ''' <summary>An address on this machine where nothing listens.</summary>
    Public Shared Function ClosedAddress() As String
        ' The port was free a moment ago and is released again, so normally nothing is listening
        ' on it.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = DirectCast(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return "http://127.0.0.1:" & port & "/"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _listener.Close()
    End Sub
End Class
