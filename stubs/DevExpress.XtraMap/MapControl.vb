' Stand-in for the map control: a plain panel that draws its layers' items and its overlays around CenterPoint at ZoomLevel (Web Mercator), pans, zooms and hit-tests by item.
Imports DevExpress.Map

Namespace DevExpress.XtraMap

    Public Class LayerCollection
        Inherits Collection(Of LayerBase)
        Friend Owner As MapControl

        ''' <summary>The layer of that name, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As LayerBase
            Get
                Return Me.FirstOrDefault(Function(l) String.Equals(l.Name, name, StringComparison.Ordinal))
            End Get
        End Property

        Public Sub AddRange(layers As IEnumerable)
            For Each l As LayerBase In layers.Cast(Of Object)().ToList()
                Add(l)
            Next
        End Sub


        Protected Overrides Sub InsertItem(index As Integer, item As LayerBase)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then
                item.Map = Owner
                item.OnAttached()
                Owner.Invalidate()
            End If
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            item.Map = Nothing
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each l In Me
                l.Map = Nothing
            Next
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class MapLegendCollection
        Inherits Collection(Of MapLegendBase)
        Public Sub AddRange(items As IEnumerable)
            For Each i As MapLegendBase In items.Cast(Of Object)().ToList()
                Add(i)
            Next
        End Sub
    End Class

    Public Class NavigationPanelOptions
        Public Property Visible As Boolean = True
        Public Property Height As Integer = 60
    End Class

    Public Class MapEditorPanelOptions
        Public Property ShowPanel As Boolean = True
    End Class

    ''' <summary>Keeps the editor's settings and raises its events; the plain stand-in offers no drawing tools of its own.</summary>
    Public Class MapEditor
        Friend Owner As MapControl
        Public Property ShowEditorPanel As Boolean
        Public ReadOnly Property PanelOptions As New MapEditorPanelOptions()
        Public Property ActiveLayer As VectorItemsLayer
        Public Event MapItemCreating As EventHandler(Of MapItemCreatingEventArgs)
        Public Event MapItemEditing As EventHandler(Of MapItemEditingEventArgs)
        Public Event MapItemEdited As EventHandler(Of MapItemEditedEventArgs)

        ''' <summary>Drops the points of each path or polyline that lie closer than tolerance pixels to the previous one kept.</summary>
        Public Sub SimplifyItems(items As IEnumerable(Of MapItem), tolerance As Double)
            If Owner Is Nothing Then Return
            For Each item In items.ToList()
                Dim lists As New List(Of CoordPointCollection)
                If TypeOf item Is MapPolyline Then lists.Add(CType(item, MapPolyline).Points)
                If TypeOf item Is MapPath Then lists.AddRange(CType(item, MapPath).Segments.Select(Function(s) s.Points))
                For Each pts In lists
                    Dim i = 1
                    Do While i < pts.Count - 1
                        If MapItem.Near(Owner.ToScreen(pts(i)), Owner.ToScreen(pts(i - 1)), CSng(tolerance)) Then pts.RemoveAt(i) Else i += 1
                    Loop
                Next
            Next
            Owner.Invalidate()
        End Sub

        Friend Sub RaiseCreating(e As MapItemCreatingEventArgs)
            RaiseEvent MapItemCreating(Me, e)
        End Sub
        Friend Sub RaiseEditing(e As MapItemEditingEventArgs)
            RaiseEvent MapItemEditing(Me, e)
        End Sub
        Friend Sub RaiseEdited(e As MapItemEditedEventArgs)
            RaiseEvent MapItemEdited(Me, e)
        End Sub
    End Class

    Public Class MapControl
        Inherits Panel
        Implements ISupportInitialize

        Private _center As CoordPoint = New GeoPoint(0, 0)
        Private _zoom As Double = 1
        Private _dragFrom As Point?
        Private _dragged As Boolean
        Private ReadOnly _projection As New SphericalMercatorProjection()

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.FromArgb(230, 236, 240)
            Layers.Owner = Me
            Overlays.Owner = Me
            MapEditor.Owner = Me
        End Sub

        Public ReadOnly Property Layers As New LayerCollection()
        Public ReadOnly Property Overlays As New MapOverlayCollection()
        Public ReadOnly Property Legends As New MapLegendCollection()
        ''' <summary>
        ''' These options are only stored: this stub draws no navigation panel, so Visible and
        ''' Height change nothing on screen, unlike the real control, which shows its navigation
        ''' panel according to them.
        ''' </summary>
        Public ReadOnly Property NavigationPanelOptions As New NavigationPanelOptions()
        Public ReadOnly Property MapEditor As New MapEditor()
        Public Property SelectionMode As ElementSelectionMode = ElementSelectionMode.Single
        Public Property MinZoomLevel As Double = 1
        Public Property MaxZoomLevel As Double = 20
        Public Property EnableScrolling As Boolean = True
        Public Property EnableZooming As Boolean = True
        Public Property ToolTipController As DevExpress.Utils.ToolTipController

        Private _renderSuspended As Integer

        ''' <summary>Holds back drawing while many items change; ResumeRender draws once.</summary>
        Public Sub SuspendRender()
            _renderSuspended += 1
        End Sub

        Public Sub ResumeRender()
            _renderSuspended = Math.Max(0, _renderSuspended - 1)
            If _renderSuspended = 0 Then Invalidate()
        End Sub

        Public Event MapItemClick As EventHandler(Of MapItemClickEventArgs)
        Public Event MapItemDoubleClick As EventHandler(Of MapItemClickEventArgs)
        Public Event SelectionChanged As EventHandler(Of MapSelectionChangedEventArgs)
        Public Event SelectionChanging As EventHandler(Of MapSelectionChangingEventArgs)
        Public Event LegendItemCreating As EventHandler(Of LegendItemCreatingEventArgs)
        Public Event ObjectSelected As EventHandler(Of ObjectSelectedEventArgs)

        Public Property CenterPoint As CoordPoint
            Get
                Return _center
            End Get
            Set(value As CoordPoint)
                _center = If(value, New GeoPoint(0, 0))
                OnViewportChanged()
            End Set
        End Property

        Public Property ZoomLevel As Double
            Get
                Return _zoom
            End Get
            Set(value As Double)
                _zoom = Math.Max(MinZoomLevel, Math.Min(MaxZoomLevel, value))
                OnViewportChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
            Invalidate()
        End Sub

        Public Sub Zoom(level As Double)
            ZoomLevel = level
        End Sub

        ''' <summary>
        ''' The animated flag is ignored here, so the zoom always changes at once, whereas the real
        ''' control animates the change when animated is True.
        ''' </summary>
        Public Sub Zoom(level As Double, animated As Boolean)
            ZoomLevel = level
        End Sub

        ''' <summary>
        ''' The animated flag is ignored, so the map always jumps straight to the new centre; the
        ''' real control can animate this move.
        ''' </summary>
        Public Sub SetCenterPoint(point As CoordPoint, animated As Boolean)
            CenterPoint = point
        End Sub

        Private Sub OnViewportChanged()
            For Each l In Layers.OfType(Of VectorItemsLayer)()
                l.OnViewportChanged(_zoom)
            Next
            Invalidate()
        End Sub

        Private ReadOnly Property WorldSize As Double
            Get
                Return 256 * Math.Pow(2, _zoom)
            End Get
        End Property

        Private Function Unit(p As CoordPoint) As MapPoint
            Return _projection.GeoPointToMapUnit(New GeoPoint(p.GetY, p.GetX))
        End Function

        Friend Function ToScreen(p As CoordPoint) As PointF
            If p Is Nothing Then Return PointF.Empty
            Dim u = Unit(p), c = Unit(_center)
            Return New PointF(CSng((u.X - c.X) * WorldSize + ClientSize.Width / 2), CSng((u.Y - c.Y) * WorldSize + ClientSize.Height / 2))
        End Function

        Public Function CoordPointToScreenPoint(point As CoordPoint) As MapPoint
            Dim s = ToScreen(point)
            Return New MapPoint(s.X, s.Y)
        End Function

        Public Function ScreenPointToCoordPoint(point As MapPoint) As CoordPoint
            Dim c = Unit(_center)
            Return _projection.MapUnitToGeoPoint(New MapPoint(c.X + (point.X - ClientSize.Width / 2) / WorldSize, c.Y + (point.Y - ClientSize.Height / 2) / WorldSize))
        End Function

        Public Function ScreenPointToCoordPoint(point As Point) As CoordPoint
            Return ScreenPointToCoordPoint(New MapPoint(point.X, point.Y))
        End Function

        ''' <summary>Centres on the items and picks the largest zoom that shows them all, less the padding factor.</summary>
        Public Sub ZoomToFit(items As IEnumerable(Of MapItem), Optional paddingFactor As Double = 0.15)
            Dim pts = items.Where(Function(i) i IsNot Nothing).SelectMany(Function(i) i.GetPoints()).Where(Function(p) p IsNot Nothing).ToList()
            If pts.Count = 0 Then Return
            Dim us = pts.Select(Function(p) Unit(p)).ToList()
            Dim minX = us.Min(Function(u) u.X), maxX = us.Max(Function(u) u.X)
            Dim minY = us.Min(Function(u) u.Y), maxY = us.Max(Function(u) u.Y)
            _center = _projection.MapUnitToGeoPoint(New MapPoint((minX + maxX) / 2, (minY + maxY) / 2))
            Dim spanX = Math.Max(maxX - minX, 0.0000001) * (1 + 2 * paddingFactor)
            Dim spanY = Math.Max(maxY - minY, 0.0000001) * (1 + 2 * paddingFactor)
            Dim w = Math.Max(ClientSize.Width, 1), h = Math.Max(ClientSize.Height, 1)
            ZoomLevel = Math.Floor(Math.Log(Math.Min(w / spanX, h / spanY) / 256, 2) * 100) / 100
        End Sub

        Public Sub ZoomToFitLayerItems(Optional paddingFactor As Double = 0.15)
            ZoomToFit(Layers.OfType(Of VectorItemsLayer)().Where(Function(l) l.Visible AndAlso l.Data IsNot Nothing).SelectMany(Function(l) l.Data.Items), paddingFactor)
        End Sub

        Public Sub ZoomToRegion(point1 As CoordPoint, point2 As CoordPoint, Optional paddingFactor As Double = 0.15)
            ZoomToFit({New MapDot() With {.Location = point1}, New MapDot() With {.Location = point2}}, paddingFactor)
        End Sub

        ''' <summary>What lies under a point of the control: overlay items first, then the items of the visible layers, topmost first.</summary>
        Public Function CalcHitInfo(point As Point) As MapHitInfo
            Dim info As New MapHitInfo(point)
            For Each o In Overlays.Where(Function(v) v.Visible).Reverse()
                If o.Bounds.Contains(point) Then
                    Dim item = o.Items.Where(Function(i) i.Visible).FirstOrDefault(Function(i) i.Bounds.Contains(point))
                    info.UiHitInfo = New MapOverlayHitInfo(o, item)
                    Return info
                End If
            Next
            Dim pt As New PointF(point.X, point.Y)
            Dim project As Func(Of CoordPoint, PointF) = Function(p) Me.ToScreen(p)
            For Each l In Layers.OfType(Of MapItemsLayerBase)().Where(Function(x) x.Visible).OrderByDescending(Function(x) x.ZIndex)
                For Each item In l.DisplayedItems().Reverse()
                    If item.IsHitTestVisible AndAlso item.HitTest(pt, project) Then info.Add(item)
                Next
            Next
            Return info
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _renderSuspended > 0 Then Return
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each l In Layers.Where(Function(x) x.Visible).OrderBy(Function(x) x.ZIndex).ToList()
                Try
                    l.Draw(g)
                Catch ex As Exception
                    Dim v = TryCast(l, VectorItemsLayer)
                    If v IsNot Nothing Then v.RaiseError(ex)
                End Try
            Next
            For Each o In Overlays.Where(Function(x) x.Visible)
                Dim s = o.Measure()
                Dim x As Integer, y As Integer
                Select Case o.Alignment
                    Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft : x = o.Margin.Left
                    Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter : x = (ClientSize.Width - s.Width) \ 2
                    Case Else : x = ClientSize.Width - s.Width - o.Margin.Right
                End Select
                Select Case o.Alignment
                    Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight : y = o.Margin.Top
                    Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight : y = (ClientSize.Height - s.Height) \ 2
                    Case Else : y = ClientSize.Height - s.Height - o.Margin.Bottom
                End Select
                o.Draw(g, New Rectangle(x, y, s.Width, s.Height))
            Next
            DrawLegends(g)
        End Sub

        ''' <summary>Draws each colour-scale legend as a row of swatches with the texts the LegendItemCreating handlers give.</summary>
        Private Sub DrawLegends(g As Graphics)
            Dim y = ClientSize.Height - 8
            ' Only visible ColorScaleLegend entries are drawn. Legends of any other kind stay in
            ' the collection but never appear, unlike the real control, which draws its other
            ' legend kinds as well. A colour-scale legend with no heatmap colorizer on its own
            ' layer or on any image layer is skipped.
            For Each legend In Legends.OfType(Of ColorScaleLegend)().Where(Function(l) l.Visible)
                Dim colorizer As MapColorizer = Nothing
                Dim provider = TryCast(TryCast(legend.Layer, ImageLayer)?.DataProvider, HeatmapProvider)
                If provider IsNot Nothing Then colorizer = provider.Colorizer
                If colorizer Is Nothing Then
                    colorizer = Layers.OfType(Of ImageLayer)().Select(Function(l) TryCast(l.DataProvider, HeatmapProvider)).Where(Function(p) p IsNot Nothing).Select(Function(p) CType(p.Colorizer, MapColorizer)).FirstOrDefault()
                End If
                If colorizer Is Nothing Then Continue For
                Dim items As New List(Of MapLegendItem)
                For i = 0 To colorizer.ColorItems.Count - 1
                    Dim item As New MapLegendItem With {.Color = colorizer.ColorItems(i).Color, .Text = i.ToString()}
                    RaiseEvent LegendItemCreating(Me, New LegendItemCreatingEventArgs(legend, i, item))
                    items.Add(item)
                Next
                y -= 40
                Dim x = ClientSize.Width - 8 - items.Count * 40
                Using f As New Font(If(legend.HeaderStyle.Font, SystemFonts.DefaultFont).FontFamily, 8)
                    If Not String.IsNullOrEmpty(legend.Header) Then g.DrawString(legend.Header, If(legend.HeaderStyle.Font, f), Brushes.Black, x, y - 16)
                    For Each item In items
                        Using b As New SolidBrush(item.Color)
                            g.FillRectangle(b, x, y, 40, 12)
                        End Using
                        g.DrawString(item.Text, f, Brushes.Black, x, y + 14)
                        x += 40
                    Next
                End Using
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then _dragFrom = e.Location
            _dragged = False
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _dragFrom.HasValue AndAlso EnableScrolling Then
                Dim d = e.Location - New Size(_dragFrom.Value)
                If Math.Abs(d.X) + Math.Abs(d.Y) > 2 Then
                    _dragged = True
                    CenterPoint = ScreenPointToCoordPoint(New MapPoint(ClientSize.Width / 2 - d.X, ClientSize.Height / 2 - d.Y))
                    _dragFrom = e.Location
                End If
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _dragFrom = Nothing
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If EnableZooming Then ZoomLevel += Math.Sign(e.Delta)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            If Not _dragged Then
                Dim hit = CalcHitInfo(e.Location)
                Dim item = hit.HitObjects.FirstOrDefault()
                If item IsNot Nothing Then
                    Dim args As New MapItemClickEventArgs(item, e)
                    RaiseEvent MapItemClick(Me, args)
                    If Not args.Handled Then [Select](item)
                ElseIf SelectionMode <> ElementSelectionMode.None Then
                    [Select](Nothing)
                End If
            End If
            MyBase.OnMouseClick(e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            Dim item = CalcHitInfo(e.Location).HitObjects.FirstOrDefault()
            If item IsNot Nothing Then RaiseEvent MapItemDoubleClick(Me, New MapItemClickEventArgs(item, e))
            MyBase.OnMouseDoubleClick(e)
        End Sub

        Private Sub [Select](item As MapItem)
            If SelectionMode = ElementSelectionMode.None Then Return
            Dim layer = If(item Is Nothing, Nothing, TryCast(item.Layer, MapItemsLayerBase))
            If layer IsNot Nothing AndAlso Not layer.EnableSelection Then Return
            Dim selection As List(Of Object) = If(item Is Nothing, New List(Of Object), New List(Of Object) From {item})
            Dim changing As New MapSelectionChangingEventArgs(selection)
            RaiseEvent SelectionChanging(Me, changing)
            If changing.Cancel Then Return
            For Each l In Layers.OfType(Of MapItemsLayerBase)()
                If item Is Nothing OrElse (SelectionMode = ElementSelectionMode.Single AndAlso l IsNot layer) Then
                    l.SelectedItems.Clear()
                End If
            Next
            If layer IsNot Nothing Then
                If SelectionMode = ElementSelectionMode.Single OrElse (ModifierKeys And Keys.Control) = 0 Then layer.SelectedItems.Clear()
                Dim key = item.SelectionObject
                If layer.SelectedItems.Contains(key) Then layer.SelectedItems.Remove(key) Else layer.SelectedItems.Add(key)
                If item IsNot Nothing Then RaiseEvent ObjectSelected(Me, New ObjectSelectedEventArgs(item))
            End If
            RaiseEvent SelectionChanged(Me, New MapSelectionChangedEventArgs(Layers.OfType(Of MapItemsLayerBase)().SelectMany(Function(l) l.SelectedItems).ToList()))
            Invalidate()
        End Sub
    End Class

End Namespace
