' Builds DevExpress map overlays that sum up routes against hour groups. There is a title overlay
' with a caption cell and one colored cell per route, a pieces overlay and an items overlay built
' the same way, and one RoutesPerHoursOverlay per hour group. Each overlay and each per-route item
' list is created lazily on first access and then cached, so it is built once from the lists given
' to the constructor. The three route rows use the same SORT order, cell size and colors. Visible
' shows or hides the title, group and pieces overlays together and notifies listeners.
Imports System.Collections.Generic
Imports DevExpress.XtraMap
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Public Class HoursPerRouteOverlay : Inherits OverlayManagerBase

#Region "ClassMembers"

    ''' <summary>
    ''' Raised from the Visible setter before any overlay is updated, so handlers already read the
    ''' new Visible value while the overlays still show the old state.
    ''' </summary>
    Public Event OnVisibleChanged(ByVal Sender As Object)
    Private _Visible As Boolean
    Public Property Visible() As Boolean
        Get

            Return _Visible
        End Get
        Set(ByVal value As Boolean)
            Try
                _Visible = value
                RaiseEvent OnVisibleChanged(Me)
                ' Reading Title here, and Pieces below, builds that overlay on first access if it
                ' has not been built yet.
                Title.Visible = value
                ' Each group overlay is toggled inside its own Try, so an exception from one item
                ' does not stop the rest, and Pieces is still updated after the loop.
                For Each itm In GetOverlays()
                    Try
                        itm.Visible = value
                    Catch ex As Exception
                        ' dont care if is already caller to show
                    End Try
                Next
                Pieces.Visible = value
            Catch ex As Exception
                Throw ex
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The base class field initializer calls this, and it runs before this class's constructor
    ''' body, so _groups and _routes are still Nothing here and must not be used. Dictionary.Add
    ''' throws on a repeated key, so each name may appear only once. The base class disposes these
    ''' fonts.
    ''' </summary>
    Protected Overrides Function CreateFonts() As Dictionary(Of String, Font)
        Dim fontsCollection As New Dictionary(Of String, Font)
        Try
            fontsCollection.Add("Apps", New Font(AppearanceObject.DefaultFont.FontFamily, 72, FontStyle.Bold))
            fontsCollection.Add("Pieces", New Font(AppearanceObject.DefaultFont.FontFamily, 11, FontStyle.Regular))
            fontsCollection.Add("Duration", New Font(AppearanceObject.DefaultFont.FontFamily, 10, FontStyle.Bold))
            fontsCollection.Add("Captions", New Font(AppearanceObject.DefaultFont.FontFamily, 9, FontStyle.Bold))
            fontsCollection.Add("Routes", New Font(AppearanceObject.DefaultFont.FontFamily, 72, FontStyle.Bold))
        Catch ex As Exception
            Throw ex
        End Try
        Return fontsCollection
    End Function
    Sub New(ByVal Routes As List(Of Route), ByVal HourGroups As List(Of HourGroup))
        Try
            _groups = HourGroups
            _routes = Routes
            ' All serves only to walk the list: the lambda always returns True, so every overlay
            ' is visited. Only groups flagged IsMainGroup start visible. _groups and _routes must
            ' be assigned first because GetOverlays reads both.
            Call GetOverlays.All(Function(itm)
                                     itm.Visible = itm.IsMainGroup
                                     Return True
                                 End Function)
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

