' Stand-in for the map's overlays: boxes of text and image items laid over a corner of the map, drawn plainly and hit-tested.
Namespace DevExpress.XtraMap

    Public Class BackgroundStyle
        Public Property Fill As Color = Color.Empty
        Public Property Stroke As Color = Color.Empty
        Public Property StrokeWidth As Integer
    End Class

    Public Class OverlayTextStyle
        Public Property Font As Font
        Public Property TextColor As Color = Color.Empty
    End Class

    Public MustInherit Class MapOverlayItemBase
        Public Property Size As Size = New Size(80, 24)
        Public Property Margin As Padding
        Public Property Padding As Padding
        Public Property Alignment As ContentAlignment = ContentAlignment.TopLeft
        Public Property JoiningOrientation As Orientation = Orientation.Horizontal
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public ReadOnly Property BackgroundStyle As New BackgroundStyle()
        Public ReadOnly Property HotTrackedStyle As New BackgroundStyle()
        ''' <summary>Where the item sits inside its overlay; Point.Empty lets it follow the item before it.</summary>
        Public Property Location As Point = Point.Empty
        Friend Property Bounds As Rectangle

        ''' <summary>
        ''' Only Fill is painted here: Stroke, StrokeWidth and HotTrackedStyle are never drawn in
        ''' this stub, whereas the map control also outlines overlay items with the stroke and
        ''' repaints hovered ones with the hot-tracked style.
        ''' </summary>
        Friend Overridable Sub Draw(g As Graphics, r As Rectangle)
            If Not BackgroundStyle.Fill.IsEmpty Then
                Using b As New SolidBrush(BackgroundStyle.Fill)
                    g.FillRectangle(b, r)
                End Using
            End If
        End Sub
    End Class

    Public Class MapOverlayTextItem
        Inherits MapOverlayItemBase
        Public Property Text As String
        Public Property TextAlignment As ContentAlignment = ContentAlignment.MiddleLeft
        Public ReadOnly Property TextStyle As New OverlayTextStyle()

        Friend Overrides Sub Draw(g As Graphics, r As Rectangle)
            MyBase.Draw(g, r)
            If String.IsNullOrEmpty(Text) Then Return
            Dim f As New StringFormat()
            Select Case TextAlignment
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter : f.Alignment = StringAlignment.Center
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : f.Alignment = StringAlignment.Far
            End Select
            Select Case TextAlignment
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight : f.LineAlignment = StringAlignment.Center
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight : f.LineAlignment = StringAlignment.Far
            End Select
            Using b As New SolidBrush(If(TextStyle.TextColor.IsEmpty, Color.Black, TextStyle.TextColor))
                g.DrawString(Text, If(TextStyle.Font, SystemFonts.DefaultFont), b, New RectangleF(r.X + Padding.Left, r.Y + Padding.Top, r.Width - Padding.Horizontal, r.Height - Padding.Vertical), f)
            End Using
        End Sub
    End Class

    Public Class MapOverlayImageItem
        Inherits MapOverlayItemBase
        Public Property Image As Image
        Public Property ImageUri As Uri

        ''' <summary>
        ''' ImageUri is ignored in this stub and only an Image already set is drawn, whereas the map
        ''' control also loads the picture from ImageUri.
        ''' </summary>
        Friend Overrides Sub Draw(g As Graphics, r As Rectangle)
            MyBase.Draw(g, r)
            If Image IsNot Nothing Then g.DrawImage(Image, r)
        End Sub
    End Class

    Public Class MapOverlayItemCollection
        Inherits Collection(Of MapOverlayItemBase)
        Public Sub AddRange(items As IEnumerable)
            For Each i As MapOverlayItemBase In items.Cast(Of Object)().ToList()
                Add(i)
            Next
        End Sub
    End Class

    Public Class MapOverlay
        Public ReadOnly Property Items As New MapOverlayItemCollection()
        Public Property Alignment As ContentAlignment = ContentAlignment.TopLeft
        Public Property JoiningOrientation As Orientation = Orientation.Vertical
        Public Property Margin As Padding = New Padding(4)
        Public Property Padding As Padding
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        ''' <summary>A fixed size; Size.Empty lets the overlay take the size of its items.</summary>
        Public Property Size As Size = Size.Empty
        Public ReadOnly Property BackgroundStyle As New BackgroundStyle()
        Public ReadOnly Property HotTrackedStyle As New BackgroundStyle()
        Friend Property Bounds As Rectangle

        ''' <summary>Lays the visible items out one after the other and returns the size they take.</summary>
        Friend Function Measure() As Size
            Dim w = 0, h = 0
            If Not Size.IsEmpty Then Return Size
            For Each i In Items.Where(Function(x) x.Visible)
                If Not i.Location.IsEmpty Then
                    w = Math.Max(w, i.Location.X + i.Size.Width) : h = Math.Max(h, i.Location.Y + i.Size.Height)
                    Continue For
                End If
                Dim iw = i.Size.Width + i.Margin.Horizontal, ih = i.Size.Height + i.Margin.Vertical
                If JoiningOrientation = Orientation.Horizontal Then
                    w += iw : h = Math.Max(h, ih)
                Else
                    h += ih : w = Math.Max(w, iw)
                End If
            Next
            Return New Size(w + Padding.Horizontal, h + Padding.Vertical)
        End Function

        ''' <summary>
        ''' The overlay's own Stroke and HotTrackedStyle are never used here either, unlike the map
        ''' control, which draws the outline and the hover look.
        ''' </summary>
        Friend Sub Draw(g As Graphics, r As Rectangle)
            Bounds = r
            If Not BackgroundStyle.Fill.IsEmpty Then
                Using b As New SolidBrush(BackgroundStyle.Fill)
                    g.FillRectangle(b, r)
                End Using
            End If
            Dim x = r.X + Padding.Left, y = r.Y + Padding.Top
            For Each i In Items.Where(Function(v) v.Visible)
                If Not i.Location.IsEmpty Then
                    Dim fixedAt As New Rectangle(r.X + Padding.Left + i.Location.X, r.Y + Padding.Top + i.Location.Y, i.Size.Width, i.Size.Height)
                    i.Bounds = fixedAt
                    i.Draw(g, fixedAt)
                    Continue For
                End If
                Dim ir As New Rectangle(x + i.Margin.Left, y + i.Margin.Top, i.Size.Width, i.Size.Height)
                i.Bounds = ir
                i.Draw(g, ir)
                If JoiningOrientation = Orientation.Horizontal Then x += i.Size.Width + i.Margin.Horizontal Else y += i.Size.Height + i.Margin.Vertical
            Next
        End Sub
    End Class

    Public Class MapOverlayCollection
        Inherits Collection(Of MapOverlay)
        Friend Owner As MapControl
        Public Sub AddRange(items As IEnumerable)
            For Each i As MapOverlay In items.Cast(Of Object)().ToList()
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As MapOverlay)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

End Namespace
