' Stand-in for the Osrm.Client package (not served): the requests the screens build and the routes they read back.
Namespace Osrm.Client.Models

    ''' <summary>The route service: a path through the coordinates in the order given.</summary>
    Public Class RouteRequest
        Public Property Coordinates As Location()
        Public Property Steps As Boolean
        ''' <summary>"simplified", "full" or "false".</summary>
        Public Property Overview As String
    End Class

    ''' <summary>The trip service: the server picks the order of the coordinates.</summary>
    Public Class TripRequest
        Public Property Coordinates As Location()
        Public Property Steps As Boolean
        Public Property Overview As String
        Public Property Annotate As Boolean
        Public Property RoundTrip As Boolean = True
        ''' <summary>"any" or "first".</summary>
        Public Property Source As String
        ''' <summary>"any" or "last".</summary>
        Public Property Destination As String
    End Class

    ''' <summary>The table service: travel times between every pair of coordinates.</summary>
    Public Class TableRequest
        Public Property Coordinates As Location()
    End Class

    ''' <summary>The match service: a GPS trace snapped to a route.</summary>
    Public Class MatchRequest
        Public Property Coordinates As Location()
        Public Property Steps As Boolean
        Public Property Overview As String
    End Class

    Public Class Route
        ''' <summary>The decoded overview polyline; empty when the overview is "false".</summary>
        Public Property Geometry As Location()
        Public Property Legs As RouteLeg()
    End Class

    Public Class RouteLeg
        ''' <summary>Empty unless the request asked for steps.</summary>
        Public Property Steps As RouteStep()
    End Class

    Public Class RouteStep
        Public Property Geometry As Location()
    End Class

    ''' <summary>An input coordinate as the server placed it; WaypointIndex is its position in the trip.</summary>
    Public Class Waypoint
        Public Property Location As Location
        Public Property WaypointIndex As Integer
    End Class

    Public Class RouteResponse
        Public Property Routes As Route()
    End Class

End Namespace
