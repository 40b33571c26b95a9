Imports System.ServiceModel

Namespace Global.TelvaLin.License.Web_Service

    ''' <summary>The licence server's client: ITransformService over HTTP at the setting ServiceAddress.</summary>
    Public Class TransformServiceClient
        Inherits ClientBase(Of TelvaLin.Licenser.ITransformService)
        Implements TelvaLin.Licenser.ITransformService

        ''' <summary>
        ''' ServiceAddress is read each time a client is built, so a changed setting applies to the
        ''' next client.
        ''' </summary>
        Public Sub New()
            MyBase.New(New BasicHttpBinding(), New EndpointAddress(TelvaLin.Licenser.My.Settings.ServiceAddress))
        End Sub

        ''' <summary>
        ''' Passes the bytes to the channel's Transform unchanged.
        ''' </summary>
        Public Function Transform(data() As Byte) As Byte() Implements TelvaLin.Licenser.ITransformService.Transform
            Return Channel.Transform(data)
        End Function
    End Class
End Namespace