#Region "MapOverlays"

    Private _Title As MapOverlay
    Public ReadOnly Property Title As MapOverlay
        Get
            ' Built once; later reads return the same overlay object, so route changes after the
            ' first access do not add or remove cells.
            If Object.Equals(_Title, Nothing) Then
                Try
                    _Title = New MapOverlay() With {
                          .Alignment = ContentAlignment.TopRight,
                          .Margin = New Padding(0, 6, 6, 0),
                          .Padding = New Padding(0, 0, 4, 0)
                     }
                    Dim titleItem As New MapOverlayTextItem
                    With titleItem
                        .Text = "ΡΑΝΤΕΒΟΥ"
                        .Margin = New Padding(0, 2, 0, 2)
                        .Padding = New Padding(2, 0, 0, 2)
                        .Size = New System.Drawing.Size(62, 24)
                        .TextAlignment = ContentAlignment.MiddleLeft
                        .TextStyle.Font = New Font(AppearanceObject.DefaultFont.FontFamily, 8, FontStyle.Regular)
                    End With
                    _Title.Items.Add(titleItem)

                    ' Appends one RouteTitle per route after the caption, in the SORT order of
                    ' GetRouteTitles. Both use the one cached list, so these are the same item
                    ' objects that GetRouteTitles returns.
                    _Title.Items.AddRange(GetRouteTitles)
                Catch ex As Exception

                    Throw ex
                End Try

            End If
            Return _Title
        End Get
    End Property

    Private _Pieces As MapOverlay
    Public ReadOnly Property Pieces As MapOverlay
        Get
            If Object.Equals(_Pieces, Nothing) Then
                ' Sets JoiningOrientation to Vertical, which Title leaves at its default.
                _Pieces = New MapOverlay() With {
                    .Alignment = ContentAlignment.TopRight,
                    .Margin = New Padding(0, 0, 6, 0),
                    .Padding = New Padding(0, 0, 4, 0),
                    .JoiningOrientation = System.Windows.Forms.Orientation.Vertical
                }
                Dim piecesItem As New MapOverlayTextItem
                With piecesItem
                    .Text = "ΠΑΡΑΔΟΣΗ"
                    .Margin = New Padding(0, 2, 0, 2)
                    .Padding = New Padding(2, 0, 0, 2)
                    .Size = New System.Drawing.Size(62, 24)
                    .TextAlignment = ContentAlignment.MiddleLeft
                    .TextStyle.Font = New Font(AppearanceObject.DefaultFont.FontFamily, 8, FontStyle.Regular)
                End With
                _Pieces.Items.Add(piecesItem)


                ' Uses the same SORT order as Title, so the nth pieces cell belongs to the same
                ' route as the nth title cell.
                _Pieces.Items.AddRange(GetRoutePieces)

            End If
            Return _Pieces
        End Get
    End Property

    Private _Items As MapOverlay
    Public ReadOnly Property Items As MapOverlay
        Get
            If Object.Equals(_Items, Nothing) Then
                _Items = New MapOverlay() With {
                 .Alignment = ContentAlignment.TopRight,
                 .Margin = New Padding(0, 0, 6, 0),
                 .Padding = New Padding(0, 0, 4, 0),
                 .JoiningOrientation = System.Windows.Forms.Orientation.Vertical
             }
                Dim itemsItem As New MapOverlayTextItem
                With itemsItem
                    .Text = "ΠΑΡΑΛΑΒΗ"
                    .Margin = New Padding(0, 2, 0, 2)
                    .Padding = New Padding(2, 0, 0, 2)
                    .Size = New System.Drawing.Size(62, 24)
                    .TextAlignment = ContentAlignment.MiddleLeft
                    .TextStyle.Font = New Font(AppearanceObject.DefaultFont.FontFamily, 8, FontStyle.Regular)
                End With
                _Items.Items.Add(itemsItem)
                ' Same route order as Title and Pieces, so each route's cells line up across the
                ' three rows.
                _Items.Items.AddRange(GetRouteItems)
            End If

            Return _Items
        End Get
    End Property

    Private _HourGroupOverlay As MapOverlay
#End Region

#Region "Groups"

    Private _groups As List(Of HourGroup)
    Public Function GetOverlays() As List(Of RoutesPerHoursOverlay)
        If Object.Equals(_RoutesPerHours, Nothing) Then
            ' Groups are sorted by start hour, start minute, finish hour, then finish minute. For
            ' example, groups 09:30–11:00 and 09:00–12:00 come out as 09:00 first, and equal times
            ' keep their input order. Each overlay receives the same _routes list. A Nothing
            ' _groups makes OrderBy throw.
            _RoutesPerHours = _groups.OrderBy(Function(hg) hg.Start.Hour).ThenBy(Function(hg) hg.Start.Minute).ThenBy(Function(hg) hg.Finish.Hour).ThenBy(Function(hg) hg.Finish.Minute).Select(Function(hg) New RoutesPerHoursOverlay(hg, _routes) With {
                 .Alignment = ContentAlignment.TopRight,
                 .JoiningOrientation = System.Windows.Forms.Orientation.Vertical}).ToList
        End If

        Return _RoutesPerHours
    End Function

