' A map layer that plots enabled regions from the database as dots, grouped by a marker clusterer
' whose clusters are drawn as translucent red callouts. A companion layer, Path, sits one step
' higher in z-order and holds a polyline route. That route is rebuilt whenever the distance-based
' clusterer raises Clustered: the clustered dots are sent as a round-trip request to the OSRM
' service, and the returned geometry is drawn. The route layer is cleared each time this layer
' reloads its data. The distance-based clusterer, and with it the Clustered handler, only comes
' into being when the Clusterer property is first read, because the adapter is wired to the marker
' clusterer instead.
Imports System.Drawing.Imaging
Imports DevExpress.XtraMap
Imports System.Windows.Forms
Imports DevExpress.Map
Imports System.Collections.Generic
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.ComponentModel.Design
Imports DevExpress.Xpo
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables.Model

Public Class RegionsLayer
    Inherits VectorItemsLayer
    Private _map As MapControl

    Dim _Adapter As ListSourceDataAdapter
    Dim WithEvents _Clusterer As DistanceBasedClusterer

    Dim WithEvents _markerClusterer As MarkerClusterer
    ''' <summary>
    ''' The layer is added to the map first. Assigning Data then reads Adapter, which runs the
    ''' region query immediately, during construction.
    ''' </summary>
    Sub New(Map As MapControl)
        _map = Map
        ' With ZIndex 110 here, the Path layer gets 111 and draws its route above the dots.
        Me.ZIndex = 110
        Map.Layers.Add(Me)
        Me.Data = Adapter
        Me.EnableSelection = False
        Me.EnableHighlighting = False
        Me.ToolTipPattern = "<b>{Name}</b>"
        ' An alpha of 123 out of 255 gives black at roughly 48% opacity, for both the fill and the
        ' outline.
        Me.ItemStyle.Fill = System.Drawing.Color.FromArgb(123, System.Drawing.Color.Black)
        Me.ItemStyle.Stroke = System.Drawing.Color.FromArgb(123, System.Drawing.Color.Black)
        Me.ItemStyle.StrokeWidth = 1
    End Sub

    Private ReadOnly Property Map As MapControl
        Get
            Return _map
        End Get
    End Property

    ''' <summary>
    ''' Created on first read with a 60-pixel grouping step and clusters capped at size 20. The
    ''' handler is attached only on that first creation, so Clustered is handled once per instance.
    ''' </summary>
    Protected Friend ReadOnly Property Clusterer As DistanceBasedClusterer
        Get
            If Object.Equals(_Clusterer, Nothing) Then
                _Clusterer = New DistanceBasedClusterer With {.StepInPixels = 60, .ItemMaxSize = 20}
                With _Clusterer
                    .DisplayNonClusteredItems = True
                End With
                AddHandler _Clusterer.Clustered, AddressOf Clusterer_Clustered
            End If
            Return _Clusterer
        End Get
    End Property

    ''' <summary>
    ''' The custom factory turns each cluster into a MapCallout. DisplayNonClusteredItems keeps
    ''' single dots visible alongside the clusters.
    ''' </summary>
    Protected ReadOnly Property markerClusterer As MarkerClusterer
        Get
            If Object.Equals(_markerClusterer, Nothing) Then
                _markerClusterer = New MarkerClusterer()
                With _markerClusterer
                    .SetClusterItemFactory(New CustomClusterFactory())
                    .DisplayNonClusteredItems = True
                End With
            End If
            Return _markerClusterer
        End Get
    End Property

    ''' <summary>
    ''' Built on first access only. Later reads return the same adapter without querying again, so
    ''' new or changed regions appear only in a new layer.
    ''' </summary>
    Protected Friend ReadOnly Property Adapter As ListSourceDataAdapter
        Get
            If _Adapter Is Nothing Then
                _Adapter = New ListSourceDataAdapter
                Dim Articles As List(Of NortaVan.Data.PersistentObjects.Model.Region)

                With _Adapter
                    ' These names refer to properties of the anonymous objects built further down
                    ' (DotLat, DotLon, DESCRIPTION, FoundAs, SORT), not to the Region class
                    ' itself.
                    .Mappings.Latitude = "DotLat"
                    .Mappings.Longitude = "DotLon"
                    .Clusterer = markerClusterer
                    .DefaultMapItemType = MapItemType.Dot
                    .PropertyMappings.Add(New MapDotSizeMapping() With {.DefaultValue = 8})
                    With .AttributeMappings
                        .Add(New MapItemAttributeMapping("Name", "DESCRIPTION", FieldValueType.String))
                        .Add(New MapItemAttributeMapping("Address", "FoundAs", FieldValueType.String))
                        .Add(New MapItemAttributeMapping("SORT", "SORT", FieldValueType.Integer))
                    End With
                End With

                ' Keeps regions that are enabled, have SORT greater than 0, and whose Lat and Lon
                ' strings are not exactly "0". The query runs against a fresh unit of work from
                ' dbHelper.
                Articles = (From x As NortaVan.Data.PersistentObjects.Model.Region In dbHelper.NewUnitOfWork.Query(Of NortaVan.Data.PersistentObjects.Model.Region)() Where x.ENABLED = True AndAlso x.SORT > 0 AndAlso x.Lat <> "0" AndAlso x.Lon <> "0").ToList()
                ' Commas are replaced by dots, so a stored "51,05" becomes "51.05". Rows are
                ' ordered by ascending SORT, and SORT is converted to Integer to match its Integer
                ' attribute mapping.
                _Adapter.DataSource = From r In Articles.OrderBy(Function(x) x.SORT).ToList() Select New With {.DotLat = r.Lat.Replace(",", "."), .DotLon = r.Lon.Replace(",", "."), .DESCRIPTION = r.DESCRIPTION, .FoundAs = r.FoundAs, .SORT = CInt(r.SORT)}
            End If
            Return _Adapter
        End Get
    End Property

    Dim WithEvents _Path As VectorItemsLayer

    ''' <summary>
    ''' Created on first access with its own item storage, one z-level above this layer, and added
    ''' to the map at that moment.
    ''' </summary>
    Public ReadOnly Property Path As VectorItemsLayer
        Get
            If _Path Is Nothing Then
                _Path = New VectorItemsLayer()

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
    ''' Clears any previously drawn route whenever this layer finishes loading data, so a stale
    ''' route never outlives its dots.
    ''' </summary>
    Private Sub Me_DataLoaded(sender As Object, e As DataLoadedEventArgs) Handles Me.DataLoaded
        CType(Path.Data, MapItemStorage).Items.Clear()
    End Sub

    ''' <summary>
    ''' Each clustered item is cast to MapDot, so any other item type fails the cast. Each dot's Y
    ''' then X coordinate is passed to the OSRM Location. The request asks for a round trip that
    ''' starts at the first coordinate and ends at the last, with full-geometry overview, steps and
    ''' annotations.
    ''' </summary>
    Private Sub Clusterer_Clustered(sender As Object, e As ClusteredEventArgs)
        CType(Path.Data, MapItemStorage).Items.Clear()
        Dim coords As New List(Of Osrm.Client.Location)
        coords.AddRange((From a In e.Items Select CType(a, MapDot)).Select(Function(a) New Osrm.Client.Location(a.Location.GetY(), a.Location.GetX())))
        Dim tripReq As New Osrm.Client.Models.TripRequest() With {
                        .Coordinates = coords.ToArray(),
                        .Steps = True,
                        .Overview = "full",
                        .Annotate = True,
                        .RoundTrip = True,
                        .Source = "first",
                        .Destination = "last"
                    }

        ' With no items, no request is sent and the path stays empty after the clear above.
        ' Otherwise only the first returned trip is drawn.
        If coords.Count > 0 Then
            Dim resp = UIHelper.osrm.Trip(tripReq)

            Dim wp = resp.Waypoints.ToList()
            Dim trip = resp.Trips(0)

            Dim xpath As New MapPolyline()
            With xpath
                .Stroke = System.Drawing.Color.FromArgb(123, System.Drawing.Color.Black)
                .StrokeWidth = 4
                .IsHitTestVisible = True
                .HighlightedStrokeWidth = 4
                .HighlightedStroke = System.Drawing.Color.FromArgb(123, System.Drawing.Color.Black)
            End With

            ' Each geometry point becomes a GeoPoint built from its latitude and longitude,
            ' preserving the order OSRM returned.
            xpath.Points.AddRange((From l In trip.Geometry Select New GeoPoint(l.Latitude, l.Longitude)).ToArray())

            CType(Path.Data, MapItemStorage).Items.Add(xpath)
        End If

    End Sub

    ''' <summary>
    ''' Replaces the default cluster visual with a MapCallout filled red at alpha 35. Initialization
    ''' is left to the base factory.
    ''' </summary>
    Public Class CustomClusterFactory
        Inherits DefaultClusterItemFactory
        Protected Overrides Function CreateItemInstance(obj As IList(Of MapItem)) As MapItem

            Return New MapCallout() With {.Fill = System.Drawing.Color.FromArgb(35, System.Drawing.Color.Red)}

        End Function

        Protected Overrides Sub InitializeItem(cluster As MapItem, sourceObj As IList(Of MapItem))
            MyBase.InitializeItem(cluster, sourceObj)
        End Sub
    End Class

End Class
