' Stand-in for an OSRM v5 route server: answers route, trip, table, nearest and match from great-circle distances at a fixed speed, with straight lines between the points.
Imports System.Globalization
Imports System.Text

Public Class OsrmService
    Inherits LocalService

    ''' <summary>The speed every answer assumes, in metres per second (50 km/h).</summary>
    Public Const Speed As Double = 50 / 3.6
    Private Const EarthRadius As Double = 6371000

    Private Class Point
        Public Lat As Double
        Public Lon As Double
    End Class

    Public Overrides ReadOnly Property Prefix As String = "/osrm"

    ''' <summary>
    ''' path is /{service}/{version}/{profile}/{lon},{lat};{lon},{lat}…
    ''' </summary>
    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        Dim parts = path.Trim("/"c).Split("/"c)
        Dim points As List(Of Point) = Nothing
        If parts.Length = 4 Then points = ParsePoints(Uri.UnescapeDataString(parts(3)))
        If points Is Nothing OrElse points.Count = 0 Then
            Refuse(context, "InvalidQuery", "Query string malformed")
            Return
        End If
        Dim query = context.Request.QueryString
        Dim steps = query("steps") = "true"
        Dim overview = If(query("overview"), "simplified")
        Select Case parts(0)
            Case "route"
                If points.Count < 2 Then
                    Refuse(context, "InvalidOptions", "Number of coordinates needs to be at least two")
                    Return
                End If
                ReplyJson(context, 200, New JObject From {
                    {"code", "Ok"},
                    {"routes", New JArray(RouteJson(points, steps, overview))},
                    {"waypoints", New JArray(points.Select(Function(p) WaypointJson(p)))}})
            Case "trip"
                ' Any mix of source, destination and roundtrip is served here, whereas real OSRM
                ' refuses roundtrip=false unless source=first and destination=last.
                Dim order = TripOrder(points, query("source") = "first", query("destination") = "last")
                Dim visited = order.Select(Function(i) points(i)).ToList()
                If query("roundtrip") <> "false" Then visited.Add(points(order(0)))
                ReplyJson(context, 200, New JObject From {
                    {"code", "Ok"},
                    {"trips", New JArray(RouteJson(visited, steps, overview))},
                    {"waypoints", New JArray(points.Select(Function(p, i) WaypointJson(p, New JProperty("trips_index", 0), New JProperty("waypoint_index", order.IndexOf(i)))))}})
            Case "table"
                Dim reply As New JObject From {
                    {"code", "Ok"},
                    {"durations", New JArray(points.Select(Function(a) New JArray(points.Select(Function(b) Math.Round(Distance(a, b) / Speed, 1)))))},
                    {"sources", New JArray(points.Select(Function(p) WaypointJson(p)))},
                    {"destinations", New JArray(points.Select(Function(p) WaypointJson(p)))}}
                ' Durations are always sent, and distances are added only on request; real OSRM
                ' with annotations=distance alone returns distances without durations.
                If If(query("annotations"), "").Contains("distance") Then
                    reply("distances") = New JArray(points.Select(Function(a) New JArray(points.Select(Function(b) Math.Round(Distance(a, b), 1)))))
                End If
                ReplyJson(context, 200, reply)
            Case "nearest"
                ' No road network here: the nearest point is the point itself.
                ReplyJson(context, 200, New JObject From {{"code", "Ok"}, {"waypoints", New JArray(WaypointJson(points(0)))}})
            Case "match"
                If points.Count < 2 Then
                    Refuse(context, "InvalidOptions", "Number of coordinates needs to be at least two")
                    Return
                End If
                ' The trace is taken as driven: one matching through every point in the order sent.
                Dim matching = RouteJson(points, steps, overview)
                matching("confidence") = 1
                ReplyJson(context, 200, New JObject From {
                    {"code", "Ok"},
                    {"matchings", New JArray(matching)},
                    {"tracepoints", New JArray(points.Select(Function(p, i) WaypointJson(p, New JProperty("matchings_index", 0), New JProperty("waypoint_index", i), New JProperty("alternatives_count", 0))))}})
            Case Else
                Refuse(context, "InvalidService", "Service " & parts(0) & " not found")
        End Select
    End Sub

    Private Shared Sub Refuse(context As HttpListenerContext, code As String, message As String)
        ReplyJson(context, 400, New JObject From {{"code", code}, {"message", message}})
    End Sub

    Private Shared Function ParsePoints(text As String) As List(Of Point)
        Dim ret As New List(Of Point)
        For Each pair In text.Split(";"c)
            Dim values = pair.Split(","c)
            Dim lon, lat As Double
            If values.Length <> 2 OrElse
               Not Double.TryParse(values(0), NumberStyles.Float, CultureInfo.InvariantCulture, lon) OrElse
               Not Double.TryParse(values(1), NumberStyles.Float, CultureInfo.InvariantCulture, lat) OrElse
               Math.Abs(lat) > 90 OrElse Math.Abs(lon) > 180 Then Return Nothing
            ret.Add(New Point With {.Lat = lat, .Lon = lon})
        Next
        Return ret
    End Function

    ''' <summary>Great-circle distance in metres (haversine).</summary>
    Private Shared Function Distance(a As Point, b As Point) As Double
        Dim rad = Math.PI / 180
        Dim dLat = (b.Lat - a.Lat) * rad
        Dim dLon = (b.Lon - a.Lon) * rad
        Dim h = Math.Sin(dLat / 2) ^ 2 + Math.Cos(a.Lat * rad) * Math.Cos(b.Lat * rad) * Math.Sin(dLon / 2) ^ 2
        Return 2 * EarthRadius * Math.Asin(Math.Min(1, Math.Sqrt(h)))
    End Function

    ''' <summary>
    ''' The visiting order by nearest neighbour: from the first point, always on to the closest one not yet
    ''' visited; with lastFixed the last point is kept for the end. The first point begins the trip also when
    ''' the source is "any".
    ''' </summary>
    Private Shared Function TripOrder(points As List(Of Point), firstFixed As Boolean, lastFixed As Boolean) As List(Of Integer)
        Dim finish = If(lastFixed AndAlso points.Count > 1, points.Count - 1, -1)
        Dim order As New List(Of Integer) From {0}
        Dim left = Enumerable.Range(1, points.Count - 1).Where(Function(i) i <> finish).ToList()
        While left.Count > 0
            Dim current = points(order.Last())
            Dim nearest = left.OrderBy(Function(i) Distance(current, points(i))).First()
            order.Add(nearest)
            left.Remove(nearest)
        End While
        If finish >= 0 Then order.Add(finish)
        Return order
    End Function

    ''' <summary>A route through the points in the order given, one leg between each two, straight lines.</summary>
    Private Shared Function RouteJson(points As List(Of Point), steps As Boolean, overview As String) As JObject
        Dim legs As New JArray
        For i = 0 To points.Count - 2
            Dim a = points(i)
            Dim b = points(i + 1)
            Dim metres = Distance(a, b)
            Dim legSteps As New JArray
            If steps Then
                ' Each leg gets only a depart step and an arrive step, with no bearings or
                ' intersections, whereas real OSRM emits one step per manoeuvre along the road.
                legSteps.Add(StepJson({a, b}, metres, "depart"))
                legSteps.Add(StepJson({b, b}, 0, "arrive"))
            End If
            legs.Add(New JObject From {{"distance", Math.Round(metres, 1)}, {"duration", Math.Round(metres / Speed, 1)}, {"weight", Math.Round(metres / Speed, 1)}, {"summary", ""}, {"steps", legSteps}})
        Next
        Dim total = legs.Sum(Function(l) CDbl(l("distance")))
        Dim route As New JObject From {{"distance", Math.Round(total, 1)}, {"duration", Math.Round(total / Speed, 1)}, {"weight", Math.Round(total / Speed, 1)}, {"weight_name", "duration"}}
        ' Only overview=false drops the geometry: full and simplified both get the same straight
        ' polyline through the points. The geometries parameter is ignored, so the answer is
        ' always precision-5 polyline text, even where real OSRM would send GeoJSON or polyline6.
        If overview <> "false" Then route("geometry") = Encode(points)
        route("legs") = legs
        Return route
    End Function

    Private Shared Function StepJson(points As Point(), metres As Double, type As String) As JObject
        Return New JObject From {
            {"distance", Math.Round(metres, 1)},
            {"duration", Math.Round(metres / Speed, 1)},
            {"geometry", Encode(points)},
            {"name", ""},
            {"mode", "driving"},
            {"maneuver", New JObject From {{"type", type}, {"location", New JArray(Math.Round(points(0).Lon, 6), Math.Round(points(0).Lat, 6))}}}}
    End Function

    Private Shared Function WaypointJson(p As Point, ParamArray extra As JProperty()) As JObject
        ' Each waypoint sits exactly on its input point, with distance always 0 and hint empty,
        ' whereas real OSRM gives the distance to the snapped road position and a hint for reuse.
        Dim ret As New JObject From {{"hint", ""}, {"distance", 0}, {"name", ""}, {"location", New JArray(Math.Round(p.Lon, 6), Math.Round(p.Lat, 6))}}
        For Each e In extra
            ret.Add(e)
        Next
        Return ret
    End Function

    ''' <summary>
    ''' An encoded polyline as OSRM writes it (precision 5, latitude first): each value the difference from the
    ''' one before, zigzag-coded, in 5-bit chunks plus 63, with bit 32 set on every chunk but the last.
    ''' </summary>
    Private Shared Function Encode(points As IEnumerable(Of Point)) As String
        Dim text As New StringBuilder
        Dim lastLat = 0
        Dim lastLon = 0
        For Each p In points
            Dim lat = CInt(Math.Round(p.Lat * 100000.0))
            Dim lon = CInt(Math.Round(p.Lon * 100000.0))
            EncodeValue(text, lat - lastLat)
            EncodeValue(text, lon - lastLon)
            lastLat = lat
            lastLon = lon
        Next
        Return text.ToString()
    End Function

    Private Shared Sub EncodeValue(text As StringBuilder, value As Integer)
        Dim v = If(value < 0, Not (value << 1), value << 1)
        While v >= 32
            text.Append(ChrW((32 Or (v And 31)) + 63))
            v >>= 5
        End While
        text.Append(ChrW(v + 63))
    End Sub

End Class
