' Implements drag-and-drop moves inside a DevExpress grid of routes and their appointments, plus
' lazy access to the unit of work and route list behind it. A left-button press records where it
' landed, and a following mouse move starts a drag that carries the selected rows as a List(Of
' XPCustomObject). DragOver and DragDrop both pass the hit target and those rows through
' DragDropStatus to classify the move. DragOver allows the Copy effect only for statuses in
' AllowedStatus over a permitted row. DragDrop then hands the move to a handler that reassigns
' appointments, commits them one at a time, reloads the matching map PlanLayer and refreshes the
' grid rows.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraMap
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects.oMapControl
Imports NortaVan.UI.FilterObjects
Imports NortaVan.Utils.Tracking

Partial Public Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Shared unit of work for the control, created on first read and reused by every later read,
    ''' including MoveRouteDetailsToOtherRoute's commits.
    ''' </summary>
    Protected Friend ReadOnly Property uow As oUnitOfWork
        Get
            ' Object.Equals against Nothing tests the backing field without calling any equality
            ' overload on oUnitOfWork.
            If Object.Equals(_uow, Nothing) Then _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork

            Return _uow
        End Get
    End Property

    ''' <summary>
    ''' Route list loaded once through uow and cached; later reads return the same list until
    ''' _Datasource is cleared.
    ''' </summary>
    Protected Friend ReadOnly Property Datasource As List(Of Route)

        Get

            If Object.Equals(_Datasource, Nothing) Then
                Try
                    ' The query keeps enabled routes plus any route whose OID is Guid.Empty,
                    ' whatever its ENABLED flag.
                    _Datasource = (From x In uow.Query(Of Route)() Where x.OID = Guid.Empty Or x.ENABLED = True _
                                   Select x).ToList

                    ' Each loaded route is stamped with the day currently selected in SplitGroup,
                    ' so the list reflects that day when first read.
                    For Each Route As Route In _Datasource
                        Route.AppDay = Me.SplitGroup.CurrentDay
                    Next


                Catch ex As Exception
                    ' On a failed query the error is shown and _Datasource stays Nothing, so the
                    ' property returns Nothing now and retries the query on the next read.
                    UiHelper.ShowMessageBox("Δρομολόγια", ex.Message)
                End Try
            End If

            Return _Datasource
        End Get

    End Property

