' Builds the DevExpress map overlays that show one summary card per route. The constructor stores
' the routes, prepares empty per-route lookup tables keyed by Guid, and adds the overlays from
' GetOverlays to the given map control. GetOverlays builds one RouteOverlay per route on first
' call and caches the list. Each RouteOverlay stacks three text items: a colored box holding an
' appointment count, the route description, and an "HH:mm" duration. A separate lazily built
' caption overlay holds a title item in the top-left corner.
Imports NortaVan.Data.PersistentObjects

Imports NortaVan.Utils
Imports System.Drawing
Imports DevExpress.XtraMap
Imports System.Windows.Forms

Public Class RouteOverlayManager

    Inherits OverlayManagerBase

    Private _Map As oMapControl
    Public _CaptionOverlay As MapOverlay

    Public RouteOverlays As List(Of RouteOverlay)
    Private RouteApps As Dictionary(Of Guid, MapOverlayTextItem)
    Private RoutePieces As Dictionary(Of Guid, MapOverlayTextItem)
    Private RouteDuration As Dictionary(Of Guid, MapOverlayTextItem)


    ''' <summary>
    ''' Named fonts for the base class, keyed "Apps", "Pieces", "Duration" and "Captions"; each uses
    ''' the default DevExpress font family at a different size and weight.
    ''' </summary>
    Protected Overrides Function CreateFonts() As Dictionary(Of String, Font)
        CreateFonts = New Dictionary(Of String, Font)
        CreateFonts.Add("Apps", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 72, FontStyle.Bold))
        CreateFonts.Add("Pieces", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 11, FontStyle.Regular))
        CreateFonts.Add("Duration", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 10, FontStyle.Bold))
        CreateFonts.Add("Captions", New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 9, FontStyle.Bold))
    End Function

    Public Sub New(_Map As oMapControl, Routes As List(Of Model.Route))
        ' Routes must be stored first, because GetOverlays below reads them through the Routes
        ' property.
        Me._Routes = Routes
        CreateOverlays()
        _Map.Overlays.AddRange(GetOverlays)
    End Sub


    Private Sub CreateOverlays()
        CreateRouteOverlays()
    End Sub
#Region "Caption"
    ''' <summary>
    ''' Built once on first read: a top-left overlay with a single 90x30 bold title item.
    ''' </summary>
    Private ReadOnly Property Caption As MapOverlay
        Get
            If _CaptionOverlay Is Nothing Then
                _CaptionOverlay = New MapOverlay With {.Alignment = ContentAlignment.TopLeft, .Margin = New System.Windows.Forms.Padding(5)}
                Dim captionItem As New MapOverlayTextItem
                With captionItem
                    .Size = New Size(90, 30)
                    .Padding = New Padding(2)
                    .Margin = New Padding(2, 2, 0, 0)
                    .TextAlignment = ContentAlignment.MiddleCenter
                    .JoiningOrientation = Orientation.Horizontal
                    .TextStyle.Font = New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 10, FontStyle.Bold)
                    .Text = "Δρομολόγια"
                End With
                _CaptionOverlay.Items.Add(captionItem)
            End If
            Return _CaptionOverlay
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Recreates the three lookup tables empty; each maps a route Guid to one of its text items.
    ''' </summary>
    Private Sub CreateRouteOverlays()

        RouteApps = New Dictionary(Of Guid, MapOverlayTextItem)
        RoutePieces = New Dictionary(Of Guid, MapOverlayTextItem)
        RouteDuration = New Dictionary(Of Guid, MapOverlayTextItem)


    End Sub

    Private _Routes As List(Of Model.Route)
    Private ReadOnly Property Routes As List(Of Model.Route)
        Get
            Return _Routes
        End Get
    End Property

    Private _Overlays As List(Of RouteOverlay)

    Public Function GetOverlays() As List(Of RouteOverlay)
        If _Overlays Is Nothing Then
            Try
                ' Each route becomes an overlay that is visible only when the route's ENABLED flag
                ' is set. The list is assigned only after ToList completes, so an exception leaves
                ' _Overlays as Nothing after the message box, and the next call tries again.
                _Overlays = Routes.Select(Function(r) New RouteOverlay(r) With {.Visible = r.ENABLED}).ToList
            Catch ex As Exception
                UIHelper.ShowMessageBox("Εγκατάσταση δρομολογίων", ex)
            End Try
        End If
        Return _Overlays
    End Function

    Public Sub Initialize(Apps As List(Of Model.Appointment))

    End Sub
