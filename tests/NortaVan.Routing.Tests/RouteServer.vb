Imports System.Net
Imports System.Net.Sockets
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' For the tests of one class: the local services on a free localhost port, the route client's setting
''' pointed at their OSRM replacement, and a fresh SQLite business database with a company, its branch and
''' this device signed in, as the map screens find them. Stops the services and clears the setting after.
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

        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanRoutingTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim profile As New dbProfile(New Session()) With {.Description = "Test", .ServerName = "(local)", .Security = True, .CheckOnStartUp = True, .UseThreadSafe = False}
        profile.dbProvider = dbFormat.SQLite
        profile.Database = Path.Combine(folder, "Business.db")
        IO.File.Create(profile.Database).Dispose()
        Assert.True(NortaVan.Data.PersistentObjects.dbHelper.Connect(profile))
        NortaVan.Data.Controler.dbHelper.Defaults.CurrentUser = NortaVan.Data.PersistentObjects.dbHelper.Session.GetObjectByKey(Of User)(Guid.Empty)

        Dim pcOid As Guid
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim company As New Company(uow) With {.DESCRIPTION = "Cleaners"}
            Dim branch As New Branch(uow) With {.DESCRIPTION = "Athens", .Company = company}
            Dim pc As New PC(uow) With {.DESCRIPTION = "Desk", .Branch = branch, .GIS_ShowRoutes = True}
            uow.CommitChanges()
            pcOid = pc.OID
        End Using
        NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice = NortaVan.Data.PersistentObjects.dbHelper.Session.GetObjectByKey(Of PC)(pcOid)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable(Osrm.Client.v5.Osrm5x.ServerSetting, Nothing)
        LocalServices.Host.Stop()
    End Sub

End Class
