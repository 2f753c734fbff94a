' Shows tracked trucks as van icons on a DevExpress map layer and keeps their positions current
' while the layer is visible. The constructor binds a lazily built list of FleetData, one per
' enabled truck with a tracker, to a ListSourceDataAdapter. The adapter reads latitude and
' longitude from each item's gps.location and puts the FleetData itself into the map item's Tag.
' On each tick, a timer asks Helper for tracker states and writes status and GPS back into those
' same FleetData objects. It then reruns the DataLoaded handler to move and recolor the items, and
' raises DataChanged to redraw the map.
Imports DevExpress.XtraMap
Imports DevExpress.Xpo
Imports NortaVan.Data.Controler
Imports NortaVan.Utils.Tracking

Public Class FleetLayer
    Inherits VectorItemsLayer

#Region "Variables"

    Protected _map As BaseObjects.oMapControl
    Protected _data As ListSourceDataAdapter

    Protected _datasource As List(Of FleetData)
    Public Event DataChanged As EventHandler

    ''' <summary>
    ''' The setting is in seconds and is multiplied to milliseconds, so a value of 30 gives a 30000
    ''' ms interval; a WinForms timer raises Tick on the UI thread.
    ''' </summary>
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = dbHelper.Defaults.CurrentDevice.GIS_Truck_Interval * 1000}
    Private _attr_tag As MapItemAttributeMapping

#End Region

#Region "Initializers"

    Public Sub New(ByVal Map As BaseObjects.oMapControl, Optional Visible As Boolean = False)

        Name = "FleetLayer"
        _map = Map
        ZIndex = 182

        Data = New ListSourceDataAdapter()
        With DirectCast(Data, ListSourceDataAdapter)

            .DefaultMapItemType = MapItemType.Custom
            .Mappings.Latitude = "gps.location.lat"
            .Mappings.Longitude = "gps.location.lng"
            With .AttributeMappings
                ' FleetLayer_DataLoaded casts each item's Tag to FleetData, so this mapping must
                ' stay in place.
                .Add(attr_tag)
            End With
        End With

        ' The adapter gets the same list instance that timer_Tick later updates in place, so
        ' positions change without rebinding.
        DirectCast(Data, ListSourceDataAdapter).DataSource = datasource
        Me.Visible = dbHelper.Defaults.CurrentDevice.GIS_ShowTrucks

        AddHandler DataChanged, AddressOf OnDataChanged

    End Sub

#End Region

    Private Sub RaiseDataChanged()
        RaiseEvent DataChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub OnDataChanged(sender As Object, e As EventArgs)
        ' Suspending and immediately resuming forces one re-render of the map after each refresh.
        _map.SuspendRender()
        _map.ResumeRender()
    End Sub

    Private Sub ApplyPattern()
        ' Braced names are filled from item attributes, and text after a colon is a format string
        ' for that value.
        ToolTipPattern =
            "<b>{Name} {CustomerYear:YYYY}</b>" & ControlChars.NewLine &
            "{Address}" & ControlChars.NewLine &
            "{Place}" & ControlChars.NewLine &
            "<b>{Start:HH:mm} - {Finish:HH:mm}</b>" & ControlChars.NewLine &
            "<b>{Arroval:HH:mm}</b>" & ControlChars.NewLine &
            "<b>{Remarks}</b>" & ControlChars.NewLine &
            "{cRem1}" & ControlChars.NewLine &
            "{cRem2}" & ControlChars.NewLine &
            "{cRem3}" & ControlChars.NewLine
    End Sub

    Public ReadOnly Property attr_tag As MapItemAttributeMapping
        Get
            If _attr_tag Is Nothing Then
                ' Built on first access and then reused, so the constructor and any later caller
                ' share one mapping object.
                _attr_tag = New MapItemAttributeMapping("Tag", "This", FieldValueType.Complex)
            End If
            Return _attr_tag
        End Get
    End Property

