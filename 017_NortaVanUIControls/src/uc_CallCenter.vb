Imports DevExpress.Utils.VisualEffects
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

''' <summary>
''' The document control of the CallCenter page: the search bar on top, the current customer's
''' details (FullInfos) on the left, the days of appointments (AppSums) and, below them, one view at a
''' time out of those the device allows (PC.UI_AllowedViews): map, appointments, transactions, notes,
''' calls and calendar. The basket holds the items picked for the current customer.
''' </summary>
Public Class uc_CallCenter
    Inherits XtraUserControl

    Private ReadOnly _Page As CallCenter
    Private _uow As oUnitOfWork
    Private _CurrentCustomer As Customer
    Private _AllowedViews As List(Of CallCenterView)
    Private _CurrentView As Control
    Private ReadOnly _Views As New Dictionary(Of CallCenterView, Control)

    Friend ReadOnly PanelControl As New PanelControl With {.Dock = DockStyle.Top, .Height = 40}
    Friend WithEvents dx_te_Search As New MRUEdit With {.Dock = DockStyle.Fill}
    Friend ReadOnly StepProgressBar As New StepProgressBar With {.Dock = DockStyle.Right, .Width = 320}
    Friend ReadOnly FullInfos As New uc_FullInfos With {.Dock = DockStyle.Left, .Width = 380}
    Friend ReadOnly AppSums As New AppSums With {.Dock = DockStyle.Top, .Height = 110}
    Friend WithEvents dx_tc_Basic As New TileControl With {.Dock = DockStyle.Bottom, .Height = 90}
    Friend ReadOnly Map As New oMapControl With {.Dock = DockStyle.Fill}
    Friend ReadOnly dx_Grid_Apps As New GridControl With {.Dock = DockStyle.Fill, .Name = "dx_Grid_Apps"}
    Friend ReadOnly dx_Grid_Trans As New GridControl With {.Dock = DockStyle.Fill, .Name = "dx_Grid_Trans"}
    Friend ReadOnly dx_Grid_Issues As New GridControl With {.Dock = DockStyle.Fill, .Name = "dx_Grid_Issues"}
    Friend ReadOnly Storage As New DevExpress.XtraScheduler.SchedulerStorage
    Friend ReadOnly Calendar As New DevExpress.XtraScheduler.SchedulerControl With {.Dock = DockStyle.Fill, .Name = "Calendar"}
    Private ReadOnly _CallsPanel As New PanelControl With {.Dock = DockStyle.Fill, .Name = "Calls"}
    Private ReadOnly _Calls As New CallHistory With {.Dock = DockStyle.Fill}
    Friend ReadOnly AdornerUIManager As New AdornerUIManager
    ''' <summary>The call centre's buttons (status, call history, call and one per voice line), left of the search bar.</summary>
    Friend WithEvents CallCenterButtons As New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel With {.Dock = DockStyle.Left, .Width = 420}
    Friend ReadOnly dx_Grid_Calls As New GridControl With {.Dock = DockStyle.Bottom, .Height = 200, .Name = "dx_Grid_Calls"}

    ''' <summary>The items picked for the current customer (scans and the customer analysis), summed in FullInfos.</summary>
    Public ReadOnly Property Basket As List(Of xtraInfo)
        Get
            Return FullInfos.Basket
        End Get
    End Property

    Public Sub New(Page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page)
        _Page = CType(Page, CallCenter)
        Name = "uc_CallCenter"
        Map.Name = "Map"
        AdornerUIManager.Owner = Me
        Calendar.Storage = Storage
        _CallsPanel.Controls.Add(_Calls)
        _Calls.Initialize()

        _Views.Add(CallCenterView.Map, Map)
        _Views.Add(CallCenterView.Index, dx_Grid_Apps)
        _Views.Add(CallCenterView.Trans, dx_Grid_Trans)
        _Views.Add(CallCenterView.Issues, dx_Grid_Issues)
        _Views.Add(CallCenterView.Calls, _CallsPanel)
        _Views.Add(CallCenterView.Calendar, Calendar)

        Dim group As New TileGroup
        dx_tc_Basic.Groups.Add(group)
        For Each v In AllowedViews
            If _Views.ContainsKey(v) Then
                group.Items.Add(New TileItem With {.Text = v.ToString, .Tag = v})
                _Views(v).Visible = False
                Controls.Add(_Views(v))
            End If
        Next
        PanelControl.Controls.Add(dx_te_Search)
        PanelControl.Controls.Add(StepProgressBar)
        PanelControl.Controls.Add(CallCenterButtons)
        _CallsPanel.Controls.Add(dx_Grid_Calls)
        ' The VoIP account of this device runs the call centre on this screen's button panel.
        Dim device = dbHelper.Defaults.CurrentDevice
        If Not Object.Equals(device, Nothing) AndAlso Not Object.Equals(device.VoipAccount, Nothing) Then
            Dim account = uow.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.VoipAccount)(device.VoipAccount.Oid)
            dx_Grid_Calls.DataSource = New XPCollection(Of NortaVan.Data.PersistentObjects.Model.CallLog)(uow, New DevExpress.Data.Filtering.BinaryOperator("Account", account))
            UiHelper.CallCenter = New NortaVan.Services.CallCenter.CallCenter(CallCenterButtons, account, dx_Grid_Calls, device.Oid, Babel.Licensing.BabelLicenseManager.IsLicensed(UiHelper.Manager.ContainerControl.GetType))
            AddHandler UiHelper.CallCenter.Account.OnLineStatusChanged, AddressOf CallCenter_OnLineStatusChanged
            AddHandler UiHelper.CallCenter.CustomerPhonesBar.ButtonClick, AddressOf CustomerPhonesBar_ButtonClick
        End If
        Controls.Add(dx_tc_Basic)
        Controls.Add(AppSums)
        Controls.Add(FullInfos)
        Controls.Add(PanelControl)
        ShowView(AllowedViews.Where(Function(v) _Views.ContainsKey(v)).DefaultIfEmpty(CallCenterView.Index).First)
    End Sub

    Public ReadOnly Property Page As CallCenter
        Get
            Return _Page
        End Get
    End Property

    Protected Friend ReadOnly Property uow As oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    ''' <summary>
    ''' The views of the device's UI_AllowedViews ("00, 01": the numbers of CallCenterView, by commas);
    ''' tokens that name no view are skipped.
    ''' </summary>
    Public ReadOnly Property AllowedViews As List(Of CallCenterView)
        Get
            If Object.Equals(_AllowedViews, Nothing) Then
                _AllowedViews = New List(Of CallCenterView)
                Dim setting As String = dbHelper.Defaults.CurrentDevice.UI_AllowedViews
                For Each token In If(setting, "").Split(","c)
                    Dim v As Short
                    If Short.TryParse(token.Trim, v) AndAlso [Enum].IsDefined(GetType(CallCenterView), v) AndAlso Not _AllowedViews.Contains(CType(v, CallCenterView)) Then
                        _AllowedViews.Add(CType(v, CallCenterView))
                    End If
                Next
            End If
            Return _AllowedViews
        End Get
    End Property

    ''' <summary>The view shown below the days.</summary>
    Public ReadOnly Property CurrentView As Control
        Get
            Return _CurrentView
        End Get
    End Property

    Public ReadOnly Property CurrentCustomer As Customer
        Get
            Return _CurrentCustomer
        End Get
    End Property

    ''' <summary>
    ''' Makes the customer of the key current (none for Guid.Empty or an unknown key) and shows its
    ''' details; Refresh reloads the current view, ClearBasket empties the basket.
    ''' </summary>
    Public Sub SetCurrentCustomer(CustomerID As Guid, Optional Refresh As Boolean = True, Optional ClearBasket As Boolean = True)
        _CurrentCustomer = If(CustomerID = Guid.Empty, Nothing, uow.GetObjectByKey(Of Customer)(CustomerID, True))
        If ClearBasket Then Basket.Clear()
        FullInfos.Initialize()
        If Refresh Then InitializeView(True)
    End Sub

    ''' <summary>The appointments of the selected day; Refresh reads them again first.</summary>
    Public Function Appointments(Refresh As Boolean) As List(Of Appointment)
        Dim day = TryCast(AppSums.SelectedItem, AppSum)
        If Object.Equals(day, Nothing) Then Return New List(Of Appointment)
        If Refresh Then day.RefreshData()
        Return day.Apps.ToList
    End Function

    ''' <summary>Fills the current view from the selected day and the current customer.</summary>
    Public Sub InitializeView(Refresh As Boolean)
        If _CurrentView Is dx_Grid_Apps Then
            dx_Grid_Apps.DataSource = Appointments(Refresh)
            dx_Grid_Apps.RefreshDataSource()
        ElseIf _CurrentView Is dx_Grid_Trans Then
            dx_Grid_Trans.DataSource = If(Object.Equals(_CurrentCustomer, Nothing), Nothing,
                New XPCollection(Of Invoice)(uow, New DevExpress.Data.Filtering.BinaryOperator("ACCEPTER", _CurrentCustomer)))
            dx_Grid_Trans.RefreshDataSource()
        ElseIf _CurrentView Is dx_Grid_Issues Then
            dx_Grid_Issues.DataSource = If(Object.Equals(_CurrentCustomer, Nothing), Nothing,
                New XPCollection(Of Note)(uow, New DevExpress.Data.Filtering.BinaryOperator("Customer", _CurrentCustomer)))
            dx_Grid_Issues.RefreshDataSource()
        ElseIf _CurrentView Is Calendar Then
            Storage.Appointments.DataSource = Appointments(Refresh)
            Storage.RefreshData()
        End If
    End Sub

    Private Sub ShowView(View As CallCenterView)
        If Not _Views.ContainsKey(View) OrElse Not Controls.Contains(_Views(View)) Then Return
        For Each v In _Views.Values
            v.Visible = False
        Next
        _CurrentView = _Views(View)
        _CurrentView.Visible = True
        _CurrentView.BringToFront()
        InitializeView(False)
    End Sub

    ''' <summary>
    ''' Shows the view of the clicked tile (its Tag) or of the clicked HTML element (its id names a
    ''' CallCenterView); other clicks do nothing.
    ''' </summary>
    Public Sub dx_tc_Basic_ItemClick(sender As Object, e As EventArgs) Handles dx_tc_Basic.ItemClick
        Dim view As CallCenterView
        If TypeOf e Is TileItemEventArgs AndAlso TypeOf CType(e, TileItemEventArgs).Item.Tag Is CallCenterView Then
            ShowView(CType(CType(e, TileItemEventArgs).Item.Tag, CallCenterView))
        ElseIf TypeOf e Is DevExpress.Utils.Html.DxHtmlElementMouseEventArgs AndAlso
            [Enum].TryParse(CType(e, DevExpress.Utils.Html.DxHtmlElementMouseEventArgs).Element.Id, view) Then
            ShowView(view)
        End If
    End Sub

    ''' <summary>A ringing line shows its call window (the known callers and accept/reject) under its button.</summary>
    Private Sub CallCenter_OnLineStatusChanged(Sender As NortaVan.Services.CallCenter.VoipLine, e As NortaVan.Services.CallCenter.LineStatusChangedEventArgs)
        If Object.Equals(Sender, Nothing) OrElse Sender.Status <> NortaVan.Services.CallCenter.VoipLineStatus.Ringing Then Return
        UiHelper.CallCenter.VoipClient.Assign(Sender)
        CallCenterButtons.ShowPeekForm(Sender.Button)
    End Sub

    ''' <summary>A line button opens its call window, the status button the VoIP settings, the call button the customer's phones.</summary>
    Private Sub CallCenterButtons_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles CallCenterButtons.ButtonClick
        Dim cc = UiHelper.CallCenter
        If Object.Equals(cc, Nothing) Then Return
        If TypeOf e.Button Is NortaVan.Services.CallCenter.LineButton Then
            cc.VoipClient.Assign(CType(e.Button, NortaVan.Services.CallCenter.LineButton).Line)
        ElseIf e.Button Is cc.ConnectButton Then
            cc.VoipSettings.Initialize()
        ElseIf e.Button Is cc.CallHistoryButton Then
            ShowView(CallCenterView.Calls)
            Return
        ElseIf Not e.Button Is cc.CustomerPhonesButton Then
            Return
        End If
        CallCenterButtons.ShowPeekForm(e.Button)
    End Sub

    Private Sub CallCenterButtons_QueryPeekFormContent(sender As Object, e As DevExpress.XtraBars.Docking2010.QueryPeekFormContentEventArgs) Handles CallCenterButtons.QueryPeekFormContent
        Dim cc = UiHelper.CallCenter
        If Object.Equals(cc, Nothing) Then Return
        If TypeOf e.Button Is NortaVan.Services.CallCenter.LineButton Then
            e.Control = cc.VoipClient
        ElseIf e.Button Is cc.ConnectButton Then
            e.Control = cc.VoipSettings
        ElseIf e.Button Is cc.CustomerPhonesButton Then
            e.Control = cc.CustomerPhonesBar
        End If
    End Sub

    ''' <summary>The phone buttons (Tag 0 to 5: home, work, mobile, other, extra 1 and 2) call that phone of the current customer.</summary>
    Private Sub CustomerPhonesBar_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        If Object.Equals(_CurrentCustomer, Nothing) Then Return
        Dim phones = {_CurrentCustomer.HomePhone, _CurrentCustomer.WorkPhone, _CurrentCustomer.MobilePhone, _CurrentCustomer.OtherPhone, _CurrentCustomer.ExtraPhone1, _CurrentCustomer.ExtraPhone2}
        Dim phone = phones(CInt(e.Button.Tag))
        CallCenterButtons.HidePeekForm()
        If IsPhoneValid(phone) Then UiHelper.CallCenter.MakeCall(phone, _CurrentCustomer.Oid)
    End Sub

    ''' <summary>A number to call: ten digits, spaces and dashes aside.</summary>
    Public Function IsPhoneValid(Phone As String) As Boolean
        If String.IsNullOrWhiteSpace(Phone) Then Return False
        Dim digits = Phone.Replace(" ", "").Replace("-", "")
        Return digits.Length = 10 AndAlso digits.All(Function(c) Char.IsDigit(c))
    End Function

    ''' <summary>The customers that have the number among their phones.</summary>
    Public Function GetCallers(CallerID As String) As List(Of Customer)
        If String.IsNullOrWhiteSpace(CallerID) Then Return New List(Of Customer)
        Return (From c In New XPQuery(Of Customer)(uow)
                Where c.HomePhone = CallerID OrElse c.WorkPhone = CallerID OrElse c.MobilePhone = CallerID OrElse
                      c.OtherPhone = CallerID OrElse c.ExtraPhone1 = CallerID OrElse c.ExtraPhone2 = CallerID
                Select c).ToList
    End Function

    ''' <summary>Writes on each route-by-hour cell of the map the count of the appointments in it.</summary>
    Public Sub UpdateCrossTabOverlay(Apps As List(Of Appointment))
        For Each overlay In Map.Overlays
            For Each item In overlay.Items
                If TypeOf item Is RoutesPerHoursOverlay.HourSum Then
                    With CType(item, RoutesPerHoursOverlay.HourSum)
                        Dim routeId = .RouteID, groupId = .GroupID
                        .Text = Apps.Where(Function(a) Not Object.Equals(a.Route, Nothing) AndAlso Not Object.Equals(a.HourGroup, Nothing) AndAlso
                                               a.Route.Oid = routeId AndAlso a.HourGroup.Oid = groupId).Count.ToString
                    End With
                End If
            Next
        Next
    End Sub

End Class
