' Handles the routes grid, the map and route optimisation for this control. OptimizeRows sends a
' start appointment, the appointments with coordinates and an optional end appointment to an OSRM
' trip service. It turns the returned waypoint order into each appointment's Sort value and then
' reloads the route layer. The grid handlers compute per-route totals for unbound columns, and
' they move the map to a route's start point when the grid focuses a route row. A column-header
' popup menu stores the grid view in each item's Tag, so the shared handlers can open a properties
' dialog or save the view's layout as XML under the startup folder.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils
Imports NortaVan.UI.BaseObjects

Partial Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "UI"

#End Region


#Region "Get/Set"

#End Region

#Region "Functions"


    ''' <summary>
    ''' Returns the middle appointments ordered by the optimised trip, without First and last, and
    ''' stores each one's position in Sort. It returns an empty list if the request fails or no trip
    ''' comes back.
    ''' </summary>
    Private Function OptimizeRows(First As Appointment, Apps As List(Of DevExpress.Xpo.XPCustomObject), last As Appointment) As List(Of Appointment)
        Dim l_apps As New List(Of Appointment)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(Map.FindForm, True, True, "Υπολογισμός διαδρομής", "Παρακαλώ περιμένετε...")
            ' Appointments whose customer has "0" for Lat or Lon are left out of the request and
            ' are not returned.
            Dim list2optimize = (From ap As Appointment In Apps Where ap.Customer.Lat <> "0" AndAlso ap.Customer.Lon <> "0" Select ap).ToList


            Dim l_ossris As New List(Of Osrm.Client.Location)

            ' The order of the coordinates (start, filtered stops, optional end) must match the
            ' list that is rebuilt below, because waypoints are mapped back to appointments by
            ' position.
            l_ossris.Add(FinalLocation(First))
            l_ossris.AddRange((From a In list2optimize Select FinalLocation(a)))
            If Not Object.Equals(last, Nothing) Then l_ossris.Add(FinalLocation(last))

            Dim req As New Osrm.Client.Models.TripRequest()

            req.Coordinates = l_ossris.ToArray
            req.Steps = True
            req.Overview = "full"
            req.Annotate = True
            ' The trip starts at the first coordinate. It ends at the last one when an end
            ' appointment is given; otherwise the service may end it at any stop.
            req.RoundTrip = True
            req.Source = "first"
            If Not Object.Equals(last, Nothing) Then
                req.Destination = "last"
            Else
                req.Destination = "any"
            End If


            If l_ossris.Count > 0 Then
                Try
                    Dim result = UiHelper.osrm.Trip(req)

                    If Not Object.Equals(result, Nothing) Then
                        If result.Trips.Count > 0 Then
                            ' Rebuilds the list in the same order as the coordinates, so that
                            ' index i of the waypoints refers to the same appointment as index i
                            ' here.
                            list2optimize.Insert(0, First)
                            If Not Object.Equals(last, Nothing) Then list2optimize.Add(last)
                            Dim wpt = result.Waypoints.ToList
                            Dim trip = result.Trips(0)
                            For i As Integer = 0 To wpt.Count - 1
                                Dim appo = list2optimize(i)
                                Dim wp = wpt(i)

                                ' Rotates the waypoint indexes so that the start becomes 0. For
                                ' example, with 4 waypoints and the start at index 1, a waypoint
                                ' at index 3 gets Sort 2 and one at index 0 gets Sort 0 + (4 - 1)
                                ' = 3. An index equal to the start's own index leaves Sort
                                ' unchanged.
                                If wp.WaypointIndex > wpt(0).WaypointIndex Then
                                    appo.Sort = wp.WaypointIndex - wpt(0).WaypointIndex
                                ElseIf wp.WaypointIndex < wpt(0).WaypointIndex Then
                                    appo.Sort = wp.WaypointIndex + (wpt.Count - wpt(0).WaypointIndex)
                                End If
                            Next
                            ' Start and end are dropped so that only the intermediate stops are
                            ' returned, ordered by their new Sort.
                            list2optimize.Remove(First)
                            If Not Object.Equals(last, Nothing) Then list2optimize.Remove(last)
                            l_apps = list2optimize.OrderBy(Function(x) x.Sort).ToList
                            ' The layer is found by matching its binding type name against the
                            ' Route model type. If no such layer exists, LoadRoute fails in the
                            ' inner Catch, but l_apps has already been filled and is still
                            ' returned.
                            Dim l_layer = CType(Map.Layers.Where(Function(l) CType(l, PlanLayer).BindingType.ToString = CStr("NortaVan.Data.PersistentObjects.Model.Route")).FirstOrDefault, PlanLayer)
                            l_layer.LoadRoute(True, False)

                        End If
                    End If
                Catch ex As Exception
                    ' The wait form is closed before the warning is shown, so the message box does
                    ' not sit behind it.
                    If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing Then
                        If DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                            DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
                        End If
                    End If
                    Call UiHelper.ShowMessageBox("Φόρτωση διαδρομής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try


            End If
        Catch ex As Exception

            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing Then
                If DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
            Call UiHelper.ShowMessageBox("Υπολογισμός διαδρομής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' The wait form is closed on every exit path, including a normal return, after
            ' checking that a splash manager exists and its form is showing.
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing Then
                If DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
                End If
            End If
        End Try
        Return l_apps
    End Function

#End Region


    Private Sub dx_views_main_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles dx_views_main.CustomUnboundColumnData
        If e.IsGetData Then
            Select Case e.Column.FieldName
                Case "Apps"
                    Try
                        ' Errors in these computations are swallowed, so a failing route simply
                        ' leaves its cell empty.
                        e.Value = CType(e.Row, Route).Appointments.Count
                    Catch ex As Exception
                    End Try
                Case "Carpets"
                    Try
                        e.Value = CType(e.Row, Route).Appointments.Select(Function(a) a.Pieces).Sum
                    Catch ex As Exception
                    End Try
                Case "Duration"
                    Try
                        If CType(e.Row, Route).Appointments.Count = 0 Then
                            ' A route with no appointments shows Date.MinValue instead of a
                            ' duration.
                            e.Value = Date.MinValue
                        Else
                            ' The duration is measured from the route day plus the start time's
                            ' hours and minutes (seconds are ignored) to the latest arrival. For
                            ' example, a start of 08:30 and a latest arrival of 13:15 give 4:45.
                            Dim l_time = CType(e.Row, Route).AppDay.AddHours(CType(e.Row, Route).StartTime.Hour)
                            l_time = l_time.AddMinutes(CType(e.Row, Route).StartTime.Minute)
                            e.Value = CType(e.Row, Route).Appointments.Select(Function(a) a.Arrival).Max - l_time
                        End If
                    Catch ex As Exception
                    End Try
                Case "Distance"
                    Try
                        e.Value = CType(e.Row, Route).Appointments.Select(Function(a) a.Distance).Sum
                    Catch ex As Exception
                    End Try
                Case Else
            End Select
        ElseIf e.IsSetData Then
            Select Case e.Column.FieldName
                Case ""
                Case Else
            End Select
        End If
    End Sub

    Private Sub dx_views_main_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles dx_views_main.FocusedRowObjectChanged
        ' The map moves only when the grid itself has focus, so focus changes made while the grid
        ' is not focused leave the map where it is.
        If TypeOf (e.Row) Is Route AndAlso sender.GridControl.Focused Then
            Dim l_root = CType(e.Row, Route)
            Map.CurrentLocation = Google.StringToGeoPoint(l_root.StartPoint_Lat, l_root.StartPoint_Lon)
        End If
    End Sub

#Region "Svg"

    Private Shared Sub OnEditClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The menu item's Tag holds the GridView that was set when the popup was built.
        Dim view = CType(CType(sender, DevExpress.Utils.Menu.DXMenuItem).Tag, GridView)
        ShowPropertyForm(view)


    End Sub

    Private Shared Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        SaveGridLayout(CType(sender.tag, GridView))
    End Sub

    Private Shared Sub OnOpenFolderClick(ByVal sender As Object, ByVal e As EventArgs)

        Dim View As GridView = sender.tag
        Try
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

    Public Shared Sub ShowPropertyForm(ByVal View As GridView)
        ' The properties form is shown modally, owned by the grid's form and centred on the
        ' screen.
        Dim frm As frmGridProperties = New NortaVan.Utils.frmGridProperties(CType(View, Object), View.GridControl.FindForm)
        With frm
            .StartPosition = FormStartPosition.CenterScreen
            .ShowDialog(View.GridControl.FindForm)
        End With

    End Sub

    Public Shared Sub SaveGridLayout(ByVal GridView As DevExpress.XtraGrid.Views.Base.BaseView)
        Try
            ' A wait cursor is shown on the top-level control during the save. Any error is
            ' swallowed, and the Finally block always restores the default cursor.
            GridView.GridControl.TopLevelControl.Cursor = Cursors.WaitCursor
            GridView.SaveLayoutToXml(LayoutFile(GridView), OptionsLayoutBase.FullLayout)
        Catch ex As Exception
        Finally
            GridView.GridControl.TopLevelControl.Cursor = Cursors.Default
        End Try
    End Sub
    Private Shared Function LayoutFile(GridView As BaseView) As String

        Dim Base = CStr(GridView.Tag)
        ' The file name is the view's Tag, placed under LayoutPath. The folder is created on first
        ' use, so saving works on a fresh install.
        Dim File = New FileInfo(String.Format("{0}\{1}", LayoutPath(GridView), Base))
        If Not File.Directory.Exists Then
            File.Directory.Create()
        End If
        Return File.ToString

    End Function


    Private Shared Sub RestoreGridLayout(ByVal GridView As DevExpress.XtraGrid.Views.Base.BaseView)
        Try
            GridView.GridControl.TopLevelControl.Cursor = Cursors.WaitCursor
            ' If the layout file is missing or unreadable, the error is swallowed and the view
            ' keeps its current layout.
            GridView.RestoreLayoutFromXml(LayoutFile(GridView), OptionsLayoutBase.FullLayout)
        Catch ex As Exception
        Finally
            GridView.GridControl.TopLevelControl.Cursor = Cursors.Default
        End Try
    End Sub
    Private Shared Function LayoutPath(View As GridView) As String
        ' Returns the same folder under the application's startup path whatever view is passed.
        Return String.Format("{0}\Layouts\Views\Routes", Application.StartupPath)
    End Function


    Protected Shared ReadOnly Property Svg As DevExpress.Utils.SvgImageCollection
        Get
            ' The image collection is built on first access and then shared by all instances. Its
            ' keys are the names that InitPopUp uses to pick the menu icons.
            If Object.Equals(_Svg, Nothing) Then
                _Svg = New DevExpress.Utils.SvgImageCollection()
                _Svg.ImageSize = New System.Drawing.Size(24, 24)

                With _Svg
                    .Add("save", "image://svgimages/save/save.svg")
                    .Add("update", "image://svgimages/dashboards/update.svg")
                    .Add("editquery", "image://svgimages/dashboards/editquery.svg")
                    .Add("open", "image://svgimages/actions/open.svg")
                    .Add("download", "image://svgimages/PDF Viewer/openfromweb.svg")
                End With
            End If
            Return _Svg
        End Get
    End Property

    Private Sub InitPopUp(sender As Object, e As PopupMenuShowingEventArgs)
        Dim hit = e.HitInfo.HitTest

        ' Only a right-click on a column header replaces the menu; any other hit leaves the grid's
        ' own menu as it is.
        Select Case hit
            Case GridHitTest.Column
                Dim Menu = New GridViewMenu(CType(sender, GridView))
                Dim miEdit As New DevExpress.Utils.Menu.DXMenuItem

                With miEdit
                    .Caption = "Επεξεργασία"
                    .ImageOptions.SvgImage = Svg.Item("editquery")
                    ' Each item carries the source view in its Tag, because the shared click
                    ' handlers cannot reach the control instance.
                    .Tag = sender
                End With
                AddHandler miEdit.Click, AddressOf OnEditClick
                Dim miSave As New DevExpress.Utils.Menu.DXMenuItem
                With miSave
                    .Caption = "Αποθήκευση"
                    .ImageOptions.SvgImage = Svg.Item("save")
                    .Tag = sender
                End With
                AddHandler miSave.Click, AddressOf OnSaveClick

                Dim miOpenFolder As New DevExpress.Utils.Menu.DXMenuItem
                With miOpenFolder
                    .Caption = "Ανοιγμα φακέλου"
                    .ImageOptions.SvgImage = Svg.Item("open")
                    .Tag = sender
                    .BeginGroup = True
                End With
                AddHandler miOpenFolder.Click, AddressOf OnOpenFolderClick


                Menu.Items.Add(miEdit)
                Menu.Items.Add(miSave)
                Menu.Items.Add(miOpenFolder)
                e.Menu = Menu

            Case Else

        End Select
    End Sub

    Private Sub OnSaveLayoutClick(sender As Object, e As EventArgs)

    End Sub


#End Region


End Class