#Region "Classes"



    ''' <summary>
    ''' A vertical card per route: the count box (Apps), then the description (Desc), then the
    ''' duration, with its identity and sort order kept for lookup.
    ''' </summary>
    Public Class RouteOverlay

        Inherits MapOverlay

        Private Readonly HotTrackedColor As Color = Color.FromArgb(128, 135, 135, 135)
        Private Readonly ChooseLevelBackgroundColor As Color = Color.FromArgb(32, Color.Gray)

        Private owner As RouteOverlayManager

        ''' <summary>
        ''' Takes explicit values, including a start and finish time; the Model.Route overload below
        ''' fills the same fields from the entity, uses a smaller padding and margin, and also sets
        ''' the fore color.
        ''' </summary>
        Sub New(ID As Guid, Description As String, sort As Short, Start As Date, Finish As Date, Color As Drawing.Color)
            _id = ID
            _description = Description
            _sort = sort
            _start = Start
            _finish = Finish
            _color = Color

            JoiningOrientation = Orientation.Vertical
            Alignment = ContentAlignment.TopLeft
            Padding = New Padding(4)
            Margin = New Padding(2, 2, 0, 0)

            CreateOverlays()
            ' Items.AddRange reads Apps, Desc and Duration, which creates their backing fields;
            ' Initialize must come after this because it writes to _Apps and _Duration directly.
            Items.AddRange({Apps, Desc, Duration})
            Initialize()

        End Sub

        Sub New(Route As Model.Route)

            _id = Route.OID
            _description = Route.DESCRIPTION
            _sort = Route.SORT
            ' COLOR and ForeColor are stored as packed 32-bit ARGB integers and unpacked with
            ' Color.FromArgb.
            _color = Color.FromArgb(Route.COLOR)
            _ForeColor = Color.FromArgb(Route.ForeColor)

            JoiningOrientation = Orientation.Vertical
            Alignment = ContentAlignment.TopLeft
            Padding = New Padding(2)
            Margin = New Padding(1, 1, 0, 0)

            CreateOverlays()
            Items.AddRange({Apps, Desc, Duration})
            Initialize()

        End Sub


        Private _id As Guid
        Private _description As String
        Private _sort As Short
        Private _start As Date
        Private _finish As Date
        Private _color As Color
        Private _ForeColor As Color
        Private _AppsText As Short = 0
        ''' <summary>
        ''' Date.Today has a midnight time, so the formatted text is "00:00"; the Duration getter
        ''' uses it as its initial text.
        ''' </summary>
        Private _DurText As String = String.Format(Date.Today.AddHours(0).AddMinutes(0).ToString("HH:mm"))

        Private _Desc As MapOverlayTextItem
        Public ReadOnly Property Desc As MapOverlayTextItem
            Get
                If _Desc Is Nothing Then
                    _Desc = New MapOverlayTextItem
                    With _Desc
                        .TextAlignment = ContentAlignment.TopLeft
                        .Text = _description
                        .Size = New Size(60, 15)
                        .Padding = New Padding(2, 2, 2, 0)
                        .TextAlignment = ContentAlignment.MiddleLeft
                        .JoiningOrientation = Orientation.Horizontal
                    End With
                End If
                Return _Desc
            End Get
        End Property


        Private _Apps As MapOverlayTextItem
        Public ReadOnly Property Apps As MapOverlayTextItem
            Get
                If _Apps Is Nothing Then
                    _Apps = New MapOverlayTextItem
                    With _Apps
                        ' Round-tripping through ToArgb gives a plain ARGB color with the same
                        ' channels as the route color.
                        .BackgroundStyle.Fill = Color.FromArgb(_color.ToArgb)
                        .Size = New Size(30, 30)
                        .Padding = New Padding(1)
                        .TextAlignment = ContentAlignment.MiddleCenter
                        .JoiningOrientation = Orientation.Horizontal
                        .TextStyle.Font = New Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 14, FontStyle.Bold)
                        .TextStyle.TextColor = Color.FromArgb(_ForeColor.ToArgb)
                        .Text = "0"
                    End With
                End If
                Return _Apps
            End Get
        End Property

        Private _Pieces As MapOverlayTextItem

        Private _Duration As MapOverlayTextItem
        Public ReadOnly Property Duration As MapOverlayTextItem
            Get
                If _Duration Is Nothing Then
                    _Duration = New MapOverlayTextItem
                    With _Duration
                        .Text = _DurText
                        .Size = New Size(60, 15)
                        .Padding = New Padding(2, 0, 2, 2)
                        .TextAlignment = ContentAlignment.MiddleLeft
                        .JoiningOrientation = Orientation.Vertical
                        ' Positions the duration right of the 30-pixel count box and below the
                        ' 15-pixel description, so Location = (31, 16); it also forces both of
                        ' those items to exist.
                        .Location = New Point(Apps.Size.Width + 1, Desc.Size.Height + 1)
                        .TextAlignment = ContentAlignment.MiddleLeft
                    End With
                End If
                Return _Duration
            End Get
        End Property

        Protected Friend Sub CreateOverlays()
        End Sub

        Protected Friend ReadOnly Property Order As Short
            Get
                Return _sort
            End Get
        End Property

        Public ReadOnly Property ID As Guid
            Get
                Return _id
            End Get
        End Property

        Public Sub Initialize()
            ' The integer 0 converts implicitly to the text "0", resetting the appointment count.
            _Apps.Text = 0
            ' New Date() is midnight of the minimum date, so this resets the duration text to
            ' "00:00".
            _Duration.Text = New Date().AddSeconds(0).ToString("HH:mm")
        End Sub

    End Class

#End Region

End Class
