Imports System.Drawing
Imports System.Net
Imports DevExpress.XtraMap
Imports UIHelper = NortaVan.UI.BaseObjects.UIHelper
Imports Location = Osrm.Client.Location
Imports MatchRequest = Osrm.Client.Models.MatchRequest
Imports RouteRequest = Osrm.Client.Models.RouteRequest
Imports TableRequest = Osrm.Client.Models.TableRequest

''' <summary>
''' The route jobs (trip order, travel-time table, truck trace matching) through 007's OSRM client, built
''' by UIHelper from the company's route server on the code's own default address, which the setting sends
''' to the local replacement.
''' </summary>
Public Class RoutingTests
    Implements IClassFixture(Of RouteServer)

    Private Shared ReadOnly Athens As New Location(37.9838, 23.7275)
    Private Shared ReadOnly Thessaloniki As New Location(40.6401, 22.9444)
    Private Shared ReadOnly Piraeus As New Location(37.942, 23.6465)
    Private Shared ReadOnly Patras As New Location(38.2466, 21.7346)

    Public Sub New(server As RouteServer)
    End Sub

    <Fact>
    Public Sub AppointmentsLayer_DrawsTheRouteThroughItsStopsInTripOrder()
        Dim route As Route
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            route = New Route(uow) With {.DESCRIPTION = "Route 1", .COLOR = CStr(Color.Blue.ToArgb()), .DrawPath = True, .AppDay = Date.Today.AddDays(1),
                .StartPoint_Lat = "37.9838", .StartPoint_Lon = "23.7275", .EndPoint_Lat = "37.9838", .EndPoint_Lon = "23.7275"}
            For Each stop_ In {Thessaloniki, Piraeus, Patras}
                Dim lat = stop_.Latitude.ToString(Globalization.CultureInfo.InvariantCulture)
                Dim lon = stop_.Longitude.ToString(Globalization.CultureInfo.InvariantCulture)
                Dim customer As New Customer(uow) With {.LastName = "Stop", .Lat = lat, .Lon = lon}
                Dim app As New Appointment(uow) With {.Customer = customer, .Route = route, .DoDate = route.AppDay,
                    .DeliveryAddress = New Address(uow) With {.Customer = customer, .Lat = lat, .Lon = lon}}
            Next
            uow.CommitChanges()
        End Using
        Dim apps = New XPQuery(Of Appointment)(NortaVan.Data.PersistentObjects.dbHelper.Session).Where(Function(a) a.Route.OID = route.OID).ToList()

        ' The appointments' pins as the layer holds them, each tagged with its appointment. (The layer's own
        ' adapter can't place them yet: Appointment.DotLat reads an Address.DotLat that 020 lacks.)
        Dim map As New NortaVan.UI.BaseObjects.oMapControl
        Dim pins As New MapItemStorage
        For Each a In apps
            Dim pin As New MapCustomElement With {.Location = New GeoPoint(CDbl(a.Customer.Lat), CDbl(a.Customer.Lon))}
            pin.Attributes.Add(New MapItemAttribute("Tag", a))
            pins.Items.Add(pin)
        Next
        map.AppointmentsLayer.Data = pins
        Dim layer As New RouteLayer(map)
        layer.Draw(route)

        ' Nearest neighbour from the start, and back to it.
        Dim path = CType(layer.Path.Data, MapItemStorage).Items.OfType(Of MapPolyline)().Single()
        Assert.Equal({Athens, Piraeus, Patras, Thessaloniki, Athens}, path.Points.Cast(Of GeoPoint)().Select(Function(p) New Location(p.Latitude, p.Longitude)))
        Assert.Equal(Color.Blue.ToArgb(), path.Stroke.ToArgb())
    End Sub

    ''' <summary>The appointments layer with its route drawing open to the test.</summary>
    Private Class RouteLayer
        Inherits NortaVan.UI.BaseObjects.AppsLayer

        Public Sub New(map As NortaVan.UI.BaseObjects.oMapControl)
            MyBase.New(map)
        End Sub

        Public Sub Draw(route As Route)
            LoadRoute(route)
        End Sub
    End Class

    <Fact>
    Public Sub Table_GivesTheTravelSecondsBetweenEveryTwoPoints()
        ' As the plan layer's matrix: the route start first, then the appointments.
        Dim durations As Double()() = UIHelper.osrm.Table(New TableRequest With {.Coordinates = {Athens, Thessaloniki, Piraeus}}).Durations

        Assert.Equal(3, durations.Length)
        Assert.All(durations, Sub(row) Assert.Equal(3, row.Length))
        Assert.Equal({0.0, 0.0, 0.0}, Enumerable.Range(0, 3).Select(Function(i) durations(i)(i)))
        Assert.Equal(durations(0)(1), durations(1)(0))
        ' About 302 km at 50 km/h.
        Assert.InRange(durations(0)(1), 21500.0, 22000.0)
        Assert.InRange(durations(0)(2), 500.0, 700.0)
    End Sub

    <Fact>
    Public Sub Match_FollowsTheTruckTraceLegByLeg()
        ' As the trucks layer: the day's GPS points of one truck, in time order.
        Dim trace = {New Location(40.6401, 22.9444), New Location(40.6425, 22.9461), New Location(40.6452, 22.9489), New Location(40.6488, 22.9502)}
        Dim matching = UIHelper.osrm.Match(New MatchRequest With {.Coordinates = trace, .Steps = True, .Overview = "full"}).Matchings(0)

        Assert.Equal(trace, matching.Geometry)
        Assert.Equal(3, matching.Legs.Count)
        ' The trucks layer draws every leg but the last from the steps' geometry.
        Dim drawn = matching.Legs.Take(2).SelectMany(Function(l) l.Steps).SelectMany(Function(s) s.Geometry).Distinct()
        Assert.Equal(trace.Take(3), drawn)
    End Sub

    <Fact>
    Public Sub Route_RefusedByTheServer_ComesAsWebException()
        ' The plan and trucks layers catch a WebException and go on without a path.
        Assert.Throws(Of WebException)(Sub() UIHelper.osrm.Route(New RouteRequest With {.Coordinates = {Athens}, .Steps = True, .Overview = "full"}))
    End Sub

End Class
