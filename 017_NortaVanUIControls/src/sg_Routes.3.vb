' Route optimisation for the route split group. Two button handlers send the focused route's start
' point and located appointments to an OSRM trip service. They write each appointment's position
' in the returned trip back to its Sort field, commit through the shared unit of work uow, and
' reload the route's map layer. The handlers differ only in the trip's Source and Destination
' settings. A separate function builds an OSRM table request for a route, framed by its start and
' end points. Each handler shows a wait form first and closes it in its Finally block.
#Region " Imports "

Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.DXErrorProvider
Imports NortaVan.Core.General
Imports DevExpress.Dashboard.Model
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Async.Helpers
Imports Motorola.Snapi.Attributes
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Device.Location
Imports Bing
Imports DevExpress.Data.Filtering
Imports DevExpress.Export
Imports DevExpress.Map
Imports DevExpress.XtraMap
Imports System.Object
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports timer = System.Threading.Timer
Imports DevExpress.DataAccess.Wizard
Imports DevExpress.XtraReports
Imports DevExpress.XtraPrinting.Export.Pdf
Imports Osrm.Client
Imports NortaVan.UI.BaseObjects
Imports Osrm.Client.Models
Imports Osrm.Client.Models.Responses
Imports NortaVan.Utils.MyData

#End Region

Partial Public Class sg_Routes
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.SplitGroup

#Region " Routes Functions "

