' Stand-in for the map's items (dots, pushpins, custom elements, callouts, lines, paths, shapes): they keep their points and attributes and draw plainly.
Imports System.Drawing.Drawing2D
Imports DevExpress.Map

Namespace DevExpress.XtraMap

    Public Class MapItemAttribute
        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
        Public Property Name As String
        Public Property Value As Object
        Public Property Type As Type
    End Class

    Public Class MapItemAttributeCollection
        Inherits Collection(Of MapItemAttribute)

        ''' <summary>The attribute of that name, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As MapItemAttribute
            Get
                Return Me.FirstOrDefault(Function(a) String.Equals(a.Name, name, StringComparison.Ordinal))
            End Get
        End Property

        Public Sub AddRange(items As IEnumerable)
            For Each a As MapItemAttribute In items.Cast(Of Object)().ToList()
                Add(a)
            Next
        End Sub
    End Class

    Public Class CoordPointCollection
        Inherits Collection(Of CoordPoint)
        Public Sub AddRange(points As IEnumerable)
            For Each p As CoordPoint In points.Cast(Of Object)().ToList()
                Add(p)
            Next
        End Sub
    End Class

    Public Class MapItemCollection
        Inherits Collection(Of MapItem)

        Friend Owner As MapDataAdapterBase

        Public Sub AddRange(items As IEnumerable)
            For Each i As MapItem In items.Cast(Of Object)().ToList()
                Add(i)
            Next
        End Sub


        Protected Overrides Sub InsertItem(index As Integer, item As MapItem)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.OnItemsChanged(MapUpdateType.Insert, item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            If Owner IsNot Nothing Then Owner.OnItemsChanged(MapUpdateType.Remove, item)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.OnItemsChanged(MapUpdateType.Reset, Nothing)
        End Sub
    End Class

    Public Class TitleOptions
        Public Property Pattern As String
        Public Property Visibility As VisibilityMode = VisibilityMode.Auto
    End Class

    Public MustInherit Class MapItem
        Public ReadOnly Property Attributes As New MapItemAttributeCollection()
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property IsHitTestVisible As Boolean = True
        Public Property Fill As Color = Color.Empty
        Public Property Stroke As Color = Color.Empty
        Public Property StrokeWidth As Integer = 1
        ''' <summary>
        ''' The highlighted and selected colours and widths are stored, but no Draw in this stub
        ''' reads them. Selection changes an item's look only through the layer's SelectedItemStyle,
        ''' and nothing is ever highlighted. The library applies these per-item values when an item
        ''' is highlighted or selected.
        ''' </summary>
        Public Property HighlightedFill As Color = Color.Empty
        Public Property HighlightedStroke As Color = Color.Empty
        Public Property HighlightedStrokeWidth As Integer = -1
        Public Property SelectedFill As Color = Color.Empty
        Public Property SelectedStroke As Color = Color.Empty
        Public Property SelectedStrokeWidth As Integer = -1
        Public Property ToolTipPattern As String
        Public Property EnableHighlighting As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property EnableSelection As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        ''' <summary>The items a cluster item stands for (empty for a plain item).</summary>
        Public ReadOnly Property ClusteredItems As New List(Of MapItem)
        Public Property Layer As LayerBase
        ''' <summary>The data source object the item was made from, if any.</summary>
        Friend Property SourceObject As Object

        ''' <summary>What stands for the item in its layer's SelectedItems.</summary>
        Friend ReadOnly Property SelectionObject As Object
            Get
                Return If(SourceObject, Me)
            End Get
        End Property

        ''' <summary>The points that place the item, for bounds and zooming.</summary>
        Public MustOverride Function GetPoints() As IEnumerable(Of CoordPoint)

        Friend MustOverride Sub Draw(g As Graphics, toScreen As Func(Of CoordPoint, PointF), style As MapItemStyle)

        ''' <summary>Whether a screen point falls on the item.</summary>
        Friend MustOverride Function HitTest(pt As PointF, toScreen As Func(Of CoordPoint, PointF)) As Boolean

        Protected Friend Shared Function Pick(own As Color, styled As Color, fallback As Color) As Color
            If Not own.IsEmpty Then Return own
            If Not styled.IsEmpty Then Return styled
            Return fallback
        End Function

        Friend Function TitleText(pattern As String) As String
            If String.IsNullOrEmpty(pattern) Then Return Nothing
            Dim s = pattern
            For Each a In Attributes
                s = s.Replace("{" & a.Name & "}", If(a.Value Is Nothing, "", a.Value.ToString()))
            Next
            Return s
        End Function

        Friend Shared Function Near(a As PointF, b As PointF, radius As Single) As Boolean
            Return (a.X - b.X) ^ 2 + (a.Y - b.Y) ^ 2 <= radius ^ 2
        End Function

        Friend Shared Function NearSegment(p As PointF, a As PointF, b As PointF, tolerance As Single) As Boolean
            Dim dx = b.X - a.X, dy = b.Y - a.Y
            Dim len2 = dx * dx + dy * dy
            Dim t As Double = If(len2 = 0, 0, Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / len2)))
            Dim cx = a.X + t * dx, cy = a.Y + t * dy
            Return (p.X - cx) ^ 2 + (p.Y - cy) ^ 2 <= tolerance ^ 2
        End Function
    End Class

    ''' <summary>An item placed at one point.</summary>
    Public MustInherit Class MapPointer
        Inherits MapItem
        Public Property Location As CoordPoint = New GeoPoint()
        Public Property Text As String
        Public Property TextColor As Color = Color.Empty
        Public Property Image As Image
        ''' <summary>
        ''' ImageIndex is kept but never read when drawing, so only Image shows a picture here. The
        ''' library draws the image at that index from the map's image list.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property Font As Font
        Public Property Padding As Padding

        Public Overrides Function GetPoints() As IEnumerable(Of CoordPoint)
            Return {Location}
        End Function

        Friend Function Bounds(toScreen As Func(Of CoordPoint, PointF)) As RectangleF
            Dim c = toScreen(Location)
            Dim w As Single = If(Image IsNot Nothing, Image.Width, 14) + Padding.Horizontal
            Dim h As Single = If(Image IsNot Nothing, Image.Height, 14) + Padding.Vertical
            Return New RectangleF(c.X - w / 2, c.Y - h / 2, w, h)
        End Function

        ''' <summary>
        ''' Pushpins, callouts and custom elements all share this Draw. Without an Image, each kind
        ''' is a 14-pixel filled circle with its label to the right. The library draws each kind's
        ''' own shape instead, such as a pin or a callout balloon.
        ''' </summary>
        Friend Overrides Sub Draw(g As Graphics, toScreen As Func(Of CoordPoint, PointF), style As MapItemStyle)
            Dim r = Bounds(toScreen)
            If Image IsNot Nothing Then
                g.DrawImage(Image, r.X + Padding.Left, r.Y + Padding.Top, Image.Width, Image.Height)
            Else
                Using b As New SolidBrush(Pick(Fill, style.Fill, Color.SteelBlue))
                    g.FillEllipse(b, r)
                End Using
            End If
            Dim label = If(Text, TitleText(style.TitlePattern))
            If Not String.IsNullOrEmpty(label) Then
                Using b As New SolidBrush(Pick(TextColor, style.TextColor, Color.Black))
                    g.DrawString(label, If(Font, SystemFonts.DefaultFont), b, r.Right + 2, r.Top)
                End Using
            End If
        End Sub

        Friend Overrides Function HitTest(pt As PointF, toScreen As Func(Of CoordPoint, PointF)) As Boolean
            Return Bounds(toScreen).Contains(pt)
        End Function
    End Class

    Public Class MapCustomElement
        Inherits MapPointer
    End Class

    Public Class MapPushpin
        Inherits MapPointer
    End Class

    Public Class MapCallout
        Inherits MapPointer
    End Class

    Public Class MapDot
        Inherits MapPointer
        Public Property Size As Double = 10
        Public Property ShapeKind As MapDotShapeKind = MapDotShapeKind.Circle

        Friend Overrides Sub Draw(g As Graphics, toScreen As Func(Of CoordPoint, PointF), style As MapItemStyle)
            Dim c = toScreen(Location)
            Dim s = CSng(Size)
            Dim r As New RectangleF(c.X - s / 2, c.Y - s / 2, s, s)
            Using b As New SolidBrush(Pick(Fill, style.Fill, Color.OrangeRed))
                If ShapeKind = MapDotShapeKind.Circle Then g.FillEllipse(b, r) Else g.FillRectangle(b, r)
            End Using
            Dim title = TitleText(style.TitlePattern)
            If Not String.IsNullOrEmpty(title) Then
                Using b As New SolidBrush(Pick(TextColor, style.TextColor, Color.Black))
                    g.DrawString(title, SystemFonts.DefaultFont, b, r.Right + 2, r.Top)
                End Using
            End If
        End Sub

        Friend Overrides Function HitTest(pt As PointF, toScreen As Func(Of CoordPoint, PointF)) As Boolean
            Return Near(pt, toScreen(Location), CSng(Math.Max(Size / 2, 4)))
        End Function
    End Class

    Public MustInherit Class MapShape
        Inherits MapItem
        Public ReadOnly Property TitleOptions As New TitleOptions()

        Protected Sub DrawTitle(g As Graphics, pts As PointF(), style As MapItemStyle)
            If pts.Length = 0 OrElse TitleOptions.Visibility = VisibilityMode.Hidden Then Return
            Dim title = TitleText(If(TitleOptions.Pattern, style.TitlePattern))
            If String.IsNullOrEmpty(title) Then Return
            Dim cx = pts.Average(Function(p) p.X), cy = pts.Average(Function(p) p.Y)
            Using b As New SolidBrush(Pick(Color.Empty, style.TextColor, Color.Black))
                g.DrawString(title, SystemFonts.DefaultFont, b, cx, cy)
            End Using
        End Sub

        Friend Shared Function Wkt(kind As String, rings As IEnumerable(Of IEnumerable(Of CoordPoint)), closed As Boolean) As String
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Dim parts = rings.Select(Function(r)
                                         Dim l = r.ToList()
                                         If closed AndAlso l.Count > 0 AndAlso Not (l(0).GetX = l(l.Count - 1).GetX AndAlso l(0).GetY = l(l.Count - 1).GetY) Then l.Add(l(0))
                                         Return "(" & String.Join(", ", l.Select(Function(p) p.GetX.ToString(inv) & " " & p.GetY.ToString(inv))) & ")"
                                     End Function).ToList()
            If kind = "LINESTRING" Then Return kind & " " & If(parts.Count > 0, parts(0), "EMPTY")
            Return kind & " (" & String.Join(", ", parts) & ")"
        End Function
    End Class

    Public Class MapPolyline
        Inherits MapShape
        Public ReadOnly Property Points As New CoordPointCollection()

        Public Overrides Function GetPoints() As IEnumerable(Of CoordPoint)
            Return Points
        End Function

        Friend Overridable ReadOnly Property IsClosed As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overrides Sub Draw(g As Graphics, toScreen As Func(Of CoordPoint, PointF), style As MapItemStyle)
            Dim pts = Points.Select(toScreen).ToArray()
            If pts.Length < 2 Then Return
            If IsClosed Then
                Using b As New SolidBrush(Pick(Fill, style.Fill, Color.FromArgb(60, Color.SteelBlue)))
                    g.FillPolygon(b, pts)
                End Using
            End If
            Using p As New Pen(Pick(Stroke, style.Stroke, Color.SteelBlue), Math.Max(1, StrokeWidth))
                If IsClosed Then g.DrawPolygon(p, pts) Else g.DrawLines(p, pts)
            End Using
            DrawTitle(g, pts, style)
        End Sub

        Friend Overrides Function HitTest(pt As PointF, toScreen As Func(Of CoordPoint, PointF)) As Boolean
            Dim pts = Points.Select(toScreen).ToArray()
            For i = 1 To pts.Length - 1
                If NearSegment(pt, pts(i - 1), pts(i), Math.Max(4, StrokeWidth)) Then Return True
            Next
            Return IsClosed AndAlso Inside(pt, pts)
        End Function

        Friend Shared Function Inside(pt As PointF, pts As PointF()) As Boolean
            Dim result = False
            Dim j = pts.Length - 1
            For i = 0 To pts.Length - 1
                If (pts(i).Y > pt.Y) <> (pts(j).Y > pt.Y) AndAlso pt.X < (pts(j).X - pts(i).X) * (pt.Y - pts(i).Y) / (pts(j).Y - pts(i).Y) + pts(i).X Then result = Not result
                j = i
            Next
            Return result
        End Function

        Public Function ExportToWkt() As String
            Return Wkt(If(IsClosed, "POLYGON", "LINESTRING"), {Points}, IsClosed)
        End Function
    End Class

    Public Class MapPolygon
        Inherits MapPolyline
        Friend Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class MapLine
        Inherits MapPolyline
        Public Property Point1 As CoordPoint
            Get
                Return If(Points.Count > 0, Points(0), Nothing)
            End Get
            Set(value As CoordPoint)
                If Points.Count > 0 Then Points(0) = value Else Points.Add(value)
            End Set
        End Property
        Public Property Point2 As CoordPoint
            Get
                Return If(Points.Count > 1, Points(1), Nothing)
            End Get
            Set(value As CoordPoint)
                If Points.Count = 0 Then Points.Add(New GeoPoint())
                If Points.Count > 1 Then Points(1) = value Else Points.Add(value)
            End Set
        End Property
    End Class

    Public Class MapPathSegment
        Public ReadOnly Property Points As New CoordPointCollection()
    End Class

    Public Class MapPathSegmentCollection
        Inherits Collection(Of MapPathSegment)
        Public Sub AddRange(segments As IEnumerable)
            For Each s As MapPathSegment In segments.Cast(Of Object)().ToList()
                Add(s)
            Next
        End Sub
    End Class

    Public Class MapPath
        Inherits MapShape
        Public Property Segments As New MapPathSegmentCollection()

        Public Overrides Function GetPoints() As IEnumerable(Of CoordPoint)
            Return Segments.SelectMany(Function(s) s.Points)
        End Function

        Friend Overrides Sub Draw(g As Graphics, toScreen As Func(Of CoordPoint, PointF), style As MapItemStyle)
            Using path As New GraphicsPath(FillMode.Alternate)
                For Each s In Segments
                    Dim pts = s.Points.Select(toScreen).ToArray()
                    If pts.Length > 2 Then path.AddPolygon(pts)
                Next
                Using b As New SolidBrush(Pick(Fill, style.Fill, Color.FromArgb(60, Color.SteelBlue)))
                    g.FillPath(b, path)
                End Using
                Using p As New Pen(Pick(Stroke, style.Stroke, Color.SteelBlue), Math.Max(1, StrokeWidth))
                    g.DrawPath(p, path)
                End Using
            End Using
            DrawTitle(g, GetPoints().Select(toScreen).ToArray(), style)
        End Sub

        Friend Overrides Function HitTest(pt As PointF, toScreen As Func(Of CoordPoint, PointF)) As Boolean
            Return Segments.Any(Function(s) MapPolyline.Inside(pt, s.Points.Select(toScreen).ToArray()))
        End Function

        Public Function ExportToWkt() As String
            Return Wkt("POLYGON", Segments.Select(Function(s) CType(s.Points, IEnumerable(Of CoordPoint))), True)
        End Function
    End Class

    Public Class MapRectangle
        Inherits MapShape
        Public Property Location As CoordPoint = New GeoPoint()
        ''' <summary>Width and height in degrees of longitude and latitude.</summary>
        Public Property Width As Double
        Public Property Height As Double

        Private Function Corners() As CoordPoint()
            Dim x = Location.GetX, y = Location.GetY
            Return {New GeoPoint(y, x), New GeoPoint(y, x + Width), New GeoPoint(y - Height, x + Width), New GeoPoint(y - Height, x)}
        End Function

        Public Overrides Function GetPoints() As IEnumerable(Of CoordPoint)
            Return Corners()
        End Function

        Friend Overrides Sub Draw(g As Graphics, toScreen As Func(Of CoordPoint, PointF), style As MapItemStyle)
            Dim pts = Corners().Select(toScreen).ToArray()
            Using b As New SolidBrush(Pick(Fill, style.Fill, Color.FromArgb(60, Color.SteelBlue)))
                g.FillPolygon(b, pts)
            End Using
            Using p As New Pen(Pick(Stroke, style.Stroke, Color.SteelBlue), Math.Max(1, StrokeWidth))
                g.DrawPolygon(p, pts)
            End Using
            DrawTitle(g, pts, style)
        End Sub

        Friend Overrides Function HitTest(pt As PointF, toScreen As Func(Of CoordPoint, PointF)) As Boolean
            Return MapPolyline.Inside(pt, Corners().Select(toScreen).ToArray())
        End Function

        Public Function ExportToWkt() As String
            Return Wkt("POLYGON", {Corners()}, True)
        End Function
    End Class

    ''' <summary>An item given as well-known text (POINT, LINESTRING, POLYGON, MULTIPOLYGON) with its SRID.</summary>
    Public Class SqlGeometryItem
        Inherits MapShape

        Private ReadOnly _rings As New List(Of List(Of CoordPoint))
        Private ReadOnly _closed As Boolean

        Public Sub New()
        End Sub

        Public Sub New(wkt As String, srid As Integer)
            Me.WktString = wkt
            Me.SRID = srid
            Dim upper = If(wkt, "").Trim().ToUpperInvariant()
            _closed = upper.Contains("POLYGON")
            Dim inv = Globalization.CultureInfo.InvariantCulture
            ' Each innermost parenthesised coordinate list becomes a separate ring. A polygon's
            ' holes therefore become extra filled rings, and the geometry type is read only for
            ' whether it contains POLYGON. SRID is stored but never used. The library builds an
            ' actual geometry from the text instead.
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(If(wkt, ""), "\(([^()]+)\)")
                Dim ring As New List(Of CoordPoint)
                For Each pair In m.Groups(1).Value.Split(","c)
                    Dim xy = pair.Trim().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                    If xy.Length >= 2 Then ring.Add(New GeoPoint(Double.Parse(xy(1), inv), Double.Parse(xy(0), inv)))
                Next
                _rings.Add(ring)
            Next
        End Sub

        Public Property WktString As String
        Public Property SRID As Integer

        Public Overrides Function GetPoints() As IEnumerable(Of CoordPoint)
            Return _rings.SelectMany(Function(r) r)
        End Function

        Friend Overrides Sub Draw(g As Graphics, toScreen As Func(Of CoordPoint, PointF), style As MapItemStyle)
            For Each r In _rings
                Dim pts = r.Select(toScreen).ToArray()
                If pts.Length = 1 Then
                    Using b As New SolidBrush(Pick(Fill, style.Fill, Color.SteelBlue))
                        g.FillEllipse(b, pts(0).X - 4, pts(0).Y - 4, 8, 8)
                    End Using
                ElseIf pts.Length > 1 Then
                    If _closed Then
                        Using b As New SolidBrush(Pick(Fill, style.Fill, Color.FromArgb(60, Color.SteelBlue)))
                            g.FillPolygon(b, pts)
                        End Using
                    End If
                    Using p As New Pen(Pick(Stroke, style.Stroke, Color.SteelBlue), Math.Max(1, StrokeWidth))
                        If _closed Then g.DrawPolygon(p, pts) Else g.DrawLines(p, pts)
                    End Using
                End If
            Next
            DrawTitle(g, GetPoints().Select(toScreen).ToArray(), style)
        End Sub

        Friend Overrides Function HitTest(pt As PointF, toScreen As Func(Of CoordPoint, PointF)) As Boolean
            For Each r In _rings
                Dim pts = r.Select(toScreen).ToArray()
                If pts.Length = 1 AndAlso Near(pt, pts(0), 5) Then Return True
                If _closed AndAlso MapPolyline.Inside(pt, pts) Then Return True
                For i = 1 To pts.Length - 1
                    If NearSegment(pt, pts(i - 1), pts(i), 4) Then Return True
                Next
            Next
            Return False
        End Function

        Public Function ExportToWkt() As String
            Return WktString
        End Function
    End Class

    Public Class MapItemStyle
        Public Property Fill As Color = Color.Empty
        Public Property Stroke As Color = Color.Empty
        Public Property StrokeWidth As Integer = -1
        Public Property TextColor As Color = Color.Empty
        Public Property Font As Font
        Friend Property TitlePattern As String
    End Class

End Namespace