#Region "Layer Events"

    Private Sub FleetLayer_VisibleChanged(sender As Object, e As LayerVisibleChangedEventArgs) Handles Me.VisibleChanged
        ' Adding the handler on show and removing it on hide keeps the timer idle and unsubscribed
        ' while the layer is hidden.
        Select Case e.Visible
            Case True
                AddHandler timer.Tick, AddressOf timer_Tick
                timer.Enabled = True

            Case False
                timer.Enabled = False
                RemoveHandler timer.Tick, AddressOf timer_Tick
        End Select
    End Sub

    Private Sub FleetLayer_DataLoaded(sender As Object, e As DataLoadedEventArgs) Handles Me.DataLoaded
        With e
            _map.SuspendRender()
            ' Each item is typed as MapCustomElement, which relies on DefaultMapItemType being
            ' Custom.
            For Each __item As MapCustomElement In DirectCast(DirectCast(e, MapItemsLoadedEventArgs).Items, IEnumerable(Of MapItem))
                Dim fd As FleetData = DirectCast(__item.Tag, FleetData)
                With __item
                    ' Trucks with no state received yet stay at 0,0, the location datasource gives
                    ' them.
                    .Location = New GeoPoint(fd.gps.location.lat, fd.gps.location.lng)
                    .Padding = New Padding(8)
                End With

                ' Moving trucks are green, parked trucks are orange, and stopped or any other
                ' status is black.
                Select Case fd.Status
                    Case Navixy.movement_status.moving
                        __item.Image = Core.Resources.Images.MapIcons.van_green

                    Case Navixy.movement_status.stopped
                        __item.Image = Core.Resources.Images.MapIcons.van_black

                    Case Navixy.movement_status.parked
                        __item.Image = Core.Resources.Images.MapIcons.van_orange

                    Case Else
                        __item.Image = Core.Resources.Images.MapIcons.van_black

                End Select

            Next
            _map.ResumeRender()

        End With
    End Sub

    Private Sub FleetLayer_AttributeDisplayValueEdit(sender As Object, e As DevExpress.Map.AttributeDisplayValueEditEventArgs) Handles Me.AttributeDisplayValueEdit


    End Sub

    Private Sub FleetLayer_Error(sender As System.Object, e As MapErrorEventArgs) Handles Me.Error

    End Sub

    Private Sub FleetLayer_ViewportChanged(sender As Object, e As ViewportChangedEventArgs) Handles Me.ViewportChanged
    End Sub

#End Region

    Public ReadOnly Property Trucks As List(Of Data.PersistentObjects.Model.Truck)
        Get
            ' The truck list is loaded once from a new unit of work and cached, so trucks changed
            ' in the database afterwards are not seen by this layer.
            If Object.Equals(_Trucks, Nothing) Then
                _Trucks = dbHelper.NewUnitOfWork.Query(Of Data.PersistentObjects.Model.Truck)().ToList()
            End If
            Return _Trucks
        End Get
    End Property

    Public ReadOnly Property Providers As List(Of Data.PersistentObjects.Model.Tracking)
        Get
            ' Recomputed on every call from the cached trucks, with duplicate Tracking objects
            ' removed.
            Return (From o As Data.PersistentObjects.Model.Truck In Trucks
                    Select o.Tracking).Distinct.ToList
        End Get
    End Property

    Public ReadOnly Property datasource As List(Of FleetData)
        Get
            If Object.Equals(_datasource, Nothing) Then
                _datasource = New List(Of FleetData)

                ' Only enabled trucks with a positive TrackingID get an entry; for example, an
                ' enabled truck with TrackingID 7 becomes TrackerID 7, stopped, at 0,0.
                For Each o In Trucks.Where(Function(x) x.ENABLED AndAlso x.TrackingID > 0)
                    Dim __item = New FleetData With {.TruckID = o.OID, .TrackerID = o.TrackingID, .Status = Navixy.movement_status.stopped, .Plate = o.Plate, .Phone = o.Phone}
                    __item.gps = New Navixy.response_data_gps_source
                    __item.gps.location = New Navixy.location With {.lat = 0.0F, .lng = 0.0F}
                    _datasource.Add(__item)
                Next
            End If
            Return _datasource
        End Get
    End Property

    Public Class FleetData
        Public Property TruckID As Guid
        Public Property TrackerID As Integer
        Public Property gps As Navixy.response_data_gps_source
        Public Property Status As Navixy.movement_status
        Public Property Phone As String
        Public Property Plate As String
        Public ReadOnly Property Image As Drawing.Image
            Get
                ' Moving, parked and stopped all give the green van; any other status gives the
                ' red bullet.
                Select Case Status
                    Case Navixy.movement_status.moving
                        Return Core.Resources.Images.MapIcons.van_green
                    Case Navixy.movement_status.parked
                        Return Core.Resources.Images.MapIcons.van_green
                    Case Navixy.movement_status.stopped
                        Return Core.Resources.Images.MapIcons.van_green
                    Case Else
                        Return Core.Resources.Images.MapIcons.bullet_red
                End Select
            End Get
        End Property
    End Class