#Region " OptimizeByCircle "

    ''' <summary>
    ''' Round-trip optimisation where OSRM may begin and end the trip at any coordinate. The
    ''' resulting Sort values are rotated so the start point counts as position zero.
    ''' </summary>
    Private Sub ButtonOptimizeByCircle_Any_Any_Click(sender As Object, e As EventArgs)
        Try

            SplashScreenManager.ShowDefaultWaitForm(Map.FindForm, True, True, "Υπολογισμός διαδρομής", "Παρακαλώ περιμένετε...")

            Dim l_cur_Route As NortaVan.Data.PersistentObjects.Model.Route = Routes.dx_views_main.GetFocusedRow
            ' Only customers whose Lat and Lon are not the string "0" take part. This list's order
            ' must match the coordinates sent, because waypoint k is later mapped back to
            ' l_appointments(k - 1).
            Dim l_appointments = l_cur_Route.Appointments.Where(Function(ap) ap.Customer.Lat <> "0" AndAlso ap.Customer.Lon <> "0").Select(Function(ap) ap).ToList()

            Dim l_locations As New List(Of Osrm.Client.Location)

            ' Snaps the start point to the road network. Its location is compared with the trip
            ' waypoints below.
            Dim dwr As NearestResponse = UiHelper.osrm.Nearest(New Osrm.Client.Location(l_cur_Route.StartPoint_Lat, l_cur_Route.StartPoint_Lon))

            ' The start point goes first, so coordinate 0 is the start and appointments follow at
            ' indexes 1 and up.
            l_locations.Add(New Osrm.Client.Location(l_cur_Route.StartPoint_Lat, l_cur_Route.StartPoint_Lon))
            l_locations.AddRange(l_appointments.Select(Function(a) Routes.FinalLocation(a)))

            Dim cc As New TripRequest() With {
                .Coordinates = l_locations.ToArray(),
                .Steps = True,
                .Overview = "full",
                .Annotate = True,
                .RoundTrip = True,
                .Source = "any",
                .Destination = "any"
             }

            ' Always true here because the start point was already added, so a trip is requested
            ' even for a route with no located appointments.
            If l_locations.Count > 0 Then
                Try

                    Dim result As TripResponse = UiHelper.osrm.Trip(cc)

                    If Not Object.Equals(result, Nothing) AndAlso result.Trips.Count > 0 Then

                        ' Waypoints come back in the order of the request's coordinates, while
                        ' each one's WaypointIndex holds its position within the trip.
                        Dim l_Waypoints = result.Waypoints.ToList()

                        Dim l_Trip = result.Trips(0)

                        Dim lc_center_wp = result.Waypoints.Where(Function(wp) wp.Location.Equals(dwr.Waypoints(0).Location)).Select(Function(oo) oo).FirstOrDefault
                        Dim l_tmp = result.Waypoints.Select(Function(ma) ma.Location).ToList()
                        Dim center As Integer = l_tmp.IndexOf(lc_center_wp.Location)

                        If center = 0 Then
                            Dim gg = l_Waypoints(0).WaypointIndex
                        End If

                        For wp_order As Integer = 1 To l_Waypoints.Count - 1
                            Dim l_ap = l_appointments(wp_order - 1)
                            Dim lc_wp = l_Waypoints(wp_order)
                            Try
                                ' Rotates trip positions so the start has offset 0. Example with
                                ' four waypoints and the start at trip index 2: index 3 gives Sort
                                ' 1, index 0 gives 0 + (4 - 2) = 2, and index 1 gives 3. An index
                                ' equal to the start's leaves Sort unchanged.
                                If lc_wp.WaypointIndex > l_Waypoints(0).WaypointIndex Then
                                    l_ap.Sort = lc_wp.WaypointIndex - l_Waypoints(0).WaypointIndex
                                ElseIf lc_wp.WaypointIndex < l_Waypoints(0).WaypointIndex Then
                                    l_ap.Sort = lc_wp.WaypointIndex + (l_Waypoints.Count - l_Waypoints(0).WaypointIndex)
                                End If

                                ' Commits after each appointment, so a failure loses only that
                                ' appointment's change. DropChanges discards it, and the Finally
                                ' block reloads the appointment from the store in every case.
                                If uow.GetObjectsToSave().Count > 0 Then
                                    uow.CommitChanges()
                                End If
                            Catch ex As Exception
                                uow.DropChanges()
                            Finally
                                l_ap.Reload()
                            End Try
                        Next
                    End If
                Catch ex As Exception
                    ' Closes the wait form before the message box is shown. The handler then goes
                    ' on to reload the map layer.
                    If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.CloseDefaultWaitForm()
                    ShowMessageBox("Φόρτωση διαδρομής", ex.Message, , MessageBoxIcon.Exclamation)
                End Try
            End If

            ' Re-reads the focused route and reloads the PlanLayer registered under its OID,
            ' passing the route's AllowUTurns setting.
            Dim l_app As NortaVan.Data.PersistentObjects.Model.Route = Routes.dx_views_main.GetFocusedRow
            Dim layer As PlanLayer = Map.Layers(l_app.OID.ToString)
            layer.LoadRoute(False, l_app.AllowUTurns)
        Catch ex As Exception
            ' Errors outside the trip call, such as a missing focused route or layer, end up here.
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.CloseDefaultWaitForm()
            ShowMessageBox("Υπολογισμός διαδρομής", ex.Message, , MessageBoxIcon.Error)
        Finally
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.CloseDefaultWaitForm()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the any/any handler, but the trip is pinned to start at the first coordinate,
    ''' which is the start point, and end at the last. With the start at trip index 0, each Sort
    ''' becomes the waypoint's trip index.
    ''' </summary>
    Private Sub ButtonOptimizeByCircle_First_Last_Click(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowDefaultWaitForm(Map.FindForm, True, True, "Υπολογισμός διαδρομής", "Παρακαλώ περιμένετε...")


            Dim l_cur_Route As NortaVan.Data.PersistentObjects.Model.Route = Routes.dx_views_main.GetFocusedRow
            Dim l_appointments = l_cur_Route.Appointments.Where(Function(ap) ap.Customer.Lat <> "0" AndAlso ap.Customer.Lon <> "0").Select(Function(ap) ap).ToList()

            Dim l_locations As New List(Of Osrm.Client.Location)

            Dim dwr As NearestResponse = UiHelper.osrm.Nearest(New Osrm.Client.Location(l_cur_Route.StartPoint_Lat, l_cur_Route.StartPoint_Lon))

            l_locations.Add(New Osrm.Client.Location(l_cur_Route.StartPoint_Lat, l_cur_Route.StartPoint_Lon))
            l_locations.AddRange(l_appointments.Select(Function(a) Routes.FinalLocation(a)))

            Dim cc As New TripRequest() With {
                .Coordinates = l_locations.ToArray(),
                .Steps = True,
                .Overview = "full",
                .Annotate = True,
                .RoundTrip = True,
                .Source = "first",
                .Destination = "last"
             }

            If l_locations.Count > 0 Then
                Try
                    Dim result As TripResponse = UiHelper.osrm.Trip(cc)

                    If Not Object.Equals(result, Nothing) AndAlso result.Trips.Count > 0 Then

                        Dim l_Waypoints = result.Waypoints.ToList()
                        Dim l_Trip = result.Trips(0)
                        ' Waypoint 0 is the start point, so the loop begins at 1 and pairs each
                        ' later waypoint with the appointment one position before it.
                        For wp_order As Integer = 1 To l_Waypoints.Count - 1
                            Dim l_ap = l_appointments(wp_order - 1)
                            Dim lc_wp = l_Waypoints(wp_order)
                            Try
                                If lc_wp.WaypointIndex > l_Waypoints(0).WaypointIndex Then
                                    l_ap.Sort = lc_wp.WaypointIndex - l_Waypoints(0).WaypointIndex
                                ElseIf lc_wp.WaypointIndex < l_Waypoints(0).WaypointIndex Then
                                    l_ap.Sort = lc_wp.WaypointIndex + (l_Waypoints.Count - l_Waypoints(0).WaypointIndex)
                                End If

                                ' The same per-appointment commit, drop and reload as in the
                                ' any/any handler.
                                If uow.GetObjectsToSave().Count > 0 Then
                                    uow.CommitChanges()
                                End If
                            Catch ex As Exception
                                uow.DropChanges()
                            Finally
                                l_ap.Reload()
                            End Try
                        Next
                    End If
                Catch ex As Exception
                    ShowMessageBox("Φόρτωση διαδρομής", ex.Message, , MessageBoxIcon.Exclamation)
                End Try
            End If

            ' Reloads the route's layer even when the trip call failed, so the map shows the order
            ' currently stored.
            Dim l_app As NortaVan.Data.PersistentObjects.Model.Route = Routes.dx_views_main.GetFocusedRow
            Dim layer As PlanLayer = Map.Layers(l_app.OID.ToString)
            layer.LoadRoute(False, l_app.AllowUTurns)
        Catch ex As Exception
            ShowMessageBox("Υπολογισμός διαδρομής", ex.Message, , MessageBoxIcon.Error)
        Finally
            ' The Finally block is the only place this handler closes the wait form.
            If SplashScreenManager.Default IsNot Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.CloseDefaultWaitForm()
        End Try
    End Sub

#End Region

#Region " DistanceMatrix "

    ''' <summary>
    ''' Builds an OSRM table request for the route. Coordinate order is the start point, then the
    ''' located appointments, then the end point. For example, three located appointments give five
    ''' coordinates, with index 0 as the start and index 4 as the end.
    ''' </summary>
    Private Function Matrix(MyRoute As NortaVan.Data.PersistentObjects.Model.Route) As TableResponse

        Dim appointmets = MyRoute.Appointments.Where(Function(ap) ap.Customer.Lat <> "0" AndAlso ap.Customer.Lon <> "0")


        ' Orders appointments by their customer's region SORT, highest first, which fixes the
        ' middle rows and columns of the table.
        Dim l_appointments = appointmets.OrderByDescending(Function(ap) ap.Customer.Region.SORT).Select(Function(ap) ap).ToList()

        Dim dd = l_appointments
        ' Uses each customer's own Lat and Lon rather than Routes.FinalLocation as the trip
        ' handlers do, so table points can differ from trip points.
        Dim ll_locations As List(Of Osrm.Client.Location) = dd.Select(Function(ap) New Osrm.Client.Location(ap.Customer.Lat, ap.Customer.Lon)).ToList()

        ' Insert at 0 and Add at the end frame the appointments between the start and end points.
        ll_locations.Insert(0, New Osrm.Client.Location(MyRoute.StartPoint_Lat, MyRoute.StartPoint_Lon))
        ll_locations.Add(New Osrm.Client.Location(MyRoute.EndPoint_Lat, MyRoute.EndPoint_Lon))

        'OSRM v5 table service request
        Dim cc As New TableRequest With {
            .Coordinates = ll_locations.ToArray()
         }

        ' Only the coordinates are set on the request. Any exception from the service call
        ' propagates to the caller.
        Return UiHelper.osrm.Table(cc)
    End Function


#End Region

#End Region

End Class
