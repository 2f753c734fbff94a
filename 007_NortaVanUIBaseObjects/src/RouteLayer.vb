' A map layer for a single route. Its tooltips combine name, address, place, order, hour and
' remarks taken from item attributes. A companion layer at ZIndex 120 is created and registered
' with the map during construction. The route polyline takes its colour from the Route object
' stored in the Group tag, so Group must be assigned before Path is read. GetIcon renders small
' round numbered badges, and BeekForm supplies a flyout panel owned by the map.
Imports System.Drawing.Imaging
Imports DevExpress.XtraMap
Imports System.Windows.Forms
Imports DevExpress.Map
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables.Model

Public Class RouteLayer
    Inherits VectorItemsLayer
    Private _attr_tag As MapItemAttributeMapping
    ''' <summary>
    ''' A lazily created, reusable mapping that exposes the source field "Tag" as an item attribute
    ''' named "Tag" of object type.
    ''' </summary>
    Public ReadOnly Property attr_tag As MapItemAttributeMapping
        Get
            If Object.Equals(_attr_tag, Nothing) Then
                _attr_tag = New MapItemAttributeMapping("Tag", "Tag", FieldValueType.Object)
            End If
            Return _attr_tag
        End Get
    End Property
    Private Sub ApplyAttributes()

    End Sub

    Private Sub ApplyPattern()
        ' Each {Field} placeholder is filled from the item attribute with that name. The name and
        ' hour appear in bold, one field per line.
        Me.ToolTipPattern = "<b>{Name}</b>" & vbCrLf &
        "{Address}" & vbCrLf &
        "{Place} - {PlaceOrder}" & vbCrLf &
        "<b>{Hour}</b>" & vbCrLf &
        "{CustomerRemarks}" & vbCrLf &
        "{Remarks}"
    End Sub

    Private _Group As TileGroup
    ''' <summary>
    ''' Path casts Group.Tag to Route to get its colour. Reading Path before Group is set, or while
    ''' Tag holds something else, therefore fails.
    ''' </summary>
    Public Property Group As TileGroup
        Get
            Return _Group
        End Get
        Set(ByVal Value As TileGroup)
            _Group = Value

        End Set

    End Property

    Private _map As MapControl
    Private _ipath As VectorItemsLayer

    Sub New(Map As MapControl)
        _map = Map
        Me.ZIndex = 110
        ApplyAttributes()
        ApplyPattern()

        Map.Layers.Add(Me)
        ' Reading iPath here creates the companion layer at ZIndex 120, which sits above this
        ' layer's 110.
        Map.Layers.Add(iPath)

    End Sub

    Private ReadOnly Property Map As MapControl
        Get
            Return _map
        End Get
    End Property

    Private Sub RouteLayer_DataLoaded(sender As Object, e As DataLoadedEventArgs) Handles Me.DataLoaded
    End Sub

    ''' <summary>
    ''' Draws a 28x28 premultiplied-ARGB badge: a circle filled with intColor, read as an ARGB
    ''' integer, with the text centred on it in white 11-pixel Segoe UI. Any exception is swallowed
    ''' and Nothing is returned.
    ''' </summary>
    Public Function GetIcon(ByVal infos As String, ByVal intColor As Integer) As Bitmap
        Dim image As Bitmap = Nothing

        Dim font As Font = Nothing
        Dim g As Graphics = Nothing
        Dim bm As Bitmap = Nothing
        Try
            Dim width As Integer = 28
            Dim height As Integer = 28
            Dim verticalOffset As Integer = 4
            Dim offset As Integer = 0
            Dim outerDiameter As Integer = width - (offset * 2)
            Dim lineWidth As Double = 3

            font = New Font("Segoe UI", 11, FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)

            bm = New Bitmap(width, height, PixelFormat.Format32bppPArgb)
            g = Graphics.FromImage(bm)

            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            Dim circleMargin = 4
            Dim outerCircleMargin As Integer = 4

            ' The circle is 26x26 anchored at the top-left corner, leaving a 2-pixel strip along
            ' the right and bottom edges.
            Dim rectangle = New Rectangle(0, 0, bm.Width - 2, bm.Height - 2)
            Dim rectInside = New Rectangle(New Point(offset, offset), rectangle.Size - New System.Drawing.Size(offset * 2, offset * 2))

            Dim linpathBrush As SolidBrush = New SolidBrush(System.Drawing.Color.FromArgb(intColor))

            g.FillEllipse(linpathBrush, rectangle)

            Dim textSize As SizeF = New SizeF()

            textSize = g.MeasureString(infos, font, New PointF(0, 0), Nothing)

            ' The centre uses the full 28-pixel diameter, because offset is 0. For text measured
            ' 10 wide and 15 high, iX = 14 - 5 = 9 and iY = 14 - 7.5 = 6.5.
            Dim iX As Double = outerDiameter / 2 - (textSize.Width / 2)
            Dim iY As Double = outerDiameter / 2 - (textSize.Height / 2)

            g.DrawString(infos, font, New SolidBrush(System.Drawing.Color.White), iX, iY)

            ' Round-tripping through an icon handle yields a new Bitmap, so the result stays
            ' usable after bm is disposed in Finally.
            image = Icon.FromHandle(bm.GetHicon()).ToBitmap()

        Catch ex As Exception
        Finally
            g.Dispose()
            bm.Dispose()
        End Try
        Return image
    End Function

    ''' <summary>
    ''' Created once at ZIndex 120 and registered with the map inside this getter.
    ''' </summary>
    Public ReadOnly Property iPath As VectorItemsLayer
        Get

            If Object.Equals(_ipath, Nothing) Then
                _ipath = New VectorItemsLayer

                With _ipath
                    .ZIndex = 120
                End With
                Map.Layers.Add(_ipath)
            End If

            Return _ipath
        End Get
    End Property

    Private _Path As MapPolyline

    ''' <summary>
    ''' Built once with a 5-pixel stroke in the route's COLOR value, read as ARGB. It is not
    ''' hit-testable, and its visibility is copied from this layer only at creation time.
    ''' </summary>
    Public ReadOnly Property Path As MapPolyline
        Get
            If Object.Equals(_Path, Nothing) Then
                _Path = New MapPolyline

                With _Path
                    .Stroke = System.Drawing.Color.FromArgb(CType(CType(Group.Tag, NortaVan.Data.PersistentObjects.Model.Route).COLOR, System.Int32))
                    .StrokeWidth = 5
                    .IsHitTestVisible = False
                    .Visible = MyBase.Visible
                End With

            End If


            Return _Path
        End Get
    End Property

    Public Sub CalculatePath(Refresh As Boolean)

    End Sub

    Private _BeekForm As DevExpress.Utils.FlyoutPanel
    ''' <summary>
    ''' Created on first access, owned by the map control, with the beak panel at opacity 50. Later
    ''' reads return the same panel.
    ''' </summary>
    Public ReadOnly Property BeekForm As DevExpress.Utils.FlyoutPanel
        Get

            If Object.Equals(_BeekForm, Nothing) Then
                _BeekForm = New DevExpress.Utils.FlyoutPanel

                _BeekForm.OwnerControl = Me.Map
                _BeekForm.OptionsBeakPanel.Opacity = 50
            End If
            Return _BeekForm
        End Get

    End Property

End Class
