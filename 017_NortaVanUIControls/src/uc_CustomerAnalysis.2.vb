' Drives a flyout panel that shows analysis grids for one customer inside a WindowsUI page. Assign
' stores the customer and its related-customer rows, opens the popup, and selects the page
' document tagged with the wanted View. It then binds that document's grid and reselects basket
' rows through ApplySelection. The QueryControl, ControlLoaded and DocumentActivated handlers
' supply and refill grids as documents are created or switched. In each case the document Tag, a
' View value, decides which data GetGridData returns.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.Controler
Imports DevExpress.XtraBars.Docking2010.Views
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Xpo
Imports DevExpress.XtraSplashScreen
Imports NortaVan.UI.Controls.Helpers
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General

Partial Public Class uc_CustomerAnalysis
    Inherits oFlyoutPanelControlBase


    Public Sub Assign(Customer As Model.Customer, Year As Integer, FromState As CarpetStates, ToState As CarpetStates)
        ' A Nothing customer leaves the panel and its earlier state untouched.
        If Object.Equals(Customer, Nothing) Then Exit Sub

        _Customer = Customer
        ' Related customers are those whose Parent has this customer's OID. They are read into a
        ' list at once, so the Related property does not query the session again.
        _RelatedCustomers = New XPQuery(Of Model.RelatedCustomer)(_Customer.Session).Where(Function(rc) rc.Parent.OID = _Customer.OID).ToList
        Dim ol As IOverlaySplashScreenHandle = Nothing
        Try
            SuspendLayout()
            ' The popup is opened first so the overlay and the page selection below act on the
            ' shown panel.
            If Not IsPopupOpen Then ShowPopup()
            ol = SplashScreenManager.ShowOverlayForm(DocumentManager.ContainerControl)
            ' If the page is not on the carpets document, the first item tagged View.Carpets is
            ' selected, so the grid bound below is the carpets grid.
            If dx_pg_Main.SelectedDocument.Tag <> View.Carpets Then
                Dim ActiveDoc As DevExpress.XtraBars.Docking2010.Views.BaseDocument = dx_pg_Main.Items.Select(Function(i) i).Where(Function(i) i.Tag = View.Carpets).Select(Function(i) i).FirstOrDefault
                dx_pg_Main.SetSelected(ActiveDoc, True)
            End If
            Dim ctrl As GridControl = dx_pg_Main.SelectedDocument.Control
            ' The carpets grid gets FilterCarpets for the given year and state range rather than
            ' GetGridData.
            ctrl.DataSource = FilterCarpets(Year, FromState, ToState)
            ApplySelection(dx_pg_Main.SelectedDocument.Control, View.Carpets)
            WindowsUIView.Controller.Activate(dx_pg_Main)
        Catch ex As Exception
            ' The overlay is closed before the exception leaves. The Finally block still runs and
            ' resumes layout.
            SplashScreenManager.CloseOverlayForm(ol)
            Throw ex
        Finally
            SplashScreenManager.CloseOverlayForm(ol)
            ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as the public Assign, but for any target View, without an overlay, and
    ''' with GetGridData called using 0 as its year argument. DocumentActivated passes the current
    ''' year instead.
    ''' </summary>
    Private Sub Assign(Customer As Model.Customer, Target As View, Data As Object)
        _Customer = Customer
        _RelatedCustomers = New XPQuery(Of Model.RelatedCustomer)(_Customer.Session).Where(Function(rc) rc.Parent.OID = _Customer.OID).ToList

        Try
            SuspendLayout()
            If Not IsPopupOpen Then ShowPopup()
            If dx_pg_Main.SelectedDocument.Tag <> Target Then
                Dim ActiveDoc = dx_pg_Main.Items.Select(Function(i) i).Where(Function(i) i.Tag = Target).Select(Function(i) i).FirstOrDefault
                dx_pg_Main.SetSelected(ActiveDoc, True)
            End If
            Dim ctrl As GridControl = dx_pg_Main.SelectedDocument.Control
            ctrl.DataSource = GetGridData(CType(dx_pg_Main.SelectedDocument.Tag, View), 0, True)
            ApplySelection(dx_pg_Main.SelectedDocument.Control, CType(dx_pg_Main.SelectedDocument.Tag, View))
            WindowsUIView.Controller.Activate(dx_pg_Main)
        Catch ex As Exception
            Throw ex
        Finally
            ResumeLayout()

        End Try

    End Sub

    Private ReadOnly Property Customer As Model.Customer
        Get
            Return _Customer
        End Get
    End Property

    Private ReadOnly Property Related As List(Of Model.RelatedCustomer)
        Get
            Return _RelatedCustomers
        End Get
    End Property

    Private Sub sg_Routes_ActionCustomization(sender As Object, e As ContentContainerActionCustomizationEventArgs)
        Dim cnt As Integer = e.Actions.Count - 1
        For z As Integer = cnt To 0 Step -1
            Select Case e.Actions.ElementAtOrDefault(z).GetType
                Case GetType(DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction) : Continue For
                Case GetType(DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupMenuAction) : Continue For
                Case GetType(DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupControlAction) : Continue For
                Case GetType(DevExpress.XtraBars.Docking2010.Views.WindowsUI.ContentContainerAction) : Continue For
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Supplies a document's control when it is first loaded, keyed by ControlName. Carpets gets
    ''' the fixed carpets grid, and uc_Carpet gets a new record editor over the Carpet class info
    ''' with a Carpet helper attached. Any other name gets GetGrid for the active document's View
    ''' tag.
    ''' </summary>
    Private Sub WindowsUIView_QueryControl(sender As Object, e As QueryControlEventArgs) Handles WindowsUIView.QueryControl
        Select Case e.Document.ControlName
            Case "Carpets" : e.Control = idx_Carpets
            Case "uc_Carpet"
                e.Control = New oRecordEditor(NortaVan.Data.Controler.dbHelper.ClassInfos("Carpet"), Nothing, False)
                CType(e.Control, oRecordEditor).EditorHelper = New Carpet(e.Control)
            Case Else : e.Control = GetGrid(CType(WindowsUIView.ActiveDocument.Tag, View))
        End Select
    End Sub
    ''' <summary>
    ''' Expects the active document to host a GridControl whose main view is a GridView. The casts
    ''' throw otherwise.
    ''' </summary>
    Protected Friend ReadOnly Property CurrentView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return CType(CType(DocumentManager.View.ActiveDocument.Control, GridControl).MainView, GridView)
        End Get
    End Property

    ''' <summary>
    ''' Runs when a document is activated while the popup is open. It refreshes that document's grid
    ''' and the page's buttons and subtitle.
    ''' </summary>
    Private Sub WindowsUIView_DocumentActivated(sender As Object, e As DocumentEventArgs) Handles WindowsUIView.DocumentActivated
        If IsPopupOpen AndAlso Not Object.Equals(e.Document.Tag, Nothing) AndAlso TypeOf e.Document.Tag Is View Then
            Dim v As View = CType(e.Document.Tag, View)
            Dim ctrl = e.Document.Control
            If Not Object.Equals(ctrl, Nothing) Then
                Dim val As View = CType(e.Document.Tag, View)
                ' The Add button shows only for views listed in AllowAdd. Buttons tagged with a
                ' CategoryTypes value show only on the carpets view.
                Dim ba As WindowsUIButton = dx_pg_Main.Buttons.Where(Function(b) CType(b, WindowsUIButton).Tag = Category.Add).FirstOrDefault
                ba.Visible = AllowAdd.Contains(val)
                For Each b As WindowsUIButton In dx_pg_Main.Buttons.Where(Function(o) TypeOf CType(o, WindowsUIButton).Tag Is CategoryTypes)
                    b.Visible = val = View.Carpets
                Next
                Dim grid As DevExpress.XtraGrid.GridControl = ctrl
                Dim ol As IOverlaySplashScreenHandle = Nothing
                Try
                    ol = SplashScreenManager.ShowOverlayForm(ctrl)
                    ' Data is reloaded on every activation for the current calendar year,
                    ' replacing whatever the grid was bound to before.
                    grid.DataSource = GetGridData(val, Date.Today.Year, True)
                    ApplySelection(ctrl, val)
                Catch ex As Exception
                    SplashScreenManager.CloseOverlayForm(ol)
                    ' Load failures are reported through UiHelper.SendError rather than rethrown,
                    ' so the subtitle below is still set.
                    UiHelper.SendError("Φόρτωση δεδομένων", ex)
                Finally
                    SplashScreenManager.CloseOverlayForm(ol)
                End Try
                dx_pg_Main.Subtitle = Captions(val)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Reselects, on the carpets view only, the rows recorded in Owner.Basket for this grid. An
    ''' entry matches when its X equals the grid's Name and its Index equals the row handle. For
    ''' example, an entry with Index 2 for this grid selects the third data row in the current sort
    ''' and filter order.
    ''' </summary>
    Protected Friend Sub ApplySelection(ctrl As GridControl, v As View)
        If v = View.Carpets Then
            With ctrl
                ' Init and selection are bracketed so the grid treats the SelectRow calls as one
                ' batch before RefreshData redraws it.
                .BeginInit()
                ctrl.MainView.BeginSelection()
                For i As Integer = 0 To ctrl.MainView.DataRowCount - 1
                    If Owner.Basket.Where(Function(b) b.Index = i AndAlso b.X = .Name).Count > 0 Then
                        Dim gv As GridView = CType(.MainView, GridView)
                        gv.SelectRow(i)
                    End If
                Next
                ctrl.MainView.EndSelection()
                .EndInit()
                ctrl.MainView.RefreshData()
            End With
        End If
    End Sub
    ''' <summary>
    ''' When a grid is loaded lazily into a page whose Tag is a View, it is bound at once with
    ''' GetGridData for that View and year 0.
    ''' </summary>
    Private Sub WindowsUIView_ControlLoaded(sender As Object, e As DeferredControlLoadEventArgs) Handles WindowsUIView.ControlLoaded
        If TypeOf WindowsUIView.ActiveContentContainer Is DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page Then
            If TypeOf WindowsUIView.ActiveContentContainer.Tag Is View Then
                If TypeOf e.Control Is DevExpress.XtraGrid.GridControl Then
                    Dim v As View = CType(DirectCast(WindowsUIView.ActiveContentContainer, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page).Tag, View)
                    CType(e.Control, DevExpress.XtraGrid.GridControl).DataSource = GetGridData(v, 0, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Built on first read with only the carpets grid, stored under View value 0.
    ''' </summary>
    Private ReadOnly Property Grids As Dictionary(Of View, GridControl)
        Get
            If Object.Equals(_Grids, Nothing) Then
                _Grids = New Dictionary(Of View, GridControl)
                _Grids.Add(0, idx_Carpets)
            End If
            Return _Grids
        End Get
    End Property
End Class
