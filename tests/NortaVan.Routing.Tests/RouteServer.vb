Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the local services on a free localhost port and points the route client's setting at their OSRM
''' replacement, for the tests of one class; then stops them and clears the setting.
''' </summary>
Public Class RouteServer
    Implements IDisposable

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        LocalServices.Host.Start(port)
        Environment.SetEnvironmentVariable(Osrm.Client.v5.Osrm5x.ServerSetting, "http://localhost:" & port & "/osrm")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable(Osrm.Client.v5.Osrm5x.ServerSetting, Nothing)
        LocalServices.Host.Stop()
    End Sub

End Class
