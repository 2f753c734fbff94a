' Stand-in for the Osrm.Client package (not served): the OSRM v5 client as the screens create and call it, over plain HTTP in OSRM's URL form.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports Osrm.Client.Models
Imports Osrm.Client.Models.Responses

Namespace Osrm.Client.v5

    Public Class Osrm5x

        ''' <summary>
        ''' Environment variable (or appSettings key) with the address of a route server on this machine, as
        ''' "http://localhost:8090/osrm". When set, requests go there instead of the address the caller gives;
        ''' empty keeps the caller's address.
        ''' </summary>
        Public Const ServerSetting As String = "NORTAVAN_OSRM_SERVER"

        Private ReadOnly _url As String
        Private ReadOnly _version As String
        Private ReadOnly _profile As String

        Public Sub New(url As String, Optional version As String = "v1", Optional profile As String = "driving")
            Dim local = If(Environment.GetEnvironmentVariable(ServerSetting), ConfigurationManager.AppSettings(ServerSetting))
            _url = If(String.IsNullOrEmpty(local), url, local).TrimEnd("/"c)
            _version = version
            _profile = profile
        End Sub

        Public Function Route(request As RouteRequest) As RouteResponse
            Dim json = [Get]("route", request.Coordinates, StepOptions(request.Steps, request.Overview))
            Return New RouteResponse With {.Routes = json("routes").Select(AddressOf ReadRoute).ToArray()}
        End Function

        Public Function Trip(request As TripRequest) As TripResponse
            Dim options = StepOptions(request.Steps, request.Overview)
            options.Add("roundtrip=" & request.RoundTrip.ToString().ToLowerInvariant())
            If Not String.IsNullOrEmpty(request.Source) Then options.Add("source=" & request.Source)
            If Not String.IsNullOrEmpty(request.Destination) Then options.Add("destination=" & request.Destination)
            If request.Annotate Then options.Add("annotations=true")
            Dim json = [Get]("trip", request.Coordinates, options)
            Return New TripResponse With {
                .Trips = json("trips").Select(AddressOf ReadRoute).ToList(),
                .Waypoints = json("waypoints").Select(AddressOf ReadWaypoint).ToArray()}
        End Function

        Public Function Table(request As TableRequest) As TableResponse
            Dim json = [Get]("table", request.Coordinates, New List(Of String))
            Return New TableResponse With {.Durations = json("durations").Select(Function(row) row.Select(Function(cell) CDbl(cell)).ToArray()).ToArray()}
        End Function

        Public Function Table(ParamArray coordinates As Location()) As TableResponse
            Return Table(New TableRequest With {.Coordinates = coordinates})
        End Function

        Public Function Nearest(ParamArray coordinates As Location()) As NearestResponse
            Dim json = [Get]("nearest", coordinates, New List(Of String))
            Return New NearestResponse With {.Waypoints = json("waypoints").Select(AddressOf ReadWaypoint).ToArray()}
        End Function

        Public Function Match(request As MatchRequest) As MatchResponse
            Dim json = [Get]("match", request.Coordinates, StepOptions(request.Steps, request.Overview))
            Return New MatchResponse With {.Matchings = json("matchings").Select(AddressOf ReadRoute).ToArray()}
        End Function

        Private Shared Function StepOptions(steps As Boolean, overview As String) As List(Of String)
            Dim ret As New List(Of String) From {"steps=" & steps.ToString().ToLowerInvariant()}
            If Not String.IsNullOrEmpty(overview) Then ret.Add("overview=" & overview)
            Return ret
        End Function

        ''' <summary>
        ''' GET {server}/{service}/{version}/{profile}/{lon},{lat};…?{options}. A refusal of the server comes as a
        ''' WebException, as the callers expect.
        ''' </summary>
        Private Function [Get](service As String, coordinates As Location(), options As List(Of String)) As JObject
            Dim points = String.Join(";", coordinates.Select(Function(c) String.Format(CultureInfo.InvariantCulture, "{0:0.0#####},{1:0.0#####}", c.Longitude, c.Latitude)))
            Dim address = String.Format("{0}/{1}/{2}/{3}/{4}", _url, service, _version, _profile, points)
            If options.Count > 0 Then address &= "?" & String.Join("&", options)
            Dim request = CType(WebRequest.Create(address), HttpWebRequest)
            Using response = request.GetResponse(), reader As New StreamReader(response.GetResponseStream(), Encoding.UTF8)
                Dim json = JObject.Parse(reader.ReadToEnd())
                If CStr(json("code")) <> "Ok" Then Throw New WebException(String.Format("{0}: {1}", json("code"), json("message")))
                Return json
            End Using
        End Function

        Private Shared Function ReadRoute(json As JToken) As Route
            Return New Route With {
                .Geometry = Decode(CStr(json("geometry"))),
                .Legs = json("legs").Select(Function(leg) New RouteLeg With {
                    .Distance = If(leg("distance") IsNot Nothing, CDbl(leg("distance")), 0), .Duration = If(leg("duration") IsNot Nothing, CDbl(leg("duration")), 0),
                    .Steps = If(leg("steps"), New JArray()).Select(Function([step]) New RouteStep With {.Geometry = Decode(CStr([step]("geometry")))}).ToArray()}).ToArray()}
        End Function

        Private Shared Function ReadWaypoint(json As JToken) As Waypoint
            Return New Waypoint With {
                .Location = New Location(CDbl(json("location")(1)), CDbl(json("location")(0))),
                .WaypointIndex = If(json("waypoint_index") IsNot Nothing, CInt(json("waypoint_index")), 0)}
        End Function

        ''' <summary>
        ''' An encoded polyline (precision 5, latitude first): each value is the zigzag-coded difference from
        ''' the one before, in 5-bit chunks plus 63, bit 32 marking that another chunk follows.
        ''' </summary>
        Private Shared Function Decode(polyline As String) As Location()
            Dim ret As New List(Of Location)
            If String.IsNullOrEmpty(polyline) Then Return ret.ToArray()
            Dim index = 0
            Dim lat = 0
            Dim lon = 0
            While index < polyline.Length
                lat += NextValue(polyline, index)
                lon += NextValue(polyline, index)
                ret.Add(New Location(lat / 100000.0, lon / 100000.0))
            End While
            Return ret.ToArray()
        End Function

        Private Shared Function NextValue(polyline As String, ByRef index As Integer) As Integer
            Dim result = 0
            Dim shift = 0
            Dim chunk As Integer
            Do
                chunk = AscW(polyline(index)) - 63
                index += 1
                result = result Or ((chunk And 31) << shift)
                shift += 5
            Loop While chunk >= 32
            Return If((result And 1) = 1, Not (result >> 1), result >> 1)
        End Function

    End Class

End Namespace
