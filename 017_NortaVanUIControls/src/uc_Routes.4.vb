' Handles drops in the routes grid by moving or reordering appointments, using the GridHitInfo of
' the row they land on. Each move method splits the hit view's rows into those up to the hit row
' and those after it, and places the moved appointments between the two groups. It then renumbers
' Sort from 1 in that combined order and commits through XPO sessions. Afterwards it reloads
' objects or redraws the route on the map's PlanLayer. FinalLocation gives the OSRM coordinate for
' an appointment's destination.
#Region " Imports "

Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

#End Region

Partial Public Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Reorders dragged appointments within the route shown in the hit view, committing through the
    ''' shared uow field.
    ''' </summary>
    Private Sub MoveDetailsToSameRoute(ByVal Hi As GridHitInfo, ByVal rows As List(Of DevExpress.Xpo.XPCustomObject))

        Dim App As Appointment = Hi.View.GetRow(Hi.RowHandle)
        Dim BeforeRows As New List(Of Appointment)
        Dim AfterRows As New List(Of Appointment)
        Dim NewRows As New List(Of Appointment)


        ' The range includes the hit row itself. Unmoved rows with Sort greater than 0 go before
        ' the drop point, and rows with Sort 0 or less in this range are left out of the new
        ' order. For example, with handles 0 to 4, a hit on 2 and handle 4 moved, BeforeRows holds
        ' 0 to 2 and AfterRows holds 3.
        For i As Integer = 0 To Hi.RowHandle
            Dim ix As Integer = Hi.View.GetDataSourceRowIndex(i)
            Dim A As Appointment = Hi.View.GetRow(i)
            If rows.Contains(A) = False Then
                If A.Sort > 0 Then
                    BeforeRows.Add(A)

                End If

            End If
        Next

        For i As Integer = Hi.RowHandle + 1 To Hi.View.RowCount - 1
            Dim A As Appointment = Hi.View.GetRow(i)
            If rows.Contains(A) = False Then AfterRows.Add(A)
        Next

        ' The highest Sort among the earlier rows is the neighbour before the inserted block. At
        ' least one earlier row must qualify, or the index is -1 and the lookup throws.
        Dim TargetSeqRowBefore As Appointment = BeforeRows.ToList().OrderBy(Function(x) x.Sort).ToList()(BeforeRows.Count - 1)
        Dim TargetSeqRowAfter As Appointment
        ' With no later rows, Nothing is passed on, so the block goes after the last appointment.
        If AfterRows.Count > 0 Then
            TargetSeqRowAfter = AfterRows.ToList().OrderBy(Function(x) x.Sort).ToList()(0)
        Else
            TargetSeqRowAfter = Nothing
        End If
        Dim TargetSeqRow As Appointment = TargetSeqRowAfter
        ' OptimizeRows receives the moved rows with their neighbours on both sides, and its result
        ' is what gets inserted between them.
        Dim OptimizedRows As List(Of Appointment) = OptimizeRows(TargetSeqRowBefore, rows, TargetSeqRow)

        For Each A As Appointment In BeforeRows
            NewRows.Add(A)
        Next

        For Each A As Appointment In OptimizedRows
            NewRows.Add(A)
        Next

        For Each A As Appointment In AfterRows
            NewRows.Add(A)
        Next

        ' Sort becomes the 1-based position, so five rows get Sort values 1 to 5. Each row commits
        ' on its own, so a failure drops only the pending changes. Reload in Finally re-reads that
        ' appointment from the store.
        For Each A As Appointment In NewRows
            Try

                A.Sort = NewRows.IndexOf(A) + 1
                If uow.GetObjectsToSave().Count > 0 Then uow.CommitChanges()

            Catch ex As Exception
                uow.DropChanges()

            Finally
                A.Reload()
            End Try
        Next
        ' The route's map layer is found by the route OID as a string and then redrawn.
        Dim lr As PlanLayer = CType(Map.Layers(App.Route.OID.ToString()), PlanLayer)
        lr.LoadRoute(False, App.Route.AllowUTurns)

    End Sub
    ''' <summary>
    ''' Moves every appointment of the dragged routes into the hit row's route, after the hit row.
    ''' </summary>
    Private Sub MoveRouteToOtherRouteDetails(ByVal Hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo, ByVal Rows As List(Of DevExpress.Xpo.XPCustomObject))
        Dim Ap As Appointment = Hi.View.GetRow(Hi.RowHandle)
        Dim BeforeRows As New List(Of Appointment)
        Dim AfterRows As New List(Of Appointment)
        Dim NewRows As New List(Of Appointment)


        ' Unlike the other two moves, every row through the hit row is kept here, with no Sort
        ' filter.
        For i As Integer = 0 To Hi.RowHandle
            BeforeRows.Add(Hi.View.GetRow(i))
        Next

        For i As Integer = Hi.RowHandle + 1 To Hi.View.RowCount - 1
            AfterRows.Add(Hi.View.GetRow(i))
        Next

        For Each A As Appointment In BeforeRows
            NewRows.Add(A)
        Next

        ' Both loops run backwards because setting A.Route on an XPO association removes the
        ' appointment from the source route's Appointments collection. As a result, a route
        ' holding a, b and c is appended as c, b, a.
        For r = Rows.Count - 1 To 0 Step -1
            For i = CType(Rows(r), Route).Appointments.Count - 1 To 0 Step -1
                Dim A As Appointment = CType(Rows(r), Route).Appointments(i)
                A.Route = Ap.Route
                For Each item As AppDocs In A.Documents
                    ' A locked document is reloaded before it is edited.
                    If item.IsLocked Then item.Reload()
                    ' Only unprinted documents are retimed and given the target route's truck. The
                    ' truck is fetched in the appointment's own session.
                    If Not item.Document.PRINTED Then
                        item.Document.Truck = A.Session.GetObjectByKey(Of Truck)(Ap.Route.Truck.OID)
                        ' The start time keeps the published day and takes the route's start hour
                        ' and minute, with seconds set to 0.
                        item.Document.ShipmentStartTime = New Date(item.Document.PUBLISHED.Year, item.Document.PUBLISHED.Month, item.Document.PUBLISHED.Day, A.Route.StartTime.Hour, A.Route.StartTime.Minute, 0)



                    End If
                Next
                NewRows.Add(A)
            Next
        Next

        For Each A As Appointment In AfterRows
            NewRows.Add(A)
        Next

        For Each A As Appointment In NewRows
            A.Sort = NewRows.IndexOf(A) + 1
            ' Commits once per appointment through its session, which must be a UnitOfWork.
            CType(A.Session, UnitOfWork).CommitChanges()
        Next

        ' Reloads the source routes and the target collection so they show the committed
        ' reassignments.
        For Each x As Route In Rows
            x.Reload()
        Next

        Ap.Route.Appointments.Reload()

    End Sub

    ''' <summary>
    ''' Moves dragged appointments from their current route into the hit row's route at the drop
    ''' point.
    ''' </summary>
    Private Sub MoveRouteDetailsToOtherRouteDetails(ByVal Hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo, ByVal Rows As List(Of DevExpress.Xpo.XPCustomObject))
        Try
            ' The route of the first dragged row serves as the source route for all of them, and
            ' its map layer is reloaded at the end.
            Dim TargetRoute = CType(Rows(0), Appointment).Route
            Dim Ap As Appointment = Hi.View.GetRow(Hi.RowHandle)
            Dim BeforeRows As New List(Of Appointment)
            Dim AfterRows As New List(Of Appointment)
            Dim UpdatedRows As New List(Of Appointment)
            ' Uses the first sequence-plan layer for the destination route and the first
            ' monitor-plan layer for the source route.
            Dim lsce As PlanLayer = Map.Layers.Where(Function(x) TypeOf x Is PlanLayer AndAlso CType(x, PlanLayer).TypeOflayer = PlanLayer.LayerType.SequencePlan).FirstOrDefault
            Dim lmce As PlanLayer = Map.Layers.Where(Function(x) TypeOf x Is PlanLayer AndAlso CType(x, PlanLayer).TypeOflayer = PlanLayer.LayerType.MonitorPlan).FirstOrDefault
            ' Dragged rows are detached from the source and reset to Sort 0 before the surrounding
            ' rows are split.
            For Each App As Appointment In Rows
                App.Route = Ap.Route
                App.Sort = 0
                TargetRoute.Appointments.Remove(App)
            Next

            For i As Integer = 0 To Hi.RowHandle
                Dim ix As Integer = Hi.View.GetDataSourceRowIndex(i)
                Dim A As Appointment = Hi.View.GetRow(i)
                If Rows.Contains(A) = False Then
                    If A.Sort > 0 Then
                        BeforeRows.Add(A)

                    End If

                End If
            Next

            For i As Integer = Hi.RowHandle + 1 To Hi.View.RowCount - 1
                Dim A As Appointment = Hi.View.GetRow(i)
                If Rows.Contains(A) = False Then AfterRows.Add(A)
            Next

            Dim TargetSeqRowBefore As Appointment = BeforeRows.ToList().OrderBy(Function(x) x.Sort).ToList()(BeforeRows.Count - 1)
            Dim TargetSeqRowAfter As Appointment
            If AfterRows.Count > 0 Then
                TargetSeqRowAfter = AfterRows.ToList().OrderBy(Function(x) x.Sort).ToList()(0)
            Else
                TargetSeqRowAfter = Nothing
            End If
            Dim TargetSeqRow As Appointment = TargetSeqRowAfter
            Dim OptimizedRows As List(Of Appointment) = OptimizeRows(TargetSeqRowBefore, Rows, TargetSeqRow)

            For Each A As Appointment In BeforeRows
                UpdatedRows.Add(A)
            Next

            For Each A As Appointment In OptimizedRows
                UpdatedRows.Add(A)
            Next

            For Each A As Appointment In AfterRows
                UpdatedRows.Add(A)
            Next
            ' Every change here is committed once, through the hit appointment's session.
            Dim uow As oUnitOfWork = Ap.Session
            For Each A As Appointment In UpdatedRows
                A.Sort = UpdatedRows.IndexOf(A) + 1
                ' Newly joined appointments also get new start times on their unprinted documents.
                If Not Ap.Route.Appointments.Contains(A) Then
                    Ap.Route.Appointments.Add(A)
                    For Each item As AppDocs In A.Documents.Where(Function(x) Not x.Document.PRINTED)
                        item.Document.ShipmentStartTime = New Date(item.Document.PUBLISHED.Year, item.Document.PUBLISHED.Month, item.Document.PUBLISHED.Day, A.Route.StartTime.Hour, A.Route.StartTime.Minute, 0)

                    Next
                End If
            Next

            If uow.GetObjectsToSave.Count > 0 Then uow.CommitChanges()
            lsce.Adapter.DataSource = Ap.Route.Appointments
            CType(lsce, PlanLayer).LoadRoute(False, False)
            lmce.Adapter.DataSource = TargetRoute.Appointments
            CType(lmce, PlanLayer).LoadRoute(False, False)
        Catch ex As Exception
            ' Any failure is shown in a message box instead of being rethrown.
            UiHelper.ShowMessageBox("Μεταφορά ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block runs even after an error, so every master row and its detail
            ' expand button are refreshed.
            For i = 0 To dx_GridControl.MainView.RowCount - 1
                With CType(dx_GridControl.MainView, GridView)
                    .RefreshRow(i)
                    .RefreshDetailExpandButton(i)
                End With

            Next

        End Try

    End Sub


    ''' <summary>
    ''' Falls back to the customer's coordinates when the delivery address OID compares equal to
    ''' Guid.Empty. Otherwise it uses the delivery address's coordinates.
    ''' </summary>
    Protected Friend Function FinalLocation(ByVal App As Appointment) As Osrm.Client.Location
        Dim oidv As Guid = App.DeliveryAddress.OID
        If oidv = Guid.Empty Then
            Return New Osrm.Client.Location(App.Customer.Lat, App.Customer.Lon)
        Else
            Return New Osrm.Client.Location(App.DeliveryAddress.Lat, App.DeliveryAddress.Lon)
        End If

    End Function

End Class
