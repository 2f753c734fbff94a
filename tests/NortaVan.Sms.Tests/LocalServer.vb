Imports System.Net
Imports System.Net.Sockets
Imports NortaVan.Services.SmsClient

''' <summary>
''' Starts the local services on a free localhost port and points the SMS providers' addresses at them.
''' </summary>
Public Class LocalServer
    Implements IDisposable

    Public ReadOnly Address As String

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        LocalServices.Host.Start(port)
        Address = "http://localhost:" & port
        Providers.Server = Address & "/sms"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Providers.Server = Nothing
        LocalServices.Host.Stop()
    End Sub

End Class