#End Region

#End Region

    Private _RoutesPerHours As List(Of RoutesPerHoursOverlay)

#Region "Routes"
    Private _routes As List(Of Route)

    Public Function GetRouteTitles() As List(Of RouteTitle)
        If Object.Equals(RouteTitles, Nothing) Then
            ' COLOR holds a packed ARGB value. CInt converts it to Int32, which throws
            ' OverflowException if it is out of range, and FromArgb then unpacks it: -16776961
            ' (0xFF0000FF) gives opaque blue. The route OID becomes the item ID.
            RouteTitles = _routes.OrderBy(Function(o) o.SORT).Select(Function(o) New RouteTitle(o.OID, New System.Drawing.Size(24, 24), New Padding(2), New Padding(2), ContentAlignment.MiddleCenter, System.Windows.Forms.Orientation.Horizontal, New Font(AppearanceObject.DefaultFont.FontFamily, 11, FontStyle.Bold), System.Drawing.Color.FromArgb(CInt(o.COLOR)), System.Drawing.Color.FromArgb(CInt(o.ForeColor)))).ToList
        End If
        Return RouteTitles
    End Function

    Public Function GetRoutePieces() As List(Of RoutePiecesSum)
        If Object.Equals(RoutePieces, Nothing) Then
            ' Built like the title cells but with a 10-point font; the list is cached, so Pieces
            ' and any caller share its items.
            RoutePieces = _routes.OrderBy(Function(o) o.SORT).Select(Function(o) New RoutePiecesSum(o.OID, New System.Drawing.Size(24, 24), New Padding(2), New Padding(2), ContentAlignment.MiddleCenter, System.Windows.Forms.Orientation.Horizontal, New Font(AppearanceObject.DefaultFont.FontFamily, 10, FontStyle.Bold), System.Drawing.Color.FromArgb(CInt(o.COLOR)), System.Drawing.Color.FromArgb(CInt(o.ForeColor)))).ToList
        End If
        Return RoutePieces
    End Function

    Public Function GetRouteItems() As List(Of RouteItemsSum)
        If Object.Equals(RouteItems, Nothing) Then
            RouteItems = _routes.OrderBy(Function(o) o.SORT).Select(Function(o) New RouteItemsSum(o.OID, New System.Drawing.Size(24, 24), New Padding(2), New Padding(2), ContentAlignment.MiddleCenter, System.Windows.Forms.Orientation.Horizontal, New Font(AppearanceObject.DefaultFont.FontFamily, 10, FontStyle.Bold), System.Drawing.Color.FromArgb(CInt(o.COLOR)), System.Drawing.Color.FromArgb(CInt(o.ForeColor)))).ToList
        End If
        Return RouteItems
    End Function

    Public Class RouteTitle : Inherits MapOverlayTextItem
        Sub New(ByVal ID As Guid, ByVal Size As System.Drawing.Size, ByVal Paddin As Padding, ByVal Margin As Padding, ByVal TextAllign As System.Drawing.ContentAlignment, ByVal JoinOri As System.Windows.Forms.Orientation, ByVal Font As Font, ByVal Fill As System.Drawing.Color, ByVal TextColor As System.Drawing.Color)
            ' _OriginalColor must be set before CurrentColor is read two lines below; otherwise
            ' the fill would be the default Color.
            Me._OriginalColor = Fill
            Me._id = ID
            MyBase.BackgroundStyle.Fill = CurrentColor
            MyBase.Size = Size
            MyBase.Padding = Paddin
            MyBase.Margin = Margin
            MyBase.TextAlignment = TextAllign
            MyBase.JoiningOrientation = JoinOri
            MyBase.TextStyle.Font = Font
            MyBase.TextStyle.TextColor = TextColor
            ' The hot-track fill is always the original route color, even while the item is
            ' unchecked and drawn gray.
            MyBase.HotTrackedStyle.Fill = Fill
        End Sub
        Private _OriginalColor As System.Drawing.Color

        Private _id As Guid
        Public ReadOnly Property ID As Guid
            Get
                Return _id
            End Get
        End Property
        ''' <summary>
        ''' Defaults to True, and field initializers run before the constructor body, so a new item
        ''' starts with its route color.
        ''' </summary>
        Private _Checked As Boolean = True
        Public Property Checked As Boolean
            Get

                Return _Checked
            End Get
            Set(ByVal value As Boolean)
                _Checked = value
            End Set
        End Property

        ''' <summary>
        ''' Gray when unchecked, route color when checked. Setting Checked does not itself reassign
        ''' BackgroundStyle.Fill, so the caller must copy CurrentColor into Fill for the change to
        ''' show.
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
    Private RouteTitles As List(Of RouteTitle)
    Public Class RoutePiecesSum : Inherits MapOverlayTextItem
        Sub New(ByVal ID As Guid, ByVal Size As System.Drawing.Size, ByVal Paddin As Padding, ByVal Margin As Padding, ByVal TextAllign As System.Drawing.ContentAlignment, ByVal JoinOri As System.Windows.Forms.Orientation, ByVal Font As Font, ByVal Fill As System.Drawing.Color, ByVal TextColor As System.Drawing.Color)
            Me._id = ID
            ' Takes the route color directly; the Checked property below starts False and has no
            ' effect on this fill.
            MyBase.BackgroundStyle.Fill = Fill
            MyBase.Size = Size
            MyBase.Padding = Paddin
            MyBase.Margin = Margin
            MyBase.TextAlignment = TextAllign
            MyBase.JoiningOrientation = JoinOri
            MyBase.TextStyle.Font = Font
            MyBase.TextStyle.TextColor = TextColor
            MyBase.HotTrackedStyle.Fill = Fill
        End Sub

        Private _id As Guid
        Public ReadOnly Property ID As Guid
            Get
                Return _id
            End Get
        End Property
        Public Property Checked As Boolean
    End Class
    Private RoutePieces As List(Of RoutePiecesSum)
    Public Class RouteItemsSum : Inherits MapOverlayTextItem
        Sub New(ByVal ID As Guid, ByVal Size As System.Drawing.Size, ByVal Paddin As Padding, ByVal Margin As Padding, ByVal TextAllign As System.Drawing.ContentAlignment, ByVal JoinOri As System.Windows.Forms.Orientation, ByVal Font As Font, ByVal Fill As System.Drawing.Color, ByVal TextColor As System.Drawing.Color)
            ' Same layout and colors as RoutePiecesSum, but without a Checked property.
            Me._id = ID
            MyBase.BackgroundStyle.Fill = Fill
            MyBase.Size = Size
            MyBase.Padding = Paddin
            MyBase.Margin = Margin
            MyBase.TextAlignment = TextAllign
            MyBase.JoiningOrientation = JoinOri
            MyBase.TextStyle.Font = Font
            MyBase.TextStyle.TextColor = TextColor
            MyBase.HotTrackedStyle.Fill = Fill
        End Sub
        Private _id As Guid
        Public ReadOnly Property ID As Guid
            Get
                Return _id
            End Get
        End Property
    End Class

    Private RouteItems As List(Of RouteItemsSum)
#End Region

    Public Class Row
        Public Sub New(ByVal ID As Guid)

        End Sub
        Public ReadOnly Property ID As Guid

        Public Property Visible As Boolean
            Get
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property

    End Class

    Public Class Column
        Public Sub New(ByVal ID As Guid)

        End Sub

    End Class

    Private _HourGroupColor As Dictionary(Of Guid, MapOverlayImageItem)
    Private _HourGroupApps As Dictionary(Of Guid, MapOverlayTextItem)
    Private _HourGroupDescription As Dictionary(Of Guid, MapOverlayTextItem)
End Class
