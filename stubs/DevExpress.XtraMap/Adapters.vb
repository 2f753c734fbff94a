' Stand-in for the map's data adapters, mappings and clusterers: list data becomes map items with their attributes; clusters group items near on screen.
Imports DevExpress.Map

Namespace DevExpress.XtraMap

    Public MustInherit Class MapDataAdapterBase
        Implements IDisposable

        Private ReadOnly _items As New MapItemCollection()

        Protected Sub New()
            _items.Owner = Me
        End Sub

        Public Event DataChanged As EventHandler(Of DataAdapterChangedEventArgs)

        ''' <summary>The items the adapter holds (for a bound adapter: the items made from its source at the last load).</summary>
        Public ReadOnly Property Items As MapItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property Clusterer As MapClustererBase
        Public Property Layer As VectorItemsLayer

        Private _suspend As Integer

        Friend Sub OnItemsChanged(kind As MapUpdateType, item As MapItem)
            If item IsNot Nothing Then item.Layer = Layer
            If _suspend > 0 Then Return
            RaiseEvent DataChanged(Me, New DataAdapterChangedEventArgs(kind))
            If Layer IsNot Nothing Then Layer.Invalidate()
        End Sub

        ''' <summary>Builds the items again from the source, then tells the layer they are loaded.</summary>
        Public Overridable Sub Load()
            Dim made = CreateItems()
            If made IsNot Nothing Then
                _suspend += 1
                Try
                    _items.Clear()
                    For Each i In made
                        _items.Add(i)
                        i.Layer = Layer
                    Next
                Finally
                    _suspend -= 1
                End Try
                RaiseEvent DataChanged(Me, New DataAdapterChangedEventArgs(MapUpdateType.Reset))
            End If
            If Layer IsNot Nothing Then Layer.OnDataLoaded(New MapItemsLoadedEventArgs(_items.ToList()))
        End Sub

        ''' <summary>The items made from the bound source, or Nothing for an adapter that holds its items itself.</summary>
        Protected Overridable Function CreateItems() As IEnumerable(Of MapItem)
            Return Nothing
        End Function

        Public Overridable Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class MapItemStorage
        Inherits MapDataAdapterBase
    End Class

    Public Class SqlGeometryItemStorage
        Inherits MapDataAdapterBase
    End Class

    Public Class MapItemAttributeMapping
        Public Sub New()
        End Sub
        Public Sub New(name As String, member As String)
            Me.Name = name
            Me.Member = member
        End Sub
        Public Sub New(name As String, member As String, valueType As FieldValueType)
            Me.New(name, member)
            Me.ValueType = valueType
        End Sub
        Public Property Name As String
        Public Property Member As String
        Public Property ValueType As FieldValueType = FieldValueType.Undefined
    End Class

    Public Class MapItemAttributeMappingCollection
        Inherits Collection(Of MapItemAttributeMapping)
        Public Sub AddRange(items As IEnumerable)
            For Each i As MapItemAttributeMapping In items.Cast(Of Object)().ToList()
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>Sets one property of each item made, from a source member or else from DefaultValue.</summary>
    Public MustInherit Class MapItemPropertyMappingBase
        Public Property Member As String
        Public Property DefaultValue As Object
        Friend MustOverride Sub Apply(item As MapItem, value As Object)

        Protected Shared Function ToColor(value As Object) As Color
            If TypeOf value Is Color Then Return CType(value, Color)
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Color.Empty
            If TypeOf value Is String Then Return ColorTranslator.FromHtml(CStr(value))
            Return Color.FromArgb(Convert.ToInt32(value))
        End Function
    End Class

    Public Class MapItemPropertyMappingCollection
        Inherits Collection(Of MapItemPropertyMappingBase)
        Public Sub AddRange(items As IEnumerable)
            For Each i As MapItemPropertyMappingBase In items.Cast(Of Object)().ToList()
                Add(i)
            Next
        End Sub
    End Class

    Public Class MapDotSizeMapping
        Inherits MapItemPropertyMappingBase
        Friend Overrides Sub Apply(item As MapItem, value As Object)
            If TypeOf item Is MapDot AndAlso value IsNot Nothing Then CType(item, MapDot).Size = Convert.ToDouble(value)
        End Sub
    End Class

    Public Class MapDotShapeKindMapping
        Inherits MapItemPropertyMappingBase
        Friend Overrides Sub Apply(item As MapItem, value As Object)
            If TypeOf item Is MapDot AndAlso value IsNot Nothing Then CType(item, MapDot).ShapeKind = CType(Convert.ToInt32(value), MapDotShapeKind)
        End Sub
    End Class

    Public Class MapItemFillMapping
        Inherits MapItemPropertyMappingBase
        Friend Overrides Sub Apply(item As MapItem, value As Object)
            item.Fill = ToColor(value)
        End Sub
    End Class

    Public Class MapItemStrokeMapping
        Inherits MapItemPropertyMappingBase
        Friend Overrides Sub Apply(item As MapItem, value As Object)
            item.Stroke = ToColor(value)
        End Sub
    End Class

    Public Class MapItemStrokeWidthMapping
        Inherits MapItemPropertyMappingBase
        Friend Overrides Sub Apply(item As MapItem, value As Object)
            If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then item.StrokeWidth = Convert.ToInt32(value)
        End Sub
    End Class

    Public MustInherit Class MapLineMappingBase
        Inherits MapItemPropertyMappingBase
        Friend Overrides Sub Apply(item As MapItem, value As Object)
            Dim line = TryCast(item, MapLine)
            If line Is Nothing OrElse value Is Nothing OrElse TypeOf value Is DBNull Then Return
            ApplyToLine(line, value)
        End Sub
        Friend Overridable Sub ApplyToLine(line As MapLine, value As Object)
        End Sub
        Protected Shared Function Coord(p As CoordPoint) As GeoPoint
            Return If(TryCast(p, GeoPoint), New GeoPoint())
        End Function
    End Class

    Public Class MapLinePoint1XMapping
        Inherits MapLineMappingBase
        Friend Overrides Sub ApplyToLine(line As MapLine, value As Object)
            line.Point1 = New GeoPoint(Coord(line.Point1).Latitude, Convert.ToDouble(value))
        End Sub
    End Class

    Public Class MapLinePoint1YMapping
        Inherits MapLineMappingBase
        Friend Overrides Sub ApplyToLine(line As MapLine, value As Object)
            line.Point1 = New GeoPoint(Convert.ToDouble(value), Coord(line.Point1).Longitude)
        End Sub
    End Class

    Public Class MapLinePoint2XMapping
        Inherits MapLineMappingBase
        Friend Overrides Sub ApplyToLine(line As MapLine, value As Object)
            line.Point2 = New GeoPoint(Coord(line.Point2).Latitude, Convert.ToDouble(value))
        End Sub
    End Class

    Public Class MapLinePoint2YMapping
        Inherits MapLineMappingBase
        Friend Overrides Sub ApplyToLine(line As MapLine, value As Object)
            line.Point2 = New GeoPoint(Convert.ToDouble(value), Coord(line.Point2).Longitude)
        End Sub
    End Class

    ''' <summary>End caps are kept as settings; the plain drawing shows no arrow heads.</summary>
    Public Class MapLineEndCapLengthMapping
        Inherits MapLineMappingBase
    End Class

    Public Class MapLineEndCapVisibleMapping
        Inherits MapLineMappingBase
    End Class

    Public Class MapLineEndCapWidthMapping
        Inherits MapLineMappingBase
    End Class

    Public Class ListSourceMappings
        Public Property Latitude As String
        Public Property Longitude As String
        Public Property Text As String
        Public Property Type As String
    End Class

    Public Class ListSourceDataAdapter
        Inherits MapDataAdapterBase

        Private _dataSource As Object

        Public ReadOnly Property Mappings As New ListSourceMappings()
        Public ReadOnly Property AttributeMappings As New MapItemAttributeMappingCollection()
        Public ReadOnly Property PropertyMappings As New MapItemPropertyMappingCollection()
        Public Property DefaultMapItemType As MapItemType = MapItemType.Custom

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If Layer IsNot Nothing Then Load()
            End Set
        End Property

        Protected Overrides Function CreateItems() As IEnumerable(Of MapItem)
            Dim result As New List(Of MapItem)
            For Each row In SourceRows(_dataSource)
                Dim kind = DefaultMapItemType
                If Not String.IsNullOrEmpty(Mappings.Type) Then
                    Dim t = ReadMember(row, Mappings.Type)
                    If t IsNot Nothing AndAlso Not TypeOf t Is DBNull Then kind = CType(Convert.ToInt32(t), MapItemType)
                End If
                Dim item = NewItem(kind)
                Dim pointer = TryCast(item, MapPointer)
                If pointer IsNot Nothing Then
                    pointer.Location = New GeoPoint(ToDouble(ReadMember(row, Mappings.Latitude)), ToDouble(ReadMember(row, Mappings.Longitude)))
                    If Not String.IsNullOrEmpty(Mappings.Text) Then pointer.Text = Convert.ToString(ReadMember(row, Mappings.Text))
                End If
                For Each m In AttributeMappings
                    item.Attributes.Add(New MapItemAttribute(m.Name, If(m.Member = "This", row, ReadMember(row, m.Member))))
                Next
                For Each m In PropertyMappings
                    m.Apply(item, If(String.IsNullOrEmpty(m.Member), m.DefaultValue, If(ReadMember(row, m.Member), m.DefaultValue)))
                Next
                item.Tag = row
                item.SourceObject = row
                result.Add(item)
            Next
            Return result
        End Function

        Friend Shared Function NewItem(kind As MapItemType) As MapItem
            Select Case kind
                Case MapItemType.Pushpin : Return New MapPushpin()
                Case MapItemType.Custom : Return New MapCustomElement()
                Case MapItemType.Callout : Return New MapCallout()
                Case MapItemType.Line : Return New MapLine()
                Case MapItemType.Polyline : Return New MapPolyline()
                Case MapItemType.Polygon : Return New MapPolygon()
                Case MapItemType.Path : Return New MapPath()
                Case MapItemType.Rectangle : Return New MapRectangle()
                Case Else : Return New MapDot()
            End Select
        End Function

        Friend Shared Function SourceRows(source As Object) As IEnumerable(Of Object)
            If source Is Nothing Then Return Enumerable.Empty(Of Object)()
            If TypeOf source Is IListSource Then source = CType(source, IListSource).GetList()
            If TypeOf source Is IEnumerable Then Return CType(source, IEnumerable).Cast(Of Object)().ToList()
            Return {source}
        End Function

        ''' <summary>A member of a row by name, following dotted paths; Nothing where it is missing.</summary>
        Friend Shared Function ReadMember(row As Object, member As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return Nothing
            Dim current = row
            For Each part In member.Split("."c)
                If current Is Nothing Then Return Nothing
                Dim prop = TypeDescriptor.GetProperties(current).Find(part, True)
                If prop Is Nothing Then Return Nothing
                current = prop.GetValue(current)
            Next
            Return current
        End Function

        ''' <summary>Coordinates stored as text may use either decimal separator.</summary>
        Friend Shared Function ToDouble(value As Object) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0
            If TypeOf value Is String Then
                Dim d As Double
                Double.TryParse(CStr(value).Replace(","c, "."c), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d)
                Return d
            End If
            Return Convert.ToDouble(value)
        End Function
    End Class

    Public Class HeatmapMappings
        Public Property XCoordinate As String
        Public Property YCoordinate As String
    End Class

    Public Class HeatmapDataSourceAdapter
        Inherits MapDataAdapterBase
        Private _dataSource As Object
        Public ReadOnly Property Mappings As New HeatmapMappings()
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Load()
            End Set
        End Property

        Protected Overrides Function CreateItems() As IEnumerable(Of MapItem)
            Return ListSourceDataAdapter.SourceRows(_dataSource).Select(Function(r) CType(New MapDot() With {
                .Location = New GeoPoint(ListSourceDataAdapter.ToDouble(ListSourceDataAdapter.ReadMember(r, Mappings.YCoordinate)),
                                         ListSourceDataAdapter.ToDouble(ListSourceDataAdapter.ReadMember(r, Mappings.XCoordinate))),
                .Tag = r}, MapItem)).ToList()
        End Function
    End Class

    ''' <summary>Keeps the shapefile settings; the plain stand-in reads no shapefile and loads no items.</summary>
    Public Class ShapefileDataAdapter
        Inherits MapDataAdapterBase
        Public Property FileUri As Uri
        Public Property SourceCoordinateSystem As MapCoordinateSystem
        ''' <summary>
        ''' This overload has an empty body here, so it neither reads the given .prj file nor
        ''' changes SourceCoordinateSystem; the library's LoadPrjFile loads a coordinate system from
        ''' the .prj file it is given.
        ''' </summary>
        Public Sub LoadPrjFile(fileUri As Uri)
        End Sub
        ''' The coordinate system of the shapefile's .prj beside FileUri; geographic (longitude/latitude) here.
        Public Function LoadPrjFile() As MapCoordinateSystem
            Return New GeoMapCoordinateSystem()
        End Function
        ''' <summary>
        ''' This overload also has an empty body, so the path is ignored and no .prj file is read,
        ''' unlike the library, which loads the coordinate system from that file.
        ''' </summary>
        Public Sub LoadPrjFile(path As String)
        End Sub
    End Class

    Public Interface IClusterItemFactory
        Function CreateClusterItem(objects As IList(Of MapItem)) As MapItem
        Sub CustomizeCluster(cluster As MapItem)
    End Interface

    Public Class DefaultClusterItemFactory
        Implements IClusterItemFactory

        Public Function CreateClusterItem(objects As IList(Of MapItem)) As MapItem Implements IClusterItemFactory.CreateClusterItem
            Dim item = CreateItemInstance(objects)
            InitializeItem(item, objects)
            Return item
        End Function

        Public Overridable Sub CustomizeCluster(cluster As MapItem) Implements IClusterItemFactory.CustomizeCluster
        End Sub

        Protected Overridable Function CreateItemInstance(obj As IList(Of MapItem)) As MapItem
            Return New MapCallout()
        End Function

        Protected Overridable Sub InitializeItem(cluster As MapItem, sourceObj As IList(Of MapItem))
            Dim pointer = TryCast(cluster, MapPointer)
            If pointer IsNot Nothing Then
                Dim pts = sourceObj.SelectMany(Function(o) o.GetPoints()).ToList()
                If pts.Count > 0 Then pointer.Location = New GeoPoint(pts.Average(Function(p) p.GetY), pts.Average(Function(p) p.GetX))
                If pointer.Text Is Nothing Then pointer.Text = sourceObj.Count.ToString()
            End If
        End Sub
    End Class

    ''' <summary>Groups items whose screen positions lie within StepInPixels of each other at the map's zoom.</summary>
    Public MustInherit Class MapClustererBase
        Private _factory As IClusterItemFactory = New DefaultClusterItemFactory()

        Public Property StepInPixels As Integer = 40
        Public Property DisplayNonClusteredItems As Boolean
        Public Property ItemMaxSize As Integer = 50
        Public Property ItemMinSize As Integer = 10
        Public Event Clustered As EventHandler(Of ClusteredEventArgs)

        Public Sub SetClusterItemFactory(factory As IClusterItemFactory)
            _factory = If(factory, New DefaultClusterItemFactory())
        End Sub

        Friend Function Cluster(items As IList(Of MapItem), toScreen As Func(Of CoordPoint, PointF)) As IList(Of MapItem)
            Dim result As New List(Of MapItem)
            Dim pending = items.Where(Function(i) i.Visible AndAlso i.GetPoints().Any()).ToList()
            Do While pending.Count > 0
                Dim first = pending(0)
                Dim c = toScreen(first.GetPoints().First())
                Dim group = pending.Where(Function(i) MapItem.Near(toScreen(i.GetPoints().First()), c, StepInPixels)).ToList()
                pending.RemoveAll(Function(i) group.Contains(i))
                If group.Count = 1 AndAlso DisplayNonClusteredItems Then
                    result.Add(first)
                Else
                    Dim made = _factory.CreateClusterItem(group)
                    If made IsNot Nothing Then
                        made.ClusteredItems.Clear()
                        made.ClusteredItems.AddRange(group)
                        _factory.CustomizeCluster(made)
                        result.Add(made)
                    End If
                End If
            Loop
            RaiseEvent Clustered(Me, New ClusteredEventArgs(result))
            Return result
        End Function
    End Class

    Public Class MarkerClusterer
        Inherits MapClustererBase
    End Class

    Public Class DistanceBasedClusterer
        Inherits MapClustererBase
    End Class

End Namespace
