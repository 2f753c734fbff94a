' Links a uc_Routes grid to a map so that the routes it lists can be reorganised: a flyout of
' route buttons moves the appointments selected on the map to another route, and lazily built SMS
' and production actions work on the grid selection. Routes is created on first use, and Grid,
' MainView, DetailView and CurrentRow all reach the grid through it. FlyRoutes and SmsAction read
' Grid.DataSource as a List(Of Route) when first requested, so the route list must be loaded
' before either is touched. Double-clicking a main-view row opens that row's editor.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraMap
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Core
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General.Extensions
Imports NortaVan.Core.Resources
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model

Partial Public Class sg_Routes
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.SplitGroup

#Region " Private & Protected Members"

    ''' <summary>
    ''' Built once by FlyRoutes, so its buttons reflect the route list as it stood at first access.
    ''' </summary>
    Private WithEvents _FlyRoutes As DevExpress.Utils.FlyoutPanel
    ''' <summary>
    ''' Created once by Routes, which also attaches the grid event handlers.
    ''' </summary>
    Private WithEvents _Routes As uc_Routes


#End Region

#Region "Components"

#Region "Fly Routes Button Panel"

    ''' <summary>
    ''' The button's Tag holds the target route OID set in FlyRoutes. Appointments selected on every
    ''' other plan layer move to that route; each one is committed on its own, so a failure rolls
    ''' back only that appointment. The affected layers and grid rows are then reloaded.
    ''' </summary>
    Private Sub MoveToPopButton_Click(sender As Object, e As EventArgs)
        Dim row As Route = CType(Grid.DataSource, List(Of Route)).Where(Function(r) r.OID.Equals(CType(sender, WindowsUIButton).Tag)).FirstOrDefault
        ' The target route's own layer, reloaded once after all moves.
        Dim layer As PlanLayer = Map.Layers.Where(Function(l) TypeOf l Is PlanLayer AndAlso row.OID.Equals(CType(l, PlanLayer).Route.OID)).FirstOrDefault
        ' Only layers with a selection are visited, and the selection list is taken as a snapshot
        ' before appointments are reassigned.
        For Each lr As PlanLayer In Map.Layers.Where(Function(l) TypeOf l Is PlanLayer AndAlso CType(l, MapItemsLayerBase).SelectedItems.Count > 0).Select(Function(l) l).ToList
            ' The target layer's own selection is skipped, since those appointments are already on
            ' the route.
            If Not row.OID.Equals(lr.Route.OID) Then
                For Each app As Appointment In CType(lr, MapItemsLayerBase).SelectedItems
                    Try
                        ' Canceled appointments keep their route, but their documents still get
                        ' the new truck below.
                        If Not app.Canceled Then
                            Dim rt As Route = CType(Grid.DataSource, List(Of Route)).Where(Function(r) r.Equals(app.Route)).FirstOrDefault
                            app.Route = row
                            ' A moved appointment restarts at sort position 0 on its new route.
                            app.Sort = 0
                        End If
                        For Each doc As AppDocs In app.Documents
                            ' A locked document is reloaded before its truck is changed.
                            If doc.IsLocked Then
                                doc.Reload()
                            End If
                            ' Printed documents keep their truck; only unprinted ones follow the
                            ' new route's truck.
                            If Not doc.Document.PRINTED Then
                                If TypeOf doc.Document Is Delivery Then
                                    Dim d As Delivery = CType(doc.Document, Delivery)
                                    ' Each of the three document kinds sets Truck through its
                                    ' Invoice type.
                                    CType(d, Invoice).Truck = row.Truck
                                    d = Nothing
                                ElseIf TypeOf doc.Document Is Receipt Then
                                    Dim d As Receipt = CType(doc.Document, Receipt)
                                    CType(d, Invoice).Truck = row.Truck
                                    d = Nothing
                                ElseIf TypeOf doc.Document Is Sale Then
                                    Dim d As Sale = CType(doc.Document, Sale)
                                    CType(d, Invoice).Truck = row.Truck
                                    d = Nothing
                                End If
                            End If
                        Next
                        ' Commits only when something is pending, so an appointment with no
                        ' changes causes no commit.
                        If uow.GetObjectsToSave.Count > 0 Then
                            uow.CommitChanges()
                        End If
                    Catch ex As Exception
                        ' On any failure the pending changes of this appointment are dropped and
                        ' the loop goes on with the next.
                        uow.DropChanges()
                    Finally
                        ' Runs after commit or rollback, so the in-memory appointment matches the
                        ' stored one either way.
                        app.Reload()
                    End Try
                Next
                ' Redraws the source layer once all of its selected appointments have been
                ' handled.
                lr.LoadRoute(True, False)
            End If
        Next
        layer.LoadRoute(True, False)
        ' Each main-view row is refreshed so the grid shows the moved appointments.
        For ck As Integer = 0 To Grid.MainView.RowCount - 1
            CType(Grid.MainView, GridView).RefreshRow(ck)
        Next
        FlyRoutes.HidePopup()
    End Sub

    ''' <summary>
    ''' Built on first access with one button per route whose DESCRIPTION is not Nothing. The
    ''' caption is the description's first space-separated word, so "North Zone" shows as "North".
    ''' The panel is owned by the map and closes on an outside click.
    ''' </summary>
    Public ReadOnly Property FlyRoutes As DevExpress.Utils.FlyoutPanel
        Get
            If _FlyRoutes Is Nothing Then

                _FlyRoutes = New DevExpress.Utils.FlyoutPanel
                Dim btps = New WindowsUIButtonPanel

                Dim ic = New ImageCollection With {.ImageSize = New System.Drawing.Size(32, 32)}

                With btps
                    .Dock = DockStyle.Fill
                    .Orientation = Orientation.Horizontal
                    .WrapButtons = True
                    For Each row As Route In Grid.DataSource
                        If Not Equals(row.DESCRIPTION, Nothing) Then
                            Dim wb As New WindowsUIButton With {.Caption = row.DESCRIPTION.Split(" ")(0), .Tag = row.OID}
                            AddHandler wb.Click, AddressOf MoveToPopButton_Click
                            .Buttons.Add(wb)
                        End If
                    Next
                End With
                _FlyRoutes.Controls.Add(btps)

                With _FlyRoutes
                    .Height = 100
                    .OwnerControl = Map
                    .Options.AnchorType = CType(2, DevExpress.Utils.Win.PopupToolWindowAnchor)
                    .Options.CloseOnOuterClick = True
                    .LookAndFeel.SetDefaultStyle()
                End With

            End If
            Return _FlyRoutes
        End Get
    End Property
    ''' <summary>
    ''' Fills a 64 by 64 bitmap pixel by pixel with one colour, so any transparency comes only from
    ''' that colour's alpha.
    ''' </summary>
    Private Function GetSemiTransparentImage(ByVal Color As System.Drawing.Color) As Image
        Dim BitmapResult As New Bitmap(64, 64)
        For i As Integer = 0 To BitmapResult.Width - 1
            For j As Integer = 0 To BitmapResult.Height - 1
                BitmapResult.SetPixel(i, j, Color)
            Next
        Next
        Return BitmapResult
    End Function

