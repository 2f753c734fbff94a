' Shows trucks on a DevExpress map as three cooperating layers: this layer draws a line with an
' end cap for each TruckPoints item, a separate callout layer marks each truck's latest position
' from today with its plate, and a lazily created path layer holds road-matched polylines. GetData
' queries today's TruckLocation records through XPO and refills the adapters. While the layer is
' visible, a 15-second timer repeats that load, sends each truck's points to an OSRM match service
' and adds the matched route to the path layer. The constructor must create the callout layer
' before the line adapter is first read, because building that adapter calls GetData, which writes
' to the callout layer.
Imports DevExpress.XtraMap
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Controler
Imports Osrm.Client
Imports Osrm.Client.Models
Imports Osrm.Client.Models.Responses

Public Class TrucksLayer
    Inherits VectorItemsLayer
    ''' <summary>
    ''' Map control that receives the callout layer and the path layer; it is set once in the
    ''' constructor.
    ''' </summary>
    Protected _map As NortaVan.UI.BaseObjects.oMapControl
    ''' <summary>
    ''' One truck segment as the line adapter binds it: Lat1/Lon1 is the start point and Lat2/Lon2
    ''' the end point, so the end cap marks the second point.
    ''' </summary>
    Public Class TruckPoints

        Private _truck As String
        Private _lat1 As Double
        Private _lon1 As Double
        Private _lat2 As Double
        Private _lon2 As Double
        Private _bearing As Double
        Private _speed As Double
        Private _created As DateTime
        Private _color As System.Drawing.Color
        Private _Plate As String

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Builds a segment from a start and an end point; Direction is stored as the bearing, and
        ''' Color is read as a packed ARGB integer through Color.FromArgb.
        ''' </summary>
        Public Sub New(Truck As String, s As GeoPoint, d As GeoPoint, Direction As Double, Speed As Double, Color As Integer, Created As DateTime, plate As String)
            Dim Hdng As Double = GeoUtils.CalculateBearing(s, d)
            Dim DistanceAngle As Double = GeoUtils.CalculateDistance(s, d)

            Me.Truck = Truck
            _lat1 = s.Latitude
            _lon1 = s.Longitude
            _lat2 = d.Latitude
            _lon2 = d.Longitude
            _speed = Speed
            _bearing = Direction
            _Plate = plate
            Me.Created = Created
            Me.Color = System.Drawing.Color.FromArgb(Color)
        End Sub

        ''' <summary>
        ''' Builds a segment from a single position; the end point comes from
        ''' GeoUtils.CalculateDestinationPoint on that position, so a lone fix still has two end
        ''' points to draw.
        ''' </summary>
        Public Sub New(Truck As String, Lat As Double, Lon As Double, Color As Integer, Created As DateTime, Plate As String)
            Dim LocD As GeoPoint = GeoUtils.CalculateDestinationPoint(New GeoPoint(Lat, Lon), 50, 80)
            Me.Truck = Truck
            _lat1 = Lat
            _lon1 = Lon
            _lat2 = LocD.Latitude
            _lon2 = LocD.Longitude
            _Plate = Plate
            Me.Created = Created
            Me.Color = System.Drawing.Color.FromArgb(Color)
        End Sub

        Public Property Truck As String
            Get
                Return _truck
            End Get
            Set(value As String)
                _truck = value
            End Set
        End Property

        Public Property Lat1 As Double
            Get
                Return _lat1
            End Get
            Set(value As Double)
                _lat1 = value
            End Set
        End Property

        Public Property Lon1 As Double
            Get
                Return _lon1
            End Get
            Set(value As Double)
                _lon1 = value
            End Set
        End Property

        Public Property Lat2 As Double
            Get
                Return _lat2
            End Get
            Set(value As Double)
                _lat2 = value
            End Set
        End Property

        Public Property Lon2 As Double
            Get
                Return _lon2
            End Get
            Set(value As Double)
                _lon2 = value
            End Set
        End Property

        ''' <summary>
        ''' Only the constructors in this class can set the speed; the line adapter reads it as the
        ''' "Speed" attribute.
        ''' </summary>
        Public Property Speed As Double
            Get
                Return _speed
            End Get
            Private Set(value As Double)
                _speed = value
            End Set
        End Property

        Public Property Created As DateTime
            Get
                Return _created
            End Get
            Set(value As DateTime)
                _created = value
            End Set
        End Property

        Public Property Color As System.Drawing.Color
            Get
                Return _color
            End Get
            Set(value As System.Drawing.Color)
                _color = value
            End Set
        End Property

        Public Property Plate As String
            Get
                Return _Plate
            End Get
            Set(value As String)
                _Plate = value
            End Set
        End Property

    End Class

    Private _Adapter As ListSourceDataAdapter
    ''' <summary>
    ''' Lazily builds the line adapter. Point 1 maps to Lon1/Lat1 and point 2 to Lon2/Lat2, and fill
    ''' and stroke come from Color with red as the default. GetData is called after _Adapter is
    ''' assigned, so when GetData reads Me.Adapter it gets this same instance instead of building a
    ''' new one.
    ''' </summary>
    Protected Friend ReadOnly Property Adapter As ListSourceDataAdapter
        Get
            If _Adapter Is Nothing Then
                _Adapter = New ListSourceDataAdapter
                With _Adapter
                    .DefaultMapItemType = MapItemType.Line
                    GetData()
                    .PropertyMappings.Add(New MapItemFillMapping() With {.DefaultValue = System.Drawing.Color.Red, .Member = "Color"})
                    .PropertyMappings.Add(New MapItemStrokeMapping() With {.DefaultValue = System.Drawing.Color.Red, .Member = "Color"})
                    .PropertyMappings.Add(New MapLinePoint1XMapping() With {.Member = "Lon1"})
                    .PropertyMappings.Add(New MapLinePoint1YMapping() With {.Member = "Lat1"})
                    .PropertyMappings.Add(New MapLinePoint2XMapping() With {.Member = "Lon2"})
                    .PropertyMappings.Add(New MapLinePoint2YMapping() With {.Member = "Lat2"})
                    .PropertyMappings.Add(New MapItemStrokeWidthMapping() With {.DefaultValue = 5})
                    .PropertyMappings.Add(New MapLineEndCapVisibleMapping() With {.DefaultValue = True})
                    .PropertyMappings.Add(New MapLineEndCapLengthMapping() With {.DefaultValue = 12})
                    .PropertyMappings.Add(New MapLineEndCapWidthMapping() With {.DefaultValue = 6})
                    .AttributeMappings.Add(New MapItemAttributeMapping("Speed", "Speed"))
                End With
            End If
            Return _Adapter
        End Get
    End Property

    Protected Friend ReadOnly Property Map As NortaVan.UI.BaseObjects.oMapControl
        Get
            Return _map
        End Get
    End Property

    ''' <summary>
    ''' Created on first read; every later read returns the same mapping, which binds the attribute
    ''' "Tag" to the member "This" as an object.
    ''' </summary>
    Public Readonly Property attr_tag As MapItemAttributeMapping
        Get
            If _attr_tag Is Nothing Then _attr_tag = New MapItemAttributeMapping("Tag", "This", FieldValueType.Object)
            Return _attr_tag
        End Get
    End Property

    Private _Icons As Dictionary(Of String, Bitmap)
    ''' <summary>
    ''' Bitmaps for the Pointer / Pins
    ''' </summary>
    Private ReadOnly Property Icons As Dictionary(Of String, Bitmap)
        Get
            ' Created empty on first access; no code here adds bitmaps to it.
            If _Icons Is Nothing Then
                _Icons = New Dictionary(Of String, Bitmap)
            End If
            Return _Icons
        End Get
    End Property

    ''' <summary>
    ''' Polling interval in milliseconds (15000 = 15 s); the Tick handler is attached only while the
    ''' layer is visible.
    ''' </summary>
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 15000}

    ''' <summary>
    ''' Reloads positions, then groups the line items by truck ID and asks OSRM to match each group.
    ''' The first matching is drawn in black with its last leg left out. Distinct uses reference
    ''' equality, because TruckPoints does not override Equals. The whole loop sits in one Try, so
    ''' one bad truck ID (New Guid throws on a non-GUID string) or an empty Matchings list ends that
    ''' tick's loop.
    ''' </summary>
    Private Sub timer_Tick(sender As Object, e As EventArgs)
        GetData()
        Try
            Dim Items As List(Of TruckPoints) = Adapter.DataSource
            Dim Trks As IEnumerable(Of String) = Items.Select(Function(t) t.Truck).Distinct
            For Each ID As String In Trks
                Dim Pths As List(Of TruckPoints) = Items.Where(Function(t) t.Truck = ID).Distinct.ToList
                Dim Res As MatchResponse = GetMatches(Pths)
                If (Not Object.Equals(Res, Nothing)) Then
                    Dim matching As Osrm.Client.Models.Route = Res.Matchings(0)
                    Dim Pl As MapPolyline = RoutePath(New Guid(ID), System.Drawing.Color.Black, "", matching, True)
                End If
            Next
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    Private WithEvents _Path As VectorItemsLayer
    ''' <summary>
    ''' Created on first access, one level above this layer's ZIndex (181 + 1 = 182), and added to
    ''' the map at that time. Selection and highlighting are off.
    ''' </summary>
    Public ReadOnly Property Path As VectorItemsLayer
        Get
            If _Path Is Nothing Then
                _Path = New VectorItemsLayer
                With _Path
                    .Data = New MapItemStorage
                    .ZIndex = Me.ZIndex + 1
                    .EnableSelection = False
                    .EnableHighlighting = False
                End With
                Map.Layers.Add(_Path)
            End If
            Return _Path
        End Get
    End Property
    Dim RoutePaths As Dictionary(Of Guid, MapPolyline)
    ''' <summary>
    ''' Creates / Recreate and Add a MapPolyline to the Paths layer
    ''' </summary>
    Private Function RoutePath(ID As Guid, Color As System.Drawing.Color, Title As String, Route As Osrm.Client.Models.Route, Optional ByVal ExcludeLast As Boolean = False) As MapPolyline
        If Object.Equals(RoutePaths, Nothing) Then
            RoutePaths = New Dictionary(Of Guid, MapPolyline)
        End If

        Dim MapPol As MapPolyline = Nothing
        If (Not RoutePaths.ContainsKey(ID)) Then
            MapPol = New MapPolyline() With {.Stroke = Color, .StrokeWidth = 4, .IsHitTestVisible = True, .HighlightedStrokeWidth = 4, .HighlightedStroke = Color}
            Select Case ExcludeLast
                Case False
                    ' Without ExcludeLast, the polyline uses the route's full geometry.
                    Dim gps As GeoPoint() = Route.Geometry.Select(Function(l) New GeoPoint(l.Latitude, l.Longitude)).ToArray
                    MapPol.Points.AddRange(gps)
                    CType(Path.Data, MapItemStorage).Items.Add(MapPol)
                    RoutePaths.Add(ID, MapPol)
                Case True


                    ' With ExcludeLast, only step geometries of legs before the last are joined.
                    ' For example, 3 legs give points from legs 0 and 1.
                    For Each paths In Route.Legs
                        If Route.Legs.ToList.IndexOf(paths) < Route.Legs.Count - 1 Then
                            For Each [step] In paths.Steps
                                Dim gps As GeoPoint() = [step].Geometry.Select(Function(l) New GeoPoint(l.Latitude, l.Longitude)).ToArray
                                MapPol.Points.AddRange(gps)

                            Next
                        End If
                    Next
                    CType(Path.Data, MapItemStorage).Items.Add(MapPol)

                    RoutePaths.Add(ID, MapPol)

            End Select

        Else
            ' The cached polyline is already in the path layer, so it is not added a second time.
            MapPol = RoutePaths.Item(ID)
        End If
        Return MapPol
    End Function

    Dim sql As String = "select Truck,Created,Lat,Lon from TruckLocations where  Created in (select max(Created) from TruckLocations where  CAST(Created as Date)=CAST(GETDATE() as Date) group by Truck)"

    Dim _attr_tag As MapItemAttributeMapping
    Private _Trucks As VectorItemsLayer
    Private ReadOnly Property Trucks As VectorItemsLayer
        Get
            Return _Trucks
        End Get
    End Property
    ''' <summary>
    ''' This layer gets ZIndex 181 and the callout layer 180, which puts the lines above the
    ''' callouts and the matched paths (182) above both.
    ''' </summary>
    Public Sub New(ByVal Map As NortaVan.UI.BaseObjects.oMapControl, Optional ByVal Visible As Boolean = False)
        MyBase.New()
        Name = "TrucksLayer"
        _map = Map
        ZIndex = 1 + 180
        If Object.Equals(_Trucks, Nothing) Then
            _Trucks = New VectorItemsLayer

            _Trucks.ZIndex = 179 + 1
            _Trucks.Data = New ListSourceDataAdapter
            Map.Layers.Add(_Trucks)
            With CType(_Trucks.Data, ListSourceDataAdapter)
                ' Each callout sits at Lat/Lon, shows Plate as its text and takes its stroke from
                ' Color; these members must exist on the objects GetData projects.
                .DefaultMapItemType = MapItemType.Callout
                .Mappings.Latitude = "Lat"
                .Mappings.Longitude = "Lon"
                .Mappings.Text = "Plate"
                .PropertyMappings.Add(New MapItemStrokeMapping() With {.DefaultValue = System.Drawing.Color.Red, .Member = "Color"})

            End With
        End If
        ' Reading Adapter here runs GetData for the first time, so _Trucks must already exist.
        Data = Adapter
        Me.Visible = Visible
        EnableSelection = False
        EnableHighlighting = False
        AllowEditItems = True

    End Sub

    Private Sub GetData()
        Dim Trucks As New List(Of TruckPoints)
        Dim Fr As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("el-GR")

        Dim TrucksLocations As New List(Of TruckLocation)


        ' Loads today's locations that have a truck, ordered by creation time. The lambdas below
        ' then run in memory.
        Dim Res As List(Of TruckLocation) = (From x In New XPQuery(Of TruckLocation)(dbHelper.NewUnitOfWork) Where x.Created.Date = DateTime.Today AndAlso Not Equals(x.Truck, Nothing) Order By x.Created Distinct).ToList
        ' Keeps the newest location of each truck: rows are sorted newest first, grouped by truck
        ' OID, and the first row of each group is kept, with groups ordered by OID descending. For
        ' example, one truck with fixes at 08:00 and 09:30 keeps only 09:30.
        TrucksLocations = Res.OrderByDescending(Function(x) x.Created).GroupBy(Function(g) g.Truck.OID).OrderByDescending(Function(g) g.Key).[Select](Function(g) g.FirstOrDefault).ToList

        ' Projects each location to an anonymous object carrying the members the callout mappings
        ' read (Lat, Lon, Color, Plate).
        CType(Me.Trucks.Data, ListSourceDataAdapter).DataSource = TrucksLocations.Select(Function(d) New With {.ID = d.OID, .Lat = d.Lat, .Lon = d.Lon, .Color = d.Truck.COLOR, .Plate = d.Truck.Plate}).ToList

        ' The line adapter's data source is replaced only when at least one location was found
        ' today; otherwise it keeps its previous items.
        If TrucksLocations.Count > 0 Then
            CType(Me.Adapter, ListSourceDataAdapter).DataSource = Trucks
        End If
    End Sub


