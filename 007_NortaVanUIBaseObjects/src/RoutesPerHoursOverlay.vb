' Shows a legend row for one hour group: a description label, a swatch in the group's colour and
' one cell per route, ordered by SORT. Route cells are HourSum items that keep their route and
' group IDs. They show the route colour faintly and in full when hot-tracked. The row is visible
' only for enabled groups. The route cells and the separate Title overlay are built on first use
' and then reused.
Imports DevExpress.XtraMap
Imports DevExpress.Utils
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Drawing

''' <summary>
''' Informative text that is shown at the top of the TimeLine 4 Boxes (HoirGroups)on production and 2 groups on Simulator
''' </summary>
Public Class RoutesPerHoursOverlay
    Inherits MapOverlay
    Private Routes As List(Of MapOverlayTextItem)
    Dim _routes As List(Of Route)
    Dim _HourGroup As HourGroup
    Private HourSums As List(Of HourSum)
    Private _Title As MapOverlay
    ''' <summary>
    ''' _HourGroup and _routes must be set first, because IsMainGroup, the label and GetHourSums all
    ''' read them.
    ''' </summary>
    Public Sub New(Hg As HourGroup, Routes As List(Of Route))
        Try

            _HourGroup = Hg
            _routes = Routes

            MyBase.Alignment = ContentAlignment.TopRight
            MyBase.Margin = New Padding(0, 0, 6, 0)
            MyBase.Padding = New Padding(0, 0, 4, 0)


            Dim ColorBar = New MapOverlayTextItem With {.Text = "", .Margin = New Padding(2), .Padding = New Padding(2), .Size = New System.Drawing.Size(12, 20)}
            ' COLOR is read as a packed ARGB integer, and the hot-tracked fill matches the normal
            ' fill, so the swatch looks the same on hover.
            ColorBar.JoiningOrientation = Orientation.Horizontal : ColorBar.BackgroundStyle.Fill = System.Drawing.Color.FromArgb(CInt(Hg.COLOR)) : ColorBar.HotTrackedStyle.Fill = System.Drawing.Color.FromArgb(CInt(Hg.COLOR))

            Me.Visible = IsMainGroup

            Dim tHg As New MapOverlayTextItem With {.Text = _HourGroup.DESCRIPTION, .Margin = New Padding(2), .Size = New System.Drawing.Size(38, 20), .TextAlignment = ContentAlignment.MiddleRight}

            ' The label is added before the swatch, so the item order is label, swatch, then route
            ' cells.
            Items.Add(tHg)
            Items.Add(ColorBar)

            Items.AddRange(GetHourSums)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Built only on the first call, so later changes to the route list are not shown. Each cell
    ''' keeps the route colour's RGB with alpha 60, so opaque red becomes a translucent red, while
    ''' the hot-tracked fill stays fully opaque.
    ''' </summary>
    Public Function GetHourSums() As List(Of HourSum)
        If Equals(HourSums, Nothing) Then
            Try
                HourSums = _routes.OrderBy(Function(r) r.SORT).Select(Function(o) New HourSum(o.OID, HourGroupID, New System.Drawing.Size(24, 20), New Padding(2), New Padding(2), ContentAlignment.MiddleCenter, Orientation.Horizontal, New Font(AppearanceObject.DefaultFont.FontFamily, 14, FontStyle.Bold), System.Drawing.Color.FromArgb(60, System.Drawing.Color.FromArgb(CInt(o.COLOR))), System.Drawing.Color.FromArgb(CInt(o.COLOR)))).ToList
            Catch ex As Exception
                Throw ex
            End Try
        End If
        Return HourSums

    End Function

    ''' <summary>
    ''' Builds a second top-right overlay with an empty 12x24 item and a 48x24 description label,
    ''' kept apart from this overlay's own items.
    ''' </summary>
    Protected Friend ReadOnly Property Title As MapOverlay
        Get
            If Equals(_Title, Nothing) Then
                Try
                    _Title = New MapOverlay With {.Alignment = ContentAlignment.TopRight, .Margin = New Padding(0, 6, 6, 0)}

                    Dim c As New MapOverlayTextItem With {.Text = "", .Margin = New Padding(2), .Size = New System.Drawing.Size(12, 24)}
                    Dim t1 As New MapOverlayTextItem With {.Text = _HourGroup.DESCRIPTION, .Margin = New Padding(2), .Size = New System.Drawing.Size(48, 24), .JoiningOrientation = Orientation.Horizontal}
                    _Title.Items.Add(c)
                    _Title.Items.Add(t1)
                Catch ex As Exception
                    Throw ex
                End Try
            End If
            Return _Title
        End Get
    End Property


    Public ReadOnly Property HourGroupID As Guid
        Get
            Return _HourGroup.OID
        End Get
    End Property
    Public ReadOnly Property IsMainGroup As Boolean
        Get
            Return _HourGroup.ENABLED
        End Get
    End Property

    ''' <summary>
    ''' Holds one route cell, whose style values come from the constructor and whose text is never
    ''' set here.
    ''' </summary>
    Public Class HourSum
        Inherits MapOverlayTextItem

        Private _GroupID As Guid
        Private _RouteID As Guid
        Public Sub New(RouteID As Guid, GroupID As Guid, Size As System.Drawing.Size, Paddin As Padding, Margin As Padding, TextAllign As ContentAlignment, JoinOri As Orientation, Font As Font, Fill As System.Drawing.Color, HotTracked As System.Drawing.Color)

            Try

                _RouteID = RouteID
                _GroupID = GroupID
                BackgroundStyle.Fill = Fill
                Me.Size = Size
                Me.Padding = Paddin
                Me.Margin = Margin
                TextAlignment = TextAllign
                JoiningOrientation = JoinOri
                TextStyle.Font = Font
                HotTrackedStyle.Fill = HotTracked

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        Public ReadOnly Property GroupID As Guid
            Get
                Return _GroupID
            End Get
        End Property

        Public ReadOnly Property RouteID As Guid
            Get
                Return _RouteID
            End Get
        End Property

    End Class
End Class