#Region " Drag & Drop "

    ''' <summary>
    ''' Classifies a drag from the first dragged row's type to the row or empty area under the
    ''' pointer. Rows that match no pair, and hit tests other than empty or data rows (for example
    ''' headers), return DragDropStatus.none.
    ''' </summary>
    Private Function DragDropStatus(Hi As GridHitInfo, Rows As List(Of XPCustomObject), ByRef SourceRoute As Route, ByRef DestinationRoute As Route) As DragDropStatus
        Dim blnCheck As Boolean = True
        Dim objStatus As DragDropStatus = DragDropStatus.none

        '********************************************
        'Με χρήση του GridHitInfo προσδιορίζουμε 
        '(FromView, FromRow), 
        '(ToView, ToRow)
        'και αν είναι Route ή RouteDetails
        '********************************************

        Dim FromView As GridView = Hi.View
        Dim ToView As GridView

        ' With no dragged rows there is nothing to classify, and the status stays none.
        If Rows.Count = 0 Then Return objStatus

        ' Only the first dragged row decides the source type and route, so a multi-row drag is
        ' assumed to hold rows of one kind from one route.
        Dim FromRow As XPCustomObject = Rows(0)
        Dim ToRow As XPCustomObject

        ' Dropping on the empty area below the rows has no target row, so only the source table
        ' decides the status there.
        Select Case Hi.HitTest
            Case GridHitTest.EmptyRow
                'Το έκανα με if για να ελέγξω και τα άλλα κριτήρια Select – Case έχει τους περιορισμούς του
                If FromRow.ClassInfo.TableName = "Routes" Then
                    objStatus = DragDropStatus.Route_To_EmptyRow
                ElseIf FromRow.ClassInfo.TableName = "Appointments" Then
                    objStatus = DragDropStatus.RouteDetails_To_EmptyRow
                End If

            ' Every part of a data row counts as a row target, so the row object is read from the
            ' view at the hit row handle.
            Case GridHitTest.RowCell, GridHitTest.Row, GridHitTest.RowIndicator, GridHitTest.RowDetail
                ToView = Hi.View
                ToRow = CType(ToView.GetRow(Hi.RowHandle), XPCustomObject)

                ' BaseRowType maps both rows by table name, so for example a Routes row dragged
                ' onto an Appointments row gives Route and RouteDetails.
                Dim fromType As RowType = BaseRowType(FromRow)
                Dim ToType As RowType = BaseRowType(ToRow)

                If fromType = RowType.ZeroRoute AndAlso ToType = RowType.ZeroRoute Then objStatus = DragDropStatus.ZeroRoute_To_ZeroRoute
                If fromType = RowType.ZeroRoute AndAlso ToType = RowType.ZeroRouteDetails Then objStatus = DragDropStatus.ZeroRoute_To_ZeroRouteDetails
                If fromType = RowType.ZeroRoute AndAlso ToType = RowType.Route Then objStatus = DragDropStatus.ZeroRoute_To_Route
                If fromType = RowType.ZeroRoute AndAlso ToType = RowType.RouteDetails Then objStatus = DragDropStatus.ZeroRoute_To_RouteDetails
                If fromType = RowType.ZeroRouteDetails AndAlso ToType = RowType.ZeroRoute Then objStatus = DragDropStatus.ZeroRouteDetails_To_ZeroRoute
                If fromType = RowType.ZeroRouteDetails AndAlso ToType = RowType.ZeroRouteDetails Then objStatus = DragDropStatus.ZeroRouteDetails_To_ZeroRouteDetails
                If fromType = RowType.ZeroRouteDetails AndAlso ToType = RowType.Route Then objStatus = DragDropStatus.ZeroRouteDetails_To_Route
                If fromType = RowType.ZeroRouteDetails AndAlso ToType = RowType.RouteDetails Then objStatus = DragDropStatus.ZeroRouteDetails_To_RouteDetails
                If fromType = RowType.Route AndAlso ToType = RowType.ZeroRoute Then objStatus = DragDropStatus.Route_To_ZeroRoute
                If fromType = RowType.Route AndAlso ToType = RowType.ZeroRouteDetails Then objStatus = DragDropStatus.Route_To_ZeroRouteDetails

                ' Two routes are told apart by OID, so dropping a route onto itself is
                ' Route_To_SameRoute and is not a move.
                If fromType = RowType.Route AndAlso ToType = RowType.Route Then
                    If CType(FromRow, Route).OID = CType(ToRow, Route).OID Then
                        objStatus = DragDropStatus.Route_To_SameRoute
                    Else
                        objStatus = DragDropStatus.Route_To_OtherRoute
                    End If
                End If

                'Από route σε details
                'Αν ανήκει στο ίδιο ή διαφορετικό route
                If fromType = RowType.Route AndAlso ToType = RowType.RouteDetails Then
                    ' A route dropped onto an appointment is the same route when that
                    ' appointment's Route has the dragged route's OID.
                    If CType(FromRow, Route).OID.Equals(CType(ToRow, Appointment).Route.OID) Then
                        objStatus = DragDropStatus.Route_To_SameRouteDetails
                    Else
                        objStatus = DragDropStatus.Route_To_OtherRouteDetails
                    End If
                End If

                If fromType = RowType.RouteDetails AndAlso ToType = RowType.ZeroRoute Then objStatus = DragDropStatus.RouteDetails_To_ZeroRoute
                If fromType = RowType.RouteDetails AndAlso ToType = RowType.ZeroRouteDetails Then objStatus = DragDropStatus.RouteDetails_To_ZeroRouteDetails
                ' Appointments dropped on an appointment of the same route split on whether the
                ' target is itself among the dragged rows: if it is, the drop lands on the
                ' selection (SameRows); otherwise it is a reorder onto another row (OtherRows).
                If fromType = RowType.RouteDetails AndAlso ToType = RowType.RouteDetails Then
                    If CType(FromRow, Appointment).Route.OID.Equals(CType(ToRow, Appointment).Route.OID) Then
                        Dim Contain As Boolean = Rows.Contains(ToRow)
                        If Contain = False Then
                            objStatus = DragDropStatus.RouteDetails_To_SameRouteDetails_OtherRows
                        Else
                            If Contain = blnCheck Then objStatus = DragDropStatus.RouteDetails_To_SameRouteDetails_SameRows
                        End If

                    Else
                        objStatus = DragDropStatus.RouteDetails_To_OtherRouteDetails
                    End If
                End If

                ' An appointment dropped on a route row compares its own Route OID with that row,
                ' so dropping on its current route gives RouteDetails_To_SameRoute.
                If fromType = RowType.RouteDetails AndAlso ToType = RowType.Route Then
                    If CType(FromRow, Appointment).Route.OID.Equals(CType(ToRow, Route).OID) Then
                        objStatus = DragDropStatus.RouteDetails_To_SameRoute
                    Else
                        objStatus = DragDropStatus.RouteDetails_To_OtherRoute
                    End If
                End If

        End Select

        Return objStatus
    End Function

    ''' <summary>
    ''' Decides whether the row under the pointer may receive a drop: appointment rows only when
    ''' their Sort is not 0, other data rows always, and any hit that is not on a data row never.
    ''' </summary>
    Private Function IsOnSortedRow(Hi As GridHitInfo) As Boolean
        Dim FromView As GridView = Hi.View
        Dim FromRow As XPCustomObject

        Select Case Hi.HitTest
            Case GridHitTest.RowCell, GridHitTest.Row, GridHitTest.RowIndicator, GridHitTest.RowDetail
                FromRow = CType(FromView.GetRow(Hi.RowHandle), XPCustomObject)

                ' Appointments moved with Sort reset to 0 by the move handlers below refuse
                ' further drops until they are given a non-zero Sort.
                Select Case BaseRowType(FromRow)
                    Case RowType.RouteDetails, RowType.SameRouteDetails, RowType.OtherRouteDetails
                        Return CType(FromRow, Appointment).Sort <> 0
                    Case Else
                        Return True
                End Select
        End Select

        ' Non-row hits, including the empty area, end here, so DragOver never gives them the Copy
        ' effect.
        Return False
    End Function

    ''' <summary>
    ''' Maps a persistent row to its RowType by its XPO table name: Routes, Appointments, or Unknown
    ''' for anything else.
    ''' </summary>
    Private Function BaseRowType(Row As Object) As RowType


        ' Row is Object, so ClassInfo is resolved late bound at run time; a row without ClassInfo
        ' throws here.
        Select Case Row.ClassInfo.TableName
            Case "Routes"
                Return RowType.Route
            Case "Appointments"
                Return RowType.RouteDetails
        End Select

        Return RowType.Unknown
    End Function

    ''' <summary>
    ''' Records the press that may start a drag; the start is the later MouseMove, not this handler.
    ''' </summary>
    Private Sub dx_GridControl_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles dx_GridControl.MouseDown
        Dim p As New Point(e.X, e.Y)
        Dim View1 As GridView = dx_GridControl.GetViewAt(p)

        ' Clearing first means a press that fails any check below leaves no stale start point for
        ' MouseMove.
        downHitInfo = Nothing

        Dim hi As GridHitInfo = View1.CalcHitInfo(p)
        ' A press with Shift, Ctrl or Alt held never arms a drag, so those clicks only change the
        ' selection.
        If ModifierKeys <> Keys.None Then Return
        If e.Button = MouseButtons.Left Then
            ' Both data and group rows arm the drag here, but MouseMove starts one only for a data
            ' row.
            If (View1.IsDataRow(hi.RowHandle) Or View1.IsGroupRow(hi.RowHandle)) Then downHitInfo = hi

        End If

    End Sub

    ''' <summary>
    ''' Starts the drag on the first mouse move with the left button held after an armed press.
    ''' </summary>
    Private Sub dx_GridControl_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles dx_GridControl.MouseMove
        If downHitInfo Is Nothing Then Return
        If e.Button <> MouseButtons.Left Then Return

        Dim p As New Point(e.X, e.Y)
        Dim View As GridView = dx_GridControl.GetViewAt(p)
        Dim CheckRect As Rectangle = New Rectangle(New Point(downHitInfo.HitPoint.X - SystemInformation.DragSize.Width \ 2, downHitInfo.HitPoint.Y - SystemInformation.DragSize.Height \ 2), SystemInformation.DragSize)

        If downHitInfo.InRow = True Then
            If View.IsDataRow(downHitInfo.RowHandle) = True Then
                Dim rows = New List(Of XPCustomObject)
                ' All selected rows of the view under the pointer are dragged, not only the
                ' pressed row.
                For Each selectedRow As Integer In View.GetSelectedRows
                    rows.Add(CType(View.GetRow(selectedRow), XPCustomObject))
                Next

                ' DoDragDrop runs the DragOver and DragDrop handlers below and returns only when
                ' the drag ends.
                dx_GridControl.DoDragDrop(rows, DragDropEffects.Copy)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Gives drag feedback: e.X and e.Y are screen coordinates, so they are converted to grid
    ''' client points before the hit test.
    ''' </summary>
    Private Sub dx_GridControl_DragOver(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles dx_GridControl.DragOver
        Dim p As Point = dx_GridControl.PointToClient(New Point(e.X, e.Y))
        Dim View As GridView = dx_GridControl.GetViewAt(p)
        Dim hi As GridHitInfo = View.CalcHitInfo(p)
        ' The payload is the List(Of XPCustomObject) passed to DoDragDrop in MouseMove; drags with
        ' other data give Nothing here.
        Dim rows As List(Of DevExpress.Xpo.XPCustomObject) = CType(e.Data.GetData(GetType(List(Of XPCustomObject))), List(Of XPCustomObject))

        Dim SourceRoute As Route = Nothing
        Dim DestinationRoute As Route = Nothing

        Dim Status As DragDropStatus = DragDropStatus(hi, rows, SourceRoute, DestinationRoute)


        ' Both the status and the target row must pass; a status in AllowedStatus over an
        ' appointment with Sort 0 still shows None.
        If AllowedStatus.Contains(Status) AndAlso IsOnSortedRow(hi) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Performs the drop; the status is computed again because DragOver keeps no result between
    ''' events.
    ''' </summary>
    Private Sub dx_GridControl_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles dx_GridControl.DragDrop
        Dim p As Point = dx_GridControl.PointToClient(New Point(e.X, e.Y))
        Dim View As GridView = dx_GridControl.GetViewAt(p)
        Dim hi As GridHitInfo = View.CalcHitInfo(p)

        Dim rows As List(Of DevExpress.Xpo.XPCustomObject) = CType(e.Data.GetData(GetType(List(Of XPCustomObject))), List(Of XPCustomObject))
        Dim row As XPCustomObject = CType(View.GetRow(hi.RowHandle), XPCustomObject)

        Dim SourceRoute As Route = Nothing
        Dim DestinationRoute As Route = Nothing
        Dim Status As DragDropStatus = DragDropStatus(hi, rows, SourceRoute, DestinationRoute)

        ' e.Effect still holds the last value set by DragOver, so a drop that DragOver refused
        ' does nothing.
        If e.Effect = DragDropEffects.Copy Then
            Try
                ' The wait cursor is set on the parent form, so the whole window shows it during
                ' the move.
                Me.FindForm.Cursor = Cursors.WaitCursor
                ' Only five statuses lead to a move; every other status, same-route drops
                ' included, ends without changes.
                Select Case Status
                    Case NortaVan.UI.Controls.DragDropStatus.Route_To_OtherRoute
                        MoveRouteToOtherRoute(hi, rows)
                    Case NortaVan.UI.Controls.DragDropStatus.Route_To_OtherRouteDetails
                        MoveRouteToOtherRouteDetails(hi, rows)
                    Case NortaVan.UI.Controls.DragDropStatus.RouteDetails_To_SameRouteDetails_OtherRows
                        MoveDetailsToSameRoute(hi, rows)
                    Case NortaVan.UI.Controls.DragDropStatus.RouteDetails_To_OtherRoute
                        MoveRouteDetailsToOtherRoute(hi, rows)
                    Case NortaVan.UI.Controls.DragDropStatus.RouteDetails_To_OtherRouteDetails
                        MoveRouteDetailsToOtherRouteDetails(hi, rows)
                End Select
            Catch ex As Exception
                ' Errors from any move handler are shown as a warning and the drop ends; changes
                ' already committed stay.
                UiHelper.ShowMessageBox("Υπολογισμός διαδρομής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                ' Finally restores the cursor whether the move succeeded or threw.
                Me.FindForm.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    'Αρχείο BV005
    Private Sub MoveRouteToOtherRoute(Hi As GridHitInfo, Rows As List(Of XPCustomObject))

        ' Moves the appointments of a dragged route into the route under the pointer. FromRow is
        ' the drop target, despite its name.
        Dim FromView As GridView = Hi.View
        ' IsEmptyRoute is fixed before the loop, so it still reads True after the first
        ' appointments land in the empty target route.
        Dim FromRow As Route = CType(FromView.GetRow(Hi.RowHandle), Route)

        'Αν το route είναι άδειο και επιλεγεί ένα route
        'τότε ως default sort ορίζεται το 0 αντί το επόμενο διαθέσιμο.
        Dim IsEmptyRoute As Boolean = FromRow.Appointments.Count = 0 AndAlso Rows.Count = 1

        ' The layer lambda casts every map layer to PlanLayer, so each layer must be a PlanLayer;
        ' FirstOrDefault gives Nothing when no layer shows the route.
        Dim FromPlanLayer As PlanLayer = CType(Map.Layers.Where(Function(l) CType(l, PlanLayer).Route Is FromRow).FirstOrDefault, PlanLayer)

        'Στο Rows βάζει το κάθε Route που μετακινήθηκε
        For Each row In Rows
            Dim MyRoute As Route = CType(row, Route)

            '#Mar22
            '***************************************
            'Δεν αντιγράφει το MyRoute session
            'αλλά χρησιμοποεί το row.Session
            '***************************************

            Dim uow As oUnitOfWork = CType(row.Session, oUnitOfWork)

            ' The dragged route's own map layer, matched by reference, so it must be the same
            ' Route instance as the dragged row.
            Dim ToPlanLayer As PlanLayer = CType(Map.Layers.Where(Function(l) CType(l, PlanLayer).Route Is MyRoute).FirstOrDefault, PlanLayer)

            ' Counts down so the remaining indexes stay valid if reassigning Route takes the
            ' appointment out of MyRoute.Appointments.
            For i As Integer = MyRoute.Appointments.Count - 1 To 0 Step -1
                Dim MyAppointment As Appointment = CType(MyRoute.Appointments(i), Appointment)
                ' A locked appointment is reloaded from the database before editing, so the change
                ' starts from stored values.
                If CType(MyAppointment, NortaVan.Data.BaseObjects.Model.GuidBase).IsLocked Then
                    CType(MyAppointment, XPBaseObject).Reload()
                End If
                Try
                    ' After this reassignment, Sort is reset to 0 unless IsEmptyRoute holds, so
                    ' only a single route dropped on an empty route keeps its appointment order.
                    MyAppointment.Route = FromRow

                    For Each Document As AppDocs In MyAppointment.Documents
                        If CType(Document.Document, NortaVan.Data.BaseObjects.Model.GuidBase).IsLocked Then CType(Document.Document, XPBaseObject).Reload()
                        ' Printed documents keep their truck and time; only unprinted ones follow
                        ' the new route.
                        If Document.Document.PRINTED = False Then
                            Document.Document.Truck = FromRow.Truck
                            ' The new shipment start is the PUBLISHED calendar day at the route's
                            ' StartTime hour and minute with zero seconds; for example a route
                            ' starting 07:30 gives PUBLISHED's day at 07:30:00, dropping
                            ' PUBLISHED's own time.
                            Document.Document.ShipmentStartTime = New Date _
                                                              (
                                                              Document.Document.PUBLISHED.Year,
                                                              Document.Document.PUBLISHED.Month,
                                                              Document.Document.PUBLISHED.Day,
                                                              MyAppointment.Route.StartTime.Hour,
                                                              MyAppointment.Route.StartTime.Minute,
                                                              0
                                                              )
                        End If

                    Next

                    'Αν προέρχεται από άδειο row τότε βάζει sort 0
                    'αλλιώς έδινε επόμενο διαθέσιμο αριθμό στο νέο route 
                    If IsEmptyRoute = False Then MyAppointment.Sort = 0

                    ' Each appointment is committed on its own through its row's session, so one
                    ' failure does not undo the appointments already committed.
                    If uow.GetObjectsToSave.Count > 0 Then uow.CommitChanges()

                Catch ex As Exception
                    ' A failed appointment drops only its pending changes, and the loop goes on
                    ' with the next one.
                    uow.DropChanges()
                    Continue For
                Finally
                    ' Finally runs even on Continue For, so every appointment is reloaded, showing
                    ' either the committed values or the dropped edit's stored ones.
                    CType(MyAppointment, XPBaseObject).Reload()
                End Try

            Next

            ' Redraws the source route's layer, now holding the appointments that did not move.
            ToPlanLayer.LoadRoute(False, False)

            ' Exit For leaves the outer loop after the first dragged route, so only that route is
            ' moved.
            Exit For

        Next

        ' Redraws the target route's layer with the appointments it received.
        FromPlanLayer.LoadRoute(False, False)

        'Rowhandle to synde me to farous
        For i As Integer = 0 To dx_GridControl.MainView.RowCount - 1
            ' Each main-view row and its detail expand button are refreshed so appointment counts
            ' and expand state match the moves.
            With CType(dx_GridControl.MainView, GridView)
                .RefreshRow(i)
                .RefreshDetailExpandButton(i)

            End With

        Next

    End Sub

    ''' <summary>
    ''' Moves the dragged appointments onto the route row under the pointer, commits each one, then
    ''' rebinds and redraws both routes' map layers.
    ''' </summary>
    Private Sub MoveRouteDetailsToOtherRoute(Hi As GridHitInfo, rows As Generic.List(Of XPCustomObject))
        '#Mar22
        'The event where the move occurs
        Dim FromView As GridView = Hi.View
        ' The drop target row is the Route the appointments move to.
        Dim ToRoute As Route = CType(FromView.GetRow(Hi.RowHandle), Route)
        ' The source route comes from the first appointment only, so all dragged appointments are
        ' taken to share that route.
        Dim FromRoute As Route = CType(rows(0), Appointment).Route

        ' Both layers are found by reference to the Route objects, as in MoveRouteToOtherRoute.
        Dim FromPlanLayer As PlanLayer = CType(Map.Layers.Where(Function(l) CType(l, PlanLayer).Route Is FromRoute).FirstOrDefault, PlanLayer)
        Dim ToPlanLayer As PlanLayer = CType(Map.Layers.Where(Function(l) CType(l, PlanLayer).Route Is ToRoute).FirstOrDefault, PlanLayer)

        Try
            ' Each appointment is handled independently; a failure skips only that appointment.
            For Each Row In rows
                Dim MyAppointment As Appointment = CType(Row, Appointment)

                Try
                    'Removes it from the previous route and add it to the new one.
                    With MyAppointment
                        ' Sort is reset to 0, so the moved appointment refuses further drops
                        ' through IsOnSortedRow until it is given a non-zero Sort.
                        .Route = ToRoute
                        .Sort = 0
                    End With
                    For Each Document As AppDocs In MyAppointment.Documents
                        ' Unlike MoveRouteToOtherRoute, the lock check and reload here apply to
                        ' the AppDocs link rather than to its Document.
                        If CType(Document, NortaVan.Data.BaseObjects.Model.GuidBase).IsLocked Then CType(Document, XPBaseObject).Reload()
                        ' Unprinted documents take the target route's truck and a start time built
                        ' from PUBLISHED's day and the route's StartTime, as above.
                        If Document.Document.PRINTED = False Then
                            Document.Document.Truck = ToRoute.Truck
                            Document.Document.ShipmentStartTime = New Date _
                                                                  (
                                                                  Document.Document.PUBLISHED.Year,
                                                                  Document.Document.PUBLISHED.Month,
                                                                  Document.Document.PUBLISHED.Day,
                                                                  MyAppointment.Route.StartTime.Hour,
                                                                  MyAppointment.Route.StartTime.Minute,
                                                                  0
                                                                  )
                        End If

                    Next

                    ' Commits go through the control's shared uow, not the row's own session.
                    If uow.GetObjectsToSave.Count > 0 Then uow.CommitChanges()

                Catch ex As Exception
                    ' Dropping changes on the shared uow discards whatever it still holds pending,
                    ' then moves on to the next appointment.
                    uow.DropChanges()
                    Continue For
                Finally
                    ' The reload runs for committed and failed appointments alike.
                    CType(MyAppointment, XPBaseObject).Reload()
                End Try
            Next

            ' Both layers are rebound to their routes' current Appointments collections before
            ' redrawing, so the map shows the new membership.
            ToPlanLayer.Adapter.DataSource = ToRoute.Appointments
            ToPlanLayer.LoadRoute(False, False)

            FromPlanLayer.Adapter.DataSource = FromRoute.Appointments
            FromPlanLayer.LoadRoute(False, False)
            '#Mar22
            ' ENd

        Catch ex As Exception
            ' A failure outside the per-appointment handling, such as a missing layer, is shown as
            ' an error; earlier commits remain.
            UiHelper.ShowMessageBox("Μετακίνηση ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            'rowhandle to synde me to farous
            For i As Integer = 0 To dx_GridControl.MainView.RowCount - 1
                ' Grid rows are refreshed in Finally so the grid matches whatever was committed,
                ' even after an error.
                With CType(dx_GridControl.MainView, GridView)
                    .RefreshRow(i)
                    .RefreshDetailExpandButton(i)
                End With
            Next
        End Try
    End Sub


#End Region


End Class
