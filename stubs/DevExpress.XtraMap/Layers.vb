' Stand-in for the map's layers, data providers, colorizers and legends: vector layers keep and draw their items; providers keep their settings and fetch no tiles.
Imports DevExpress.Map

Namespace DevExpress.XtraMap

    Public MustInherit Class LayerBase
        Inherits Component

        Private _visible As Boolean = True

        Public Property Name As String
        Public Property ZIndex As Integer
        Public Property Map As MapControl
        Public Event VisibleChanged As EventHandler(Of LayerVisibleChangedEventArgs)

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                RaiseEvent VisibleChanged(Me, New LayerVisibleChangedEventArgs(value))
                Invalidate()
            End Set
        End Property

        Friend Sub Invalidate()
            If Map IsNot Nothing Then Map.Invalidate()
        End Sub

        Friend Overridable Sub OnAttached()
        End Sub

        Friend Overridable Sub Draw(g As Graphics)
        End Sub
    End Class

    Public Class ImageLayer
        Inherits LayerBase
        Public Property DataProvider As MapDataProviderBase
        Public Property EnableAntialiasing As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        ''' <summary>0 (opaque) to 100.</summary>
        Public Property Transparency As Integer
    End Class

    Public MustInherit Class MapItemsLayerBase
        Inherits LayerBase

        Private ReadOnly _selected As New List(Of Object)

        Public ReadOnly Property ItemStyle As New MapItemStyle()
        Public ReadOnly Property SelectedItemStyle As New MapItemStyle()
        Public ReadOnly Property HighlightedItemStyle As New MapItemStyle()
        Public Property ToolTipPattern As String
        ''' <summary>
        ''' EnableHighlighting, EnableSelection, ItemImageIndex and HighlightedItemStyle are not
        ''' read anywhere in this stub. SetSelectedItem selects even when EnableSelection is False.
        ''' The library uses these to highlight and select items in response to the mouse.
        ''' </summary>
        Public Property EnableHighlighting As Boolean = True
        Public Property EnableSelection As Boolean = True
        Public Property ItemImageIndex As Integer = -1

        ''' <summary>The selected items; for an item made from a data source, its source object.</summary>
        Public ReadOnly Property SelectedItems As IList(Of Object)
            Get
                Return _selected
            End Get
        End Property

        Public Sub SetSelectedItem(item As MapItem)
            _selected.Clear()
            If item IsNot Nothing Then _selected.Add(item.SelectionObject)
            Invalidate()
        End Sub

        Public Sub ClearSelectedItems()
            _selected.Clear()
            Invalidate()
        End Sub

        Friend MustOverride Function DisplayedItems() As IList(Of MapItem)
    End Class

    Public Class VectorItemsLayer
        Inherits MapItemsLayerBase

        Private _data As MapDataAdapterBase
        Private _displayed As IList(Of MapItem)

        Public Event DataLoaded As EventHandler(Of DataLoadedEventArgs)
        Public Event ViewportChanged As EventHandler(Of ViewportChangedEventArgs)
        Public Event [Error] As EventHandler(Of MapErrorEventArgs)
        Public Event AttributeDisplayValueEdit As EventHandler(Of AttributeDisplayValueEditEventArgs)

        Public Property ShapeTitlesPattern As String
        Public Property ShapeTitlesVisibility As VisibilityMode = VisibilityMode.Auto
        ''' <summary>
        ''' AllowEditItems is stored but never read in this stub. The library lets the user edit the
        ''' layer's items when it is set.
        ''' </summary>
        Public Property AllowEditItems As Boolean

        ''' <summary>The layer's adapter; a bound adapter loads once the layer is on a map.</summary>
        Public Property Data As MapDataAdapterBase
            Get
                Return _data
            End Get
            Set(value As MapDataAdapterBase)
                If _data IsNot Nothing AndAlso _data IsNot value Then _data.Layer = Nothing
                _data = value
                If value IsNot Nothing Then
                    value.Layer = Me
                    For Each i In value.Items
                        i.Layer = Me
                    Next
                    If Map IsNot Nothing Then value.Load()
                End If
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property DataAdapter As MapDataAdapterBase
            Get
                Return _data
            End Get
        End Property

        Friend Overrides Sub OnAttached()
            If _data IsNot Nothing Then _data.Load()
        End Sub

        Friend Sub OnDataLoaded(e As DataLoadedEventArgs)
            RaiseEvent DataLoaded(Me, e)
            Invalidate()
        End Sub

        Friend Sub OnViewportChanged(zoomLevel As Double)
            RaiseEvent ViewportChanged(Me, New ViewportChangedEventArgs(zoomLevel))
        End Sub

        Friend Overrides Function DisplayedItems() As IList(Of MapItem)
            If _displayed IsNot Nothing Then Return _displayed
            If _data Is Nothing Then Return New List(Of MapItem)
            Return _data.Items.Where(Function(i) i.Visible).ToList()
        End Function

        Friend Overrides Sub Draw(g As Graphics)
            If _data Is Nothing OrElse Map Is Nothing Then Return
            Dim toScreen As Func(Of CoordPoint, PointF) = Function(p) Map.ToScreen(p)
            _displayed = Nothing
            Dim items As IList(Of MapItem) = _data.Items.Where(Function(i) i.Visible).ToList()
            If _data.Clusterer IsNot Nothing Then items = _data.Clusterer.Cluster(items, toScreen)
            _displayed = items
            ' Only Fill, Stroke and TextColor are copied from ItemStyle and SelectedItemStyle, so
            ' a layer-level StrokeWidth or Font has no effect here. Each item uses its own
            ' StrokeWidth, while the library also applies the style's width and font.
            Dim style As New MapItemStyle With {.Fill = ItemStyle.Fill, .Stroke = ItemStyle.Stroke, .TextColor = ItemStyle.TextColor,
                .TitlePattern = If(ShapeTitlesVisibility = VisibilityMode.Hidden, Nothing, ShapeTitlesPattern)}
            Dim selStyle As New MapItemStyle With {.Fill = SelectedItemStyle.Fill, .Stroke = SelectedItemStyle.Stroke, .TextColor = SelectedItemStyle.TextColor, .TitlePattern = style.TitlePattern}
            For Each item In items
                item.Draw(g, toScreen, If(SelectedItems.Contains(item.SelectionObject), selStyle, style))
            Next
        End Sub

        Public Sub ExportToKml(filePath As String)
            Dim inv = Globalization.CultureInfo.InvariantCulture
            ' The file has no KML namespace on its root. Each Placemark holds its coordinates
            ' directly, as longitude,latitude pairs, instead of inside a Point, LineString or
            ' Polygon element. The KML the library writes has these geometry elements.
            Dim doc As New Xml.Linq.XDocument(
                New Xml.Linq.XElement("kml",
                    New Xml.Linq.XElement("Document",
                        If(_data Is Nothing, Enumerable.Empty(Of MapItem)(), _data.Items).Select(Function(i) New Xml.Linq.XElement("Placemark",
                            New Xml.Linq.XElement("name", If(i.Attributes("Title")?.Value, "")),
                            New Xml.Linq.XElement("coordinates", String.Join(" ", i.GetPoints().Select(Function(p) p.GetX.ToString(inv) & "," & p.GetY.ToString(inv)))))))))
            doc.Save(filePath)
        End Sub

        ''' <summary>The plain stand-in writes each item's well-known text, one a line, in place of shapefile records.</summary>
        Public Sub ExportToShp(filePath As String, options As ShpExportOptions)
            IO.File.WriteAllLines(filePath, If(_data Is Nothing, Enumerable.Empty(Of MapItem)(), _data.Items).Select(Function(i) ItemWkt(i)))
        End Sub

        ''' <summary>Writes the items as SVG polylines in the options' projection, scaled to the initial map size.</summary>
        Public Sub ExportToSvg(filePath As String, scale As Double, options As SvgExportOptions)
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Dim items = If(_data Is Nothing, Enumerable.Empty(Of MapItem)(), _data.Items)
            Dim projection As ProjectionBase = If(TryCast(options?.CoordinateSystem, GeoMapCoordinateSystem)?.Projection, New SphericalMercatorProjection())
            Dim size = If(options Is Nothing OrElse options.InitialMapSize.IsEmpty, New Size(1024, 1024), options.InitialMapSize)
            Dim side = Math.Max(size.Width, size.Height) * scale
            Dim toSvg = Function(p As DevExpress.Map.CoordPoint) As String
                            Dim u = projection.GeoPointToMapUnit(New GeoPoint(p.GetY, p.GetX))
                            Return (u.X * side).ToString(inv) & "," & (u.Y * side).ToString(inv)
                        End Function
            IO.File.WriteAllText(filePath, "<svg xmlns=""http://www.w3.org/2000/svg"">" &
                String.Concat(items.Select(Function(i) "<polyline fill=""none"" stroke=""black"" points=""" &
                    String.Join(" ", i.GetPoints().Select(toSvg)) & """/>")) & "</svg>")
        End Sub

        Private Shared Function ItemWkt(i As MapItem) As String
            If TypeOf i Is MapPath Then Return CType(i, MapPath).ExportToWkt()
            If TypeOf i Is MapPolyline Then Return CType(i, MapPolyline).ExportToWkt()
            If TypeOf i Is MapRectangle Then Return CType(i, MapRectangle).ExportToWkt()
            If TypeOf i Is SqlGeometryItem Then Return CType(i, SqlGeometryItem).ExportToWkt()
            Dim p = i.GetPoints().FirstOrDefault()
            Return If(p Is Nothing, "POINT EMPTY", String.Format(Globalization.CultureInfo.InvariantCulture, "POINT ({0} {1})", p.GetX, p.GetY))
        End Function

        Friend Sub RaiseError(ex As Exception)
            RaiseEvent [Error](Me, New MapErrorEventArgs(ex))
        End Sub

        Friend Sub RaiseAttributeDisplayValueEdit(e As AttributeDisplayValueEditEventArgs)
            RaiseEvent AttributeDisplayValueEdit(Me, e)
        End Sub
    End Class

    Public Class ShpExportOptions
        Public Property ExportToDbf As Boolean = True
        Public Property ShapeType As ShapeType
    End Class

    Public Class SvgExportOptions
        Public Property CoordinateSystem As MapCoordinateSystem
        Public Property InitialMapSize As Size
    End Class

    Public MustInherit Class MapTileSourceBase
        Protected Sub New()
        End Sub
        Protected Sub New(tileWidth As Integer, tileHeight As Integer)
        End Sub
        Public MustOverride Function GetTileByZoomLevel(zoomLevel As Integer, tilePositionX As Integer, tilePositionY As Integer) As Uri
    End Class

    ''' <summary>Keeps the provider's settings; the plain stand-in draws no tiles and opens no connection.</summary>
    Public MustInherit Class MapDataProviderBase
        Public Property TileSource As MapTileSourceBase

        Public Overridable ReadOnly Property Projection As ProjectionBase
            Get
                Return New SphericalMercatorProjection()
            End Get
        End Property

        Public Overridable Function GetMapSizeInPixels(zoomLevel As Double) As MapSize
            Dim side = Math.Pow(2, zoomLevel) * 256
            Return New MapSize(side, side)
        End Function

        Protected Overridable ReadOnly Property BaseSizeInPixels As Size
            Get
                Return New Size(512, 512)
            End Get
        End Property
    End Class

    Public Class OpenStreetMapDataProvider
        Inherits MapDataProviderBase
        Public Property TileUriTemplate As String
        Public Property Kind As OpenStreetMapKind = OpenStreetMapKind.Basic
        Public Event WebRequest As EventHandler(Of MapWebRequestEventArgs)
    End Class

    Public Class HeatmapDensityBasedAlgorithm
        Public Property PointRadius As Integer = 10
    End Class

    Public Class ColorizerColorItem
        Public Sub New()
        End Sub
        Public Sub New(color As Color)
            Me.Color = color
        End Sub
        Public Property Color As Color
    End Class

    Public Class ColorizerColorItemCollection
        Inherits Collection(Of ColorizerColorItem)
        Public Sub AddRange(items As IEnumerable)
            For Each i As ColorizerColorItem In items.Cast(Of Object)().ToList()
                Add(i)
            Next
        End Sub
    End Class

    Public Class DoubleCollection
        Inherits Collection(Of Double)
        Public Sub AddRange(items As IEnumerable)
            For Each i As Double In items.Cast(Of Object)().ToList()
                Add(i)
            Next
        End Sub
    End Class

    Public MustInherit Class MapColorizer
        Public ReadOnly Property ColorItems As New ColorizerColorItemCollection()
    End Class

    ''' <summary>Picks the colour of the range a value falls in.</summary>
    Public Class ChoroplethColorizer
        Inherits MapColorizer
        Public ReadOnly Property RangeStops As New DoubleCollection()
        ''' <summary>
        ''' ApproximateColors is ignored, so a value always gets the colour of the last stop it
        ''' reaches, with no blending. The library blends colours between items when this is set.
        ''' </summary>
        Public Property ApproximateColors As Boolean

        Public Function GetColor(value As Double) As Color
            If ColorItems.Count = 0 Then Return Color.Empty
            Dim index = 0
            For i = 0 To RangeStops.Count - 1
                If value >= RangeStops(i) Then index = i
            Next
            Return ColorItems(Math.Min(index, ColorItems.Count - 1)).Color
        End Function
    End Class

    Public Class HeatmapProvider
        Inherits MapDataProviderBase
        Public Property PointSource As MapDataAdapterBase
        Public Property Algorithm As HeatmapDensityBasedAlgorithm = New HeatmapDensityBasedAlgorithm()
        Public Property Colorizer As ChoroplethColorizer = New ChoroplethColorizer()
    End Class

    Public MustInherit Class MapLegendBase
        Public Property Layer As LayerBase
        Public Property Visible As Boolean = True
    End Class

    Public Class LegendHeaderStyle
        Public Property Font As Font
        Public Property TextColor As Color
    End Class

    Public Class ColorScaleLegend
        Inherits MapLegendBase
        Public Property Header As String
        Public ReadOnly Property HeaderStyle As New LegendHeaderStyle()
        Public Property EnableGradientScale As Boolean
    End Class

End Namespace
