' Builds a set of DevExpress map overlays that show routes against hour groups: a top-right title
' row of colored route squares, one RoutesPerHoursOverlay per hour group, and a row of per-route
' piece boxes. The constructor stores the routes and groups, then adds Title, the hour-group
' overlays and Pieces to the map. Each of these parts is built lazily on first access and cached
' in a private field. Route squares in Title and Pieces are both sorted by SORT and carry the
' route OID, so the two rows share column order, and the Visible property switches all three parts
' together.
Imports System.Collections.Generic
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraMap
Imports System.ComponentModel
Imports System.Linq
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model

Public Class HoursPerRouteOverlay
    Inherits OverlayManagerBase


    ''' <summary>
    ''' Raised from the Visible setter after the backing field changes and before any overlay is
    ''' updated, so handlers read the new value while the overlays still show the old state.
    ''' </summary>
    Public Event OnVisibleChanged(ByVal Sender As Object)

    ''' <summary>
    ''' Called by the OverlayManagerBase constructor before this class's constructor body runs, so
    ''' it must not read _groups, _routes or _Map, which are still Nothing then; the keys are fixed
    ''' names and Add would throw on a repeated key.
    ''' </summary>
    Protected Overrides Function CreateFonts() As Dictionary(Of String, Font)
        Dim out As New Dictionary(Of String, Font)
        Try
            out.Add("Apps", New Font(AppearanceObject.DefaultFont.FontFamily, 72, FontStyle.Bold))
            out.Add("Pieces", New Font(AppearanceObject.DefaultFont.FontFamily, 11, FontStyle.Regular))
            out.Add("Duration", New Font(AppearanceObject.DefaultFont.FontFamily, 10, FontStyle.Bold))
            out.Add("Captions", New Font(AppearanceObject.DefaultFont.FontFamily, 9, FontStyle.Bold))
            out.Add("Routes", New Font(AppearanceObject.DefaultFont.FontFamily, 72, FontStyle.Bold))
        Catch ex As Exception
            Throw ex
        End Try
        Return out
    End Function

    Dim _Visible As Boolean
    Property Visible() As Boolean
        Get
            Return _Visible
        End Get
        Set(value As Boolean)
            _Visible = value
            ' Title, every hour-group overlay and Pieces get the same value; an exception from a
            ' single hour-group overlay is caught and skipped, so the remaining overlays and
            ' Pieces are still updated.
            Try
                RaiseEvent OnVisibleChanged(Me)
                Title.Visible = value
                For Each itm As RoutesPerHoursOverlay In GetOverlays()
                    Try
                        itm.Visible = value
                    Catch ex As Exception
                    End Try
                Next
                Pieces.Visible = value
            Catch ex As Exception
                Throw ex
            End Try
        End Set
    End Property

    Private _Title As MapOverlay
    Private _Pieces As MapOverlay
    Private _HourGroupOverlay As MapOverlay

    Private _groups As List(Of HourGroup)
    Private _routes As List(Of Route)

    Private _HourGroupColor As Dictionary(Of Guid, MapOverlayImageItem)
    Private _HourGroupApps As Dictionary(Of Guid, MapOverlayTextItem)
    Private _HourGroupDescription As Dictionary(Of Guid, MapOverlayTextItem)
    Private _Map As MapControl
    Private _RoutesPerHours As List(Of RoutesPerHoursOverlay)

    ''' <summary>
    ''' Map is typed oMapControl but kept as MapControl; _groups and _routes must be assigned before
    ''' the overlay properties are read, because Title, GetOverlays and Pieces build their items
    ''' from them on first access.
    ''' </summary>
    Public Sub New(ByVal Map As oMapControl, ByVal Routes As List(Of Route), ByVal HourGroups As List(Of HourGroup))
        Try
            _groups = HourGroups
            _routes = Routes
            _Map = Map
            ' These adds set the order of the parts in the map's overlay collection: title row,
            ' then hour groups sorted by time, then the pieces row.
            _Map.Overlays.Add(Title)
            _Map.Overlays.AddRange(GetOverlays)
            _Map.Overlays.Add(Pieces)
            ' All is used only to visit every element: the lambda always returns True, so All
            ' never stops early; afterwards only overlays whose IsMainGroup is True are visible,
            ' regardless of the Visible property.
            GetOverlays.All(Function(itm)
                                itm.Visible = itm.IsMainGroup
                                Return True
                            End Function)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public ReadOnly Property Title As MapOverlay
        Get
            ' Built once; later reads return the cached overlay with the same items.
            If Object.Equals(_Title, Nothing) Then
                Try
                    _Title = New MapOverlay() With {
                        .Alignment = ContentAlignment.TopRight,
                        .Margin = New Padding(0, 6, 6, 0),
                        .Padding = New Padding(0, 0, 4, 0)
                    }
                    ' Blank leading item with the same size and margin as the caption item in
                    ' Pieces, so the route squares in both rows start at the same offset.
                    _Title.Items.Add(New MapOverlayTextItem() With {
                            .Text = "",
                        .Margin = New Padding(12, 2, 0, 2),
                            .Size = New System.Drawing.Size(50, 24)
                            })
                    _Title.Items.AddRange(GetRouteTitles)
                Catch ex As Exception
                    Throw ex
                End Try
            End If
            Return _Title
        End Get
    End Property

    Public ReadOnly Property Pieces As MapOverlay
        Get
            If Object.Equals(_Pieces, Nothing) Then
                ' Joined vertically, unlike Title; its first item is a fixed caption followed by
                ' one box per route from GetRoutePieces.
                _Pieces = New MapOverlay() With {
                    .Alignment = ContentAlignment.TopRight,
                    .Margin = New Padding(0, 0, 6, 0),
                    .Padding = New Padding(0, 0, 4, 0),
                    .JoiningOrientation = Orientation.Vertical
                        }
                _Pieces.Items.Add(New MapOverlayTextItem() With {
                              .Text = "Τεμάχια",
                        .Margin = New Padding(12, 2, 0, 2),
                              .Size = New System.Drawing.Size(50, 24)
                              })
                _Pieces.Items.AddRange(GetRoutePieces)
            End If
            Return _Pieces
        End Get
    End Property

    Public Function GetOverlays() As List(Of RoutesPerHoursOverlay)
        If Object.Equals(_RoutesPerHours, Nothing) Then
            ' Sorts by start time, then finish time, comparing hour and minute only; for example
            ' groups 08:00-10:00 and 08:00-09:30 come out with the 09:30 one first. The list is
            ' cached, so later changes to _groups are not reflected.
            _RoutesPerHours = (From hg In _groups Order By hg.Start.Hour, hg.Start.Minute, hg.Finish.Hour, hg.Finish.Minute Select New RoutesPerHoursOverlay(hg, _routes) With {.Alignment = ContentAlignment.TopRight, .JoiningOrientation = Orientation.Vertical}).ToList
        End If
        Return _RoutesPerHours
    End Function

    ''' <summary>
    ''' Text item tied to a route OID so a route's square can be found by ID; HotTrackedStyle.Fill
    ''' is set to the normal fill, so hovering keeps the route color.
    ''' </summary>
    Public Class RouteTitle
        Inherits MapOverlayTextItem

        Dim _id As Guid
        Public ReadOnly Property ID As Guid
            Get
                Return _id
            End Get
        End Property

        Public Sub New(ByVal ID As Guid, ByVal Size As System.Drawing.Size, ByVal Paddin As Padding, ByVal Margin As Padding,
                       ByVal TextAllign As ContentAlignment, ByVal JoinOri As Orientation, ByVal Font As Font,
                       ByVal Fill As System.Drawing.Color, ByVal TextColor As System.Drawing.Color)
            _id = ID
            BackgroundStyle.Fill = Fill
            Me.Size = Size
            Me.Padding = Paddin
            Me.Margin = Margin
            TextAlignment = TextAllign
            JoiningOrientation = JoinOri
            TextStyle.Font = Font
            TextStyle.TextColor = TextColor
            HotTrackedStyle.Fill = Fill
        End Sub

    End Class

    ''' <summary>
    ''' Built the same way as RouteTitle, but as a separate type so title squares and piece boxes
    ''' can be told apart while sharing route IDs.
    ''' </summary>
    Public Class RoutePiecesSum
        Inherits MapOverlayTextItem

        Dim _id As Guid
        Public ReadOnly Property ID As Guid
            Get
                Return _id
            End Get
        End Property

        Public Sub New(ByVal ID As Guid, ByVal Size As System.Drawing.Size, ByVal Paddin As Padding, ByVal Margin As Padding,
                       ByVal TextAllign As ContentAlignment, ByVal JoinOri As Orientation, ByVal Font As Font,
                       ByVal Fill As System.Drawing.Color, ByVal TextColor As System.Drawing.Color)
            _id = ID
            BackgroundStyle.Fill = Fill
            Me.Size = Size
            Me.Padding = Paddin
            Me.Margin = Margin
            TextAlignment = TextAllign
            JoiningOrientation = JoinOri
            TextStyle.Font = Font
            TextStyle.TextColor = TextColor
            HotTrackedStyle.Fill = Fill
        End Sub

    End Class

    Public Function GetRouteTitles() As List(Of RouteTitle)
        If Object.Equals(RouteTitles, Nothing) Then
            ' One 24x24 square per route ordered by SORT; COLOR and ForeColor go through CInt and
            ' are read as packed 32-bit ARGB values. Each square gets its own 14pt bold font
            ' rather than one from FontsCollection.
            RouteTitles = (From o In _routes Order By o.SORT Select New RouteTitle(o.OID, New System.Drawing.Size(24, 24), New Padding(2), New Padding(2), ContentAlignment.MiddleCenter, Orientation.Horizontal, New Font(AppearanceObject.DefaultFont.FontFamily, 14, FontStyle.Bold), System.Drawing.Color.FromArgb(CInt(o.COLOR)), System.Drawing.Color.FromArgb(CInt(o.ForeColor)))).ToList
        End If
        Return RouteTitles
    End Function

    Public Function GetRoutePieces() As List(Of RoutePiecesSum)
        If Object.Equals(RoutePieces, Nothing) Then
            ' Matches GetRouteTitles in order and size but uses a 9pt regular font, so entry i
            ' here lines up with title square i.
            RoutePieces = (From o In _routes Order By o.SORT Select New RoutePiecesSum(o.OID, New System.Drawing.Size(24, 24), New Padding(2), New Padding(2), ContentAlignment.MiddleCenter, Orientation.Horizontal, New Font(AppearanceObject.DefaultFont.FontFamily, 9, FontStyle.Regular), System.Drawing.Color.FromArgb(CInt(o.COLOR)), System.Drawing.Color.FromArgb(CInt(o.ForeColor)))).ToList
        End If
        Return RoutePieces
    End Function

    Private RouteTitles As List(Of RouteTitle)
    Private RoutePieces As List(Of RoutePiecesSum)

    Public Class Row
        Public Sub New(ByVal ID As Guid)

        End Sub

        Public ReadOnly Property ID As Guid
            Get

            End Get
        End Property

        Public Property Visible As Boolean
            Get

            End Get
            Set(value As Boolean)

            End Set
        End Property

    End Class

    Public Class Column

        Public Sub New(ByVal ID As Guid)

        End Sub

    End Class
End Class
