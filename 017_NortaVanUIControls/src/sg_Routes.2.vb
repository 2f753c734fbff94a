' Builds the route optimisation popup and draws an optimised OSRM trip for the route focused in
' Routes.dx_views_main. The button getters create their buttons on first use and keep them in
' fields, so Click handlers are attached only once; the optimise panel reuses the shared clean,
' revert and calculate buttons. ButtonOptimizeByEnum_Click reads the clicked button's Tag to pick
' the endpoints and trip options, then fetches the trip. It replaces the path on the route's
' PlanLayer with one polyline built from the trip's step geometry. CalcMatrix turns the plan
' layer's OSRM duration table into clock times counted from the route's start time.
#Region " Imports "

Imports DevExpress.Map
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Svg
Imports DevExpress.Utils.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraMap
Imports DevExpress.XtraSplashScreen
Imports Osrm.Client
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.PersistentObjects.Model

#End Region

Partial Public Class sg_Routes
    Inherits SplitGroup

#Region " Global Variables "

#End Region ' Global Variables

#Region " Global Buttons / Actions "

    ''' <summary>
    ''' Builds the popup action once and returns the cached instance afterwards, so the panel and
    ''' its button handlers are not recreated on later calls.
    ''' </summary>
    Private Function OptimizeAction() As DelegatePopupControlAction
        If Equals(_OptimizeAction, Nothing) Then

            ' CanShowMainActions decides when the action may be shown.
            _OptimizeAction = New DelegatePopupControlAction(AddressOf Me.CanShowMainActions)

            Dim buttonPanel As New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
            With buttonPanel

                Dim ButtonOptimizeByCircle_Any_Any As New DevExpress.XtraBars.Docking2010.WindowsUIButton() With {.Caption = "Κυκλική - 1"}
                Dim ButtonOptimizeByCircle_First_Last As New DevExpress.XtraBars.Docking2010.WindowsUIButton() With {.Caption = "Κυκλική - 2"}
                Dim ButtonOptimizeByTime As New DevExpress.XtraBars.Docking2010.WindowsUIButton() With {.Caption = "Ωρα"}

                AddHandler ButtonOptimizeByCircle_Any_Any.Click, AddressOf ButtonOptimizeByCircle_Any_Any_Click
                AddHandler ButtonOptimizeByCircle_First_Last.Click, AddressOf ButtonOptimizeByCircle_First_Last_Click
                AddHandler ButtonOptimizeByTime.Click, AddressOf ButtonOptimizeByTime_Click

                ' Panel order from top: clean, the three optimise buttons, revert, then calculate,
                ' with separators between the groups; the panel is vertical and 90 by 480.
                .Buttons.Add(CleanButton)
                .Buttons.Add(New DevExpress.XtraBars.Docking2010.WindowsUISeparator())
                .Buttons.AddRange(New DevExpress.XtraBars.Docking2010.WindowsUIButton() {ButtonOptimizeByCircle_Any_Any, ButtonOptimizeByCircle_First_Last, ButtonOptimizeByTime})
                .Buttons.Add(New DevExpress.XtraBars.Docking2010.WindowsUISeparator())
                .Buttons.Add(RevertButton)
                .Buttons.Add(New DevExpress.XtraBars.Docking2010.WindowsUISeparator())
                .Buttons.Add(CalculateButton)
                .Orientation = System.Windows.Forms.Orientation.Vertical
                .Size = New System.Drawing.Size(90, 480)
                .WrapButtons = True
            End With
            With _OptimizeAction
                .Caption = "Βελτιστοποίηση"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.Default
                .Image = Images.ButtonImages.Import
                .Control = buttonPanel
            End With
        End If

        Return _OptimizeAction
    End Function

    ''' <summary>
    ''' The Clean, Revert and Calculate getters each use the same create-once pattern, so the Routes
    ''' handler is attached a single time even when the panel is rebuilt or the button is requested
    ''' again.
    ''' </summary>
    Private Function CleanButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        If Equals(_CleanButton, Nothing) Then

            _CleanButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
            With _CleanButton
                .Caption = "Καθαρισμός"
                .Image = Images.ButtonImages.Clear
            End With
            AddHandler _CleanButton.Click, AddressOf Routes.CleanActionFunction
        End If

        Return _CleanButton
    End Function

    Private Function RevertButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        If Equals(_RevertButton, Nothing) Then

            _RevertButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
            With _RevertButton
                .Caption = "Αντιστροφή"
                .Image = Images.ButtonImages.Sort
            End With
            AddHandler _RevertButton.Click, AddressOf Routes.RevertActionFunction
        End If

        Return _RevertButton
    End Function

    Private Function CalculateButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        If Equals(_CalculateButton, Nothing) Then

            _CalculateButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
            With _CalculateButton
                ' The enum value in Tag serves as a key: its ToString name looks up both the
                ' caption and the image in the resource managers.
                .Tag = Core.General.Buttons.CalculateButton
                .Caption = Captions.Buttons.ResourceManager.GetString(.Tag.ToString())
                .Image = CType(Images.ButtonImages.ResourceManager.GetObject(.Tag.ToString()), Image)
            End With
            AddHandler _CalculateButton.Click, AddressOf Routes.CalculateActionFunction
        End If

        Return _CalculateButton
    End Function

#End Region ' Global Buttons / Actions 

#Region " Main Group - Call Backs  "

    ''' <summary>
    ''' The sender's Tag drives the whole request: its Short value selects the RoundTripOptions
    ''' case, and its underscore-separated text supplies the round-trip flag, source and
    ''' destination.
    ''' </summary>
    Private Sub ButtonOptimizeByEnum_Click(sender As Object, e As EventArgs)
        Try

            SplashScreenManager.ShowDefaultWaitForm(Map.FindForm(), True, True, "Υπολογισμός διαδρομής", "Παρακαλώ περιμένετε...")

            Dim _route As Route = Routes.dx_views_main.GetFocusedRow()
            Dim _enm As RoundTripOptions = CType(CType(sender, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag, Short)

            ' Stops whose customer Lat or Lon text is exactly "0" are left out, so they never
            ' reach the routing request.
            Dim appointments = From ap In _route.Appointments
                               Where ap.Customer.Lat <> "0" AndAlso
                                     ap.Customer.Lon <> "0"
                               Select ap

            Dim lstAppointment As List(Of Appointment) = appointments.ToList()

            Dim points As New List(Of Osrm.Client.Location)()

            Dim pointStartPoint As New Osrm.Client.Location(_route.StartPoint_Lat,
                                                _route.StartPoint_Lon)

            Dim pointEndPoint As New Osrm.Client.Location(_route.EndPoint_Lat,
                                              _route.EndPoint_Lon)

            ' A coordinate that is Nothing becomes "0" before it is converted to Double, so the
            ' conversion does not receive Nothing.
            Dim locs = From a In lstAppointment
                       Select New Osrm.Client.Location(CType(IIf(IsNothing(a.Customer.Lat), "0", a.Customer.Lat), Double),
                                           CType(IIf(IsNothing(a.Customer.Lon), "0", a.Customer.Lon), Double))

            ' Any_Any and Time wrap the stops with both route endpoints, First_Any adds only the
            ' start, Any_Last adds only the end, and Stars sends the stops alone.
            Select Case _enm
                Case RoundTripOptions.Any_Any,
                     RoundTripOptions.Time
                    points.Add(pointStartPoint)
                    points.AddRange(locs)
                    points.Add(pointEndPoint)
                Case RoundTripOptions.First_Any
                    points.Add(pointStartPoint)
                    points.AddRange(locs)

                Case RoundTripOptions.Any_Last
                    points.AddRange(locs)
                    points.Add(pointEndPoint)

                Case RoundTripOptions.Stars
                    points.AddRange(locs)

            End Select

            ' The Tag text must split into at least three parts. Part 0 equal to "true" turns on
            ' RoundTrip, and parts 1 and 2 become Source and Destination. Fewer parts throw an
            ' exception, which the outer Catch reports.
            Dim _TripRequest As String() = CType(CType(sender, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag.ToString(), String).Split("_"c)

            Dim request = New Osrm.Client.Models.TripRequest() With {.Coordinates = points.ToArray(),
                                                  .Steps = True,
                                                  .Overview = "full",
                                                  .Annotate = True,
                                                  .RoundTrip = IIf(_TripRequest(0) = "true", True, False),
                                                  .Source = _TripRequest(1),
                                                  .Destination = _TripRequest(2)
                                                  }

            Dim _Trip As Osrm.Client.Models.Route

            _Trip = Nothing

            ' With no points, no request is sent. _Trip then stays Nothing, and reading its legs
            ' below throws into the outer Catch.
            If Not points.Count <= 0 Then

                Try

                    ' Only the first returned trip is used; a request failure is shown here and
                    ' leaves _Trip as Nothing.
                    Dim result_trip = UiHelper.osrm.Trip(request)

                    If Not Equals(result_trip, Nothing) Then
                        If result_trip.Trips.Count > 0 Then
                            Dim _ToList = result_trip.Waypoints.ToList()
                            _Trip = result_trip.Trips.Item(0)
                        End If
                    End If

                Catch ex As Exception
                    UiHelper.ShowMessageBox("Φόρτωση διαδρομής",
                                            ex.Message,
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Exclamation)
                End Try

            End If

            Dim _r As Route

            _r = CType(Routes.dx_views_main.GetFocusedRow, Route)
            ' The route's map layer is found by the route OID as text, so a layer with that key
            ' must already exist in Map.Layers.
            Dim planLayer = DirectCast(Map.Layers(_r.OID.ToString), PlanLayer)
            Dim newPath = New MapPolyline()

            With newPath
                ' COLOR holds a packed ARGB integer, and the polyline uses it for both its normal
                ' and highlighted stroke.
                .Stroke = System.Drawing.Color.FromArgb(CType(_r.COLOR, Integer))
                .StrokeWidth = 4
                .IsHitTestVisible = True
                .HighlightedStrokeWidth = 4
                .HighlightedStroke = System.Drawing.Color.FromArgb(CType(_r.COLOR, Integer))
                .Visible = True
            End With

            ' The last leg is skipped for Any_Any, Time and Any_Last. For First_Any and Stars it
            ' is skipped only when the start and end locations are not Equal. With 4 legs, Count -
            ' 1 is 3, so legs 0 to 2 are drawn.
            For Each _leg In _Trip.Legs
                Select Case _enm
                    Case RoundTripOptions.Any_Any
                        If (_Trip.Legs.ToList.IndexOf(_leg) = _Trip.Legs.Count - 1) Then Continue For
                    Case RoundTripOptions.First_Any
                        If Not Equals(pointStartPoint, pointEndPoint) Then
                            If (_Trip.Legs.ToList.IndexOf(_leg) = _Trip.Legs.Count - 1) Then Continue For
                        End If
                    Case RoundTripOptions.Time
                        If (_Trip.Legs.ToList.IndexOf(_leg) = _Trip.Legs.Count - 1) Then Continue For
                    Case RoundTripOptions.Any_Last
                        If (_Trip.Legs.ToList.IndexOf(_leg) = _Trip.Legs.Count - 1) Then Continue For
                    Case RoundTripOptions.Stars
                        If Not Equals(pointStartPoint, pointEndPoint) Then
                            If (_Trip.Legs.ToList.IndexOf(_leg) = _Trip.Legs.Count - 1) Then Continue For
                        End If
                End Select
                ' Every step's geometry is appended in order to one polyline, so the drawn path is
                ' a single continuous line through all kept legs.
                For Each step1 In _leg.Steps
                    Dim coords As GeoPoint() = step1.Geometry _
                        .Select(Function(l) New GeoPoint(l.Latitude, l.Longitude)) _
                        .ToArray()

                    newPath.Points.AddRange(coords)
                Next
            Next

            ' The old path is cleared and its storage emptied before the new polyline is added, so
            ' each click replaces the drawn route and does not stack another one on top.
            planLayer.ClearPath()
            planLayer.Path.Visible = True
            Dim storage1 = CType(planLayer.Path.Data, MapItemStorage)

            storage1.Items.Clear()
            storage1.Items.Add(newPath)
            planLayer.Path.Visible = True

        Catch ex As Exception
            ' The wait form is closed before the message box opens, so it cannot cover the error.
            If Not SplashScreenManager.Default Is Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
            UiHelper.ShowMessageBox("Υπολογισμός διαδρομής",
                                    ex.Message,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)

        Finally
            ' The visibility check makes this close a no-op when the Catch block has already
            ' closed the form.
            If Not SplashScreenManager.Default Is Nothing AndAlso SplashScreenManager.Default.IsSplashFormVisible Then
                SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Converts the plan layer's duration matrix into times of day. Each row is an origin and each
    ''' cell is the route's StartTime plus that cell's seconds, so 08:00 plus 900 gives 08:15.
    ''' </summary>
    Private Sub CalcMatrix()

        Dim _m As New List(Of List(Of Date))
        Dim _r As Route = CType(Routes.dx_views_main.GetFocusedRow, Route)
        Dim _planLayer = DirectCast(Map.Layers(_r.OID.ToString), PlanLayer)
        Dim _t As Osrm.Client.Models.Responses.TableResponse = _planLayer.Matrix()

        Dim dtStartTime As Date = _r.StartTime

        ' Row and column order follow the Durations table returned by the plan layer's Matrix
        ' call, so index [i][j] keeps the same origin and destination pairing.
        For Each row In _t.Durations

            Dim lstDates As New List(Of Date)
            For Each val As Object In row
                lstDates.Add(dtStartTime.AddSeconds(val))
            Next

            _m.Add(lstDates)

        Next

    End Sub

#End Region ' Main Group - Call Backs 

End Class
