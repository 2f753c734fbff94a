' Partial class of the call centre page that wires up the map. It creates the map layers, popups
' and customer flyout only when first used; layer visibility and hover popups follow the current
' device's GIS settings. A timer handler polls current tracking positions for the fleet. The
' route-plan layer's load handler colours each region polygon by the hour group that the route
' plan of the day selected in the document control's AppSums assigns to it. Map mouse handlers
' split single clicks from double clicks, place hover popups over dots and custom elements, and
' open the route popup for route titles in the overlay.
#Region "Usings"
Imports System.Device.Location
Imports System.Threading
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Helpers
Imports DevExpress.Utils
Imports DevExpress.Utils.DPI
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Helpers
Imports DevExpress.Utils.MVVM.Services
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraMap
Imports DevExpress.XtraMap.Drawing
Imports DevExpress.XtraMap.State
Imports DevExpress.XtraPdfViewer.Export.Data
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Layers
Imports NortaVan.Utils
Imports NortaVan.Utils.Viva
#End Region

Partial Public Class CallCenter
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

#Region "Private fields"
    ''' <summary>
    ''' Backing field of FlyCustomerDetails; it stays Nothing until that property is first read.
    ''' </summary>
    Private WithEvents _CustomerDetails As FlyoutPanel
#End Region

    ''' <summary>
    ''' Stops the sending timer (a late-bound call on sender) before polling and restarts it
    ''' afterwards, so a slow poll cannot overlap the next tick. Any exception is swallowed, so the
    ''' timer is started again either way.
    ''' </summary>
    Private Sub fleet_timer_Tick(sender As Object, e As EventArgs)
        sender.Stop()
        Try
            ' A TrackingID of 0 marks a truck without tracking, so only trucks with a non-zero ID
            ' are polled.
            Dim trucks = FleetLayer.Trucks.Where(Function(x) Not Object.Equals(x.TrackingID, 0))
            ' Each provider call gets the distinct tokens of all tracked trucks, not just that
            ' provider's trucks.
            Dim AllTruckTokens = trucks.Select(Function(x) x.TrackingID).Distinct().ToList
            ' One request per distinct Sigfox tracking object; trucks with any other provider
            ' trigger no call here.
            For Each provider In trucks.Where(Function(x) x.Tracking.Provider = NortaVan.Core.General.Tracking.Sigfox).Select(Function(xx) xx.Tracking).Distinct()
                ' Result blocks the timer's thread until the request for this provider returns.
                Dim _Task = System.Threading.Tasks.Task.Run(Function() CmHelper.GetTrackingCurrent(provider, AllTruckTokens, Nothing)).Result
            Next
        Catch ex As Exception

        End Try
        sender.Start()
    End Sub

