' Hosts the call-center control (uc_CallCenter) as a page in the shell's WindowsUI view, and wires
' its toolbar buttons, popup actions and map events to that control. The constructor registers the
' page and its document, adds the buttons and actions, and on point-of-sale devices subscribes to
' scanner data. Initialize must be called afterwards to hook the map events. ButtonClick then
' dispatches on the pressed button, using the day selected in AppSums for routing, printing and
' invoicing. Target, Map, Search and the other accessors all read through Document.Control, so
' they work only once the constructor has assigned Document.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports Motorola.Snapi
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Utils.VisualEffects
Imports NortaVan.UI.Controls.Layers

<oAppInfos(Apps.Management, AppGroups.Call_Center)>
Partial Public Class CallCenter
    Inherits WindowsUI.Page

    ''' <summary>
    ''' Backing field for RefreshButton, which the property creates on first read and then keeps.
    ''' </summary>
    Private _RefreshButton As WindowsUIButton
    Private _RouteButton As WindowsUIButton
    Private _PrintButton As WindowsUIButton
    Private _InvoiceButton As WindowsUIButton
    Private _SettingsAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupControlAction
    Private _Settings_User As WindowsUIButton
    Private _Settings_Device As WindowsUIButton
    Private _Settings_Phone As WindowsUIButton
    Private _Settings_Branch As WindowsUIButton
    Private _Settings_Company As WindowsUIButton
    Private _Settings_Restriction As WindowsUIButton
    Private _Settings_LockMap As WindowsUIButton
    Private _PolygonsAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
    Private _RouteAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
    Private LastHitInfo As TileItemViewInfo = Nothing
    Private _MapLayersAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
    Private _MapLayersBar As TileBar
    Protected _AutoRefreshAction As WindowsUI.DelegatePopupControlAction
    Protected _LastMilyAction As WindowsUI.DelegatePopupMenuAction
    Private _FleetLayer As FleetLayer
    Private _RegionsLayer As RegionsLayer
    Private _MapPop As uc_cpi
    Private _TruckPop As uc_cpi_Truck
    Private _RoutePop As uc_cpi_Route
    Private cancellationTokenSource As System.Threading.CancellationTokenSource
    Private _Fly_Geocode As DevExpress.Utils.FlyoutPanel
    Private _Fly_Note As oFlyoutEdit
    Private _RefreshBadge As Badge

    ''' <summary>
    ''' Reads the appointment list from the hosted control; the calendar branch of the refresh
    ''' handler binds this list to the scheduler storage.
    ''' </summary>
    Public ReadOnly Property Appointments(Optional ByVal Refresh As Boolean = False) As List(Of NortaVan.Data.PersistentObjects.Model.Appointment)
        Get
            Return Target.Appointments(False)
        End Get
    End Property

    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        ' The document's control is the uc_CallCenter that Target casts to, so no button or action
        ' code may run before this assignment.
        Me.Document = UiHelper.View.AddDocument("Call Center", "uc_CallCenter")
        UiHelper.View.ContentContainers.Add(Me)
        Me.Name = "CallCenter"
        Me.Subtitle = "Εξυπηρέτηση πελατών"
        ' Reading RefreshButton here also creates it, and ButtonClick compares against this same
        ' cached instance.
        Me.Buttons.Add(Me.RefreshButton)
        Me.Buttons.Add(Me.RouteButton)
        Me.Buttons.Add(Me.InvoiceButton)
        Me.Buttons.Add(Me.PrintButton)
        ' The negative top margin pulls the page content 20 pixels up into the header area.
        Me.Properties.Margin = New Padding(5, -20, 5, 5)
        Me.Actions.Add(Me.AutoRefreshAction)
        Me.Actions.Add(Me.SettingsAction)
        Me.Actions.Add(Me.MapLayersAction)
        Me.Actions.Add(Me.LastMilyAction)
        ' The scanner is hooked only on devices set up as a point of sale; a ScannerException
        ' during subscription is reported to the user, and the page is still constructed.
        If NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UseAsPOS Then
            Try
                AddHandler UiHelper.MyScanHelper.OnDataReceived, AddressOf CallCenter_Instance_DataReceived
            Catch ex As ScannerException
                UiHelper.ShowMessageBox("Σύνδεση Barcode Reader", ex)
            End Try
        End If
    End Sub

    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    ''' <summary>
    ''' Must run after construction. InitLayers runs before the map handlers are attached, and
    ''' nothing is attached when the map view is not allowed; each call adds the handlers again, so
    ''' calling it twice would fire each of them twice.
    ''' </summary>
    Public Sub Initialize()

        If Me.Target.AllowedViews.Contains(CallCenterView.Map) Then
            InitLayers()
            AddHandler Map.MouseMove, AddressOf Map_MouseMove
            AddHandler Map.ObjectSelected, AddressOf Map_ObjectSelected
            AddHandler Map.SelectionChanged, AddressOf map_SelectionChanged
            AddHandler Map.OverlayClicked, AddressOf map_OverlayClicked
            AddHandler Map.OverlayDoubleClicked, AddressOf map_OverlayDoubleClicked
            AddHandler Map.MouseClick, AddressOf map_MouseClick
        End If

    End Sub


    ''' <summary>
    ''' Reads the selected day first; daySum is Nothing when no AppSum is selected, and the route
    ''' and print branches check for that.
    ''' </summary>
    Private Sub CallCenter_ButtonClick(sender As Object, e As ButtonEventArgs) Handles MyBase.ButtonClick
        Dim daySum As AppSum = CType(Target.AppSums.SelectedItem, AppSum)

        If Object.Equals(e.Button, RefreshButton) Then
            Try
                Try
                    ' The inner Try reports refresh errors as a warning, while the outer Finally
                    ' restores the cursor even if that message box throws.
                    Target.FindForm.Cursor = Cursors.WaitCursor
                    Dim iZoom As Integer

                    ' When a customer is shown in the details panel, its view is refreshed before
                    ' the day summaries are rebuilt.
                    If Not Object.Equals(Target.FullInfos.Customer, Nothing) Then
                        Call UpdateView(CType(Target.FullInfos.Customer, XPCustomObject))
                    End If

                    iZoom = Map.BaseSettings.Count

                    ' The map is attached before Initialize rebuilds the summaries horizontally.
                    Target.AppSums.AttachMap(Map)

                    Target.AppSums.Initialize(Orientation.Horizontal)

                    ' The calendar is reloaded only when it is the current view. Clearing the data
                    ' source, then reassigning a freshly read list between BeginUpdate and
                    ' EndUpdate, makes the storage rebind to new data rather than keep the old
                    ' list.
                    If Target.CurrentView Is Target.Calendar Then
                        Target.Calendar.SuspendLayout()
                        Target.Storage.Appointments.DataSource = Nothing
                        Target.Calendar.BeginUpdate()
                        Target.Calendar.RefreshData()
                        Target.Storage.Appointments.DataSource = Me.Appointments(False)
                        Target.Storage.RefreshData()
                        Target.Calendar.EndUpdate()
                        Target.Calendar.ResumeLayout()
                    End If

                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ανανέωση ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            Finally
                Target.FindForm.Cursor = Cursors.Default
            End Try
        ElseIf Object.Equals(e.Button, RouteButton) Then
            ' Routing needs a selected day with at least one appointment; a Nothing list and an
            ' empty one are treated alike.
            If Object.Equals(daySum, Nothing) Then
                UiHelper.ShowMessageBox("Δρομολόγηση", "Δεν εχετε επιλέξει ημέρα", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            ElseIf Object.Equals(daySum.Apps, Nothing) OrElse daySum.Apps.Count = 0 Then
                UiHelper.ShowMessageBox("Δρομολόγηση", "Δεν υπάρχουν ραντεβού", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                Try
                    Try
                        ' The wait cursor goes on the first open form, not on Target's form as in
                        ' the refresh branch.
                        Application.OpenForms.Item(0).Cursor = Cursors.WaitCursor
                        ' The routing page is built for the selected day and gets this page as its
                        ' parent. Its subtitle uses the current culture, for example a full
                        ' weekday and month name such as "Monday 03 March 2025".
                        Dim routes As New sg_Routes(daySum.Day)
                        With routes
                            .Parent = Me
                            .Subtitle = daySum.Day.ToString("dddd dd MMMM yyyy")
                        End With
                        UiHelper.View.ActivateContainer(routes)
                    Catch ex As Exception
                        ' Errors here go through SendError rather than a message box.
                        UiHelper.SendError("Φόρτωση δρομολόγησης", ex)
                    End Try
                Finally
                    Application.OpenForms.Item(0).Cursor = Cursors.Default
                End Try
            End If
        ElseIf Object.Equals(e.Button, PrintButton) Then
            ' This local Target shadows the property inside this branch only.
            Dim Target As uc_CallCenter = CType(Document.Control, uc_CallCenter)
            ' The default report folder follows the current view's name, for example
            ' StartupPath\Layouts\Reports\CallCenter\Map.
            Dim ReportDir As String = String.Format("{0}\Layouts\Reports\CallCenter\{1}", Application.StartupPath, Target.CurrentView.Name)
            Dim reportDS As Object = Nothing

            With CType(Document.Control, uc_CallCenter)
                Select Case .CurrentView.Name
                    ' The map view and the appointments grid share the Apps report folder and need
                    ' a selected day; without one, nothing is shown.
                    Case "Map", CType(Target.dx_Grid_Apps, System.Windows.Forms.Control).Name
                        If Not Object.Equals(daySum, Nothing) Then
                            ReportDir = String.Format("{0}\Layouts\Reports\CallCenter\{1}", Application.StartupPath, "Apps")
                            ' Filters the report to appointments whose DoDate equals the selected
                            ' day, using the appointment grid's data source.
                            Dim flt As New BinaryOperator("DoDate", daySum.Day)
                            UiHelper.ShowPreviewGroup(UiHelper.View.ActiveContentContainer, New CustomerReportTag() With {.Type = GetType(NortaVan.Data.PersistentObjects.Model.Appointment),
                                                                                                 .Dir = New System.IO.DirectoryInfo(ReportDir),
                                                                                                 .Criteria = flt,
                                                                                                 .DataSource = CType(Document.Control, uc_CallCenter).dx_Grid_Apps.DataSource
                                                                                         }, False)
                        End If
                    Case CType(Target.dx_Grid_Trans, System.Windows.Forms.Control).Name
                        reportDS = Target.dx_Grid_Trans.DataSource
                    Case CType(Target.dx_Grid_Issues, System.Windows.Forms.Control).Name
                        reportDS = Target.dx_Grid_Issues.DataSource
                    Case Else
                        Exit Sub
                End Select
            End With
        ElseIf Object.Equals(e.Button, InvoiceButton) Then
            ' Invoicing needs a selected day.
            If Object.Equals(Target.AppSums.SelectedItem, Nothing) Then
                UiHelper.ShowMessageBox("Τιμολόγηση", "Παρακαλώ επιλέξτε ημερομηνία")
            Else
                Dim appsum1 As AppSum = CType(Target.AppSums.SelectedItem, AppSum)
                ' Looks up the bulk-print page under the key "BulkPring"; only when none is
                ' registered is a new one created, parented to this page, given the day and
                ' activated.
                Dim uc As pg_BulkPrint = CType(UiHelper.View.ContentContainers.Item("BulkPring"), pg_BulkPrint)
                If Object.Equals(UiHelper.View.ContentContainers.Item("BulkPring"), Nothing) Then
                    uc = New pg_BulkPrint
                    UiHelper.View.ContentContainers.Add(uc)
                    CType(uc, BaseContentContainer).Parent = Me
                    Call uc.Assign(appsum1.Day)
                    UiHelper.View.ActivateContainer(uc)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Builds, but does not show, a flyout dialog over the first open form that hosts a 1450 by 750
    ''' bulk-print control already loaded for the given day.
    ''' </summary>
    Private Function BulkPrintDlg(ByVal Day As Date) As FlyoutDialog
        Dim action As New FlyoutAction
        action.Caption = "Μαζική εκτύπωση παραστατικών"
        Dim uc As New uc_BulkPrint With {
            .Padding = New Padding(5),
            .Height = 750,
            .Width = 1450
        }
        Call uc.Assign(Day, True)
        Return New FlyoutDialog(Application.OpenForms.Item(0), action, uc)
    End Function
    ''' <summary>
    ''' Fills the unbound RouteOrder column: the AppDocs entry whose Document OID equals the row's
    ''' OID gives its appointment's Sort as the value.
    ''' </summary>
    Private Sub view_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)
        With e
            If .IsGetData Then
                Select Case .Column.FieldName
                    Case "RouteOrder"
                        Dim view As GridView = CType(sender, GridView)
                        ' Requires the grid's data source to be an XPBindingSource over an
                        ' XPCollection; otherwise the cast throws. The query then runs in that
                        ' collection's own session.
                        Dim objectSpace As Session = CType(CType(view.GridControl.DataSource, XPBindingSource).DataSource, XPCollection).Session
                        Dim myClients As XPQuery(Of AppDocs) = objectSpace.Query(Of AppDocs)()
                        Dim match = (From x In myClients
                                     Where x.Document.OID = CType(CType(.Row, XPCustomObject).GetMemberValue("OID"), Guid)).FirstOrDefault

                        ' When no AppDocs entry matches, Value is left unset and the cell stays
                        ' empty.
                        If Not Object.Equals(match, Nothing) Then
                            .Value = match.Appointment.Sort
                        Else
                            Exit Sub
                        End If
                End Select
            End If
        End With
    End Sub
    Private Function Route(ByVal data As XPCollection) As NortaVan.Data.PersistentObjects.Model.Route
        Return CType(data.Cast(Of Delivery)().Select(Function(o As Delivery) o.GetMemberValue("DoDate")).Distinct.FirstOrDefault, NortaVan.Data.PersistentObjects.Model.Route)
    End Function
    ''' <summary>
    ''' Prints one receipt straight to the named printer with no dialogs, and returns True only if
    ''' loading and printing both succeed. Any failure is shown to the user, and the method returns
    ''' False, the Boolean default.
    ''' </summary>
    Private Function PrintReceipt(ByVal Row As Receipt, ByVal Printer As String, ByVal PrintTime As Date, Optional ByVal Remarks As String = Nothing) As Boolean
        Dim result As Boolean
        Try
            Dim report As New XtraReport
            Dim receipts As New List(Of Receipt)
            Call receipts.Add(Row)
            With report
                ' The layout file is chosen from the receipt's persistent class name and its TYPE.
                Dim ReportFile As String = InvoiceHelper.Matching.ReportFile(Row.ClassInfo.FullName, Row.TYPE)
                Call report.LoadLayout(ReportFile)
                report.DataSource = receipts

                Dim PTP As New DevExpress.XtraReports.Parameters.Parameter With {
                    .Name = "PrintTime",
                    .Type = GetType(Date),
                    .Value = PrintTime,
                    .Description = "PrintTime",
                    .Visible = False
                }
                Dim RMP As New DevExpress.XtraReports.Parameters.Parameter With {
                                        .Name = "Remarks",
                                        .Type = GetType(String),
                                        .Value = Remarks,
                                        .Description = "Remarks",
                                        .Visible = False
                                        }
                ' Clearing first drops any parameters stored in the loaded layout, so the report
                ' sees only the hidden PrintTime value.
                report.Parameters.Clear()
                report.Parameters.Add(PTP)

                ' The Using block disposes the print tool once Print has returned.
                Using PrintTool As New ReportPrintTool(report, False) With {.AutoShowParametersPanel = False}
                    AddHandler report.PrintingSystem.AfterBuildPages, Sub(s, e)
                                                                      End Sub
                    AddHandler report.PrintingSystem.StartPrint,
                     Sub(s, e)
                     End Sub

                    .ShowPrintStatusDialog = False
                    .ShowPrintMarginsWarning = False
                    .Print(Printer)

                End Using
            End With
            result = True
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εκτύπωση παραστατικού παραλαβής", ex)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Every accessor below goes through this cast, so it throws InvalidCastException if the
    ''' document hosts a different control.
    ''' </summary>
    Public ReadOnly Property Target As uc_CallCenter
        Get
            Return CType(Document.Control, uc_CallCenter)
        End Get
    End Property

    Public ReadOnly Property Map As oMapControl
        Get
            Return Target.Map
        End Get
    End Property

    Public ReadOnly Property Search As MRUEdit
        Get
            Return Target.dx_te_Search
        End Get
    End Property

    Public ReadOnly Property StepProgressBar As DevExpress.XtraEditors.StepProgressBar
        Get
            Return Target.StepProgressBar
        End Get
    End Property

    Public ReadOnly Property ContactDetails As uc_FullInfos
        Get
            Return Target.FullInfos
        End Get
    End Property

    Public ReadOnly Property AppSums As AppSums
        Get
            Return Target.AppSums
        End Get
    End Property

    ''' <summary>
    ''' Created lazily and cached, so every read returns the same instance; ButtonClick relies on
    ''' this when it matches e.Button with Object.Equals.
    ''' </summary>
    Protected Friend ReadOnly Property RefreshButton As WindowsUIButton
        Get
            If Object.Equals(_RefreshButton, Nothing) Then
                _RefreshButton = New WindowsUIButton With {
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Refresh,
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Refresh,
                    .UseCaption = True
                }
                With _RefreshButton
                    ' Places the refresh image before the caption text.
                    .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
                End With
            End If
            Return _RefreshButton
        End Get
    End Property

End Class
