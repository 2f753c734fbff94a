Imports System.Net
Imports Osrm.Client
Imports Osrm.Client.Models
Imports Osrm.Client.v5

''' <summary>
''' The route jobs of the screens (trip order, travel-time table, truck trace matching) through the
''' Osrm.Client calls they make, against the local OSRM replacement. The client is built as 007's UIHelper
''' builds it, on the code's own default address; the setting sends it to this machine.
''' </summary>
Public Class RoutingTests
    Implements IClassFixture(Of RouteServer)

    Private Shared ReadOnly Athens As New Location(37.9838, 23.7275)
    Private Shared ReadOnly Thessaloniki As New Location(40.6401, 22.9444)
    Private Shared ReadOnly Piraeus As New Location(37.942, 23.6465)
    Private Shared ReadOnly Patras As New Location(38.2466, 21.7346)

    Private ReadOnly osrm As Osrm5x

    Public Sub New(server As RouteServer)
        osrm = New Osrm5x(New Uri("http://routing.example:5101").ToString, "v1", "driving")
    End Sub

    <Fact>
    Public Sub Trip_OrdersTheStopsFromTheStartAndGivesEachItsPlace()
        ' As sg_Routes' "first/last" optimisation: start, then the stops; the last stop stays last.
        Dim snapped = osrm.Nearest(Athens)
        Dim result = osrm.Trip(New TripRequest With {.Coordinates = {Athens, Thessaloniki, Piraeus, Patras},
            .Steps = True, .Overview = "full", .Annotate = True, .RoundTrip = True, .Source = "first", .Destination = "last"})

        Dim waypoints = result.Waypoints.ToList()
        Assert.Equal({0, 2, 1, 3}, waypoints.Select(Function(w) w.WaypointIndex))
        ' The screens find the start among the waypoints by the snapped location.
        Assert.Equal(0, waypoints.FindIndex(Function(w) w.Location.Equals(snapped.Waypoints(0).Location)))

        Dim trip = result.Trips.Item(0)
        Assert.Equal(4, trip.Legs.Count)
        Assert.Equal({Athens, Piraeus, Thessaloniki, Patras, Athens}, trip.Geometry)
        Assert.Equal(trip.Geometry.Take(2), trip.Legs(0).Steps(0).Geometry)
    End Sub

    <Fact>
    Public Sub Table_GivesTheTravelSecondsBetweenEveryTwoPoints()
        ' As PlanLayer.Matrix: the route start first, then the appointments.
        Dim table = osrm.Table(New TableRequest With {.Coordinates = {Athens, Thessaloniki, Piraeus}})

        Dim durations As Double()() = table.Durations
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
        ' As TrucksLayer.GetMatches: the day's GPS points of one truck, in time order.
        Dim trace = {New Location(40.6401, 22.9444), New Location(40.6425, 22.9461), New Location(40.6452, 22.9489), New Location(40.6488, 22.9502)}
        Dim result = osrm.Match(New MatchRequest With {.Coordinates = trace, .Steps = True, .Overview = "full"})

        Dim matching = result.Matchings(0)
        Assert.Equal(trace, matching.Geometry)
        Assert.Equal(3, matching.Legs.Count)
        ' TrucksLayer draws every leg but the last from the steps' geometry.
        Dim drawn = matching.Legs.Take(2).SelectMany(Function(l) l.Steps).SelectMany(Function(s) s.Geometry).Distinct()
        Assert.Equal(trace.Take(3), drawn)
    End Sub

    <Fact>
    Public Sub Route_RefusedByTheServer_ComesAsWebException()
        ' PlanLayer and TrucksLayer catch a WebException and go on without a path.
        Assert.Throws(Of WebException)(Sub() osrm.Route(New RouteRequest With {.Coordinates = {Athens}, .Steps = True, .Overview = "full"}))
    End Sub

End Class