#Region "OSMR MAPPING"

    ''' <summary>
    ''' First route of the cached route response, or Nothing when there is no response or it has no
    ''' routes.
    ''' </summary>
    Private ReadOnly Property OpenRoute As Osrm.Client.Models.Route
        Get
            If (Not Object.Equals(_Response, Nothing)) AndAlso (_Response.Routes.Count > 0) Then
                Return _Response.Routes(0)
            End If
            Return Nothing
        End Get
    End Property

    Dim _Response As RouteResponse
    Dim _Match As MatchResponse
    Public Function GetServerData(ByVal Refresh As Boolean) As RouteResponse
        If (Refresh) Then
            _Response = Nothing
        End If
        Dim Res As RouteResponse = Nothing
        Return Res
    End Function

    ''' <summary>
    ''' Matches one truck's trace and returns Nothing when there are fewer than three points. For
    ''' example, 2 points skip the request. Only each segment's start point (Lat1/Lon1) is sent, in
    ''' list order, with steps and full geometry requested.
    ''' </summary>
    Public Function GetMatches(Data As List(Of TruckPoints)) As MatchResponse
        Dim Res As MatchResponse = Nothing
        If Data.Count > 2 Then
            Dim Locs As List(Of Osrm.Client.Location) = Data.Select(Function(ap)
                                                             Dim Coord As Osrm.Client.Location = New Osrm.Client.Location(ap.Lat1, ap.Lon1)
                                                             Return Coord
                                                         End Function).ToList
            Dim Coordinates As New List(Of Osrm.Client.Location)
            Coordinates.AddRange(Locs)
            If Coordinates.Count > 0 Then
                Try
                    Dim Request = New MatchRequest() With {.Coordinates = Coordinates.ToArray, .Steps = True, .Overview = "full"}
                    ' A WebException is swallowed, so the caller gets Nothing. Other exceptions
                    ' reach the caller, which is the timer handler's Try.
                    Res = UiHelper.osrm.Match(Request)

                Catch ex As System.Net.WebException

                End Try
            End If
        End If
        Return Res
    End Function

#End Region

#Region "Internal Events"
    ''' <summary>
    ''' Mirrors visibility onto the callout layer. Showing loads data at once and then starts
    ''' polling, and hiding stops the timer and detaches the handler attached on show.
    ''' </summary>
    Private Sub TrucksLayervb_VisibleChanged(sender As Object, e As LayerVisibleChangedEventArgs) Handles Me.VisibleChanged
        Trucks.Visible = e.Visible
        Select Case e.Visible
            Case True
                GetData()

                AddHandler timer.Tick, AddressOf timer_Tick
                timer.Enabled = True

            Case False
                timer.Enabled = False
                RemoveHandler timer.Tick, AddressOf timer_Tick
        End Select
    End Sub
#End Region

End Class