#Region "Layers"
    ''' <summary>
    ''' Created on first read; visibility comes from the device's GIS_ShowTrucks setting.
    ''' </summary>
    Private ReadOnly Property TrucksLayer As TrucksLayer
        Get
            If Object.Equals(_TrucksLayer, Nothing) Then
                _TrucksLayer = New TrucksLayer(Map, False)
                _TrucksLayer.Visible = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_ShowTrucks
            End If
            Return _TrucksLayer
        End Get
    End Property
    Private ReadOnly Property FleetLayer As FleetLayer
        Get
            If Object.Equals(_FleetLayer, Nothing) Then
                ' The Visible = False from the initialiser is overwritten on the next line, so
                ' GIS_ShowTrucks drives both this layer and TrucksLayer.
                _FleetLayer = New FleetLayer(Map, False) With {.Visible = False}
                _FleetLayer.Visible = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_ShowTrucks
            End If
            Return _FleetLayer
        End Get
    End Property
    Private ReadOnly Property RegionsLayer As RegionsLayer
        Get
            If Object.Equals(_RegionsLayer, Nothing) Then
                ' Shown or hidden by the device's GIS_ShowRegions setting.
                _RegionsLayer = New RegionsLayer(Map)
                _RegionsLayer.Visible = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_ShowRegions
            End If
            Return _RegionsLayer
        End Get
    End Property
    Protected Friend ReadOnly Property PlansLayer As RoutePlans
        Get
            If Object.Equals(_PlansLayer, Nothing) Then
                _PlansLayer = New RoutePlans(Map)
                ' The handler is attached only when the layer is created, so each data load raises
                ' it once.
                AddHandler _PlansLayer.DataLoaded, AddressOf PlansLayer_DataLoaded
            End If
            Return _PlansLayer
        End Get
    End Property

    ''' <summary>
    ''' Styles every loaded plan polygon. It reads the selected day's route plan and finds the
    ''' detail whose Polygon equals the polygon's region. A match is filled with its hour group's
    ''' colour and titled with the region and hour-group descriptions; a polygon without a match is
    ''' filled gray. Both cases take stroke width, caption visibility and alpha from the route plan.
    ''' </summary>
    Private Sub PlansLayer_DataLoaded(sender As Object, e As DataLoadedEventArgs)
        Dim Args = CType(e, MapItemsLoadedEventArgs)
        For Each Polygon As MapShape In Args.Items
            ' The plan polygon's "Tag" attribute holds the region. It is matched against each
            ' RoutePlanDetail's Polygon for the day selected in AppSums.
            Dim Region = CType(Polygon.Attributes.Where(Function(a) a.Name = "Tag").Select(Function(a) a.Value).FirstOrDefault, NortaVan.Data.PersistentObjects.Model.Polygon)
            ' Document.Control is cast to uc_CallCenter, and AppSums must have an AppSum selected.
            Dim SelectedDay = CType(CType(Document.Control, uc_CallCenter).AppSums.SelectedItem, AppSum).Day
            Dim rp = PlansLayer.GetRoutePlan(SelectedDay)
            Dim hg = rp.RoutePlanDetails.Where(Function(m) Object.Equals(m.Polygon, Region)).FirstOrDefault
            Dim attr = Polygon.Attributes.Where(Function(a) a.Name = "Title").FirstOrDefault
            If Not Object.Equals(hg, Nothing) Then
                ' FromArgb(alpha, colour) keeps the hour group's RGB and replaces its alpha with
                ' Transparency, which must be 0 to 255. For example, Transparency 128 with a red
                ' COLOR gives half-transparent red.
                Polygon.Fill = System.Drawing.Color.FromArgb(CInt(rp.Transparency), System.Drawing.Color.FromArgb(CInt(CType(hg.HourGroup, Auxiliary).COLOR)))
                Polygon.Stroke = System.Drawing.Color.Black
                Polygon.StrokeWidth = CInt(rp.StrokeWidth)
                Polygon.TitleOptions.Visibility = IIf(rp.ShowCaptions, VisibilityMode.Visible, VisibilityMode.Hidden)
                ' The Title attribute gets two lines, the region description then the hour-group
                ' description, and the "{Title}" pattern below displays it.
                attr.Value = $"{CType(Region, Auxiliary).DESCRIPTION}{ControlChars.Lf}{CType(hg.HourGroup, Auxiliary).DESCRIPTION}"
            Else
                Polygon.Fill = System.Drawing.Color.FromArgb(CInt(rp.Transparency), System.Drawing.Color.Gray)
                Polygon.Stroke = System.Drawing.Color.Black
                Polygon.StrokeWidth = CInt(rp.StrokeWidth)
                Polygon.TitleOptions.Visibility = IIf(rp.ShowCaptions, VisibilityMode.Visible, VisibilityMode.Hidden)
            End If
            ' The caption shows the Title attribute. Unmatched polygons keep whatever Title they
            ' were loaded with.
            Polygon.TitleOptions.Pattern = "{Title}"
        Next
        Args = Nothing
    End Sub
#End Region

#Region "FlyPanel"
    ''' <summary>
    ''' Built once. The flyout is owned by the map's parent, centred over it and as wide as the
    ''' search box. It does not close on an outer click or when its owner hides, so it must be
    ''' hidden explicitly.
    ''' </summary>
    Protected Friend ReadOnly Property FlyCustomerDetails As FlyoutPanel
        Get
            If _CustomerDetails Is Nothing Then
                _CustomerDetails = New FlyoutPanel()
                With _CustomerDetails
                    Dim pnl = New uc_FullInfos() With {.Dock = DockStyle.Fill}
                    .OwnerControl = Map.Parent
                    .Options.AnchorType = PopupToolWindowAnchor.Center
                    .Width = Target.dx_te_Search.Width
                    .Controls.Add(pnl)
                    .Options.CloseOnOuterClick = False
                    .Options.CloseOnHidingOwner = False
                    .Options.AnimationType = PopupToolWindowAnimation.Fade
                End With
            End If
            Return _CustomerDetails
        End Get
    End Property
