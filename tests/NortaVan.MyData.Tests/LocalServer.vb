Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the local services on a free localhost port for the tests of one class, points the providers' hosts at
''' them, and stops them.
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
        For Each host In {"mydatapi.aade.gr", "mydataapidev.aade.gr", "www1.gsis.gr"}
            Tools.ServerAddresses(host) = Address & "/mydata"
        Next
        For Each host In {"app.simplycloud.gr", "app-test.simplycloud.gr"}
            Tools.ServerAddresses(host) = Address & "/simply"
        Next
        For Each host In {"account.parochos.gr", "beta-account.parochos.gr"}
            Tools.ServerAddresses(host) = Address & "/parochos"
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        LocalServices.Host.Stop()
    End Sub

End Class