#Region "Timer"

    ''' <summary>
    ''' Nothing until the first tick. After that it is computed once from the first Navixy
    ''' tracking's credentials and reused for every later request.
    ''' </summary>
    Protected hash As String = Nothing
    Protected _Trucks As List(Of Data.PersistentObjects.Model.Truck)

    Private Sub timer_Tick(sender As System.Object, e As System.EventArgs)

        Dim __Trucks As IEnumerable(Of Data.PersistentObjects.Model.Truck)
        Dim __tp As Data.PersistentObjects.Model.Tracking
        Dim __dle As DevExpress.XtraMap.MapItemsLoadedEventArgs

        Try
            ' Trucks whose TrackingID is 0 are skipped.
            __Trucks = From o As Data.PersistentObjects.Model.Truck In Trucks
                       Where Not Object.Equals(o.TrackingID, 0)

            ' First throws when no truck uses Navixy tracking; the Catch below swallows it, and
            ' the Finally still raises DataChanged.
            __tp = (From oo As Data.PersistentObjects.Model.Truck In __Trucks
                    Where oo.Tracking.Provider = Core.General.Tracking.Navixy
                    Select oo.Tracking).Distinct.First

            If Object.Equals(hash, Nothing) Then hash = Helper.Hash(__tp.UserName, __tp.Password)

            ' The loop runs once per distinct Navixy tracking, and each pass sends every TrackerID
            ' in datasource with the same shared hash.
            For Each __tp In (From oo As Data.PersistentObjects.Model.Truck In __Trucks
                              Where oo.Tracking.Provider = Core.General.Tracking.Navixy
                              Select oo.Tracking).Distinct()

                ' The async work runs on the thread pool so its Await does not need the UI thread
                ' that .Result blocks; the tick waits until states arrive.
                Dim ok As Boolean = Task.Run(Async Function()
                                                 Dim __ids As Integer() = datasource.Select(Function(x) x.TrackerID).ToArray
                                                 If __ids.Count > 0 Then
                                                     ' Tracker IDs are joined into one comma list, so IDs
                                                     ' 12 and 15 are sent as "12,15".
                                                     Dim __states As Navixy.response_states = Await Helper.States(hash, String.Join(Of Integer)(",", __ids))
                                                     If Not Object.Equals(DirectCast(Data, ListSourceDataAdapter).DataSource, Nothing) Then
                                                         For Each fd As FleetData In datasource
                                                             ' Trackers missing from the response, or with an
                                                             ' empty value, keep their previous status and
                                                             ' position.
                                                             Dim __state = __states.states.Where(Function(x) x.Key = fd.TrackerID).FirstOrDefault
                                                             If Not Object.Equals(__state, Nothing) AndAlso Not Object.Equals(__state.Value, Nothing) Then
                                                                 fd.Status = __state.Value.connection_status
                                                                 fd.gps = __state.Value.gps
                                                             End If
                                                         Next
                                                     End If
                                                     Return True
                                                 End If
                                                 Return False
                                             End Function).Result

            Next

            ' The args are rebuilt from the layer's current DataItems so the DataLoaded handler
            ' reapplies location and icon to every item.
            __dle = New DevExpress.XtraMap.MapItemsLoadedEventArgs(DataItems)
            FleetLayer_DataLoaded(Me, __dle)


        Catch ex As Exception

        Finally
            ' Runs on success and on swallowed errors alike, so the map is redrawn after every
            ' tick.
            RaiseDataChanged()

        End Try


    End Sub

#End Region

End Class
