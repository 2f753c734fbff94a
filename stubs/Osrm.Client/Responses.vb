' Stand-in for the Osrm.Client package (not served): the answers of the trip, table, nearest and match services.
Imports Osrm.Client.Models

Namespace Osrm.Client.Models.Responses

    Public Class TripResponse
        Public Property Trips As List(Of Route)
        ''' <summary>In the order of the request's coordinates.</summary>
        Public Property Waypoints As Waypoint()
    End Class

    Public Class TableResponse
        ''' <summary>Durations(i)(j): seconds from coordinate i to coordinate j.</summary>
        Public Property Durations As Double()()
    End Class

    Public Class NearestResponse
        Public Property Waypoints As Waypoint()
    End Class

    Public Class MatchResponse
        Public Property Matchings As Route()
    End Class

End Namespace
