' Stand-in for the licence server, which is not to be had here: it hosts ITransformService over
' HTTP on this machine, reads each request and answers with a refusal. No request is ever granted.
Imports System.ServiceModel
Imports System.Text

Public Module Program

    Public Class RefusingTransformService
        Implements ITransformService

        ''' <summary>Reads the request (Name=value lines) and refuses it by its kind and serial number.</summary>
        Public Function Transform(data() As Byte) As Byte() Implements ITransformService.Transform
            Dim fields = Encoding.UTF8.GetString(data).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries) _
                .Select(Function(l) l.Split(New Char() {"="c}, 2)).Where(Function(p) p.Length = 2) _
                .GroupBy(Function(p) p(0)).ToDictionary(Function(g) g.Key, Function(g) g.First()(1))
            Dim kind = If(fields.ContainsKey("Request"), fields("Request"), "unknown")
            Dim serial = If(fields.ContainsKey("Serial"), fields("Serial"), "")
            Console.WriteLine("refused: " & kind & " request, serial '" & serial & "'")
            Return Encoding.UTF8.GetBytes("Refused: the licence server does not grant this " & kind & " request (serial '" & serial & "').")
        End Function
    End Class

    ''' <summary>Opens the service at address.</summary>
    Public Function Host(address As String) As ServiceHost
        Dim service As New ServiceHost(GetType(RefusingTransformService), New Uri(address))
        service.AddServiceEndpoint(GetType(ITransformService), New BasicHttpBinding(), "")
        service.Open()
        Return service
    End Function

    Sub Main(args As String())
        Dim address = If(args.Length > 0, args(0), "http://127.0.0.1:8731/TransformService")
        Using service = Host(address)
            Console.WriteLine("Licence server stand-in listening on " & address)
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub
End Module
