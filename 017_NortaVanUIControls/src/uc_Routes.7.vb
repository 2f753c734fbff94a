' Binds a list of Route objects to a master–detail grid and draws each route on a map as two
' layers: a PlanLayer for its pins, named by the route's OID, and a VectorItemsLayer for its path.
' Load and ReloadData build these layers. The other handlers act on the focused route or
' appointment, save through the shared uow, then find the route's layer again by OID name and call
' LoadRoute or Calculate to redraw it. The edit actions are created once, cached in fields and
' added to SplitGroup, and the editor callbacks reload the edited object and repaint its grid row.
Imports DevExpress.Data
Imports DevExpress.XtraMap
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Core.Resources.Images
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Properties"

#End Region

#Region "Form events"
    Private Sub uc_Routes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            dx_GridControl.DataSource = Datasource
            ' Draw routes
            Map.BeginInit()


            ' Each route gets two layers: the PlanLayer at 120 + 2 × index and its path layer one
            ' above it. Routes at indexes 0 and 1 get 120/121 and 122/123, so each path sits just
            ' over its own pins and later routes stack above earlier ones.
            For Each r As PersistentObjects.Model.Route In Datasource
                ' Name holds the OID as text, and the action handlers later find this layer with
                ' Map.Layers(Row.OID.ToString), so this naming and those lookups must stay in
                ' step.
                Dim pl As New PlanLayer(Map, r) With {
                        .Name = r.OID.ToString,
                        .ZIndex = 120 + (Datasource.IndexOf(r) * 2),
                        .Visible = r.DrawPins
                    }
                Dim pqa As VectorItemsLayer = New VectorItemsLayer()
                pqa.Data = New MapItemStorage()
                pqa.ZIndex = pl.ZIndex + 1
                pqa.Visible = r.DrawPath
                ' The path layer is kept on the PlanLayer so that ReloadData can remove it
                ' together with its owner.
                pl.Path = pqa
                Map.Layers.Add(pl)
                Map.Layers.Add(pl.Path)


                ' Routes with no appointments are added as empty layers and are not loaded here.
                If r.Appointments.Count > 0 Then
                    pl.LoadRoute(False, False)
                End If
            Next
            ' The Branch column shows only when the store holds more than one Branch.
            col_Branch.Visible = uow.Query(Of NortaVan.Data.PersistentObjects.Model.Branch).Count > 1

        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρμα δρομολογίων", ex.Message)
        Finally
            ' The map update batch is closed whether or not drawing succeeded; an error in one
            ' route ends the loop, so the routes after it get no layers.
            Map.EndInit()
        End Try

        ' These are added after the Try, so the actions are registered even when loading the
        ' routes raised an error.
        SplitGroup.Actions.Add(EditAppAction)
        SplitGroup.Actions.Add(EditCustomerAction)
        SplitGroup.Actions.Add(DocumentsAction)

    End Sub


    Public Sub ReloadData()
        Try
            ' Clears the fields behind uow and Datasource before the grid is bound again.
            _uow = Nothing
            _Datasource = Nothing
            dx_GridControl.DataSource = Datasource

            ' Draw routes
            Map.BeginInit()

            ' The PlanLayers are copied into a list first, so removing them from Map.Layers does
            ' not change the collection being walked.
            Dim oLayers = (From ll As LayerBase In Map.Layers).Where(Function(ll) TypeOf ll Is PlanLayer).ToList
            Dim Count As Integer = oLayers.Count - 1
            For I = Count To 0 Step -1
                ' Each path layer is removed along with its PlanLayer, because the two were added
                ' to the map as separate layers.
                Map.Layers.Remove(DirectCast(oLayers(I), PlanLayer).Path)
                Map.Layers.Remove(oLayers(I))
            Next


            ' Rebuilds the layers exactly as uc_Routes_Load does; keep both blocks alike so layer
            ' names and ZIndex values match.
            For Each r As PersistentObjects.Model.Route In Datasource
                Dim pl As New PlanLayer(Map, r) With {
                        .Name = r.OID.ToString,
                        .ZIndex = 120 + (Datasource.IndexOf(r) * 2),
                        .Visible = r.DrawPins
                    }
                Dim pqa As VectorItemsLayer = New VectorItemsLayer()
                pqa.Data = New MapItemStorage()
                pqa.ZIndex = pl.ZIndex + 1
                pqa.Visible = r.DrawPath
                pl.Path = pqa
                Map.Layers.Add(pl)
                Map.Layers.Add(pl.Path)


                If r.Appointments.Count > 0 Then
                    pl.LoadRoute(False, False)
                End If
            Next

        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρμα δρομολογίων", ex.Message)
        Finally
            Map.EndInit()
        End Try

    End Sub

    Public Sub CleanActionFunction(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SplashScreenManager.ShowDefaultWaitForm(MyBase.ParentForm, True, True, "Καθαρισμός υπολογισμών δρομολογίου", "Παρακαλώ περιμένετε...")
            Dim Row As PersistentObjects.Model.Route = dx_views_main.GetFocusedRow

            ' Resets every appointment of the route to its uncalculated state: Sort and Distance
            ' go to 0, and Arrival and Duration are both set back to the appointment's DoDate.
            For Each ap As Appointment In Row.Appointments
                'FOR EACH MEETING
                Try
                    With ap
                        .Sort = 0
                        .Arrival = ap.DoDate
                        .Distance = 0
                        .Duration = ap.DoDate

                    End With
                    ' Each appointment is committed on its own, so a failure drops only that
                    ' appointment's pending changes and earlier ones stay saved.
                    If Me.uow.GetObjectsToSave.Count > 0 Then Me.uow.CommitChanges()
                Catch ex As Exception
                    uow.DropChanges()
                Finally
                    ' Reload reads the appointment back from the store, so after dropped changes
                    ' it shows the stored values again.
                    ap.Reload()
                End Try

            Next

            Dim Layer = CType(Map.Layers(Row.OID.ToString), PlanLayer)
            ' Redraws the route from the reset appointments. The second argument is False here,
            ' while the other handlers pass Row.AllowUTurns.
            Layer.LoadRoute(True, False)
        Catch ex As Exception
            UiHelper.ShowMessageBox("Καθαρισμός υπολογισμών δρομολογίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The wait form is closed only while it is still shown, so this step does not depend
            ' on ShowDefaultWaitForm having succeeded.
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try
    End Sub



    Public Sub RevertActionFunction(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SplashScreenManager.ShowDefaultWaitForm(Map.FindForm(), True, True, "Αντιστροφή διαδρομής", "Παρακαλώ περιμένετε...")
            Dim Row As PersistentObjects.Model.Route = dx_views_main.GetFocusedRow
            ' Only appointments with Sort above 0 take part; any left at 0, as the clean action
            ' leaves them, keep 0.
            Dim apps = From ap As Appointment In Row.Appointments Where ap.Sort > 0 Order By ap.Sort Descending Select ap
            ' ToList fixes the order before any Sort is changed, so the loop does not depend on
            ' values it is rewriting.
            Dim liste As List(Of Appointment) = apps.ToList
            ' Walking the descending list from its end gives the lowest old Sort the highest new
            ' one. For Sort 1, 4, 5 the list is [5, 4, 1]; ii = 2 sets 1 to 3, ii = 1 sets 4 to 2,
            ' ii = 0 sets 5 to 1, so the order flips and the gaps close to 1..n.
            For ii As Integer = liste.Count - 1 To 0 Step -1
                Dim ap As Appointment = liste(ii)
                Try
                    'FOR EACH MEETING
                    With ap
                        .Sort = ii + 1
                    End With
                    If Me.uow.GetObjectsToSave.Count > 0 Then Me.uow.CommitChanges()
                Catch ex As Exception
                    uow.DropChanges()
                Finally
                    ap.Reload()
                End Try

            Next

            With CType(Map.Layers(Row.OID.ToString), PlanLayer)
                .LoadRoute(True, Row.AllowUTurns)
            End With
        Catch ex As Exception
            UiHelper.ShowMessageBox("Αντιστροφή διαδρομής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try
    End Sub


    Public Sub CalculateActionFunction(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SplashScreenManager.ShowDefaultWaitForm(MyBase.ParentForm, True, True, "Ενημέρωση δρομολογίου", "Παρακαλώ περιμένετε...")
            Dim Row As PersistentObjects.Model.Route = dx_views_main.GetFocusedRow

            ' The layer is found by the OID name it was given when drawn.
            CType(Map.Layers(Row.OID.ToString), PlanLayer).Calculate(True)

            ' The route's index in Datasource is passed as the grid row handle.
            dx_views_main.RefreshRow(Datasource.IndexOf(Row))
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση δρομολογίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try
    End Sub

#End Region

#Region "Actions"

    Private Function DocumentsAction() As Views.WindowsUI.DelegatePopupMenuAction
        ' Created on first call and cached in _DocumentsAction; later calls return the same
        ' instance. The other action functions follow this pattern.
        If Object.Equals(_DocumentsAction, Nothing) Then
            ' The predicate ignores its container argument and returns the result of
            ' OnDocumentsActionChange.
            _DocumentsAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupMenuAction(New System.Predicate(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer)(Function(a) OnDocumentsActionChange()))
            With _DocumentsAction
                .Caption = "Παραστατικά"
                .Behavior = Views.WindowsUI.ActionBehavior.HideBarOnClick Or Views.WindowsUI.ActionBehavior.UpdateBarOnClick
                .Type = Views.WindowsUI.ActionType.Context
                .Image = ButtonImages.History
                .Edge = Views.WindowsUI.ActionEdge.Right
                .Orientation = Orientation.Vertical
            End With

        End If
        Return _DocumentsAction
    End Function

    Private Function EditAppAction() As WindowsUI.DelegateAction
        If Object.Equals(_EditAppAction, Nothing) Then
            ' Enabled only while canShowDetailActions is true, that is, while a row is focused in
            ' the details view; running it opens the appointment editor.
            _EditAppAction = New WindowsUI.DelegateAction(New System.Func(Of Boolean)(Function() canShowDetailActions), New Action(AddressOf EditAppFunction))
            With _EditAppAction
                .Caption = "Ραντεβού"
                .Type = WindowsUI.ActionType.Context
                .Edge = WindowsUI.ActionEdge.Right
                .Behavior = WindowsUI.ActionBehavior.HideBarOnClick
                .Image = ButtonImages.Edit
            End With
        End If
        Return _EditAppAction
    End Function


    Public Sub EditAppFunction()
        ' The focused view is the details grid here, so its focused row is an Appointment rather
        ' than a Route.
        Dim Row As PersistentObjects.Model.Appointment = DirectCast(dx_GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRow
        ' OnSaveApp is passed as the after-save callback, so the grid row and the map are
        ' refreshed once the editor saves.
        UiHelper.Editors.ShowEditor(SplitGroup, Row.ClassInfo, Row.OID, New BaseObjects.EditorPage.DoAfter(AddressOf OnSaveApp), Nothing, False, False, False, False)
    End Sub

    Public Sub OnSaveApp(ByRef Row As XPCustomObject)
        Try

            Dim GridView = DirectCast(dx_GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim app As Appointment = GridView.GetFocusedRow
            ' The appointment's route supplies the OID used to find its layer below.
            Dim Route As PersistentObjects.Model.Route = app.Route

            ' Reload pulls the saved values into the grid's object before its row is repainted.
            GridView.GetFocusedRow.Reload()
            GridView.RefreshRow(GridView.FocusedRowHandle)

            Dim Layer As PlanLayer = CType(Map.Layers(Route.OID.ToString), PlanLayer)

            ' Redraws the whole route so its pins and path follow the saved appointment.
            Layer.LoadRoute(True, Route.AllowUTurns)

            ' Centres the map on the saved appointment, using its DotLat and DotLon values.
            Map.CurrentLocation = BaseObjects.Google.StringToGeoPoint(CType(Row, Appointment).DotLat, CType(Row, Appointment).DotLon)
            UiHelper.View.ActivateContainer(SplitGroup)

        Catch ex As Exception
            UiHelper.ShowMessageBox("Αποθήκευση ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Public Sub OnDeleteApp(ByRef Row As XPCustomObject)
        Try

        Catch ex As Exception
            UiHelper.ShowMessageBox("Διαγραφή ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
        Finally
            UiHelper.View.ActivateContainer(SplitGroup)
        End Try

    End Sub


    Private Function EditCustomerAction() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        If Object.Equals(_EditCustomerAction, Nothing) Then
            ' Uses the same detail-row condition as the appointment action, so both edit actions
            ' are enabled together.
            _EditCustomerAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(New System.Func(Of Boolean)(Function() canShowDetailActions), New Action(AddressOf EditCustomerFunction))
            With _EditCustomerAction
                .Caption = "Πελάτης"
                .Type = Views.WindowsUI.ActionType.Context
                .Edge = Views.WindowsUI.ActionEdge.Right
                .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
                .Image = ButtonImages.Edit
            End With
        End If
        Return _EditCustomerAction
    End Function

    Public Sub EditCustomerFunction()
        ' GetFocusedRow returns Object, so Customer is resolved at run time; the focused row must
        ' be an Appointment with a Customer.
        Dim Row As PersistentObjects.Model.Customer = DirectCast(dx_GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRow.Customer
        UiHelper.Editors.ShowEditor(SplitGroup, Row.ClassInfo, Row.OID, New BaseObjects.EditorPage.DoAfter(AddressOf OnSaveCust), Nothing, False, False, False, False)
    End Sub

    Public Sub OnSaveCust(ByRef Row As XPCustomObject)
        Try
            Dim GridView = DirectCast(dx_GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only the Customer object is reloaded; the map layers are left as they are.
            GridView.GetFocusedRow().Customer.Reload()
            GridView.RefreshRow(GridView.FocusedRowHandle)

            UiHelper.View.ActivateContainer(SplitGroup)
        Catch ex As Exception
            UiHelper.ShowMessageBox("Αποθήκευση ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "Grid Events"

    Private ReadOnly Property CurrentObject() As Object
        Get
            Dim Row = SplitGroup.CurrentRow
            Return Row
        End Get
    End Property

    Public Function canShowMainActions() As Boolean
        ' Main actions need a current SplitGroup row and the main view focused.
        Return Not Object.Equals(Me.CurrentObject, Nothing) AndAlso Object.Equals(dx_GridControl.FocusedView, dx_views_main)

    End Function
    Public Function canShowDetailActions() As Boolean
        ' Views are matched by Name rather than by reference, so a detail clone with that name
        ' also counts; DetailRow must be set as well.
        Return Object.Equals(dx_GridControl.FocusedView.Name, dx_views_details.Name) AndAlso Not Object.Equals(DetailRow, Nothing)
    End Function


    Private Sub dx_views_details_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The mouse position is converted to this control's coordinates before hit testing the
        ' focused view.
        Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = dx_GridControl.FocusedView.CalcHitInfo(Me.PointToClient(Control.MousePosition))
        Dim ordinalpos = hi.RowHandle
        ' Only clicks on a column header change layer visibility; clicks elsewhere do nothing.
        If hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Column Then
            For Each lay As PlanLayer In From ll As LayerBase In Map.Layers Where TypeOf ll Is PlanLayer

                If Not hi.View.IsZoomedView Then
                    ' Outside a zoomed view, only the layer whose route matches the clicked
                    ' details view's master row stays visible, with SourceRowHandle used as the
                    ' index into Datasource.
                    lay.Visible = lay.Route.OID = Datasource(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).SourceRowHandle).OID
                Else
                    ' In a zoomed view every route layer is shown again.
                    lay.Visible = True
                End If

            Next
        End If

    End Sub

#End Region

End Class