#End Region

    ''' <summary>
    ''' Built once, with one child action per message template that targets RouteMessage on the
    ''' Appointment table, ordered by the template's Sort. It is enabled under the same rule as the
    ''' print actions.
    ''' </summary>
    Protected Friend ReadOnly Property SmsAction As DelegatePopupMenuAction
        Get
            If Equals(_SmsAction, Nothing) Then
                _SmsAction = New DelegatePopupMenuAction(
                        Function() CanShowPrintActions()
                        ) With {
                        .Caption = "SMS",
                        .Type = ActionType.Navigation,
                        .Image = Images.ButtonImages.Send,
                        .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick,
                        .Edge = ActionEdge.Right,
                        .Orientation = Orientation.Vertical
                        }
                Dim msgq = New XPQuery(Of MessageTemplate)(Routes.uow)
                For Each msg In (From t As MessageTemplate In msgq Where t.Query.QueryTarget = Core.General.QueryTarget.RouteMessage AndAlso t.Query.Table = "NortaVan.Data.PersistentObjects.Model.Appointment" Select t).OrderBy(Function(f) f.Sort).ToList
                    Dim msgAction As New DelegateAction(
                        Function() True,
                        Sub()
                            ' Sends to each selected appointment a copy of the template whose
                            ' query sort is set to its route's Sort, then passes the collected
                            ' appointment OIDs to SafeOperation.Delivery.
                            Dim arr As New ArrayList
                            For Each row As Appointment In Routes.dx_views_main.GetSelectedObjects()
                                Dim rt As Route = CType(Grid.DataSource, List(Of Route)).Where(Function(r) r.Equals(row.Route)).FirstOrDefault
                                Dim cm = msg.Clone(Routes.uow)
                                ' The query gets its own clone, so setting Sort changes the copy
                                ' and not the shared template's query.
                                cm.Query = msg.Query.Clone(Routes.uow)
                                cm.Query.Sort = rt.Sort
                                row.SendSMS(cm, NortaVan.Data.Controler.dbHelper.Defaults.CurrentUser)
                                arr.Add(row.OID)
                            Next
                            SafeOperation.Delivery(arr)
                        End Sub) With {.Caption = msg.DESCRIPTION, .Description = msg.Sms}
                    With msgAction
                        .ImageOptions.Image = Images.ButtonImages.Send
                        .Behavior = ActionBehavior.HideBarOnClick
                    End With
                    _SmsAction.Actions.Add(msgAction)
                Next
            End If
            Return _SmsAction
        End Get
    End Property

    ''' <summary>
    ''' Created on first call; it is enabled by CanShowProductionAction and runs
    ''' ProductionActionFunction.
    ''' </summary>
    Private Function ProductionAction() As DelegateAction
        If Equals(_ProductionAction, Nothing) Then
            _ProductionAction = New DelegateAction(
                        AddressOf CanShowProductionAction,
                        AddressOf ProductionActionFunction) With {
                        .Caption = "Παραγωγή",
                        .Type = ActionType.Navigation,
                        .Behavior = ActionBehavior.HideBarOnClick,
                        .Edge = ActionEdge.Right,
                        .Image = Images.ButtonImages.Sort}
        End If
        Return _ProductionAction
    End Function
    Public Function CanShowProductionAction() As Boolean
        ' Needs a well-formed production URI on the current device's company, a focused route and
        ' focus on the main view.
        Return Uri.IsWellFormedUriString(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Branch.Company.ProductionApiUri, UriKind.RelativeOrAbsolute) AndAlso Not _
            Equals(CurrentRow, Nothing) AndAlso Equals(Routes.dx_GridControl.FocusedView, Routes.dx_views_main)
    End Function
    ''' <summary>
    ''' If the wait form fails to open, it is closed before the error box is shown. Finally closes
    ''' it again whenever it is still visible.
    ''' </summary>
    Public Sub ProductionActionFunction()
        Try
            SplashScreenManager.ShowDefaultWaitForm(Map.FindForm, True, True, "Επικοινωνία με παραγωγή", "Παρακαλώ περιμένετε...")
        Catch fail As Exception
            If Not SplashScreenManager.Default Is Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
            UiHelper.ShowMessageBox("Εντολή φόρτωσης", fail.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not SplashScreenManager.Default Is Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' True only when a route is focused and the main view has focus.
    ''' </summary>
    Public Function CanShowMainActions() As Boolean
        Return Not Equals(CurrentRow, Nothing) AndAlso Equals(Routes.dx_GridControl.FocusedView, Routes.dx_views_main)
    End Function
    ''' <summary>
    ''' Matches the focused view by name rather than by reference.
    ''' </summary>
    Public Function CanShowFilesActions() As Boolean
        Return Grid.FocusedView.Name = "dx_views_main"
    End Function
    Public Function CanShowPrintActions() As Boolean
        Return Grid.FocusedView.Name = "dx_views_main"
    End Function
    ''' <summary>
    ''' In the main view it returns the focused route, and in the details view the route that owns
    ''' the focused detail rows. Any other view gives Nothing.
    ''' </summary>
    Protected Friend Function CurrentRow() As Route
        Select Case Grid.FocusedView.Name
            Case "dx_views_main"
                Dim currentView As GridView = CType(Grid.FocusedView, GridView)
                Return DirectCast(currentView.GetFocusedRow, Route)
            Case "dx_views_details"
                Dim currentView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = CType(Grid.FocusedView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
                Return DirectCast(currentView.ParentView.SourceRow, Route)
        End Select
        Return Nothing
    End Function

    Protected Friend ReadOnly Property Routes As uc_Routes
        Get
            If _Routes Is Nothing Then
                ' Handlers are attached only here, on creation, so repeated access never adds them
                ' twice.
                _Routes = New uc_Routes With {.Map = Map, .SplitGroup = Me}
                AddHandler _Routes.dx_views_main.DoubleClick, AddressOf MainView_DoubleClick
                AddHandler _Routes.dx_GridControl.DefaultViewChanged, AddressOf dx_GridControl_DefaultViewChanged
            End If
            Return _Routes
        End Get
    End Property
    Protected Friend ReadOnly Property Grid As GridControl
        Get
            Return Routes.dx_GridControl
        End Get
    End Property
    Protected Friend ReadOnly Property MainView() As GridView
        Get
            Return Routes.dx_views_main
        End Get
    End Property

    Protected Friend ReadOnly Property DetailView() As GridView
        Get
            Return Routes.dx_views_details
        End Get
    End Property

    Private Sub MainView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim view As GridView = DirectCast(sender, GridView)
        ' DoubleClick supplies no coordinates, so the screen mouse position is converted to grid
        ' client coordinates.
        Dim pt As Point = view.GridControl.PointToClient(Control.MousePosition)
        DoRowDoubleClick(view, pt)
    End Sub

    ''' <summary>
    ''' Hits that fall outside a row or cell, or in a row but on no column, open nothing. The row is
    ''' typed as Object, so ClassInfo and GetMemberValue are late-bound. RefreshRow runs after the
    ''' editor finishes.
    ''' </summary>
    Private Sub DoRowDoubleClick(ByVal view As GridView, ByVal pt As Point)
        Dim info As GridHitInfo = view.CalcHitInfo(pt)
        If info.InRow OrElse info.InRowCell Then
            Dim rowHandle As Integer = info.RowHandle
            Dim row As Object = view.GetRow(rowHandle)
            If Not info.Column Is Nothing Then
                UiHelper.Editors.ShowEditor(Me, row.ClassInfo, row.GetMemberValue("OID"), New EditorPage.DoAfter(AddressOf RefreshRow), Nothing, True, False, True)
            End If
        End If
        Return
    End Sub
#End Region

End Class
