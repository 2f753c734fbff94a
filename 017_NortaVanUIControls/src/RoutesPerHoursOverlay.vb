' Builds a DevExpress map overlay, pinned to the top-right corner, for one hour group. It holds a
' caption with the group's description, a small swatch in the group's color, and then one colored
' item per route, sorted by the route's SORT value. The route items are HourSum objects that
' remember their route and group IDs. Each also has a Checked flag that picks between gray and its
' own color. A separate HourGroupOverlay title, with its own swatch and caption, is built only
' when Title or Image is first read. Whether the overlay starts visible follows the group's
' ENABLED flag.
Imports DevExpress.XtraMap
Imports System.Drawing
Imports DevExpress.Utils
Imports System.ComponentModel
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects

Public Class RoutesPerHoursOverlay
    Inherits DevExpress.XtraMap.MapOverlay
    Private Routes As List(Of DevExpress.XtraMap.MapOverlayTextItem)
    Private _routes As List(Of Route)
    Private _HourGroup As HourGroup
    ''' <summary>
    ''' Cache filled by GetHourSums on its first call; it stays Nothing until then.
    ''' </summary>
    Private HourSums As List(Of HourSum)
    ''' <summary>
    ''' Backing field for Title, created on first read.
    ''' </summary>
    Private _Title As HourGroupOverlay


    ''' <summary>
    ''' Items are added in this order: caption, swatch, then the route items, so the route items
    ''' follow the group's label.
    ''' </summary>
    Public Sub New(Hg As HourGroup, Routes As List(Of Route))
        Try
            _HourGroup = Hg
            _routes = Routes

            Me.Alignment = System.Drawing.ContentAlignment.TopRight
            Me.Margin = New System.Windows.Forms.Padding(0, 0, 6, 0)
            Me.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
            Dim MarkImage As New DevExpress.XtraMap.MapOverlayTextItem() With {
           .Text = "",
           .Margin = New System.Windows.Forms.Padding(2),
           .Padding = New System.Windows.Forms.Padding(2),
           .Size = New System.Drawing.Size(12, 20),
           .JoiningOrientation = System.Windows.Forms.Orientation.Horizontal}
            ' The swatch uses the group's color for both normal and hover fill, so hovering does
            ' not change its look.
            MarkImage.BackgroundStyle.Fill = System.Drawing.Color.FromArgb(Hg.COLOR)
            MarkImage.HotTrackedStyle.Fill = System.Drawing.Color.FromArgb(Hg.COLOR)
            ' Disabled groups (ENABLED false) start hidden.
            Me.Visible = IsMainGroup

            Dim Caption As New DevExpress.XtraMap.MapOverlayTextItem() With {
            .Text = _HourGroup.DESCRIPTION,
            .Margin = New System.Windows.Forms.Padding(2),
           .Size = New System.Drawing.Size(38, 20),
           .TextAlignment = System.Drawing.ContentAlignment.MiddleLeft,
          .Padding = New System.Windows.Forms.Padding(2, 2, 0, 2)}
            Me.Items.Add(Caption)
            Me.Items.Add(MarkImage)

            ' This first call to GetHourSums fills the cache, so later calls return these same
            ' item objects.
            Me.Items.AddRange(GetHourSums)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The group's OID, also stamped on every route item as its GroupID.
    ''' </summary>
    Public ReadOnly Property HourGroupID As Guid
        Get
            Return _HourGroup.OID
        End Get
    End Property

    ''' <summary>
    ''' Builds the list once per overlay, sorting and coloring from the route list as it stood at
    ''' the first call; later edits to that list are not reflected.
    ''' </summary>
    Public Function GetHourSums() As List(Of HourSum)
        If Object.Equals(HourSums, Nothing) Then
            Try
                ' Each route's item is filled with its color at alpha 60 and hover-filled with the
                ' full color. For example, an opaque blue COLOR gives a faint blue tile that turns
                ' solid blue under the pointer. Each item is 24x20 and uses a bold 12-point font
                ' in the default font family.
                HourSums = (From o In _routes.OrderBy(Function(o) o.SORT)
                            Select New HourSum(o.OID, HourGroupID, New System.Drawing.Size(24, 20), New System.Windows.Forms.Padding(2), New System.Windows.Forms.Padding(2), System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.Orientation.Horizontal, New Font(AppearanceObject.DefaultFont.FontFamily, 12.0!, FontStyle.Bold), System.Drawing.Color.FromArgb(60, System.Drawing.Color.FromArgb(o.COLOR)), System.Drawing.Color.FromArgb(o.COLOR))).ToList
            Catch ex As Exception
                Throw ex
            End Try
        End If
        Return HourSums
    End Function

    ''' <summary>
    ''' Overlay item standing for one route inside a group's overlay.
    ''' </summary>
    Public Class HourSum
        Inherits DevExpress.XtraMap.MapOverlayTextItem
        Private _OriginalColor As System.Drawing.Color
        Private _GroupID As Guid
        Private _RouteID As Guid

        Public Sub New(RouteID As Guid, GroupID As Guid, Size As System.Drawing.Size, Paddin As System.Windows.Forms.Padding, Margin As System.Windows.Forms.Padding, TextAllign As System.Drawing.ContentAlignment, JoinOri As System.Windows.Forms.Orientation, Font As Font, Fill As System.Drawing.Color, HotTracked As System.Drawing.Color)
            Try
                _OriginalColor = Fill
                _RouteID = RouteID
                _GroupID = GroupID
                ' The field initializer has already set Checked to True, so this resolves to the
                ' Fill argument.
                Me.BackgroundStyle.Fill = CurrentColor
                Me.Size = Size
                Me.Padding = Paddin
                Me.Margin = Margin
                Me.TextAlignment = TextAllign
                Me.JoiningOrientation = JoinOri
                Me.TextStyle.Font = Font
                Me.HotTrackedStyle.Fill = HotTracked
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

        Private _Checked As Boolean = True
        ''' <summary>
        ''' Changing Checked does not repaint the item; the caller must copy CurrentColor into
        ''' BackgroundStyle.Fill for the change to show.
        ''' </summary>
        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(value As Boolean)
                _Checked = value
            End Set
        End Property

        ''' <summary>
        ''' Gray when unchecked, otherwise the fill color given at construction.
        ''' </summary>
        Public ReadOnly Property CurrentColor As System.Drawing.Color
            Get
                Select Case Checked
                    Case False
                        Return System.Drawing.Color.Gray
                    Case True
                        Return _OriginalColor
                End Select
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Title overlay for a group, also anchored top right but with a 6-pixel top margin, holding a
    ''' swatch item followed by a caption item.
    ''' </summary>
    Public Class HourGroupOverlay
        Inherits DevExpress.XtraMap.MapOverlay
        Private _OriginalColor As System.Drawing.Color
        Private _ID As Guid
        Public Sub New(ID As Guid, Text As String, Fill As System.Drawing.Color, TextColor As System.Drawing.Color)
            _OriginalColor = Fill
            _CaptionTxt = Text
            _ID = ID
            Me.Alignment = System.Drawing.ContentAlignment.TopRight
            Me.Margin = New System.Windows.Forms.Padding(0, 6, 6, 0)
            ' Reading Image here creates the swatch item on first access.
            Me.Items.Add(Image)
            Me.Items.Add(Caption)
        End Sub
        Public ReadOnly Property ID As Guid
            Get
                Return _ID
            End Get
        End Property
        Private _Checked As Boolean = True


        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(value As Boolean)
                _Checked = value
            End Set
        End Property

        ''' <summary>
        ''' Gray when unchecked, otherwise the Fill color passed to the constructor.
        ''' </summary>
        Public ReadOnly Property CurrentColor As System.Drawing.Color
            Get
                Select Case Checked
                    Case False
                        Return System.Drawing.Color.Gray
                    Case True
                        Return _OriginalColor
                End Select
            End Get
        End Property

        Private _Image As DevExpress.XtraMap.MapOverlayTextItem
        Public ReadOnly Property Image As DevExpress.XtraMap.MapOverlayTextItem
            Get
                If Object.Equals(_Image, Nothing) Then
                    _Image = New DevExpress.XtraMap.MapOverlayTextItem() With {
                            .Text = "",
                    .Margin = New System.Windows.Forms.Padding(2),
                    .Size = New System.Drawing.Size(12, 24)
                    }
                End If
                Return _Image
            End Get
        End Property
        Private _Caption As New DevExpress.XtraMap.MapOverlayTextItem()
        Private _CaptionTxt As String
        Public ReadOnly Property Caption As DevExpress.XtraMap.MapOverlayTextItem
            Get
                If Object.Equals(_Caption, Nothing) Then
                    _Caption = New DevExpress.XtraMap.MapOverlayTextItem() With {
            .Text = _CaptionTxt,
            .Margin = New System.Windows.Forms.Padding(2),
           .Size = New System.Drawing.Size(48, 24),
                     .JoiningOrientation = System.Windows.Forms.Orientation.Horizontal
        }

                End If
                Return _Caption
            End Get
        End Property

    End Class

    Protected Friend ReadOnly Property Title As HourGroupOverlay
        Get

            If Object.Equals(_Title, Nothing) Then
                ' Built on first read from the group's ID, description and color; later reads
                ' return the same overlay.
                _Title = New HourGroupOverlay(_HourGroup.OID, _HourGroup.DESCRIPTION, System.Drawing.Color.FromArgb(_HourGroup.COLOR), System.Drawing.Color.White)
            End If
            Return _Title

        End Get
    End Property
    ''' <summary>
    ''' Returns the title overlay's swatch, not the one in this overlay's items, and creates the
    ''' title overlay if it does not exist yet.
    ''' </summary>
    Public ReadOnly Property Image As DevExpress.XtraMap.MapOverlayTextItem
        Get
            Return Title.Image

        End Get
    End Property




    Public ReadOnly Property IsMainGroup As Boolean
        Get
            Return _HourGroup.ENABLED
        End Get
    End Property

End Class
