' Builds the call center page's header actions and their popups: a route action that opens the
' routes view for the day tile under the mouse, a map action whose flyout lists saved map queries
' as check buttons that load or unload map layers, and a refresh action whose popup picks the auto
' refresh interval. Each action and panel is created on first read and cached in its backing
' field, so its handlers are attached only once. The route action needs its can-execute check to
' run first, because that check records the tile that GotoRoute later reads. Map layer work runs
' behind an overlay drawn over the map, and a refresh choice passes a number of seconds, or 0 for
' pause, to the tiles' timers.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Device.Location
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables
Imports NortaVan.Utils
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Viva
Imports NortaVan.Utils.Tracking

Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects

Imports DevExpress.Xpo
Imports DevExpress.BarCodes
Imports DevExpress.Utils
Imports DevExpress.Utils.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Base
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Imports DevExpress.CodeParser
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraSplashScreen


Partial Public Class CallCenter
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
#Region "Route"
    ''' <summary>
    ''' Created on first read and cached in _RouteAction, with the tile check and the navigation
    ''' wired as the action's can-execute and execute callbacks.
    ''' </summary>
    Private ReadOnly Property RouteAction As DelegateAction
        Get
            If _RouteAction Is Nothing Then
                _RouteAction = New DelegateAction(AddressOf canViewRouteFunction, AddressOf GotoRoute)
                With _RouteAction
                    .Caption = "Δρομολόγιο"
                    .Type = ActionType.Navigation
                    ' Edge and behavior are set from raw enum values 0 and 1, the same pair
                    ' MapLayersAction uses.
                    .Edge = CType(0, ActionEdge)
                    .Behavior = CType(1, ActionBehavior)
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Mapit
                End With
            End If
            Return _RouteAction
        End Get
    End Property
    ''' <summary>
    ''' Hit-tests the current mouse position, converted to AppSums client coordinates, so the route
    ''' action is available only while the pointer is over a tile. A hit is stored in LastHitInfo
    ''' for GotoRoute, and a miss leaves LastHitInfo holding its previous value.
    ''' </summary>
    Function canViewRouteFunction() As Boolean
        Dim _appsums As AppSums = CType(Me.Document.Control, uc_CallCenter).AppSums
        Dim _hitinfo As TileControlHitInfo = _appsums.CalcHitInfo(_appsums.PointToClient(Control.MousePosition))
        If _hitinfo.InItem Then LastHitInfo = _hitinfo.ItemInfo
        Return _hitinfo.InItem
    End Function
    ''' <summary>
    ''' Reads LastHitInfo rather than the mouse, so it relies on canViewRouteFunction having
    ''' recorded a tile before it runs.
    ''' </summary>
    Sub GotoRoute()
        Dim _appsum As AppSum = LastHitInfo.Item
        Try
            ' The wait cursor goes on the first open form and is restored in Finally, so it resets
            ' even when building the view throws; the exception itself is dropped.
            Application.OpenForms(0).Cursor = Cursors.WaitCursor

            With _appsum
                Dim _routes = New sg_Routes(.Day)
                With _routes
                    .Parent = Me
                    .Subtitle = _appsum.Day.ToString("dddd dd MMMM yyyy")
                End With
                UiHelper.View.ActivateContainer(_routes)
            End With
        Catch ex As Exception

        Finally
            Application.OpenForms(0).Cursor = Cursors.Default
        End Try

    End Sub
#End Region
#Region "MapSettings"
    ''' <summary>
    ''' Always executable, and executing it only opens the map query flyout, which is built on first
    ''' use.
    ''' </summary>
    Private ReadOnly Property MapLayersAction As DelegateAction
        Get
            If _MapLayersAction Is Nothing Then
                _MapLayersAction = New DelegateAction(Function() True, Sub() Flyout_MapQueries.ShowPopup)
                With _MapLayersAction
                    .Caption = "Προβολές"
                    .Type = ActionType.Navigation
                    .Edge = CType(0, ActionEdge)
                    .Behavior = CType(1, ActionBehavior)
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.settings
                End With
            End If
            Return _MapLayersAction
        End Get
    End Property

    Private WithEvents _MapQueries As FlyoutPanel
    ''' <summary>
    ''' Built on first read: every Query is loaded through a fresh unit of work, only those targeted
    ''' at the map are kept, and each becomes a check button whose Tag holds the Query object that
    ''' the checked handler passes to the map.
    ''' </summary>
    Public ReadOnly Property Flyout_MapQueries As FlyoutPanel
        Get
            If _MapQueries Is Nothing Then
                _MapQueries = New FlyoutPanel With {.Width = 160, .Padding = New Padding(15, 30, 15, 15), .Text = "Διαθέσιμα ερωτήματα"}
                Dim MapQueriesView As WindowsUIButtonPanel = New WindowsUIButtonPanel With {.Orientation = Orientation.Vertical, .Dock = DockStyle.Fill, .ContentAlignment = ContentAlignment.TopLeft, .Padding = New Padding(15)}
                Dim myQueries As XPQuery(Of Query) = New XPQuery(Of Query)(NortaVan.Data.Controler.dbHelper.NewUnitOfWork)
                For Each myQuery In myQueries
                    If myQuery.QueryTarget = QueryTarget.MAP Then
                        Dim _wuibuttonitem As New WindowsUIButton With {.Style = ButtonStyle.CheckButton,
                            .Caption = myQuery.DESCRIPTION, .GroupIndex = myQueries.ToList.IndexOf(myQuery)}
                        With _wuibuttonitem
                            .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
                            .Tag = myQuery


                        End With

                        MapQueriesView.Buttons.Add(_wuibuttonitem)
                    End If
                Next
                _MapQueries.Controls.Add(MapQueriesView)
                ' Checking and unchecking both go to one handler, which branches on the button's
                ' Checked state.
                AddHandler MapQueriesView.ButtonChecked, AddressOf WindowsUIButtonPanel_ButtonChecked
                AddHandler MapQueriesView.ButtonUnchecked, AddressOf WindowsUIButtonPanel_ButtonChecked
                With _MapQueries
                    ' The final width is 320, replacing the 160 given in the initializer.
                    .Width = 320
                    ' The flyout is anchored to the Map control and closes when the user clicks
                    ' outside it.
                    .OwnerControl = Map

                    .Options.AnchorType = CType(5, DevExpress.Utils.Win.PopupToolWindowAnchor)
                    .Options.CloseOnOuterClick = True
                    .LookAndFeel.SetDefaultStyle()
                End With
            End If
            Return _MapQueries
        End Get
    End Property
    Private Sub WindowsUIButtonPanel_ButtonClick(sender As Object, e As ButtonEventArgs)
    End Sub
    ''' <summary>
    ''' Hides the flyout, then covers the map with an overlay while the tagged query's layer is
    ''' loaded (button checked) or unloaded (unchecked).
    ''' </summary>
    Private Sub WindowsUIButtonPanel_ButtonChecked(sender As Object, e As ButtonEventArgs)
        Dim haveToShowProgress As Boolean = True
        Dim _OverlayHandle As IOverlaySplashScreenHandle = Nothing
        Try
            Flyout_MapQueries.Hide()

            _OverlayHandle = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Me.Map)
            Select Case CType(e.Button, WindowsUIButton).Checked
                Case False
                    Map.UnloadQueryLayer(e.Button.Tag)
                Case True
                    Map.LoadLayerFromQuery(e.Button.Tag)
            End Select
        Catch ex As Exception
        Finally
            ' Closing the overlay in Finally keeps it from staying over the map when a load or
            ' unload throws.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(_OverlayHandle)

        End Try
    End Sub
    ''' <summary>
    ''' Same load and unload path as the button handler, but for tile items whose Tag holds the
    ''' query.
    ''' </summary>
    Private Sub MapQueries_ItemCheckedChanged(sender As Object, e As TileItemEventArgs)
        Dim haveToShowProgress As Boolean = True
        Dim _OverlayHandle As IOverlaySplashScreenHandle = Nothing
        Try
            Flyout_MapQueries.Hide()

            _OverlayHandle = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Me.Map)
            Select Case e.Item.Checked
                Case False
                    Map.UnloadQueryLayer(e.Item.Tag)
                Case True
                    Map.LoadLayerFromQuery(e.Item.Tag)
            End Select
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(_OverlayHandle)

        End Try
    End Sub
    Private Sub MapQueries_ItemDoubleClick(sender As Object, e As TileItemEventArgs)
        ' A double click flips the tile's check state.
        e.Item.Checked = Not e.Item.Checked

    End Sub
    Public Function canViewMapSettingsFunction() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Lazily built horizontal TileBar in single check mode, with one group holding one item tagged
    ''' "Ready"; check changes go to MapLayersBar_ItemCheckedChanged, which dispatches on the item's
    ''' Tag.
    ''' </summary>
    Private ReadOnly Property MapLayersBar As TileBar
        Get
            If Object.Equals(_MapLayersBar, Nothing) Then
                _MapLayersBar = New TileBar
                Dim _TileBarItem As TileBarItem
                Dim _Group As TileBarGroup
                With _MapLayersBar
                    .ItemCheckMode = TileItemCheckMode.Single
                    .Dock = DockStyle.Fill
                    .Orientation = Orientation.Horizontal
                End With
                _Group = New TileBarGroup
                _MapLayersBar.Groups.Add(_Group)
                _TileBarItem = New TileBarItem With {.Text = "Προς παράδοση", .Tag = "Ready"}
                _Group.Items.Add(_TileBarItem)
                AddHandler _MapLayersBar.ItemCheckedChanged, AddressOf MapLayersBar_ItemCheckedChanged
            End If
            Return _MapLayersBar
        End Get
    End Property

    Private Sub MapLayersBar_ItemCheckedChanged(sender As Object, e As TileItemEventArgs)
        Select Case CType(e.Item, TileBarItem).Tag
            Case "Ready"

        End Select
    End Sub
#End Region

#Region "RefreshCommands"
    ''' <summary>
    ''' Always executable popup action whose control is a vertical button panel: a pause button with
    ''' Tag 0, a separator, then one button per interval in seconds.
    ''' </summary>
    Protected Friend ReadOnly Property AutoRefreshAction As DelegatePopupControlAction
        Get
            If Object.Equals(_AutoRefreshAction, Nothing) Then
                _AutoRefreshAction = New DelegatePopupControlAction(Function() True)
                With _AutoRefreshAction
                    .Caption = "Ανανέωση"
                    .Behavior = CType(3, ActionBehavior)
                    .Type = ActionType.Navigation
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Calendar
                    .Edge = CType(2, ActionEdge)
                    .Control = New WindowsUIButtonPanel
                End With
                With CType(_AutoRefreshAction.Control, WindowsUIButtonPanel)
                    AddHandler .ButtonChecked, AddressOf WUIBP_ButtonChecked
                    ' Every check button here shares GroupIndex 0, so checking one unchecks the
                    ' others and only one interval is selected at a time.
                    Dim pancelbutton As WindowsUIButton = New WindowsUIButton With {.Caption = "Παύση", .Image = NortaVan.Core.Resources.Images.ButtonImages.Pause, .Tag = 0, .Enabled = True, .Style = ButtonStyle.CheckButton, .GroupIndex = 0}
                    .Buttons.Add(pancelbutton)
                    .Buttons.Add(New WindowsUISeparator())

                    ' Interval choices in seconds; each value becomes both the button's Tag and
                    ' the number drawn on its image.
                    Dim Secs = {15, 30, 45, 60, 120, 180, 240, 300}

                    Dim font = New Font("Arial Narrow", 16, FontStyle.Bold, GraphicsUnit.Pixel)

                    For Each sec In Secs
                        ' sec is an Integer passed to a String parameter, so it is converted to
                        ' text, e.g. 120 becomes "120", drawn on a 32-pixel square image.
                        Dim img = MakeNumberBitmap(32, System.Drawing.Color.Transparent, System.Drawing.Color.Black, False, font, sec)
                        pancelbutton = New WindowsUIButton With {.Caption = "", .Image = img, .Tag = sec, .Enabled = True, .Style = ButtonStyle.CheckButton, .GroupIndex = 0}
                        Dim _button As WindowsUIButton = pancelbutton
                        .Buttons.Add(_button)
                    Next

                    .Orientation = Orientation.Vertical
                    ' Count includes the separator: 1 pause + 1 separator + 8 intervals = 10
                    ' items, so the height is 56 * 9 = 504 pixels, 56 for each real button.
                    .Size = New System.Drawing.Size(65, 56 * (.Buttons.Count - 1))
                    .WrapButtons = False
                    .ContentAlignment = ContentAlignment.TopCenter
                    .Padding = New Padding(10)
                End With
            End If
            Return _AutoRefreshAction
        End Get
    End Property
    Private Sub WUIBP_ButtonChecked(sender As Object, e As ButtonEventArgs)
        ' Tag carries the chosen seconds straight to the tiles' timer update, with 0 coming from
        ' the pause button.
        Me.AppSums.UpdateTimers(e.Button.Tag)
    End Sub
    Private Sub WUIBP_ButtonClick(sender As Object, e As ButtonEventArgs)

    End Sub
    ''' <summary>
    ''' Draws txt centered on a transparent square bitmap that is width pixels on each side and
    ''' returns it; the caller owns the bitmap.
    ''' </summary>
    Private Function MakeNumberBitmap(width As Integer, bg_color As System.Drawing.Color, fg_color As System.Drawing.Color, draw_border As Boolean, fg_font As Font, txt As String) As Bitmap
        ' Make the bitmap.
        Dim bm As New Bitmap(width, width)

        ' Draw the circle.
        Using gr As Graphics = Graphics.FromImage(bm)
            gr.SmoothingMode = SmoothingMode.AntiAlias
            gr.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

            gr.Clear(System.Drawing.Color.Transparent)
            ' The drawing area is inset 2 pixels on each side, e.g. width 32 gives a 28 by 28
            ' rectangle at (2,2), so the ellipse and text stay clear of the edges.
            Dim r As New Rectangle(2, 2, width - 4, width - 4)
            ' Both gradient colors are transparent, so the filled ellipse leaves the cleared
            ' background unchanged and only the text and optional border show.
            Using br As New LinearGradientBrush(r, System.Drawing.Color.Transparent, System.Drawing.Color.Transparent, LinearGradientMode.BackwardDiagonal)
                gr.FillEllipse(br, r)
            End Using

            If draw_border Then
                ' The border is drawn in bg_color only when draw_border is set; the refresh
                ' buttons pass False.
                Using thick_pen As New Pen(bg_color)
                    gr.DrawEllipse(thick_pen, r)
                End Using
            End If

            ' Draw the text.
            Using string_format As New StringFormat()
                ' Centering on both axes places the text in the middle of r horizontally and
                ' vertically.
                string_format.Alignment = StringAlignment.Center
                string_format.LineAlignment = StringAlignment.Center

                Using text_brush As Brush = New SolidBrush(fg_color)
                    gr.DrawString(txt, fg_font, text_brush, r, string_format)
                End Using
            End Using
        End Using

        Return bm
    End Function
#End Region

End Class
