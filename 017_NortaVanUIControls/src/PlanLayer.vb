' Shows one route's appointments as pins on a DevExpress map layer and draws the route's driving
' path on a second layer held in Path, using geometry from an OSRM route response. Appointments
' are split into HourGroup objects, one per distinct Start/Finish window. Setting CurrentHourGroup
' raises HourGroupChanged, whose handler stores the new group, works out its previous and next
' neighbours, queues icon redraws on the map's UI thread and zooms the view. Calculate walks the
' OSRM legs to write distance, duration and arrival onto each sorted appointment and commits them.
' HourGroupTile and AppTile are tiles that show a group's or an appointment's state.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraMap
Imports Osrm.Client
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.BaseObjects.Icons

''' <summary>
''' The layer's own Data is the adapter built in Adapter and carries the pins. The path polylines
''' live on the separate Path layer, which the constructor does not create, so Path must be assigned
''' before LoadRoute, ClearPath or any HourGroup.GroupPath is used.
''' </summary>
Public Class PlanLayer
    Inherits VectorItemsLayer

    Public Event OnRouteChanged(Sender As Object, e As RouteEventArgs)
    ''' <summary>
    ''' Raised only by the CurrentHourGroup setter and handled synchronously in this class by
    ''' PlanLayer_HourGroupChanged, which is the code that actually stores the new current group.
    ''' </summary>
    Public Event HourGroupChanged(sender As HourGroup)

    ''' <summary>
    ''' Used for UI-thread marshalling (Invoke/BeginInvoke), for reading the zoom level and for
    ''' ZoomToFit. It is set in the constructor.
    ''' </summary>
    Protected Friend Map As oMapControl
    ''' <summary>
    ''' Backing store for LayerIcons. Bitmaps are keyed by IconName and are only added, never
    ''' removed.
    ''' </summary>
    Dim _LayerIcons As Dictionary(Of String, Bitmap)
    ''' <summary>
    ''' Within this class, Mode only stores and returns this value; no branch here depends on it.
    ''' </summary>
    Protected Friend Enum LayerMode As Integer
        View = 0
        Design = 1
        Locked = 2
    End Enum

    ''' <summary>
    ''' Icon-size buckets. ZoomLevel maps a map zoom onto one of these, and IconSize maps each
    ''' bucket to a pixel size.
    ''' </summary>
    Private Enum MapSize As Integer
        xxs = 0 'Πολύ μικρό
        xs = 1  'Πολύ μικρό
        s = 2   'Μικρό
        m = 3 'Μεσαίο
        l = 4 'Μεγάλο
        xl = 5  'Πολύ μεγάλο
        xxl = 6 'Πολύ μεγάλο
    End Enum

    ''' <summary>
    ''' Cached OSRM answer. OpenRoute reads its first route, GetServerData(True) replaces it, and
    ''' ReloadData/refresh flags clear it.
    ''' </summary>
    Private _Response As Osrm.Client.Models.RouteResponse
    Private _Adapter As ListSourceDataAdapter
    Private _attr_tag As MapItemAttributeMapping
    Dim _Route As Route
    ''' <summary>
    ''' Short.MinValue is a sentinel meaning "not read yet", so the Zoom getter fetches
    ''' Map.ZoomLevel on first use.
    ''' </summary>
    Dim _zoom As Short = Short.MinValue
    Dim _Path As VectorItemsLayer
    Dim _Mode As LayerMode
    ''' <summary>
    ''' Built lazily by HourGroups and reset to Nothing by ClearGroups and LoadRoute, so the next
    ''' access rebuilds it from the current appointments.
    ''' </summary>
    Private _HourGroups As List(Of HourGroup)
    ''' <summary>
    ''' The selected group and its two neighbours. Only PlanLayer_HourGroupChanged, DesignMode and
    ''' ClearGroups write them; ItemGroup reads them to decide how each pin is drawn.
    ''' </summary>
    Private _CurrentHourGroup As HourGroup
    Private _NextHourGroup As HourGroup
    Private _PreviousHourGroup As HourGroup

    ''' <summary>
    ''' Creates one top-level HourGroup per distinct (Start, Finish) pair, ordered by Start and then
    ''' Finish. For example, appointments at 09:00-10:00, 09:00-10:00 and 10:00-11:00 give two
    ''' groups. The field is assigned before the loop, so each new group's Parent (Layer.HourGroups)
    ''' is already this same list.
    ''' </summary>
    Protected Friend ReadOnly Property HourGroups() As List(Of HourGroup)
        Get
            If (Object.Equals(_HourGroups, Nothing)) Then
                _HourGroups = New List(Of HourGroup)

                ' The Key modifiers make the anonymous type compare by value, which is what lets
                ' Distinct collapse appointments that share the same window.
                For Each ct In (From app In Route.Appointments
                                Order By app.Start, app.Finish
                                Select New With {Key .Start = app.Start, Key .Finish = app.Finish}).Distinct.ToList

                    _HourGroups.Add(New HourGroup(_HourGroups, Me, ct.Start, ct.Finish))
                Next

            End If
            Return _HourGroups
        End Get
    End Property

    ''' <summary>
    ''' Forces HourGroups to be rebuilt on its next access. The neighbours are cleared as well
    ''' because they point into the discarded list, where IndexOf on the new list would find them at
    ''' -1.
    ''' </summary>
    Protected Friend Sub ClearGroups()
        _HourGroups = Nothing

        _PreviousHourGroup = Nothing
        _CurrentHourGroup = Nothing
        _NextHourGroup = Nothing
    End Sub

    ''' <summary>
    ''' The setter does not store the value. It raises HourGroupChanged, and the handler assigns
    ''' _CurrentHourGroup before RaiseEvent returns.
    ''' </summary>
    Protected Friend Property CurrentHourGroup() As HourGroup
        Get
            Return _CurrentHourGroup
        End Get
        Set(value As HourGroup)
            RaiseEvent HourGroupChanged(value)
        End Set
    End Property

    Protected Friend ReadOnly Property PreviousHourGroup As HourGroup
        Get
            Return _PreviousHourGroup
        End Get
    End Property

    Protected Friend ReadOnly Property NextHourGroup As HourGroup
        Get
            Return _NextHourGroup
        End Get
    End Property

    ''' <summary>
    ''' Clears the selection and hides the pin layer. It then uses Invoke, not BeginInvoke, so the
    ''' full icon redraw runs on the map's thread and finishes before this method returns.
    ''' </summary>
    Protected Friend Sub DesignMode()
        _CurrentHourGroup = Nothing

        _PreviousHourGroup = Nothing
        _NextHourGroup = Nothing

        Visible = False
        Map.Invoke(New MethodInvoker(AddressOf ReloadIcons))
    End Sub


    ''' <summary>
    ''' Redraws both the new trio (previous, current, next) and any group that just left it. For
    ''' example, with groups A, B, C, D and a move from B to C, the old trio is A, B, C and the new
    ''' trio is B, C, D. The new trio is queued first, then A, then a redraw of every group, then
    ''' the zoom.
    ''' </summary>
    Private Sub PlanLayer_HourGroupChanged(sender As HourGroup) Handles Me.HourGroupChanged
        Try

            ' Captures the old trio before the fields are overwritten, so that groups leaving the
            ' selection can have their icons redrawn without highlighting.
            Dim HourGroup As New List(Of HourGroup)

            'SHOW PREV,CURR,NEXT
            If Not Object.Equals(_PreviousHourGroup, Nothing) Then HourGroup.Add(HourGroups.Item(HourGroups.IndexOf(_PreviousHourGroup)))
            If Not Object.Equals(_CurrentHourGroup, Nothing) Then HourGroup.Add(HourGroups.Item(HourGroups.IndexOf(_CurrentHourGroup)))
            If Not Object.Equals(_NextHourGroup, Nothing) Then HourGroup.Add(HourGroups.Item(HourGroups.IndexOf(_NextHourGroup)))


            ' The event argument becomes current here; everything below reads the new value
            ' through the properties.
            _CurrentHourGroup = sender
            ' The first group (index 0) gets no previous group.
            If Not Object.Equals(CurrentHourGroup, Nothing) AndAlso HourGroups.IndexOf(CurrentHourGroup) > 0 Then
                _PreviousHourGroup = HourGroups.Item(HourGroups.IndexOf(CurrentHourGroup) - 1)
            Else
                _PreviousHourGroup = Nothing
            End If
            ' The last group (index Count - 1) gets no next group.
            If Not Object.Equals(CurrentHourGroup, Nothing) AndAlso HourGroups.IndexOf(CurrentHourGroup) < HourGroups.Count - 1 Then
                _NextHourGroup = HourGroups.Item(HourGroups.IndexOf(CurrentHourGroup) + 1)
            Else
                _NextHourGroup = Nothing
            End If

            Dim NewHG As New List(Of HourGroup)
            If Not Object.Equals(PreviousHourGroup, Nothing) Then NewHG.Add(HourGroups.Item(HourGroups.IndexOf(PreviousHourGroup)))
            If Not Object.Equals(CurrentHourGroup, Nothing) Then NewHG.Add(HourGroups.Item(HourGroups.IndexOf(CurrentHourGroup)))
            If Not Object.Equals(NextHourGroup, Nothing) Then NewHG.Add(HourGroups.Item(HourGroups.IndexOf(NextHourGroup)))

            ' BeginInvoke queues each redraw onto the map's UI thread. The redraws run after this
            ' handler returns, in the order they were queued.
            For Each nhg In NewHG
                If Not Object.Equals(NewHG, Nothing) Then Map.BeginInvoke(New Action(Sub() ReloadIcons(nhg)))
            Next

            ' Only groups that were in the old trio but are not in the new one are redrawn here,
            ' so groups in both are not queued twice by these two loops.
            For Each nhg In HourGroup
                If (Not Object.Equals(nhg, Nothing)) Then
                    If (Not NewHG.Contains(nhg)) Then Map.BeginInvoke(New Action(Sub() ReloadIcons(nhg)))
                End If
            Next

            ' A redraw of all groups is queued after the targeted ones.
            Map.BeginInvoke(New MethodInvoker(AddressOf ReloadIcons))

            ' The zoom is queued last so it runs after the icon updates. It reads the neighbour
            ' properties when it runs, not when it is queued.
            Map.BeginInvoke(New Action(
                        Sub()
                            ' The zoom only happens when the current group has both a previous and
                            ' a next group. In that case the view fits the pins of the current and
                            ' next groups.
                            If (Not Object.Equals(Me.PreviousHourGroup, Nothing)) AndAlso (Not Object.Equals(Me.NextHourGroup, Nothing)) Then

                                Dim pcs As New List(Of Appointment)

                                pcs.AddRange(Me.CurrentHourGroup.Appointments)
                                If (Not Object.Equals(Me.NextHourGroup, Nothing)) Then pcs.AddRange(Me.NextHourGroup.Appointments)

                                ' Pins are matched through their "Tag" attribute, whose value is
                                ' the Appointment object mapped by attr_tag.
                                Dim els = (From pcn As MapCustomElement In Me.Data.Items
                                           Where pcs.Contains(CType(pcn.Attributes("Tag").Value, Appointment))
                                           Select pcn).ToList.AsEnumerable

                                ' The device's GIS_PaddingFactor is passed to ZoomToFit as the
                                ' padding around the fitted pins.
                                Map.ZoomToFit(els, Convert.ToDouble(dbHelper.Defaults.CurrentDevice.GIS_PaddingFactor))

                            End If
                        End Sub))


        Catch ex As Exception
            ' Any exception raised while computing the trio or queueing work is shown as a message
            ' box rather than propagated. Exceptions inside the queued delegates occur later,
            ' outside this Try.
            UiHelper.ShowMessageBox("Αλλαγή ωραρίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
        End Try

    End Sub

    ''' <summary>
    ''' Zoom is only updated when the size bucket changes. For example, moving from 11 to 12 (m to
    ''' l) triggers a full icon reload, but 12 to 13 does not.
    ''' </summary>
    Private Sub PlanLayer_ViewportChanged(sender As Object, e As ViewportChangedEventArgs) Handles Me.ViewportChanged
        If Not ZoomLevel(Zoom) = ZoomLevel(CShort(e.ZoomLevel)) Then
            Zoom = CShort(e.ZoomLevel)
        End If
    End Sub

    ''' <summary>
    ''' Handler for the adapter's load (wired in the constructor). It gives each new pin the
    ''' numbered icon from GetIcon, 8 px padding and hit-testing. Only InvalidOperationException is
    ''' caught and shown; other exceptions propagate to the map.
    ''' </summary>
    Public Sub Plan_DataLoaded(sender As Object, e As DataLoadedEventArgs)
        Try
            For Each pc As MapCustomElement In CType(e, MapItemsLoadedEventArgs).Items
                If TypeOf pc Is MapCustomElement Then
                    With pc
                        .Image = GetIcon(CType(pc.Attributes("Tag").Value, Appointment))
                        .Padding = New System.Windows.Forms.Padding(8)
                        .IsHitTestVisible = True
                    End With
                End If
            Next
        Catch ex As InvalidOperationException
            UiHelper.ShowMessageBox("Φόρτωση ραντεβού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' The route's persistence session. Calculate commits or drops appointment changes through it.
    ''' </summary>
    Protected Friend ReadOnly Property uow As oUnitOfWork
        Get
            Return CType(Route.Session, oUnitOfWork)
        End Get
    End Property
    ''' <summary>
    ''' Reading Adapter here creates the adapter and its mappings. Its DataSource stays unset, so no
    ''' pins load until LoadRoute assigns Apps.
    ''' </summary>
    Public Sub New(ByVal Map As oMapControl, ByVal Row As Route)
        _Route = Row
        Me.Map = Map
        MyBase.Data = Adapter
        AddHandler DataLoaded, AddressOf Plan_DataLoaded

    End Sub

    Private Sub MapItemClick(sender As Object, e As MapItemClickEventArgs)
        If (TypeOf e.Item Is MapCustomElement) Then

        End If

    End Sub
    ''' <summary>
    ''' Removes every polyline from the Path layer. Path must be assigned and its Data must be a
    ''' MapItemStorage, otherwise the cast throws; exceptions propagate to the caller.
    ''' </summary>
    Sub ClearPath()
        Try
            CType(Path.Data, MapItemStorage).Items.Clear()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.XtraMap.MapSelectionChangedEventArgs)
        'Din thelei tipota
    End Sub

    Private Sub SelectionChanging(sender As Object, e As MapSelectionChangingEventArgs)
        'Din thelei tipota
    End Sub

    ''' <summary>
    ''' Cache used only by the layer-level GetIcon. HourGroup keeps its own separate Icons cache.
    ''' </summary>
    Private ReadOnly Property LayerIcons As Dictionary(Of String, Bitmap)
        Get
            If _LayerIcons Is Nothing Then _LayerIcons = New Dictionary(Of String, Bitmap)
            Return _LayerIcons
        End Get
    End Property

    ''' <summary>
    ''' COLOR holds a packed ARGB integer. For example, -16776961 unpacks to opaque blue (A=255,
    ''' R=0, G=0, B=255).
    ''' </summary>
    Private Function atColor(Route As Route) As System.Drawing.Color
        Return System.Drawing.Color.FromArgb(CInt(Route.COLOR))
    End Function
    Private Function HourColor(Hour As Global.NortaVan.Data.PersistentObjects.Model.HourGroup) As System.Drawing.Color
        Return System.Drawing.Color.FromArgb(CInt(Hour.COLOR))
    End Function


    ''' <summary>
    ''' Returns a 32x32 icon showing the appointment's Sort number over the hour-group colour, with
    ''' a strip in the route colour below. On a cache hit the stored bitmap is returned. On failure
    ''' it returns Nothing and nothing is cached, so the next call tries again.
    ''' </summary>
    Public Function GetIcon(row As Appointment) As Bitmap

        Dim iBmp As Bitmap = Nothing
        Dim font As Font = Nothing
        Dim textColor As System.Drawing.Color = New System.Drawing.Color
        Dim gfx As Graphics = Nothing
        Dim bmp As Bitmap = Nothing

        ' The key holds only route id, Sort and hour-group colour. If the route colour or the text
        ' colour changes, the bitmap already cached under the same key is still reused.
        Dim iName As String = IconName(row.Route.OID, row.Sort, System.Drawing.Color.FromArgb(CInt(row.HourGroup.COLOR)))

        'Αν υπάρχει

        If LayerIcons.ContainsKey(iName) Then
            iBmp = LayerIcons(iName)
        Else

            Dim size As Integer = 32
            Dim border As Integer = 2
            Dim size2 As Integer = size - (border * 2)

            Try


                font = New Font("Segoe UI", 14, FontStyle.Regular, GraphicsUnit.Pixel)
                ' ForeColor also holds a packed ARGB integer. When it is absent the number is
                ' drawn in white.
                If (Not Object.Equals(row.HourGroup.ForeColor, Nothing)) Then
                    textColor = System.Drawing.Color.FromArgb(CInt(row.HourGroup.ForeColor))
                Else
                    textColor = System.Drawing.Color.White
                End If

                bmp = New Bitmap(size, size, Imaging.PixelFormat.Format64bppPArgb)


                gfx = Graphics.FromImage(bmp)
                gfx.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

                Dim rect As New Rectangle(0, 0, bmp.Width, bmp.Height)

                Dim backcolor As System.Drawing.Color = System.Drawing.Color.LightBlue
                Dim bordercolor As System.Drawing.Color = System.Drawing.Color.DarkBlue

                Dim topColor As System.Drawing.Color = atColor(row.Route)
                Dim bottomColor As System.Drawing.Color = HourColor(row.HourGroup)

                gfx.FillRectangle(Brushes.Transparent, rect)


                Dim rect1 As New Rectangle
                Dim rect2 As New Rectangle


                rect1 = New Rectangle(border, border, 28, 21)
                rect2 = New Rectangle(border, border + 20, 28, 7)
                ' The upper rectangle (2,2 size 28x21) takes the hour-group colour. The lower
                ' strip (2,22 size 28x7) takes the route colour and overlaps it by one pixel,
                ' leaving a 2 px transparent border.
                gfx.FillRectangle(New SolidBrush(bottomColor), rect1)
                gfx.FillRectangle(New SolidBrush(topColor), rect2)

                Dim s1 As New SizeF
                Dim s2 As New SizeF
                s1 = gfx.MeasureString(CStr(row.Sort), font)
                s2 = gfx.MeasureString(CStr(row.Group), font)

                ' Centres the number inside the upper rectangle. For a string measured 9 px wide:
                ' 28/2 - 9/2 = 9.5, which CInt rounds to 10, plus the 2 px border gives x = 12.
                Dim x1 As Double = CInt((rect1.Width / 2) - (s1.Width / 2)) + border
                Dim y1 As Double = CInt((rect1.Height / 2) - (s1.Height / 2)) + border

                gfx.DrawString(
                                CStr(row.Sort),
                                font,
                                New SolidBrush(textColor),
                                CSng(x1),
                                CSng(y1))

                ' GetHicon makes an icon handle from the 64-bit bitmap, and ToBitmap copies it
                ' into a new Bitmap. That copy is what gets cached, so the source bmp can be
                ' disposed in Finally.
                iBmp = Icon.FromHandle(bmp.GetHicon()).ToBitmap()

                LayerIcons.Add(iName, iBmp)


            Catch ex As Exception
                iBmp = Nothing
            Finally
                gfx.Dispose()
                bmp.Dispose()
            End Try
        End If

        Return iBmp


    End Function

    ''' <summary>
    ''' Builds the cache key as "route guid|sort|argb", for example "{guid}|3|-16776961".
    ''' Appointments with the same route, Sort and hour-group colour therefore share one icon.
    ''' </summary>
    Public Function IconName(Route As Guid, Counter As Integer, Color As System.Drawing.Color) As String
        Return String.Format("{0}|{1}|{2}", Route.ToString, Counter, Color.ToArgb)
    End Function

    ''' <summary>
    ''' One OSRM leg. ID is the leg's position in Legs, the distance is in metres, the time is in
    ''' seconds, and Factor is the route's traffic multiplier.
    ''' </summary>
    Class DistanceAndTime

        Private _id As Integer
        Private _distanct As Integer
        Private _time As Integer
        Private _factor As Decimal

        Public Sub New(ID As Integer, Distance As Integer, Time As Integer, Factor As Decimal)
            Me._id = ID
            Me._distanct = Distance
            Me._time = Time
            Me._factor = Factor
        End Sub

        Public ReadOnly Property ID As Integer
            Get
                Return _id
            End Get
        End Property

        ''' <summary>
        ''' Converts metres to kilometres rounded to two decimals; for example, 1500 becomes 1.5.
        ''' </summary>
        Public ReadOnly Property Distance As Decimal
            Get
                Return New Decimal(Math.Round(_distanct / 1000, 2))
            End Get
        End Property

        ''' <summary>
        ''' Scales the travel seconds by (1 + Factor) and adds them to midnight of day one, so Hour,
        ''' Minute and Second read as a duration. For example, 1800 s with factor 0.2 gives 2160 s,
        ''' which is 00:36:00. Whole days beyond 24 h are not read by Calculate.
        ''' </summary>
        Public ReadOnly Property Time As DateTime
            Get
                Return New DateTime().AddSeconds(CDbl(Me._time * (1 + Me.Factor)))
            End Get
        End Property

        Public ReadOnly Property Factor As Decimal
            Get
                Return _factor
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Parses the route's start coordinates. If parsing throws, a message box is shown and the
    ''' point (0,0) is returned instead.
    ''' </summary>
    Private ReadOnly Property StartPoint() As GeoPoint
        Get
            Dim gp As New GeoPoint(0, 0)
            Try

                gp = Google.StringToGeoPoint(Route.StartPoint_Lat, Route.StartPoint_Lon)

            Catch ex As Exception
                UiHelper.ShowMessageBox("Σημείο τερματισμού", "Δεν έχετε ορίσει σημείο τερματισμού", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try

            Return gp
        End Get
    End Property
    ''' <summary>
    ''' Same as StartPoint but for the route's end coordinates, also falling back to (0,0).
    ''' </summary>
    Private ReadOnly Property EndPoint() As GeoPoint
        Get
            Dim gp As New GeoPoint(0, 0)
            Try


                gp = Google.StringToGeoPoint(Route.EndPoint_Lat, Route.EndPoint_Lon)

            Catch ex As Exception
                UiHelper.ShowMessageBox("Σημείο τερματισμού", "Δεν έχετε ορίσει σημείο τερματισμού", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try

            Return gp
        End Get
    End Property

    ''' <summary>
    ''' First route of the cached response, or Nothing when there is no response or it holds no
    ''' routes.
    ''' </summary>
    Private ReadOnly Property OpenRoute() As Osrm.Client.Models.Route
        Get
            If Not (Object.Equals(_Response, Nothing)) AndAlso _Response.Routes.Count > 0 Then Return _Response.Routes(0)
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Sends OSRM a route request with step details and full overview geometry. Waypoints run from
    ''' the start point, through the appointments in Sort order, to the end point. It returns the
    ''' response without storing it; callers assign it to _Response themselves.
    ''' </summary>
    Public Function GetServerData(Refresh As Boolean) As Osrm.Client.Models.RouteResponse
        If Refresh Then _Response = Nothing

        Dim response As Osrm.Client.Models.RouteResponse = Nothing

        ' Only appointments with Sort > 0 and a customer location other than "0,0" become
        ' waypoints. The "." to "," replacement before CDbl means parsing depends on a culture
        ' whose decimal separator is a comma.
        Dim lst As List(Of Osrm.Client.Location) = Route.Appointments _
                .Where(Function(ap) Not ap.Customer.Location = "0,0" AndAlso ap.Sort > 0) _
                .OrderBy(Function(ap) ap.Sort) _
                .Select(Function(ap) New Osrm.Client.Location(CDbl(ap.DotLat.Replace(".", ",")), CDbl(ap.DotLon.Replace(".", ",")))).ToList()

        Dim waypoints As New List(Of Osrm.Client.Location)

        ' The start point is waypoint 0, so OSRM leg i ends at the (i+1)th sorted appointment.
        ' Calculate depends on this numbering.
        waypoints.Add(New Osrm.Client.Location(StartPoint.Latitude, StartPoint.Longitude))
        waypoints.AddRange(lst)
        waypoints.Add(New Osrm.Client.Location(EndPoint.Latitude, EndPoint.Longitude))


        If (waypoints.Count > 0) Then
            Try

                Dim request As New Osrm.Client.Models.RouteRequest() With {.Coordinates = waypoints.ToArray,
                        .Steps = True,
                        .Overview = "full"}

                ' A WebException is shown to the user and Nothing is returned. Any other exception
                ' propagates.
                response = UiHelper.osrm.Route(request)

            Catch wce As Net.WebException
                UiHelper.ShowMessageBox("Λήψη δεδομένων δρομολόγησης", wce.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
        Return response

    End Function
    ''' <summary>
    ''' Returns False after hiding both layers when the route has no appointments, and True
    ''' otherwise. Pin visibility follows Route.DrawPins, and the path is requested only when
    ''' DrawPath is set and at least one sorted, geocoded appointment exists.
    ''' </summary>
    Public Function LoadRoute(ReloadData As Boolean, Optional AllowUTurns As Boolean = False) As Object
        Select Case If(Route.Appointments.Count = 0, 1, 0)
            Case 1 'Δεν υπάρχουν στοιχεία
                ClearPath()
                Visible = False
                Path.Visible = False
                Return False
            Case 0 'Υπάρχουν στοιχεία
                Visible = Route.DrawPins
                Path.Visible = Route.DrawPath
        End Select


        Dim lst As List(Of Osrm.Client.Location) = Route.Appointments _
                .Where(Function(ap) Not ap.Customer.Location = "0,0" AndAlso ap.Sort > 0) _
                .OrderBy(Function(ap) ap.Sort) _
                .Select(Function(ap) New Osrm.Client.Location(CDbl(ap.DotLat.Replace(".", ",")), CDbl(ap.DotLon.Replace(".", ",")))).ToList()

        If ReloadData Then _Response = Nothing

        ' With nothing sorted, the path layer is hidden but its old polylines are left in storage.
        If (Not Route.DrawPath) OrElse lst.Count = 0 Then
            Path.Visible = False
        Else

            Path.Visible = True

            Try
                ClearPath()
                ' The path branch always fetches a fresh response, so a previous _Response is
                ' replaced whatever ReloadData was.
                _Response = GetServerData(True)
                If Not (Object.Equals(OpenRoute, Nothing)) Then

                    ' The path is a single polyline in the route colour, 4 px wide, with a fill at
                    ' alpha 80 of the same colour.
                    Dim geometry As New MapPolyline
                    Dim RCO As System.Drawing.Color = System.Drawing.Color.FromArgb(CInt(Route.COLOR))
                    With geometry
                        .Stroke = RCO
                        .StrokeWidth = 4
                        .IsHitTestVisible = True
                        .HighlightedStrokeWidth = 4
                        .HighlightedStroke = RCO
                        .Fill = System.Drawing.Color.FromArgb(80, RCO.R, RCO.G, RCO.B)
                    End With

                    ' OSRM geometry points become map GeoPoints in the same order, so the line
                    ' follows the road shape returned with Overview "full".
                    Dim rPoints = OpenRoute.Geometry _
                            .Select(Function(l) New GeoPoint(l.Latitude, l.Longitude)) _
                            .ToArray

                    geometry.Points.AddRange(rPoints)
                    CType(Path.Data, MapItemStorage).Items.Add(geometry)
                End If


            Catch wce As Net.WebException
                UiHelper.ShowMessageBox("Φόρτωση διαδρομής", wce.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If
        ' Gives the adapter the appointments that Apps filters and orders; the items it loads are
        ' the ones Plan_DataLoaded receives.
        Adapter.DataSource = Apps
        ' Groups are rebuilt from the refreshed appointments on the next HourGroups access. Unlike
        ' ClearGroups, this leaves the previous, current and next fields untouched.
        _HourGroups = Nothing
        Return True

    End Function

    ''' <summary>
    ''' BeginInit/EndInit bracket the calls so the map batches the updates. Each HourGroup.Clear
    ''' resets all of the route's appointments, not only its own group's, and clears only its own
    ''' GroupPath.
    ''' </summary>
    Public Sub Clear()
        Map.BeginInit()
        For Each hg In HourGroups
            hg.Clear()
        Next
        Map.EndInit()
    End Sub

    ''' <summary>
    ''' Writes Distance, Duration and Arrival onto the sorted appointments. It does nothing when no
    ''' appointment has Sort &gt; 0 or when OSRM returns no route. The cached route is reused unless
    ''' refresh is True or nothing is cached.
    ''' </summary>
    Protected Friend Sub Calculate(Optional refresh As Boolean = False)
        If ((Route.Appointments.Count = 0) Or (Route.Appointments.Where(Function(o) o.Sort > 0).Count = 0)) Then Return

        If Object.Equals(OpenRoute, Nothing) Or refresh Then _Response = GetServerData(True)
        If Object.Equals(OpenRoute, Nothing) Then Return

        ' Leg i is tagged with ID i through IndexOf, so it maps to the appointment with Sort = i +
        ' 1. This relies on the geocoded, sorted appointments carrying Sort values 1, 2, 3… with
        ' no gaps.
        Dim dtList = (From l In OpenRoute.Legs.ToList
                      Select New DistanceAndTime(OpenRoute.Legs.ToList().IndexOf(l), CInt(l.Distance), CInt(l.Duration), Route.TrafficLoadingFactor)).ToList

        Try

            Dim Start As DateTime = Today.AddHours(Route.StartTime.Hour).AddMinutes(Route.StartTime.Minute)
            ' Route-wide service times. DeliveryTime is added after every stop, and ExtraTime
            ' after stops flagged ExtraWork; only their hour and minute parts are used.
            Dim DeliveryTime As DateTime = Route.DeliveryTime
            Dim ExtraTime As DateTime = Route.ExtraTime

            ' moment holds the arrival at the previous stop. It starts at the route's day plus its
            ' start hour and minute.
            Dim moment As DateTime = DateTime.MinValue

            If (Object.Equals(moment, DateTime.MinValue)) Then
                moment = Route.AppDay.AddHours(Route.StartTime.Hour).AddMinutes(Route.StartTime.Minute)
            End If

            Dim dtDtl As DateTime = DateTime.MinValue
            Dim dtExtraWork As DateTime = DateTime.MinValue
            Dim dtExtraTime As DateTime = DateTime.MinValue

            ' The final leg ends at the end point, and its ID + 1 matches no Sort value, so no
            ' appointment is updated for it.
            For Each dt In dtList

                Dim oa = Route.Appointments.Where(Function(ap) ap.Sort = dt.ID + 1)
                Dim app = oa.Select(Function(ap) ap).FirstOrDefault

                Try
                    If Not Object.Equals(app, Nothing) Then
                        If Not Object.Equals(app, Nothing) Then


                            app.Distance = dt.Distance

                            ' Duration is the appointment's DoDate plus the leg's travel hours and
                            ' minutes, with any leftover seconds rounded up to a whole minute. For
                            ' example, 36 min 20 s gives +37 min.
                            Dim dur As DateTime = app.DoDate.AddHours(dt.Time.Hour).AddMinutes(dt.Time.Minute)
                            If dt.Time.Second > 0 Then dur = dur.AddMinutes(1)
                            app.Duration = dur


                            ' Arrival is the previous arrival plus this leg's travel time plus the
                            ' waiting times recorded at the previous stop. Each waiting value is
                            ' reset after use, so it applies only once.
                            Dim arv As DateTime = moment.AddHours(dt.Time.Hour).AddMinutes(dt.Time.Minute)

                            If Not Object.Equals(dtDtl, DateTime.MinValue) Then
                                arv = arv.AddHours(dtDtl.Hour).AddMinutes(dtDtl.Minute)
                                dtDtl = DateTime.MinValue
                            End If
                            If Not Object.Equals(dtExtraWork, DateTime.MinValue) Then
                                arv = arv.AddHours(dtExtraTime.Hour).AddMinutes(dtExtraTime.Minute)
                            End If
                            If Not Object.Equals(dtExtraTime, DateTime.MinValue) Then
                                arv = arv.AddHours(dtExtraTime.Hour).AddMinutes(dtExtraTime.Minute)
                                dtExtraTime = DateTime.MinValue
                            End If
                            If Not Object.Equals(dtExtraWork, DateTime.MinValue) Then
                                arv = arv.AddHours(dtExtraWork.Hour).AddMinutes(dtExtraWork.Minute)
                                dtExtraWork = DateTime.MinValue
                            End If

                            ' The waiting values are set after this stop's arrival is computed, so
                            ' they delay the next stop. For example, a start at 08:00 with a 20
                            ' min leg gives 08:20. With a 10 min DeliveryTime and a 15 min next
                            ' leg, the next stop arrives at 08:45.
                            If (Not Object.Equals(DeliveryTime, DateTime.MinValue)) AndAlso ((DeliveryTime.Hour > 0) Or (DeliveryTime.Minute > 0)) Then dtDtl = DeliveryTime
                            If (app.ExtraWork) Then dtExtraWork = ExtraTime
                            ' Per-appointment ExtraTime counts only when its hour or minute is
                            ' non-zero.
                            If (Not Object.Equals(app.ExtraTime, DateTime.MinValue)) AndAlso (app.ExtraTime.Hour > 0 Or app.ExtraTime.Minute > 0) Then dtExtraTime = app.ExtraTime


                            app.Arrival = arv
                            ' The new arrival becomes the base for the next leg.
                            moment = arv

                            ' Commits after each appointment and reloads it from the session so
                            ' later reads see the stored values.
                            If uow.GetObjectsToSave.Count > 0 Then
                                uow.CommitChanges()
                                app.Reload()
                            End If

                        End If
                    End If

                Catch ex As Exception
                    ' A failure on one appointment drops the unsaved changes and continues with
                    ' the next leg. moment has already advanced by then, so later arrivals still
                    ' build on this stop.
                    uow.DropChanges()
                End Try

            Next

        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    Private Sub CalculatePath()

        CType(Path.Data, MapItemStorage).Items.Clear()

        Dim geometry As New MapPolyline
        geometry.Stroke = System.Drawing.Color.FromArgb(CInt(Route.COLOR))
        geometry.StrokeWidth = 4
        geometry.IsHitTestVisible = False


        With geometry

            For Each ap In From app In Route.Appointments
                           Order By app.Sort
                           Select app

                Dim geom = String.Format("{0},{1}", ap.DotLat.Replace(".", ","), ap.DotLon.Replace(".", ","))
                If geom = "0,0" Then
                    'Din mp einai geocoded
                Else
                    If ap.Sort > 0 Then
                        If ap.Sort > 0 Then .Points.Add(Google.StringToGeoPoint(ap.DotLat, ap.DotLon))

                    End If
                End If

            Next


        End With


        If geometry.Points.Count > 1 Then


            For Each point As GeoPoint In geometry.Points

                If geometry.Points.IndexOf(point) < geometry.Points.Count - 1 Then
                    Using ds As New DataSet

                        ds.ReadXml(Google.GetRouteStream(point, CType(geometry.Points.Item(geometry.Points.IndexOf(point) + 1), GeoPoint)), XmlReadMode.Auto)

                        Dim NewPath As New MapPolyline
                        With NewPath
                            .Stroke = System.Drawing.Color.FromArgb(CInt(Route.COLOR))
                            .StrokeWidth = 4
                            .IsHitTestVisible = False


                            For Each dp In Google.decodePolyline(CStr(ds.Tables.Item("overview_polyline").Rows(0)(0)))
                                .Points.Add(dp)
                            Next
                        End With
                        CType(Path.Data, MapItemStorage).Items.Add(NewPath)

                    End Using
                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Reports whether an appointment belongs to the previous, current or next group, checked in
    ''' that order. When it belongs to none, it returns ShapeGroup's default value.
    ''' </summary>
    Private Function ItemGroup(Item As Appointment) As ShapeGroup
        ItemGroup = Nothing
        If Not Object.Equals(Me.PreviousHourGroup, Nothing) AndAlso Me.PreviousHourGroup.Appointments.Contains(Item) Then Return ShapeGroup.PreviousGroup
        If Not Object.Equals(Me.CurrentHourGroup, Nothing) AndAlso Me.CurrentHourGroup.Appointments.Contains(Item) Then Return ShapeGroup.CurrentGroup
        If Not Object.Equals(Me.NextHourGroup, Nothing) AndAlso Me.NextHourGroup.Appointments.Contains(Item) Then Return ShapeGroup.NextGroup
    End Function

    ''' <summary>
    ''' Redraws every group's pins through HourGroup.ReloadIcons, which uses the group's own
    ''' numbered icon.
    ''' </summary>
    Protected Friend Sub ReloadIcons()
        For Each hg In HourGroups
            hg.ReloadIcons()
        Next
    End Sub

    Private Function GetElementFromApp(app As Appointment) As MapCustomElement
        Return (From e As MapCustomElement In Me.Data.Items
                Where e.Attributes("Tag").Equals(app)
                Select e).FirstOrDefault
    End Function

    ''' <summary>
    ''' For each appointment of the given group, finds its pin and sets an image from Icons.GetIcon.
    ''' The image depends on the appointment's role relative to the selected trio and on the
    ''' zoom-based IconSize. A failure on one appointment is ignored and the loop moves on.
    ''' </summary>
    Protected Friend Sub ReloadIcons(HourGroup As HourGroup)
        For Each app As NortaVan.Data.PersistentObjects.Model.Appointment In HourGroup.Appointments

            Try
                Dim pc = GetElementFromApp(app)
                If TypeOf (pc) Is MapCustomElement Then
                    With DirectCast(pc, MapCustomElement)
                        Dim grp = ItemGroup(app)
                        .Image = Icons.GetIcon(app, grp, False, Object.Equals(grp, ShapeGroup.Empty), IconSize)
                        .Padding = New System.Windows.Forms.Padding(8)
                        .IsHitTestVisible = True

                    End With
                End If
            Catch ex As Exception

            End Try

        Next

    End Sub

    Protected Friend Overloads Property Mode() As LayerMode
        Get
            Return _Mode
        End Get
        Set(ByVal value As LayerMode)
            _Mode = value
        End Set
    End Property
    ''' <summary>
    ''' Built once. Pins take their coordinates from DotLat/DotLon, and the named attributes expose
    ''' appointment and customer fields for display. The "Tag" mapping carries the Appointment
    ''' object itself, which every pin lookup in this class relies on.
    ''' </summary>
    Protected Friend ReadOnly Property Adapter As ListSourceDataAdapter
        Get
            If _Adapter Is Nothing Then
                _Adapter = New ListSourceDataAdapter()
                With _Adapter
                    .Mappings.Latitude = "DotLat"
                    .Mappings.Longitude = "DotLon"
                    With .AttributeMappings
                        .Add(New MapItemAttributeMapping("Name", "Customer.FullName", FieldValueType.String))   'Παρουσίαση ονοματεπώνυμου
                        .Add(New MapItemAttributeMapping("Address", "Customer.Address", FieldValueType.String))   'Παρουσίαση διεύθυνσης
                        .Add(New MapItemAttributeMapping("Order", "Sort", FieldValueType.String))    'Παρουσίαση σειράς επίσκεψης στο δρομολόγιο
                        .Add(New MapItemAttributeMapping("Place", "Customer.Region.DESCRIPTION", FieldValueType.String))   'Παρουσίαση περιοχής ( Πόλης )
                        .Add(New MapItemAttributeMapping("cRem1", "Customer.Remark1", FieldValueType.String))
                        .Add(New MapItemAttributeMapping("cRem2", "Customer.Remark2", FieldValueType.String))
                        .Add(New MapItemAttributeMapping("cRem3", "Customer.Remark3", FieldValueType.String))
                        .Add(New MapItemAttributeMapping("Remarks", "Description", FieldValueType.String))
                        .Add(New MapItemAttributeMapping("Start", "Start", FieldValueType.DateTime))
                        .Add(New MapItemAttributeMapping("Finish", "Finish", FieldValueType.DateTime))
                        .Add(New MapItemAttributeMapping("ImageName", "ImageName", FieldValueType.Integer))
                        .Add(attr_tag)
                    End With
                End With

            End If
            Return _Adapter
        End Get
    End Property

    Private Sub Path_DataLoaded(sender As Object, e As DevExpress.XtraMap.DataLoadedEventArgs)

    End Sub
    ''' <summary>
    ''' Not set by this class. Whoever creates the layer must assign a layer whose Data is a
    ''' MapItemStorage.
    ''' </summary>
    Public Property Path() As VectorItemsLayer
        Get
            Return _Path
        End Get
        Set(ByVal value As VectorItemsLayer)
            _Path = value
        End Set
    End Property

    Public ReadOnly Property Route As Route
        Get
            Return _Route
        End Get
    End Property


    ''' <summary>
    ''' Recomputed on every read. It leaves out appointments whose DotLat is exactly "0" and orders
    ''' the rest by Start, then Finish.
    ''' </summary>
    Public ReadOnly Property Apps() As List(Of Appointment)
        Get
            Dim pc = (From ap In Route.Appointments
                      Where ap.DotLat <> "0"
                      Select ap
                      Order By ap.Start, ap.Finish
                      ).ToList

            Return pc
        End Get
    End Property

    ''' <summary>
    ''' Created once, so the adapter and any later reader share the same mapping instance.
    ''' </summary>
    Public ReadOnly Property attr_tag() As MapItemAttributeMapping
        Get
            If (_attr_tag Is Nothing) Then _attr_tag = New MapItemAttributeMapping("Tag", "This", FieldValueType.Undefined)
            Return _attr_tag
        End Get
    End Property

    ''' <summary>
    ''' The getter reads Map.ZoomLevel the first time. The setter queues a full icon reload on the
    ''' map's UI thread.
    ''' </summary>
    Private Property Zoom As Short
        Get
            If (_zoom = Short.MinValue) Then _zoom = CShort(Map.ZoomLevel)
            Return _zoom
        End Get
        Set(value As Short)
            _zoom = value
            Map.BeginInvoke(New MethodInvoker(AddressOf ReloadIcons))
        End Set
    End Property

    ''' <summary>
    ''' Example: zoom 12 falls in bucket l and gives 32x32 icons; zoom 16 or more gives 48x48.
    ''' </summary>
    Protected Friend ReadOnly Property IconSize As System.Drawing.Size
        Get
            Select Case ZoomLevel(Zoom)
                Case MapSize.xxs
                    Return New System.Drawing.Size(12, 12)
                Case MapSize.xs
                    Return New System.Drawing.Size(16, 16)
                Case MapSize.s
                    Return New System.Drawing.Size(20, 20)
                Case MapSize.m
                    Return New System.Drawing.Size(24, 24)
                Case MapSize.l
                    Return New System.Drawing.Size(32, 32)
                Case MapSize.xl
                    Return New System.Drawing.Size(38, 38)
                Case MapSize.xxl
                    Return New System.Drawing.Size(48, 48)
                Case Else
                    Return New System.Drawing.Size(96, 96)
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Zoom 5 or less is xxs, each following pair of levels moves up one bucket, and 16 or more is
    ''' xxl. The viewport's fractional zoom is rounded by CShort first, so 14.7 becomes 15, which is
    ''' xl.
    ''' </summary>
    Private Function ZoomLevel(Zoom As Short) As MapSize
        Select Case Zoom
            Case Is <= 5
                Return MapSize.xxs
            Case 6, 7
                Return MapSize.xs
            Case 8, 9
                Return MapSize.s
            Case 10, 11
                Return MapSize.m
            Case 12, 13
                Return MapSize.l
            Case 14, 15
                Return MapSize.xl
            Case Else
                Return MapSize.xxl
        End Select
    End Function

    ''' <summary>
    ''' Requests an OSRM distance/duration table. Location 0 is the route's start point, followed by
    ''' customers whose Lat and Lon are not "0", ordered by region SORT descending. CDbl here
    ''' receives the raw strings, so they are parsed with the current culture's separator.
    ''' </summary>
    Protected Friend Function Matrix() As Osrm.Client.Models.Responses.TableResponse
        Dim appList As List(Of Appointment) = Route.Appointments _
                .Where(Function(ap) ap.Customer.Lat <> "0" AndAlso ap.Customer.Lon <> "0") _
                .OrderByDescending(Function(ap) ap.Customer.Region.SORT) _
                .Select(Function(ap) ap).ToList

        Dim locations As List(Of Osrm.Client.Location) = appList _
                .Select(Function(ap) New Osrm.Client.Location(CDbl(ap.Customer.Lat), CDbl(ap.Customer.Lon))).ToList

        locations.Insert(0, New Osrm.Client.Location(CDbl(Route.StartPoint_Lat), CDbl(Route.StartPoint_Lon)))

        Dim request As New Osrm.Client.Models.TableRequest() With {.Coordinates = locations.ToArray}

        Return UiHelper.osrm.Table(request)
    End Function

    ''' <summary>
    ''' One time window (Start, Finish) with a sub-group index. Top-level groups have no parent
    ''' group and live in the layer's HourGroups, while sub-groups hang off a parent group's Groups.
    ''' Membership is not stored; Appointments re-filters the route's appointments on every read.
    ''' </summary>
    Public Class HourGroup

        Private Enum WebResponse As Short
            'The request was successful.
            OK = 0
            'A specified location could not be geocoded.
            NOT_FOUND = 1
            'A route could not be found between origin and destination.
            ZERO_RESULTS = 2
            'The request contains more than the maximum waypoints allowed by the service.
            MAX_WAYPOINTS_EXCEEDED = 3
            'The request is invalid.
            INVALID_REQUEST = 4
            'The request has been sent too frequently.
            OVER_QUERY_LIMIT = 5
            'The request was denied.
            REQUEST_DENIED = 6
            'The request could not be processed due to a server error.
            UNKNOWN_ERROR = 7

            'Αν δεν επιστραφούν στοιχεία
            NO_DATA = 8
        End Enum
        Private _Start As DateTime
        Private _Finish As DateTime
        Private _Route As Route
        ''' <summary>
        ''' Stored by the constructor but not read; the Parent property goes through
        ''' Layer.HourGroups or the parent group instead.
        ''' </summary>
        Private _Parent As List(Of HourGroup)
        Private _ParentGroup As HourGroup
        Private _Layer As PlanLayer
        Private _Tile As HourGroupTile
        Private _tiles As List(Of AppTile)


        Private _ds As DataSet

        Private _Optimize As Boolean
        Private _AvoidHighWays As Boolean
        Private _AvoidTolls As Boolean
        Private _AvoidFeries As Boolean
        Private _Group As Short
        Private _Groups As List(Of HourGroup)
        ''' <summary>
        ''' For a top-level group this is the layer's HourGroups list; for a sub-group it is the
        ''' parent group's Groups list.
        ''' </summary>
        Protected Friend ReadOnly Property Parent As List(Of HourGroup)
            Get
                If Not IsSubGroup Then
                    Return Layer.HourGroups
                Else
                    Return _ParentGroup.Groups
                End If
            End Get
        End Property
        ''' <summary>
        ''' Copies the route's routing options when the group is built, so later changes to those
        ''' route settings do not reach existing groups.
        ''' </summary>
        Public Sub New(Parent As List(Of HourGroup), Layer As PlanLayer, Start As DateTime, Finish As DateTime)
            _Layer = Layer
            _Parent = Parent
            _Start = Start
            _Finish = Finish

            _Optimize = Route.Optimize
            _AvoidHighWays = Route.AvoidHighWays
            _AvoidTolls = Route.AvoidTolls
            _AvoidFeries = Route.AvoidFeries

        End Sub
        ''' <summary>
        ''' A sub-group shares its parent's window and layer and differs only in GroupIndex, which
        ''' Appointments uses to select its members.
        ''' </summary>
        Public Sub New(Parent As HourGroup, GroupIndex As Short)
            _ParentGroup = Parent
            _Layer = Parent.Layer
            _Start = Parent.StartTime
            _Finish = Parent.FinishTime
            _Group = GroupIndex

            _Optimize = Route.Optimize
            _AvoidHighWays = Route.AvoidHighWays
            _AvoidTolls = Route.AvoidTolls
            _AvoidFeries = Route.AvoidFeries


        End Sub

        Public ReadOnly Property IsSubGroup As Boolean
            Get
                Return Not Object.Equals(_ParentGroup, Nothing)
            End Get
        End Property

        Public ReadOnly Property Layer As PlanLayer
            Get
                Return _Layer
            End Get
        End Property

        Public ReadOnly Property Route As Route
            Get
                Return Layer.Route
            End Get
        End Property

        ''' <summary>
        ''' For a top-level group, returns the group before it in the list, or Nothing for the
        ''' first. For a sub-group at index 0, returns the parent's previous group, or Nothing when
        ''' the parent is first; other sub-groups get the sibling before them.
        ''' </summary>
        Public ReadOnly Property PreviousGroup() As HourGroup
            Get
                If Not IsSubGroup Then
                    If Not Parent.IndexOf(Me) > 0 Then Return Nothing
                    Return Parent.Item(Parent.IndexOf(Me) - 1)
                Else
                    Select Case Group
                        Case 0
                            If _ParentGroup.Parent.IndexOf(_ParentGroup) <= 0 Then Return Nothing
                            Return _ParentGroup.PreviousGroup
                        Case Else
                            Return _ParentGroup.Groups.Item(_ParentGroup.Groups.IndexOf(Me) - 1)
                    End Select
                End If
            End Get
        End Property
        ''' <summary>
        ''' For a top-level group, returns the following group, or Nothing for the last. For a
        ''' sub-group that is not last, returns the following sibling.
        ''' </summary>
        Public ReadOnly Property NextGroup() As HourGroup
            Get
                If Not IsSubGroup Then
                    If (Parent.IndexOf(Me).Equals(Parent.Count - 1)) Then Return Nothing
                    Return Parent.Item(Parent.IndexOf(Me) + 1)
                Else
                    Select Case Group
                        Case _ParentGroup.Groups.Count - 1
                            'Τελευταία υποομάδα
                            If (_ParentGroup.Parent.IndexOf(_ParentGroup) <= 0) Then Return Nothing
                            Return _ParentGroup.Groups.Item(Parent.IndexOf(Me) - 1)
                        Case Else
                            Return _ParentGroup.Groups.Item(_ParentGroup.Groups.IndexOf(Me) + 1)
                    End Select
                End If
            End Get
        End Property
        ''' <summary>
        ''' Created once per group; call HourGroupTile.Update to refresh its colour and count
        ''' afterwards.
        ''' </summary>
        Protected Friend ReadOnly Property Tile As HourGroupTile

            Get
                If Object.Equals(_Tile, Nothing) Then
                    _Tile = New HourGroupTile(Me)

                End If
                Return _Tile
            End Get

        End Property

        ''' <summary>
        ''' One AppTile per appointment, built on first access. Appointments added later are not
        ''' added to this list.
        ''' </summary>
        Protected Friend ReadOnly Property Tiles As List(Of AppTile)

            Get
                If Object.Equals(_tiles, Nothing) Then
                    _tiles = New List(Of AppTile)

                    For Each app As NortaVan.Data.PersistentObjects.Model.Appointment In Appointments
                        _tiles.AddRange({New AppTile(Me, app)})

                    Next

                End If
                Return _tiles
            End Get

        End Property


        ''' <summary>
        ''' Members are appointments whose Start and Finish equal this window and whose Group equals
        ''' this group's index. A top-level group keeps index 0, so it only lists appointments with
        ''' Group = 0.
        ''' </summary>
        Public ReadOnly Property Appointments As List(Of Appointment)
            Get
                If Not Object.Equals(Route, Nothing) Then


                    Return Route.Appointments _
                   .Where(Function(ap) ap.Start = _Start AndAlso ap.Finish = _Finish AndAlso ap.Group = Me.Group) _
                   .Select(Function(ap) ap).ToList
                Else
                    Return Nothing
                End If
            End Get
        End Property


        Private ReadOnly Property Steps As List(Of String())
            Get
                Return New List(Of String())
            End Get
        End Property

        Protected Friend Property Optimize() As Boolean

            Get
                Return _Optimize
            End Get
            Set(value As Boolean)
                _Optimize = value
            End Set
        End Property


        Protected Friend Property AvoidHighWays() As Boolean

            Get
                Return _AvoidHighWays
            End Get
            Set(value As Boolean)
                _AvoidHighWays = value
            End Set
        End Property


        Protected Friend Property AvoidTolls() As Boolean

            Get
                Return _AvoidTolls
            End Get
            Set(value As Boolean)
                _AvoidTolls = value
            End Set
        End Property

        Protected Friend Property AvoidFeries() As Boolean

            Get
                Return _AvoidFeries
            End Get
            Set(value As Boolean)
                _AvoidFeries = value
            End Set
        End Property

        ''' <summary>
        ''' Returns "lat;lon" with "." decimals. The first group starts at the route's start point;
        ''' other groups start at the Start appointment's coordinates, or "0;0" when there is none.
        ''' </summary>
        Public ReadOnly Property StartPoint As String
            Get
                If IsFirstGroup Then

                    Return String.Format("{0};{1}", Route.StartPoint_Lat.Replace(",", "."), Route.StartPoint_Lon.Replace(",", "."))

                Else
                    If Not Object.Equals(Start, Nothing) Then
                        Return String.Format("{0};{1}", Start.DotLat.Replace(",", "."), Start.Customer.Lon.Replace(",", "."))
                    Else
                        Return "0;0"
                    End If
                End If

            End Get
        End Property
        ''' <summary>
        ''' Concatenates "|lat,lon" for each member. For example, two stops give
        ''' "|37.9,23.7|38.0,23.8".
        ''' </summary>
        Public ReadOnly Property WayPoints As String
            Get
                Dim rString As String = ""
                For Each app As NortaVan.Data.PersistentObjects.Model.Appointment In Appointments
                    ' Any DotLat starting with "0" is treated as not geocoded and skipped.
                    If Not app.DotLat.StartsWith("0") Then
                        Dim pc = String.Format("|{0}", String.Format("{0},{1}", app.DotLat.Replace(",", "."), app.DotLon.Replace(",", ".")))

                        rString += pc

                    End If
                Next
                Return rString
            End Get
        End Property
        Public ReadOnly Property EndPoint As String
            Get

                ' The last group's end is the route's start point coordinates; other groups end at
                ' the Finish appointment's coordinates, or "0;0".
                If IsFinishGroup Then
                    Return String.Format("{0};{1}", Route.StartPoint_Lat.Replace(",", "."), Route.StartPoint_Lon.Replace(",", "."))

                Else

                    If Not Object.Equals(Finish, Nothing) Then
                        Return String.Format("{0};{1}", Finish.DotLat.Replace(",", "."), Finish.Customer.Lon.Replace(",", "."))
                    Else
                        Return "0;0"
                    End If

                End If

            End Get

        End Property
        Public ReadOnly Property Group As Short
            Get
                Return _Group
            End Get
        End Property
        ''' <summary>
        ''' Creates one sub-group per distinct Group value among this group's appointments, then
        ''' pads the list to at least ceil(count / 8) sub-groups. For example, 20 appointments all
        ''' in Group 0 give one grouped sub-group, and since ceil(20/8) = 3, indexes 1 and 2 are
        ''' added.
        ''' </summary>
        Public ReadOnly Property Groups As List(Of HourGroup)
            Get
                If Object.Equals(_Groups, Nothing) Then
                    _Groups = (From ap In Appointments
                               Order By ap.Group
                               Group By idx = ap.Group Into g = Group
                               Select New HourGroup(Me, idx)).ToList

                    If (_Groups.Count < Math.Ceiling(Appointments.Count / 8)) Then
                        For i As Integer = (_Groups.Count) To CInt(Math.Ceiling(Appointments.Count / 8) - 1)
                            _Groups.Add(New HourGroup(Me, CShort(i)))
                        Next
                    End If

                End If
                Return _Groups
            End Get
        End Property

        ''' <summary>
        ''' For example, "09:00-10:00", in 24-hour format.
        ''' </summary>
        Public ReadOnly Property HourGroupDesc As String
            Get
                Return String.Format("{0}-{1}", StartTime.ToString("HH:mm"), FinishTime.ToString("HH:mm"))
            End Get

        End Property

        Public ReadOnly Property Apps As Integer
            Get
                If Not Object.Equals(Appointments, Nothing) Then
                    Return Appointments.Count
                Else
                    Return 0
                End If
            End Get
        End Property

        ''' <summary>
        ''' Counts members whose DotLat starts with "0", the same test WayPoints and AppTile use for
        ''' "not geocoded".
        ''' </summary>
        Public ReadOnly Property NonGeo As Integer
            Get
                Return Appointments.Where(Function(ap) ap.DotLat.StartsWith("0")).Count
            End Get
        End Property

        Public ReadOnly Property StartTime As DateTime
            Get
                Return _Start
            End Get
        End Property
        Public ReadOnly Property FinishTime As DateTime
            Get
                Return _Finish
            End Get
        End Property

        ''' <summary>
        ''' Position in Parent, or -1 when the group is not in that list.
        ''' </summary>
        Public ReadOnly Property Index As Integer
            Get
                Return Parent.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property IsFirstGroup() As Boolean
            Get
                Return Index = 0
            End Get
        End Property
        Public ReadOnly Property IsFinishGroup() As Boolean
            Get
                Return Parent.IndexOf(Me) = Parent.Count - 1
            End Get
        End Property

        ''' <summary>
        ''' Takes the last stop of the previous group: its only appointment, or the one with the
        ''' highest positive Sort. Returns Nothing when there is no previous group, when it is
        ''' empty, or when none of its appointments is sorted.
        ''' </summary>
        Public ReadOnly Property Start() As Appointment
            Get
                If Not Object.Equals(PreviousGroup, Nothing) AndAlso PreviousGroup.Apps = 1 Then
                    Return PreviousGroup.Appointments.Item(0)
                ElseIf Not Object.Equals(PreviousGroup, Nothing) AndAlso PreviousGroup.Apps > 1 Then
                    Return (From ap In PreviousGroup.Appointments
                            Where ap.Sort > 0
                            Order By ap.Sort Descending
                            Select ap).FirstOrDefault
                Else
                    Return Nothing
                End If
            End Get
        End Property
        ''' <summary>
        ''' Taken from the next group: its only appointment, or, when it has several, the last
        ''' element of its Sort &gt; 0 appointments ordered by descending Sort, which is the one
        ''' with the lowest positive Sort.
        ''' </summary>
        Public ReadOnly Property Finish() As Appointment
            Get
                If Not Object.Equals(NextGroup, Nothing) AndAlso NextGroup.Apps = 1 Then
                    Return NextGroup.Appointments.Item(0)
                ElseIf Not Object.Equals(NextGroup, Nothing) AndAlso NextGroup.Apps > 1 Then
                    Return (From ap In NextGroup.Appointments
                            Where ap.Sort > 0
                            Order By ap.Sort Descending
                            Select ap).LastOrDefault
                Else
                    Return Nothing
                End If
            End Get
        End Property
        Public ReadOnly Property Stops As Integer
            Get
                Return 0
            End Get
        End Property
        ''' <summary>
        ''' Checks run in order and the first match wins. For example, a first group that has a next
        ''' group and 10 geocoded appointments reports NeedStops because of the count above 8. Any
        ''' non-geocoded member outranks every state except Empty.
        ''' </summary>
        Public ReadOnly Property State() As GroupState
            Get
                If Appointments.Count = 0 Then
                    Return GroupState.Empty
                ElseIf NonGeo > 0 Then
                    Return GroupState.NotGeocoded
                ElseIf Not Started Then
                    Return GroupState.NotStarted
                ElseIf Not Finished Then
                    Return GroupState.NotStoped
                ElseIf Appointments.Count > 8 Then
                    Return GroupState.NeedStops
                ElseIf (Appointments.Where(Function(ap) (ap.Sort = 0 And ap.Customer.Geocoded)).Count > 0) Then
                    Return GroupState.NeedOptimization
                Else
                    Return GroupState.Optimized
                End If
            End Get
        End Property
        ''' <summary>
        ''' The first group is always started. Any other group counts as started only when its
        ''' previous group provides a Start appointment.
        ''' </summary>
        Public ReadOnly Property Started As Boolean
            Get
                Return IsFirstGroup OrElse Not Object.Equals(Start, Nothing)
            End Get
        End Property
        Public ReadOnly Property Finished As Boolean
            Get
                Return IsFinishGroup OrElse Not Object.Equals(Finish, Nothing)
            End Get
        End Property
        ''' <summary>
        ''' Numbering runs across groups. For sizes 3 and 4, the first group covers 1-3 and the
        ''' second 4-7. Each call recurses back through every previous group.
        ''' </summary>
        Public ReadOnly Property Min As Short
            Get
                If Not Object.Equals(PreviousGroup, Nothing) Then
                    Return CShort(PreviousGroup.Max + 1)
                Else
                    Return 1
                End If
            End Get
        End Property
        Public ReadOnly Property Max As Short
            Get
                If Not Object.Equals(PreviousGroup, Nothing) Then
                    Return CShort(PreviousGroup.Max + Me.Appointments.Count)
                Else
                    Return CShort(Me.Appointments.Count)
                End If
            End Get
        End Property
        Public ReadOnly Property LayerPolyData As MapItemStorage
            Get
                Return CType(Layer.Path.Data, MapItemStorage)
            End Get
        End Property

        ''' <summary>
        ''' Resets Sort, Distance, Duration and Arrival on every appointment of the route, not only
        ''' this group's, and commits when anything is dirty. It then redraws this group's pins and
        ''' empties its path.
        ''' </summary>
        Protected Friend Sub Clear()
            _ds = Nothing
            For Each app As NortaVan.Data.PersistentObjects.Model.Appointment In Route.Appointments
                With app
                    .Sort = 0
                    .Distance = 0
                    .Duration = Nothing
                    .Arrival = Nothing

                End With
            Next

            ' Uses the session of the appointments collection to commit, rather than the layer's
            ' uow property.
            Dim uow = CType(Route.Appointments.Session, oUnitOfWork)
            If uow.GetObjectsToSave.Count > 0 Then uow.CommitChanges()
            uow = Nothing

            ReloadIcons()
            ' Reading GroupPath creates the polyline and adds it to the Path layer if it does not
            ' exist yet, so clearing can add an empty line to the map.
            GroupPath.Points.Clear()

        End Sub


        Private _Icons As Dictionary(Of String, Bitmap)
        ''' <summary>
        ''' Per-group cache, separate from the layer's LayerIcons, so the same icon may be drawn
        ''' once in each cache.
        ''' </summary>
        Private ReadOnly Property Icons As Dictionary(Of String, Bitmap)
            Get
                If _Icons Is Nothing Then _Icons = New Dictionary(Of String, Bitmap)
                Return _Icons
            End Get
        End Property

        Private Function atColor(Route As Route) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(CInt(Route.COLOR))
        End Function
        Private Function HourColor(Hour As Global.NortaVan.Data.PersistentObjects.Model.HourGroup) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(CInt(Hour.COLOR))
        End Function


        ''' <summary>
        ''' Draws the same numbered icon as the layer-level GetIcon but stores it in this group's
        ''' Icons cache. It also returns Nothing on failure without caching anything.
        ''' </summary>
        Public Function GetIcon(row As Appointment) As Bitmap

            Dim iBmp As Bitmap = Nothing
            Dim font As Font = Nothing
            Dim textColor As System.Drawing.Color = New System.Drawing.Color
            Dim gfx As Graphics = Nothing
            Dim bmp As Bitmap = Nothing

            Dim iName As String = IconName(row.Route.OID, row.Sort, System.Drawing.Color.FromArgb(CInt(row.HourGroup.COLOR)))

            'Αν υπάρχει

            If Icons.ContainsKey(iName) Then
                iBmp = Icons(iName)
            Else

                Dim size As Integer = 32
                Dim border As Integer = 2
                Dim size2 As Integer = size - (border * 2)

                Try


                    font = New Font("Segoe UI", 14, FontStyle.Regular, GraphicsUnit.Pixel)
                    If (Not Object.Equals(row.HourGroup.ForeColor, Nothing)) Then
                        textColor = System.Drawing.Color.FromArgb(CInt(row.HourGroup.ForeColor))
                    Else
                        textColor = System.Drawing.Color.White
                    End If

                    bmp = New Bitmap(size, size, Imaging.PixelFormat.Format64bppPArgb)


                    gfx = Graphics.FromImage(bmp)
                    gfx.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

                    Dim rect As New Rectangle(0, 0, bmp.Width, bmp.Height)

                    Dim backcolor As System.Drawing.Color = System.Drawing.Color.LightBlue
                    Dim bordercolor As System.Drawing.Color = System.Drawing.Color.DarkBlue

                    Dim topColor As System.Drawing.Color = atColor(row.Route)
                    Dim bottomColor As System.Drawing.Color = HourColor(row.HourGroup)

                    gfx.FillRectangle(Brushes.Transparent, rect)


                    Dim rect1 As New Rectangle
                    Dim rect2 As New Rectangle


                    rect1 = New Rectangle(border, border, 28, 21)
                    rect2 = New Rectangle(border, border + 20, 28, 7)
                    gfx.FillRectangle(New SolidBrush(bottomColor), rect1)
                    gfx.FillRectangle(New SolidBrush(topColor), rect2)

                    Dim s1 As New SizeF
                    Dim s2 As New SizeF
                    s1 = gfx.MeasureString(CStr(row.Sort), font)
                    s2 = gfx.MeasureString(CStr(row.Group), font)

                    Dim x1 As Double = CInt((rect1.Width / 2) - (s1.Width / 2)) + border
                    Dim y1 As Double = CInt((rect1.Height / 2) - (s1.Height / 2)) + border

                    gfx.DrawString(
                                    CStr(row.Sort),
                                    font,
                                    New SolidBrush(textColor),
                                    CSng(x1),
                                    CSng(y1))

                    ' The 64-bit source is converted through an icon handle, and the resulting
                    ' copy is cached, so disposing bmp in Finally does not affect it.
                    iBmp = Icon.FromHandle(bmp.GetHicon()).ToBitmap()

                    Icons.Add(iName, iBmp)


                Catch ex As Exception
                    iBmp = Nothing
                Finally
                    gfx.Dispose()
                    bmp.Dispose()
                End Try
            End If

            Return iBmp


        End Function

        Public Function IconName(Route As Guid, Counter As Integer, Color As System.Drawing.Color) As String
            Return String.Format("{0}|{1}|{2}", Route.ToString, Counter, Color.ToArgb)
        End Function
        ''' <summary>
        ''' Finds each member's pin by comparing the Tag value with the appointment and sets the
        ''' numbered icon from this group's GetIcon. The Try wraps the whole loop, so one failure
        ''' silently skips the remaining appointments.
        ''' </summary>
        Protected Friend Sub ReloadIcons()

            Try
                For Each app As NortaVan.Data.PersistentObjects.Model.Appointment In Appointments

                    Dim pc = (From e As MapCustomElement In Layer.Data.Items
                              Where CType(e.Attributes("Tag").Value, Appointment).Equals(app)
                              Select e).FirstOrDefault

                    If Not Object.Equals(pc, Nothing) Then
                        With DirectCast(pc, MapCustomElement)
                            Dim grp = Layer.ItemGroup(app)
                            .Image = GetIcon(app)
                            .Padding = New System.Windows.Forms.Padding(8)
                            .IsHitTestVisible = True

                        End With
                    End If

                Next
            Catch ex As Exception

            End Try

        End Sub
        ''' <summary>
        ''' Created once and added to the Path layer's storage at that time, so Layer.Path must
        ''' already be set. The "HourGroupDesc" attribute feeds the tooltip pattern, which shows the
        ''' group's window on hover.
        ''' </summary>
        Public ReadOnly Property GroupPath As MapPolyline
            Get
                If Object.Equals(_GroupPath, Nothing) Then

                    _GroupPath = New MapPolyline
                    With _GroupPath
                        .Stroke = System.Drawing.Color.FromArgb(CInt(Route.COLOR))
                        .StrokeWidth = 4
                        .IsHitTestVisible = True
                        .HighlightedStrokeWidth = 4
                        .HighlightedStroke = System.Drawing.Color.Red
                    End With
                    _GroupPath.Attributes.Add(New MapItemAttribute With {.Name = "HourGroupDesc", .Type = GetType(Double), .Value = Me.HourGroupDesc})
                    _GroupPath.ToolTipPattern = "{HourGroupDesc}"

                    LayerPolyData.Items.Add(_GroupPath)
                End If
                Return _GroupPath
            End Get
        End Property
        Private _GroupPath As MapPolyline
        Private Shared ds As DataSet = Nothing

    End Class
    ''' <summary>
    ''' Results of HourGroup.State, listed in the order State tests them. HourGroupTile picks its
    ''' colour from these values.
    ''' </summary>
    Public Enum GroupState As Short
        Empty = 0 'Κανένας προορισμός
        NotGeocoded = 1 'Βρέθηκαν προορισμοί που δεν είναι γεωκωδικοποιημένοι
        NotStarted = 2
        NotStoped = 3
        NeedStops = 4 'Αναγκαιότητα προσθήκης δεδομένων στάσης

        NeedOptimization = 5 'Υπάρχουν ανενεργοί προορισμοί ( Προς προσθήκη ).
        Optimized = 6

    End Enum

    ''' <summary>
    ''' Medium tile showing a group's time window and its appointment count, coloured by State.
    ''' </summary>
    Public Class HourGroupTile

        Inherits Tile
        Private _Group As HourGroup

        Public ReadOnly Property HourGroup As HourGroup
            Get
                Return _Group
            End Get
        End Property

        Public Sub New(Group As HourGroup)
            _Group = Group

            ' Every group tile goes into the same tile group name; AppTile uses that name too
            ' unless given another.
            Me.Group = "Ωράρια"
            Me.Properties.ItemSize = TileItemSize.Medium
            Me.Elements.Add(dx_tle_Title)
            Me.Elements.Add(Me.dx_tle_Apps)

            With Me.Appearances
                With .Normal
                    .BackColor = Me.TileBackColor
                    .BorderColor = Me.TileBackColor
                End With
                With .Selected
                    .BorderColor = System.Drawing.Color.Transparent
                End With
            End With

        End Sub

        ''' <summary>
        ''' Red for NotGeocoded, OrangeRed for NotStarted and NotStoped, Orange for NeedStops and
        ''' Gold for NeedOptimization. Returning Nothing from a Color property yields the default
        ''' (empty) colour.
        ''' </summary>
        Private ReadOnly Property TileBackColor As System.Drawing.Color
            Get
                Select Case HourGroup.State
                    Case GroupState.NotGeocoded
                        Return System.Drawing.Color.Red

                    Case GroupState.NotStarted, GroupState.NotStoped
                        Return System.Drawing.Color.OrangeRed

                    Case GroupState.NeedStops
                        Return System.Drawing.Color.Orange

                    Case GroupState.NeedOptimization
                        Return System.Drawing.Color.Gold

                    Case GroupState.Optimized
                        Return Nothing

                    Case Else
                        Return Nothing

                End Select
            End Get
        End Property

        Protected Friend ReadOnly Property Layer As PlanLayer
            Get
                Return HourGroup.Layer
            End Get
        End Property

        ''' <summary>
        ''' The constructor sets the colour and count only once, so call this after the group's
        ''' appointments or their geocoding change.
        ''' </summary>
        Public Sub Update()
            Me.Appearances.Normal.BackColor = Me.TileBackColor
            Me.dx_tle_Apps.Text = CStr(Me.HourGroup.Appointments.Count)

        End Sub
        Private _dx_tle_Title As TileItemElement
        Public ReadOnly Property dx_tle_Title As TileItemElement
            Get
                If _dx_tle_Title Is Nothing Then
                    _dx_tle_Title = New TileItemElement()
                    With _dx_tle_Title
                        With .Appearance
                            With .Normal
                                .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                            With .Selected
                                .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .BorderColor = System.Drawing.Color.Red
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With
                        ' The window text is fixed when the element is first built; Update does
                        ' not refresh it.
                        .Text = String.Format("{0}-{1}", Me.HourGroup.StartTime.ToString("HH:mm"), Me.HourGroup.FinishTime.ToString("HH:mm"))
                        .TextAlignment = TileItemContentAlignment.TopLeft
                        .TextLocation = New Point(-5, -5)
                    End With

                End If
                Return _dx_tle_Title
            End Get

        End Property

        Private _dx_tle_Apps As TileItemElement
        Public ReadOnly Property dx_tle_Apps As TileItemElement
            Get
                If _dx_tle_Apps Is Nothing Then
                    _dx_tle_Apps = New TileItemElement()
                    With _dx_tle_Apps
                        With .Appearance
                            With .Normal
                                .Font = New Font("Segoe UI", 32, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                            With .Selected
                                .Font = New Font("Segoe UI", 32, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .BorderColor = System.Drawing.Color.Red
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With
                        ' Count captured at creation; Update rewrites it.
                        .Text = CStr(Me.HourGroup.Appointments.Count)
                        .TextAlignment = TileItemContentAlignment.MiddleCenter
                    End With

                End If
                Return _dx_tle_Apps
            End Get

        End Property

    End Class

    ''' <summary>
    ''' Wide tile for one appointment, showing the customer's last name, the Sort number and one
    ''' more value field.
    ''' </summary>
    Public Class AppTile

        Inherits Tile
        Private _hg As HourGroup
        Private _App As Appointment

        Public ReadOnly Property HourGroup As HourGroup
            Get
                Return _hg
            End Get
        End Property

        Public ReadOnly Property Appointment As Appointment
            Get
                Return _App
            End Get
        End Property

        Public Sub New(Hg As HourGroup, App As Appointment, Optional GroupName As String = Nothing)
            _hg = Hg
            _App = App

            ' Without a GroupName the tile joins the same named tile group as the HourGroupTile.
            If Object.Equals(GroupName, Nothing) Then
                Me.Group = "Ωράρια"
            Else
                Me.Group = GroupName

            End If

            Me.Properties.ItemSize = TileItemSize.Wide
            Me.Elements.Add(dx_tle_Title)
            Me.Elements.Add(Me.dx_tle_Sort)
            Me.Elements.Add(Me.dx_tle_Arrival)

            With Me.Appearances
                With .Normal
                    .BackColor = Me.TileBackColor
                    .BorderColor = Me.TileBackColor
                End With
                With .Selected
                    .BorderColor = System.Drawing.Color.Transparent
                End With
            End With

        End Sub
        Private ReadOnly Property TileBackColor As System.Drawing.Color
            Get
                ' Red when DotLat starts with "0", the not-geocoded test used by HourGroup too;
                ' otherwise the default (empty) colour.
                If Appointment.DotLat.StartsWith("0") Then Return System.Drawing.Color.Red
                Return Nothing
            End Get

        End Property

        Private _dx_tle_Title As TileItemElement
        Public ReadOnly Property dx_tle_Title As TileItemElement
            Get
                If _dx_tle_Title Is Nothing Then
                    _dx_tle_Title = New TileItemElement()
                    With _dx_tle_Title
                        With .Appearance
                            With .Normal
                                .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                            With .Selected
                                .Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .BorderColor = System.Drawing.Color.Red
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With
                        .Text = Appointment.Customer.LastName
                        .TextAlignment = TileItemContentAlignment.TopLeft
                        .TextLocation = New Point(-5, -5)
                    End With

                End If
                Return _dx_tle_Title
            End Get

        End Property

        Private _dx_tle_Sort As TileItemElement
        Public ReadOnly Property dx_tle_Sort As TileItemElement
            Get
                If _dx_tle_Sort Is Nothing Then
                    _dx_tle_Sort = New TileItemElement()
                    With _dx_tle_Sort
                        With .Appearance
                            With .Normal
                                .Font = New Font("Segoe UI", 32, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                            With .Selected
                                .Font = New Font("Segoe UI", 32, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .BorderColor = System.Drawing.Color.Red
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With
                        .Text = CStr(Me.Appointment.Sort)
                        .TextAlignment = TileItemContentAlignment.MiddleRight
                    End With

                End If
                Return _dx_tle_Sort
            End Get

        End Property

        Private _dx_tle_Arrival As TileItemElement
        Public ReadOnly Property dx_tle_Arrival As TileItemElement
            Get
                If _dx_tle_Arrival Is Nothing Then
                    _dx_tle_Arrival = New TileItemElement()
                    With _dx_tle_Arrival
                        With .Appearance
                            With .Normal
                                .Font = New Font("Segoe UI", 11, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                            With .Selected
                                .Font = New Font("Segoe UI", 11, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                                .Options.UseFont = True
                                .Options.UseTextOptions = True
                                .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                .BorderColor = System.Drawing.Color.Red
                                .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            End With
                        End With
                        ' At creation this element shows the appointment's Distance; Update later
                        ' overwrites it with Duration.
                        .Text = CStr(Appointment.Distance)
                        .TextAlignment = TileItemContentAlignment.BottomLeft
                    End With

                End If
                Return _dx_tle_Arrival
            End Get

        End Property

        ''' <summary>
        ''' Refreshes the colour and the value fields after Calculate or a reorder changes the
        ''' appointment.
        ''' </summary>
        Public Sub Update()
            Me.Appearances.Normal.BackColor = Me.TileBackColor
            Me.dx_tle_Sort.Text = CStr(Me.Appointment.Sort)
            Me.dx_tle_Arrival.Text = CStr(Me.Appointment.Duration)
        End Sub

    End Class

End Class
