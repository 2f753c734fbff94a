' Plots a day's appointments as icon markers on a map and, each time data loads, draws road paths
' for their routes on a second layer stacked above the markers. A list of Appointment objects
' feeds the ListSourceDataAdapter. Its attribute mappings expose customer fields, times and, under
' "Tag", the appointment itself. When DataLoaded fires, ApplyImages gives each marker an icon
' built by GetIcon, LoadRoutes rebuilds the route polylines from OSRM trip or route responses on a
' background task, and the view can zoom to fit the markers. Icons are cached by a
' route/sort/colour key for the layer's lifetime, while the polylines in RoutePaths are dropped
' and rebuilt on every load.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraMap
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Extensions
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects.DataControl
Imports NortaVan.UI.BaseObjects.Extentions
Imports System.ComponentModel
Imports NortaVan.Core.General

Public Class AppsLayer
    Inherits VectorItemsLayer

#Region "Structs"
    ''' <summary>
    ''' Holds a route id, colour and start point; all three are set once by the constructor and
    ''' exposed only through private read-only properties.
    ''' </summary>
    Private Structure RouteInfos
        Private _id As Guid
        Private _color As System.Drawing.Color
        Private _start As GeoPoint

        Public Sub New(id As Guid, color As System.Drawing.Color, point As GeoPoint)
            _id = id
            _color = color
            _start = point
        End Sub

        Private ReadOnly Property id As Guid
            Get
                Return _id
            End Get
        End Property

        Private ReadOnly Property color As System.Drawing.Color
            Get
                Return _color
            End Get
        End Property

        Private ReadOnly Property start As GeoPoint
            Get
                Return _start
            End Get
        End Property

    End Structure

    ''' <summary>
    ''' A start/finish time window; HourGroups produces one Group for each distinct pair of
    ''' appointment times.
    ''' </summary>
    Public Structure Group
        Private _start As Date
        Private _finish As Date
        Public Sub New(Start As Date, Finish As Date)
            _start = Start
            _finish = Finish
        End Sub

        Public ReadOnly Property Start As Date
            Get
                Return _start
            End Get
        End Property

        Public ReadOnly Property Finish As Date
            Get
                Return _finish
            End Get
        End Property

        ''' <summary>
        ''' Formats the window as hours and minutes, so a start of 09:00 and a finish of 10:30 give
        ''' "09:00 - 10:30"; it is a property, so callers read it without parentheses.
        ''' </summary>
        Public ReadOnly Property ToString As String
            Get
                Return $"{Start.ToString("HH:mm")} - {Finish.ToString("HH:mm")}"
            End Get
        End Property
    End Structure