#End Region

#Region "ToolTips"
    ''' <summary>
    ''' Markup for an appointment hint: customer name, address and region, start–finish times with
    ''' the arrival in brackets, the description and three remarks. Times are formatted as HH:mm.
    ''' </summary>
    Private Function ToolTip(ByVal ap As Appointment) As String
        Return String.Format("<size=+4><b>{1}</b></size><br> {2} {3}<br><size=+4><b>{4} - {5} ( {6} )</b></size><br><b>{7}</b><br>{8}<br>{9}<br>{10}", ControlChars.NewLine, ap.Customer.FullName, ap.Customer.Address, CType(ap.Customer.Region, Auxiliary).DESCRIPTION, ap.Start.ToString("HH:mm"), ap.Finish.ToString("HH:mm"), ap.Arrival.ToString("HH:mm"), ap.Description, ap.Customer.Remark1, ap.Customer.Remark2, ap.Customer.Remark3)
    End Function
    ''' <summary>
    ''' Markup hint for custom data: its title in larger bold, then its items.
    ''' </summary>
    Private Function ToolTip(ByVal ap As CustomData) As String
        Return String.Format("<size=+4><b>{0}</b></size><br> {1}<br>", ap.Title, ap.Items)
    End Function
#End Region

#Region "Popups"
    ''' <summary>
    ''' Popup for dots, custom elements and clicked items; created on first use.
    ''' </summary>
    Private ReadOnly Property MapPop As uc_cpi
        Get
            If Object.Equals(_MapPop, Nothing) Then
                _MapPop = New uc_cpi()
            End If
            Return _MapPop
        End Get
    End Property
    Private ReadOnly Property TruckPop As uc_cpi_Truck
        Get
            If Object.Equals(_TruckPop, Nothing) Then
                _TruckPop = New uc_cpi_Truck()
            End If
            Return _TruckPop
        End Get
    End Property
    Private ReadOnly Property RoutePop As uc_cpi_Route
        Get
            If Object.Equals(_RoutePop, Nothing) Then
                _RoutePop = New uc_cpi_Route()
                With _RoutePop
                    .HideAutomatically = DefaultBoolean.True
                    ' AutoHidingDelay is in milliseconds, so the route popup hides itself two
                    ' seconds after it appears.
                    .AutoHidingDelay = 2000
                End With
            End If
            Return _RoutePop
        End Get
    End Property

#End Region

