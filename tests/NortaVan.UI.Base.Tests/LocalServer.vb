Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the local services on a free localhost port for the tests of one class, and stops them.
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
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        LocalServices.Host.Stop()
    End Sub

End Class