#End Region
    ''' <summary>
    ''' The owning map control: Path adds its layer to this control's Layers, and LoadRoute and
    ''' LoadRoutes read marker items from its AppointmentsLayer.
    ''' </summary>
    Protected _map As oMapControl
    Private _Adapter As ListSourceDataAdapter
    Private _clusterer As DistanceBasedClusterer
    Private _Storage As MapItemStorage
    Private _StorageClusterer As DistanceBasedClusterer
    ''' <summary>
    ''' Finished icons keyed by the string from IconName, so markers with the same route, sort
    ''' number and colour share one bitmap.
    ''' </summary>
    Private _Icons As Dictionary(Of String, Bitmap)
    Private WithEvents _Path As VectorItemsLayer
    ''' <summary>
    ''' One polyline per route OID; LoadRoutes sets it to Nothing before each rebuild, and RoutePath
    ''' recreates it on its next call.
    ''' </summary>
    Private RoutePaths As Dictionary(Of Guid, MapPolyline)
    Private _attr_tag As MapItemAttributeMapping

    ''' <summary>
    ''' A ZIndex of 100 places the Path layer, created later at ZIndex + 1, above these markers;
    ''' reading Adapter here also builds all its field mappings.
    ''' </summary>
    Public Sub New(Map As oMapControl)
        _map = Map
        ZIndex = 100
        Me.Data = Me.Adapter
        Visible = True
    End Sub

    Public Event RoutesLoaded(sender As AppsLayer)

    Protected Friend ReadOnly Property Map As oMapControl
        Get
            Return Me._map
        End Get
    End Property

    ''' <summary>
    ''' Takes the DoDate of the first appointment in the data source, or the default Date when the
    ''' list is empty; the data source must be a List(Of Appointment) or the cast throws.
    ''' </summary>
    Public ReadOnly Property Day As Date
        Get
            Return CType(CType(Me.Data, ListSourceDataAdapter).DataSource, List(Of Appointment)).Select(Function(a) a.DoDate).FirstOrDefault
        End Get
    End Property

    Public ReadOnly Property attr_tag As MapItemAttributeMapping
        Get
            ' Maps the "Tag" attribute to the member "This" as an Object; ApplyImages and
            ' LoadRoute cast Attributes("Tag").Value to Appointment, so each item's Tag must hold
            ' its appointment.
            If _attr_tag Is Nothing Then _attr_tag = New MapItemAttributeMapping("Tag", "This", FieldValueType.[Object])
            Return _attr_tag
        End Get
    End Property


    ''' <summary>
    ''' Lazily creates a MapItemStorage with a 60-pixel clusterer; it is separate from Data, which
    ''' the constructor binds to Adapter.
    ''' </summary>
    Public ReadOnly Property Storage As MapItemStorage
        Get
            If Equals(_Storage, Nothing) Then
                _Storage = New MapItemStorage
                Dim storageClusterer As DistanceBasedClusterer
                With _Storage
                End With
                storageClusterer = New DistanceBasedClusterer With {.StepInPixels = 60}
                _Storage.Clusterer = storageClusterer
            End If
            Return _Storage
        End Get
    End Property

    ''' <summary>
    ''' Created once, on first read; markers are placed from DotLat/DotLon, and the attribute names
    ''' registered here are the placeholders ApplyPattern uses in the tooltip.
    ''' </summary>
    Protected Friend ReadOnly Property Adapter As ListSourceDataAdapter
        Get
            If _Adapter Is Nothing Then
                If MySharedSettings.GIS.UseClusteters Then
                    _Adapter = New ListSourceDataAdapter()
                Else
                    _Adapter = New ListSourceDataAdapter()
                End If
                With _Adapter
                    .Mappings.Latitude = "DotLat"
                    .Mappings.Longitude = "DotLon"
                    With .AttributeMappings
                        .Add(New MapItemAttributeMapping("Name", "Customer.FullName", FieldValueType.[String]))
                        .Add(New MapItemAttributeMapping("Address", "Customer.Address", FieldValueType.[String]))
                        .Add(New MapItemAttributeMapping("Order", "Sort", FieldValueType.[String]))
                        .Add(New MapItemAttributeMapping("Place", "Customer.Region.DESCRIPTION", FieldValueType.[String]))
                        .Add(New MapItemAttributeMapping("CustomerYear", "Customer.CDate", FieldValueType.DateTime))
                        .Add(New MapItemAttributeMapping("cRem1", "Customer.Remark1", FieldValueType.[String]))
                        .Add(New MapItemAttributeMapping("cRem2", "Customer.Remark2", FieldValueType.[String]))
                        .Add(New MapItemAttributeMapping("cRem3", "Customer.Remark3", FieldValueType.[String]))
                        .Add(New MapItemAttributeMapping("Remarks", "Description", FieldValueType.[String]))
                        .Add(New MapItemAttributeMapping("Start", "Start", FieldValueType.DateTime))
                        .Add(New MapItemAttributeMapping("Finish", "Finish", FieldValueType.DateTime))
                        .Add(New MapItemAttributeMapping("Arrival", "Arrival", FieldValueType.DateTime))
                        .Add(attr_tag)
                    End With
                End With
            End If
            Return _Adapter
        End Get
    End Property

    ''' <summary>
    ''' Lazily created clusterer that merges markers closer than 50 pixels.
    ''' </summary>
    Protected Friend ReadOnly Property Clusterer As DistanceBasedClusterer
        Get
            If Equals(_clusterer, Nothing) Then
                With Me
                    ._clusterer = New DistanceBasedClusterer With {.StepInPixels = 50}
                End With
            End If
            Return _clusterer
        End Get
    End Property
    Private ReadOnly Property Icons As Dictionary(Of String, Bitmap)
        Get
            If _Icons Is Nothing Then _Icons = New Dictionary(Of String, Bitmap)
            Return _Icons
        End Get
    End Property

    ''' <summary>
    ''' Sorts by Start and then Finish, then groups on an anonymous type with Key fields so that
    ''' equal time pairs compare by value; for 09:00-10:00, 09:00-10:00 and 11:00-12:00 this yields
    ''' two Groups in that order.
    ''' </summary>
    Public ReadOnly Property HourGroups As List(Of Group)
        Get
            Dim groups = CType(Adapter.DataSource, List(Of Appointment)).OrderBy(Function(a) a.Start).ThenBy(Function(a) a.Finish).
            GroupBy(Function(a) New With {Key .Start = a.Start, Key .Finish = a.Finish}).
            Select(Function(a) New Group(a.Key.Start, a.Key.Finish))
            Return groups.ToList
        End Get
    End Property

    ''' <summary>
    ''' Created on first access, with its own MapItemStorage and with selection and highlighting
    ''' turned off, then added to the map's layers; later reads return the same layer.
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
                _map.Layers.Add(_Path)
            End If
            Return _Path
        End Get
    End Property

    ''' <summary>
    ''' Converts the route's stored ARGB value into the colour of the path strip and polyline.
    ''' </summary>
    Private Function atColor(Route As Route) As System.Drawing.Color
        Dim c As System.Drawing.Color = System.Drawing.Color.FromArgb(Route.COLOR)
        Return c
    End Function
    ''' <summary>
    ''' Converts the hour group's stored ARGB value into the icon's background colour.
    ''' </summary>
    Private Function HourColor(Hour As HourGroup) As System.Drawing.Color
        Dim c As System.Drawing.Color = System.Drawing.Color.FromArgb(Hour.COLOR)
        Return c
    End Function

    ''' <summary>
    ''' Maps each known priority to a fixed colour; any other value falls through to Transparent.
    ''' </summary>
    Private Function PriorityColor(Priority As Priorities) As System.Drawing.Color
        Dim c As System.Drawing.Color = System.Drawing.Color.Transparent
        Select Case Priority
            Case Priorities.Low
                c = System.Drawing.Color.SlateBlue
            Case Priorities.Normal
                c = System.Drawing.Color.LightGreen
            Case Priorities.High
                c = System.Drawing.Color.Orange
            Case Priorities.Urgent
                c = System.Drawing.Color.DarkRed

        End Select
        Return c
    End Function

    ''' <summary>
    ''' Returns a cached icon when the key matches; otherwise draws a 32x32 image with an hour-group
    ''' colour block, a route-colour strip under it and the sort number in white, then caches the
    ''' result.
    ''' </summary>
    Public Function GetIcon(row As Appointment) As Bitmap
        Dim bmp As Bitmap = Nothing
        Dim policaA As Font = Nothing
        Dim g As Graphics = Nothing
        Dim newBitmap As Bitmap = Nothing

        ' Defaults to black's ARGB as a decimal string when the hour group has no colour, so the
        ' key can still be built from a colour value.
        Dim iconBackgroundColor As String = System.Drawing.Color.FromKnownColor(KnownColor.Black).ToArgb.ToString
        If Not String.IsNullOrEmpty(row.HourGroup.COLOR) Then iconBackgroundColor = row.HourGroup.COLOR
        ' The key combines the route OID, the sort number and the ARGB integer, for example
        ' "<route guid>|3|<argb>".
        Dim Name = IconName(row.Route.OID, row.Sort, System.Drawing.Color.FromArgb(iconBackgroundColor))

        If Icons.ContainsKey(Name) Then
            ' A cache hit hands back the shared bitmap, so callers get the same instance each
            ' time.
            bmp = Icons(Name)
            Return bmp
        End If

        Dim boxSize As Integer = 32
        Dim padding = 0
        ' With padding 0, actualSize equals boxSize, which is 32.
        Dim actualSize = boxSize - (padding * 2)

        Try
            policaA = New Font("Segoe UI", 12, FontStyle.Bold, GraphicsUnit.Pixel)

            newBitmap = New Bitmap(boxSize, boxSize, Imaging.PixelFormat.Format32bppPArgb)
            g = Graphics.FromImage(newBitmap)
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            Dim r As New Rectangle(0, 0, newBitmap.Width, newBitmap.Height)
            Dim pathColor As System.Drawing.Color = atColor(row.Route)
            Dim hourBackColor As System.Drawing.Color = HourColor(row.HourGroup)
            g.FillRectangle(Brushes.Transparent, r)
            ' The 24x19 hour block starts at (4,4), and the 6-pixel route strip starts at y 22, so
            ' the two overlap by one row and the strip is drawn on top.
            Dim RH As New Rectangle(4, 4, 24, 19)
            Dim rP = New Rectangle(4, 22, 24, 6)

            g.FillRectangle(New SolidBrush(hourBackColor), RH)
            g.FillRectangle(New SolidBrush(pathColor), rP)

            ' The number is drawn only for a positive Sort, so unsorted appointments show plain
            ' colour blocks.
            If row.Sort > 0 Then
                Dim size As New SizeF
                size = g.MeasureString(row.Sort, policaA, New PointF(0, 0), Nothing)
                ' Centres the text in the full 32-pixel box; text measuring 14x16 gives x =
                ' CInt(16 - 7) = 9 and y = CInt(16 - 8) = 8.
                Dim x As Double = CInt((actualSize / 2) - (size.Width / 2))
                Dim y As Double = CInt((actualSize / 2) - (size.Height / 2))
                g.DrawString(row.Sort, policaA, New SolidBrush(System.Drawing.Color.White), x, y)
            End If

            ' Converting through an icon handle yields a separate bitmap, so the cached image
            ' stays usable after newBitmap is disposed in Finally.
            bmp = Icon.FromHandle(newBitmap.GetHicon).ToBitmap
            Icons.Add(Name, bmp)

            Return bmp

        Catch ex As Exception
            g.Dispose()
            newBitmap.Dispose()
            bmp = Nothing
        Finally
            g.Dispose()
            newBitmap.Dispose()
        End Try

        ' Reached only when the Catch branch ran, which leaves bmp as Nothing.
        Return bmp
    End Function

    Public Function IconName(Route As Guid, Counter As Integer, Color As System.Drawing.Color) As String

        ' Builds the cache key used by GetIcon: the three parts joined by "|".
        Return String.Format("{0}|{1}|{2}", Route.ToString, Counter, Color.ToArgb)
    End Function

    ''' <summary>
    ''' Creates and registers a polyline only the first time an ID is seen; later calls return the
    ''' stored line unchanged and ignore the new geometry and colour.
    ''' </summary>
    Private Function RoutePath(ID As Guid, Color As System.Drawing.Color, Title As String, Route As Osrm.Client.Models.Route, Optional ExcludeLast As Boolean = False) As MapPolyline
        If Equals(RoutePaths, Nothing) Then RoutePaths = New Dictionary(Of Guid, MapPolyline)
        Dim _polly As MapPolyline = Nothing
        If Not RoutePaths.ContainsKey(ID) Then
            _polly = New MapPolyline
            With _polly
                .Stroke = Color
                .StrokeWidth = 4
                .IsHitTestVisible = True
                .HighlightedStrokeWidth = 4
                .HighlightedStroke = Color
            End With
            If Not ExcludeLast Then
                ' Uses the whole route's overview geometry; this relies on the request asking for
                ' Overview "full".
                Dim Route1 As DevExpress.XtraMap.GeoPoint() = (From l In Route.Geometry Select New DevExpress.XtraMap.GeoPoint(l.Latitude, l.Longitude)).ToArray

                _polly.Points.AddRange(Route1)
                CType(Me.Path.Data, MapItemStorage).Items.Add(_polly)
                RoutePaths.Add(ID, _polly)
            Else
                ' Concatenates the step geometries of every leg except the last; a route with 4
                ' legs draws legs 0 to 2.
                For Each leg In Route.Legs
                    If Route.Legs.ToList.IndexOf(leg) < Route.Legs.Count - 1 Then
                        For Each [step] As Osrm.Client.Models.RouteStep In leg.Steps
                            Dim Route1 As DevExpress.XtraMap.GeoPoint() = (From l In [step].Geometry Select New DevExpress.XtraMap.GeoPoint(l.Latitude, l.Longitude)).ToArray
                            _polly.Points.AddRange(Route1)
                        Next

                    End If
                Next
                CType(Me.Path.Data, MapItemStorage).Items.Add(_polly)
                RoutePaths.Add(ID, _polly)
            End If

        Else
            _polly = RoutePaths(ID)
        End If

        Return _polly
    End Function

    Private ReadOnly Property Apps As List(Of Appointment)
        Get
            Return Adapter.DataSource
        End Get
    End Property

    ''' <summary>
    ''' Runs in this order: icons are applied, LoadRoutes is started (it returns at its first
    ''' Await), and then, if the device setting asks for it, the view zooms.
    ''' </summary>
    Private Sub AppsLayer_DataLoaded(sender As Object, e As DataLoadedEventArgs) Handles Me.DataLoaded
        ApplyImages(e)
        LoadRoutes()
        If NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_ZoomToSelection Then
            Try
                ' Skips markers whose X is 0, which are appointments without a position.
                Dim Zoomer = From c In Map.AppointmentsLayer.Data.Items Where CType(c, MapCustomElement).Location.GetX <> 0
                Dim d = Zoomer.Select(Function(c) c)
                Dim et = From c In CType(Map.CurrentLayer.Data, MapItemStorage).Items Select c
                ' When the current layer holds exactly one visible item, that item is added to the
                ' markers so the zoom covers it as well.
                If et.Count = 1 AndAlso et(0).Visible Then
                    Dim dt = Zoomer.Union(et)
                    If dt.Count > 0 Then Map.ZoomToFit(dt, NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_PaddingFactor)
                Else
                    If d.Count > 0 Then Map.ZoomToFit(d, NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_PaddingFactor)
                End If

            Catch ex As Exception
                ' Zoom failures are shown to the user instead of being passed on to the caller of
                ' the event.
                ShowMessageBox("Ανανέωση δεδομένων", ex)
            End Try
        End If
    End Sub

    Private Sub ApplyPattern()
        ' Each placeholder in braces names an attribute registered in Adapter; the <b> tags make
        ' those lines bold in the tooltip.
        Me.ToolTipPattern = "<b>{Name} {CustomerYear:YYYY}</b>" & vbNewLine &
            "{Address}" & vbNewLine &
            "{Place}" & vbNewLine &
            "<b>{Start:HH:mm} - {Finish:HH:mm}</b>" & vbNewLine &
            "<b>{Arroval:HH:mm}</b>" & vbNewLine &
            "<b>{Remarks}</b>" & vbNewLine &
            "{cRem1}" & vbNewLine &
            "{cRem2}" & vbNewLine &
            "{cRem3}" & vbNewLine
    End Sub

    ''' <summary>
    ''' Only the Custom item type is handled: each element gets the icon for its Tag appointment, or
    ''' a red fill when it has no Tag, and Pushpin items are left unchanged.
    ''' </summary>
    Protected Sub ApplyImages(e As DevExpress.XtraMap.DataLoadedEventArgs)
        Select Case Adapter.DefaultMapItemType
            Case MapItemType.Custom
                Dim customElements As List(Of MapCustomElement) = CType(e, MapItemsLoadedEventArgs).Items.Where(Function(mce) TypeOf mce Is MapCustomElement).Select(Function(mce) CType(mce, MapCustomElement)).ToList()
                For Each customElement As MapCustomElement In customElements
                    ' Errors on a single element are swallowed so that the remaining elements
                    ' still get their images.
                    Try
                        If Not Equals(customElement.Attributes("Tag"), Nothing) Then
                            customElement.Image = GetIcon(customElement.Attributes("Tag").Value)
                        Else
                            customElement.Fill = System.Drawing.Color.Red
                        End If
                        customElement.Padding = New Padding(4)
                    Catch ex As Exception

                    End Try
                Next
                Dim callouts As List(Of MapCallout) = CType(e, MapItemsLoadedEventArgs).Items.Where(Function(mce) TypeOf mce Is MapCallout).Select(Function(mce) CType(mce, MapCallout)).ToList()
                For Each mbc As MapCallout In callouts
                    ' Elements inside cluster callouts get the same icon treatment, but this loop
                    ' has no Try, so an error here leaves ApplyImages.
                    For Each customElement As MapCustomElement In mbc.ClusteredItems
                        If Not Equals(customElement.Attributes("Tag"), Nothing) Then
                            customElement.Image = GetIcon(customElement.Attributes("Tag").Value)
                        Else
                            customElement.Fill = System.Drawing.Color.Red
                        End If
                        customElement.Padding = New Padding(4)
                    Next
                Next
            Case MapItemType.Pushpin

        End Select
    End Sub

    ''' <summary>
    ''' Uses the delivery address when its OID is set; otherwise it uses the customer's coordinates.
    ''' </summary>
    Protected Function FinalLocation(a As Appointment) As Osrm.Client.Location
        If a.DeliveryAddress.OID = Guid.Empty Then
            Return New Osrm.Client.Location(a.Customer.Lat, a.Customer.Lon)
        Else
            Return New Osrm.Client.Location(a.DeliveryAddress.Lat, a.DeliveryAddress.Lon)
        End If
    End Function
    Protected Function LoadRoute(Route As Route) As Boolean
        Dim Result As Boolean = False

        Dim ID As Guid = Route.OID
        Dim PathColor As System.Drawing.Color = System.Drawing.Color.FromArgb(Route.COLOR)

        Dim StartGeo As DevExpress.XtraMap.GeoPoint = Google.StringToGeoPoint(Route.StartPoint_Lat, Route.StartPoint_Lon)
        Dim EndGeo As DevExpress.XtraMap.GeoPoint = Google.StringToGeoPoint(Route.EndPoint_Lat, Route.EndPoint_Lon)
        Dim Description = Route.DESCRIPTION
        ' Collects this route's markers that have a customer latitude, skipping those whose Lat is
        ' the string "0".
        Dim y = (From a As MapCustomElement In _map.AppointmentsLayer.Data.Items Where CType(a.Attributes("Tag").Value, Appointment).Route.OID = Route.OID AndAlso CType(a.Attributes("Tag").Value, Appointment).Customer.Lat <> "0").ToList

        ' Order is True when at least one of these appointments has a positive Sort; it decides
        ' between an optimised trip and a fixed-order route.
        Dim Order = y.Where(Function(a) CType(a.Attributes("Tag").Value, Appointment).Sort > 0).Count > 0
        ' The date of the first collected appointment, or the default Date when the route has no
        ' markers; the open-route branch uses it to check for today.
        Dim D = y.Select(Function(a) CType(a.Attributes("Tag").Value, Appointment).DoDate).FirstOrDefault
        Dim PathLocations As List(Of Osrm.Client.Location) = New List(Of Osrm.Client.Location)
        ' When the start and end points are the same, the path starts at that point: without
        ' ordering, OSRM chooses the visiting order; with ordering, the stops follow Sort and then
        ' the end point.
        If Equals(StartGeo, EndGeo) Then
            PathLocations.Add(New Osrm.Client.Location(Route.StartPoint_Lat, Route.StartPoint_Lon))
            If Not Order Then
                PathLocations.AddRange(From a In y Where CType(a.Attributes("Tag").Value, Appointment).Route.OID = Route.OID AndAlso Not CType(a.Attributes("Tag").Value, Appointment).Customer.Lat = "0" Select FinalLocation(a.Attributes("Tag").Value))
            Else
                PathLocations.AddRange(From a In y Where CType(a.Attributes("Tag").Value, Appointment).Route.OID = Route.OID AndAlso Not CType(a.Attributes("Tag").Value, Appointment).Customer.Lat = "0" AndAlso CType(a.Attributes("Tag").Value, Appointment).Sort <> 0 Order By CType(a.Attributes("Tag").Value, Appointment).Sort Select FinalLocation(a.Attributes("Tag").Value))
                PathLocations.Add(New Osrm.Client.Location(Route.EndPoint_Lat, Route.EndPoint_Lon))
            End If
            If PathLocations.Count > 0 Then
                If Not Order Then

                    Dim request = New Osrm.Client.Models.TripRequest
                    With request
                        .Coordinates = PathLocations.ToArray
                        .Steps = True
                        .Overview = "full"
                        ' Only for today's routes is the trip pinned to begin at the first
                        ' coordinate and end at the last.
                        If Route.AppDay = Date.Today Then
                            .RoundTrip = True
                            .Source = "first"
                            .Destination = "last"
                        End If


                    End With

                    Try
                        Dim response = UIHelper.osrm.Trip(request)
                        If Not Equals(response, Nothing) AndAlso response.Trips.Count > 0 Then
                            Dim r As Osrm.Client.Models.Route = response.Trips(0)
                            ' Only the first trip is drawn; RoutePath puts it into the Path
                            ' layer's storage.
                            Dim polly As MapPolyline = RoutePath(ID, PathColor, Description, r, False)

                        End If
                    Catch ex As Exception
                        Throw ex
                    End Try
                ElseIf Order Then
                    Dim request = New Osrm.Client.Models.RouteRequest
                    With request

                        .Coordinates = PathLocations.ToArray
                        .Steps = True
                        .Overview = "full"
                    End With

                    Try
                        Dim response = UIHelper.osrm.Route(request)
                        If Not Equals(response, Nothing) AndAlso response.Routes.Count > 0 Then
                            Dim r As Osrm.Client.Models.Route = response.Routes(0)

                            Dim polly As MapPolyline = RoutePath(ID, PathColor, Description, r, False)
                        End If
                    Catch ex As Exception
                        Throw ex
                    End Try
                End If
            End If
        Else
            ' Elements 1 and 2 of this split become the trip's Source and Destination, so the
            ' value needs at least three underscore-separated parts; "a_first_last" gives "first"
            ' and "last".
            Dim ioParts() As String = Route.RoundTrip.ToString.Split("_")

            ' For routes with different start and end points, only appointments with a non-zero
            ' Sort are used, in Sort order.
            Dim d1 = (From a As MapCustomElement In y Where CType(a.Attributes("Tag").Value, Appointment).Route.OID = Route.OID AndAlso CType(a.Attributes("Tag").Value, Appointment).Customer.Lat <> "0" AndAlso CType(a.Attributes("Tag").Value, Appointment).Sort <> 0 Order By CType(a.Attributes("Tag").Value, Appointment).Sort Select CType(a.Attributes("Tag").Value, Appointment)).ToList

            PathLocations.Add(New Osrm.Client.Location(Route.StartPoint_Lat, Route.StartPoint_Lon))
            PathLocations.AddRange(From a In d1 Select FinalLocation(a))
            PathLocations.Add(New Osrm.Client.Location(Route.EndPoint_Lat, Route.EndPoint_Lon))
            ' More than two locations means at least one sorted stop lies between the start and
            ' end points.
            If PathLocations.Count > 2 Then

                Select Case CBool(D = Date.Today)
                    Case True
                        ' Adds the end point a second time, so the final leg goes from the end
                        ' point to itself; drawing with ExcludeLast drops that leg. With two stops
                        ' there are 5 coordinates and 4 legs, of which legs 0 to 2 are drawn.
                        PathLocations.Add(New Osrm.Client.Location(Route.EndPoint_Lat, Route.EndPoint_Lon))
                        Dim request = New Osrm.Client.Models.RouteRequest
                        With request

                            .Coordinates = PathLocations.ToArray
                            .Steps = True
                            .Overview = "full"
                        End With

                        Try
                            Dim response = UIHelper.osrm.Route(request)
                            If Not Equals(response, Nothing) AndAlso response.Routes.Count > 0 Then
                                Dim r As Osrm.Client.Models.Route = response.Routes(0)

                                Dim polly As MapPolyline = RoutePath(ID, PathColor, Description, r, True)
                            End If
                        Catch ex As Exception
                            Throw ex
                        End Try
                    Case False
                        Dim request = New Osrm.Client.Models.TripRequest
                        With request

                            .Coordinates = PathLocations.ToArray
                            .Steps = True
                            .Overview = "full"
                            .Annotate = True
                            .RoundTrip = True
                            .Source = ioParts(1)
                            .Destination = ioParts(2)
                        End With

                        Try
                            Dim response = UIHelper.osrm.Trip(request)
                            If Not Equals(response, Nothing) AndAlso response.Trips.Count > 0 Then
                                Dim r As Osrm.Client.Models.Route = response.Trips(0)
                                ' ExcludeLast leaves out the round trip's closing leg back to the
                                ' first coordinate.
                                Dim polly As MapPolyline = RoutePath(ID, PathColor, Description, r, True)

                            End If
                        Catch ex As Exception
                            Throw ex
                        End Try

                End Select
            End If

        End If

        Return Result
    End Function
    Private Sub UpdateSerie()
    End Sub
    ''' <summary>
    ''' Rebuilds every route path on a thread-pool task: it clears the Path storage, resets
    ''' RoutePaths, forces a garbage collection, and then, when ShowRoutes is on, loads each
    ''' distinct route marked DrawPath.
    ''' </summary>
    Protected Async Sub LoadRoutes()


        Await System.Threading.Tasks.Task.Run(Function()
                                                  CType(Path.Data, MapItemStorage).Items.Clear()
                                                  System.GC.Collect()
                                                  System.GC.WaitForPendingFinalizers()
                                                  RoutePaths = Nothing

                                                  If MySharedSettings.GIS.ShowRoutes Then

                                                      ' Takes the Route of every marker on the
                                                      ' appointments layer, using Route's own equality for
                                                      ' Distinct, so each route is requested once.
                                                      Dim dt = (From a In _map.AppointmentsLayer.Data.Items Select a Where TypeOf a Is MapCustomElement).Select(Function(a) CType(a.Attributes("Tag").Value, Appointment).Route).Distinct.ToList

                                                      If dt.Count > 0 Then
                                                          For Each Route As Route In dt
                                                              ' A failing route request is swallowed so that the
                                                              ' remaining routes are still drawn.
                                                              Try
                                                                  If Route.DrawPath Then
                                                                      LoadRoute(Route)
                                                                  End If

                                                              Catch ex As Exception

                                                              End Try
                                                          Next
                                                      End If
                                                      ' Raised on the background thread and only when
                                                      ' ShowRoutes is on, so handlers run off the thread
                                                      ' that started the load.
                                                      RaiseEvent RoutesLoaded(Me)
                                                  End If

                                                  Return True

                                              End Function).ContinueWith(Function(t As System.Threading.Tasks.Task)
                                                                             If t.IsFaulted Then
                                                                                 Return False
                                                                             ElseIf t.IsCompleted Then
                                                                                 Return True
                                                                             Else
                                                                                 Return True
                                                                             End If
                                                                         End Function)

        ' Runs after the routes are built and after the Await resumes on the caller's
        ' synchronization context, so the map redraws with the new polylines.
        _map.Update()
    End Sub

End Class