#Region "Map Events"

    Private Sub map_MouseHover(sender As Object, e As EventArgs)

    End Sub

    Private Sub map_MouseUp(sender As Object, e As MouseEventArgs)

    End Sub

    Private Sub map_OverlayClicked(sender As Object, args As MouseEventArgs)

    End Sub



    Private Sub map_OverlayDoubleClicked(sender As Object, args As MouseEventArgs)

    End Sub

    Private WithEvents mmm As oMapControl
    ''' <summary>
    ''' Splits single and double clicks. A first click replaces the shared token source, starts a
    ''' delay of the system double-click time, and handles the click at once. A second press (Clicks
    ''' &gt; 1) cancels that pending delay and runs the double-click handler instead.
    ''' </summary>
    Private Sub map_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Clicks = 1 Then
            Try
                cancellationTokenSource = New CancellationTokenSource()
                Dim tkn = cancellationTokenSource.Token
                System.Threading.Tasks.Task.Run(Async Function()
                             Await System.Threading.Tasks.Task.Delay(SystemInformation.DoubleClickTime, tkn)
                         End Function, tkn)
            Catch ex As OperationCanceledException
                Trace.WriteLine(ex.Message)
            End Try

            map_MouseClick(Map, e)
        Else
            cancellationTokenSource?.Cancel()
            Map_MouseDoubleClick(Map, e)
            Trace.WriteLine("Double-click occured")
        End If

    End Sub

    Private Sub Map_ObjectSelected(sender As Object, e As ObjectSelectedEventArgs)
    End Sub

    Private Sub map_SelectionChanged(sender As Object, e As MapSelectionChangedEventArgs)
        ' Only a selection of exactly one Appointment is singled out, and even that returns
        ' without further action.
        If e.Selection.Count = 1 Then
            Dim res = e.Selection(0)
            If TypeOf res Is Appointment Then
                Return
            End If
        End If
    End Sub

    Private Sub map_SelectionChanging(sender As Object, e As MapSelectionChangingEventArgs)

    End Sub

#Region "MouseHover Popups"
    ''' <summary>
    ''' Hover popups run only when the device's GIS_PopupOnHover is on. Hitting a pushpin or a UI
    ''' element leaves any open popup as it is. Hitting nothing hides the hint and both popups.
    ''' </summary>
    Private Sub Map_MouseMove(sender As Object, e As MouseEventArgs)

        If NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.GIS_PopupOnHover Then
            Dim hitInfo = Map.CalcHitInfo(e.Location)
            If hitInfo.InMapDot Then

                Dim dots As List(Of Object)
                Try
                    ' Only dots carrying a Tag attribute count; all of them are passed to the
                    ' popup, which is placed at the first one.
                    dots = hitInfo.HitObjects.Where(Function(ho) TypeOf ho Is MapDot AndAlso Not Object.Equals(ho.Attributes("Tag"), Nothing)).Select(Function(ho) ho).ToList()
                    Select Case dots.Count
                        Case 0
                            MapPop.Hide()
                        Case Else
                            Dim popSize = MapPop.CalcBestSize(Map, 150)
                            Dim dot = CType(dots(0), MapDot)
                            Dim dotPoint = Map.CoordPointToScreenPoint(dot.Location).ToPoint()
                            Dim dotSize = ScaleHelper.DefaultDpiScale.ScaleSize(popSize)
                            ' The popup is centred on the dot, shifted right by the dot size, with
                            ' its bottom at the dot's lower edge. For a dot at (300, 200) of size
                            ' 10 and a scaled popup of 200×150, this gives (210, 60). Half widths
                            ' are Double and are rounded when converted to Integer.
                            Dim popPoint = New System.Drawing.Point(dotPoint.X - dotSize.Width / 2 + dot.Size, dotPoint.Y + dot.Size - dotSize.Height)
                            Dim popBounds = Map.RectangleToScreen(New System.Drawing.Rectangle(popPoint, dotSize))
                            MapPop.Assign(dots)
                            MapPop.Show(Map, popBounds)
                    End Select
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Φόρτωση πληροφοριών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            ElseIf hitInfo.InMapPushpin Then
            ElseIf hitInfo.InMapCustomElement Then

                Try

                    Dim items = hitInfo.HitObjects.Where(Function(ho) TypeOf ho Is MapCustomElement AndAlso Not Object.Equals(ho.Attributes("Tag"), Nothing)).Select(Function(ho) ho).ToList()
                    If items.Count = 0 Then
                        MapPop.Hide()
                    ElseIf items.Count = 1 AndAlso TypeOf CType(items(0), MapItem).Tag Is FleetLayer.FleetData Then
                        Dim popSize = TruckPop.CalcBestSize(Map, 150)
                        Dim dot = CType(items(0), MapCustomElement)
                        Dim dotPoint = Map.CoordPointToScreenPoint(dot.Location).ToPoint()
                        If Not Object.Equals(dot.Image, Nothing) Then
                            ' The y value reduces to dotPoint.Y − popSize.Height − 2, so the popup
                            ' ends 2 pixels above the element's anchor. For example, Y 400 and
                            ' height 120 give 278. Unlike the dot branch, popSize is not
                            ' DPI-scaled here.
                            Dim popPoint = New System.Drawing.Point(dotPoint.X - popSize.Width / 2 + dot.Image.Width / 2 - 4, ((dotPoint.Y - (dot.Image.Height + 2) - popSize.Height) + dot.Image.Height))
                            Dim popBounds = Map.RectangleToScreen(New System.Drawing.Rectangle(popPoint, popSize))
                            TruckPop.Assign(items)
                            TruckPop.Show(Map, popBounds)
                        End If
                    Else
                        Dim popSize = MapPop.CalcBestSize(Map, 420)
                        Dim dot = CType(items(0), MapCustomElement)
                        Dim dotPoint = Map.CoordPointToScreenPoint(dot.Location).ToPoint()
                        ' Elements without an image get no popup, because placement depends on the
                        ' image size.
                        If Not Object.Equals(dot.Image, Nothing) Then
                            Dim popPoint = New System.Drawing.Point(dotPoint.X - popSize.Width / 2 + dot.Image.Width / 2 - 4, ((dotPoint.Y - (dot.Image.Height + 2) - popSize.Height) + dot.Image.Height))
                            Dim popBounds = Map.RectangleToScreen(New System.Drawing.Rectangle(popPoint, popSize))
                            MapPop.Assign(items)
                            MapPop.Show(Map, popBounds)
                        End If
                    End If

                Catch ex As Exception
                    UiHelper.ShowMessageBox("Φόρτωση πληροφοριών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            ElseIf hitInfo.InUIElement Then
            Else
                Map.ToolTipController.HideHint()
                MapPop.Hide()
                TruckPop.Hide()
            End If

        End If
    End Sub


#End Region


    Private Sub Map_MapItemClick(sender As Object, e As MapItemClickEventArgs)
        ' Items are filtered by reflection: only item types with a Location property open the
        ' popup. Others are left unhandled so the map's default behaviour applies.
        If Not Object.Equals(e.Item.GetType.GetProperty("Location"), Nothing) Then
            e.Handled = True
            Dim dat As List(Of Object) = New List(Of Object)
            dat.Add(e.Item)

            Dim item As Object = e.Item
            Dim popSize = ScaleHelper.DefaultDpiScale.ScaleSize(New System.Drawing.Size(350, 265))
            ' A fixed 350×265 size, DPI-scaled, is centred on the mouse with its bottom at the
            ' pointer. For the mouse at (500, 400) at 100% scale, this gives (325, 135).
            Dim pointPoint = New System.Drawing.Point(e.MouseArgs.X - popSize.Width / 2, e.MouseArgs.Y - popSize.Height)
            Dim popBounds = Map.RectangleToScreen(New System.Drawing.Rectangle(pointPoint, popSize))
            MapPop.Assign(dat)

            MapPop.Show(Map, popBounds)
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub Map_MapItemDoubleClick(sender As Object, e As DevExpress.XtraMap.MapItemClickEventArgs)

    End Sub

    ''' <summary>
    ''' Left clicks only. The cast turns the hit element into a number, and the body runs only when
    ''' that number is non-zero; a route title in the overlay then opens the route popup.
    ''' </summary>
    Private Sub map_MouseClick(sender As Object, e As MouseEventArgs)
        If Not e.Button = Windows.Forms.MouseButtons.Left Then Return
        Dim hitInfo = Map.CalcHitInfo(e.Location)
        If Object.Equals(hitInfo.UiHitInfo, Nothing) Then Return
        If CType(hitInfo.UiHitInfo.HitElement, System.Int32) Then
            If TypeOf hitInfo.UiHitInfo Is MapOverlayHitInfo Then
                Dim ui = CType(hitInfo.UiHitInfo, MapOverlayHitInfo)
                If TypeOf ui.OverlayItem Is HoursPerRouteOverlay.RouteTitle Then

                    Dim popPoint = Map.PointToScreen(e.Location)
                    Dim popSize = RoutePop.CalcBestSize(Map, 420)

                    Dim t = CType(ui.OverlayItem, HoursPerRouteOverlay.RouteTitle)
                    ' The Route is loaded by the title's ID in a new unit of work, separate from
                    ' the page's one.
                    RoutePop.Assign(CType(NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(GetType(Route), t.ID), Route))

                    Dim popLines = Map.Overlays.Count

                    ' The popup's x is taken 200 pixels left of the map's right edge, and its y is
                    ' the map's top in screen coordinates.
                    RoutePop.Show(Map, New System.Drawing.Rectangle(New System.Drawing.Point(Map.Bounds.Right - 200, Map.PointToScreen(Map.Bounds.Location).Y), popSize))
                End If
            End If
        End If

    End Sub

#End Region

End Class
