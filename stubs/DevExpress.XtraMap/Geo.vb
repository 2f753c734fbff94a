' Stand-in for the map's coordinates, sizes, bounds and projection: geographic points and Web Mercator maths computed for real.
Namespace DevExpress.Map

    ''' <summary>A point in map coordinates: X is the longitude (or easting), Y the latitude.</summary>
    Public MustInherit Class CoordPoint
        Public MustOverride Function GetX() As Double
        Public MustOverride Function GetY() As Double
    End Class

    Public Class AttributeDisplayValueEditEventArgs
        Inherits EventArgs
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
            Me.DisplayValue = value
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
        Public Property DisplayValue As Object
    End Class

End Namespace

Namespace DevExpress.XtraMap

    Public Class GeoPoint
        Inherits DevExpress.Map.CoordPoint

        Public Sub New()
        End Sub

        Public Sub New(latitude As Double, longitude As Double)
            Me.Latitude = latitude
            Me.Longitude = longitude
        End Sub

        Public Property Latitude As Double
        Public Property Longitude As Double

        Public Overrides Function GetX() As Double
            Return Longitude
        End Function

        Public Overrides Function GetY() As Double
            Return Latitude
        End Function

        ''' <summary>Great-circle distance in metres (haversine, mean earth radius).</summary>
        Public Function DistanceTo(other As GeoPoint) As Double
            Const R As Double = 6371008.8
            Dim dLat = (other.Latitude - Latitude) * Math.PI / 180
            Dim dLon = (other.Longitude - Longitude) * Math.PI / 180
            Dim a = Math.Sin(dLat / 2) ^ 2 + Math.Cos(Latitude * Math.PI / 180) * Math.Cos(other.Latitude * Math.PI / 180) * Math.Sin(dLon / 2) ^ 2
            Return 2 * R * Math.Asin(Math.Min(1, Math.Sqrt(a)))
        End Function

        Public Overrides Function Equals(obj As Object) As Boolean
            Dim o = TryCast(obj, GeoPoint)
            Return o IsNot Nothing AndAlso o.Latitude = Latitude AndAlso o.Longitude = Longitude
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return Latitude.GetHashCode() Xor (Longitude.GetHashCode() << 1)
        End Function

        Public Overrides Function ToString() As String
            Return String.Format(Globalization.CultureInfo.InvariantCulture, "{0}, {1}", Latitude, Longitude)
        End Function
    End Class

    Public Structure MapSize
        Public Sub New(width As Double, height As Double)
            Me.Width = width
            Me.Height = height
        End Sub
        Public Property Width As Double
        Public Property Height As Double
    End Structure

    ''' <summary>A screen or map-unit point with double precision.</summary>
    Public Structure MapPoint
        Public Sub New(x As Double, y As Double)
            Me.X = x
            Me.Y = y
        End Sub
        Public Property X As Double
        Public Property Y As Double
        Public Function ToPoint() As Point
            Return New Point(CInt(Math.Round(X)), CInt(Math.Round(Y)))
        End Function
    End Structure

    ''' <summary>A rectangle in coordinates: Left/Right are longitudes, Top/Bottom latitudes (Top the northern one).</summary>
    Public Class MapBounds
        Public Shared ReadOnly Property Empty As MapBounds
            Get
                Return New MapBounds()
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(point1 As DevExpress.Map.CoordPoint, point2 As DevExpress.Map.CoordPoint)
            Left = Math.Min(point1.GetX, point2.GetX)
            Right = Math.Max(point1.GetX, point2.GetX)
            Top = Math.Max(point1.GetY, point2.GetY)
            Bottom = Math.Min(point1.GetY, point2.GetY)
        End Sub

        Public Sub New(left As Double, top As Double, right As Double, bottom As Double)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub

        Public Property Left As Double
        Public Property Top As Double
        Public Property Right As Double
        Public Property Bottom As Double

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return Left = Right AndAlso Top = Bottom
            End Get
        End Property

        Public Function Contains(point As DevExpress.Map.CoordPoint) As Boolean
            Return point.GetX >= Left AndAlso point.GetX <= Right AndAlso point.GetY >= Bottom AndAlso point.GetY <= Top
        End Function

        ''' <summary>The smallest bounds holding every point given.</summary>
        Public Shared Function FromPoints(points As IEnumerable(Of DevExpress.Map.CoordPoint)) As MapBounds
            Dim list = points.Where(Function(p) p IsNot Nothing).ToList()
            If list.Count = 0 Then Return Empty
            Return New MapBounds(list.Min(Function(p) p.GetX), list.Max(Function(p) p.GetY), list.Max(Function(p) p.GetX), list.Min(Function(p) p.GetY))
        End Function
    End Class

    Public MustInherit Class ProjectionBase
        ''' <summary>Geographic point to map units in 0..1 (x to the east, y to the south).</summary>
        Public MustOverride Function GeoPointToMapUnit(point As GeoPoint) As MapPoint
        Public MustOverride Function MapUnitToGeoPoint(unit As MapPoint) As GeoPoint
    End Class

    Public Class SphericalMercatorProjection
        Inherits ProjectionBase

        Public Const MaxLatitude As Double = 85.05112878

        Public Overrides Function GeoPointToMapUnit(point As GeoPoint) As MapPoint
            Dim lat = Math.Max(-MaxLatitude, Math.Min(MaxLatitude, point.Latitude)) * Math.PI / 180
            Dim x = (point.Longitude + 180) / 360
            Dim y = 0.5 - Math.Log(Math.Tan(Math.PI / 4 + lat / 2)) / (2 * Math.PI)
            Return New MapPoint(x, y)
        End Function

        Public Overrides Function MapUnitToGeoPoint(unit As MapPoint) As GeoPoint
            Dim lon = unit.X * 360 - 180
            Dim lat = (2 * Math.Atan(Math.Exp((0.5 - unit.Y) * 2 * Math.PI)) - Math.PI / 2) * 180 / Math.PI
            Return New GeoPoint(lat, lon)
        End Function
    End Class

    Public MustInherit Class MapCoordinateSystem
    End Class

    Public Class GeoMapCoordinateSystem
        Inherits MapCoordinateSystem
        Public Property Projection As ProjectionBase = New SphericalMercatorProjection()
    End Class

    Public Enum VisibilityMode
        [Auto] = 0
        Visible = 1
        Hidden = 2
        [True] = Visible
        [False] = Hidden
    End Enum

    Public Enum MapItemType
        Unknown = 0
        Dot
        Ellipse
        Line
        Path
        Polygon
        Polyline
        Rectangle
        Pushpin
        Custom
        Callout
        Bubble
        Pie
    End Enum

    Public Enum FieldValueType
        Undefined = 0
        [Boolean]
        [Integer]
        [Decimal]
        [Double]
        [String]
        Text = [String]
        [DateTime]
        [Object]
        Complex
    End Enum

    Public Enum MapDotShapeKind
        Circle = 0
        Rectangle
    End Enum

    Public Enum ElementSelectionMode
        None = 0
        [Single]
        Multiple
        Extended
    End Enum

    Public Enum MapEditorAction
        None = 0
        Create
        Modify
        ModifyingShape
        Remove
    End Enum

    Public Enum MapUpdateType
        Insert = 0
        Update
        Remove
        Reset
    End Enum

    Public Enum OpenStreetMapKind
        Basic = 0
        CycleMap
        Transport
        Hot
    End Enum

    Public Enum ShapeType
        Polygon = 0
        Polyline
        Point
        MultiPoint
    End Enum

End Namespace
