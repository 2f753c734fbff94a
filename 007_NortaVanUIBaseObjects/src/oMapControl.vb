Imports DevExpress.XtraMap

''' <summary>
''' The map of the editors, the location and polygon finders and the map screens: centred on the
''' configured point at the configured zoom, with one layer that marks the current location.
''' </summary>
Public Class oMapControl
    Inherits MapControl

    Private ReadOnly _LocationStorage As New MapItemStorage
    Private ReadOnly _LocationLayer As New VectorItemsLayer With {.Data = _LocationStorage}
    Private _CurrentLocation As GeoPoint
    Private _AppointmentsLayer As AppsLayer
    Private _uow As NortaVan.Data.BaseObjects.oUnitOfWork

    Public Sub New()
        MyBase.New()
        Layers.Add(_LocationLayer)
    End Sub

    ''' <summary>
    ''' Centres the map on UIHelper.GIS_Google_CenterPoint ("longitude,latitude") at
    ''' UIHelper.GIS_Google_ZoomLevel; ShowCrossTab shows the navigation panel.
    ''' </summary>
    Public Sub Initialize(ShowCrossTab As Boolean)
        Dim parts = UIHelper.GIS_Google_CenterPoint.Split(","c)
        If parts.Length = 2 Then
            CenterPoint = New GeoPoint(Double.Parse(parts(1), Globalization.CultureInfo.InvariantCulture), Double.Parse(parts(0), Globalization.CultureInfo.InvariantCulture))
        End If
        ZoomLevel = UIHelper.GIS_Google_ZoomLevel
        NavigationPanelOptions.Visible = ShowCrossTab
    End Sub

    ''' <summary>
    ''' The point found last: the map centres on it and shows a pin there.
    ''' </summary>
    Public Property CurrentLocation As GeoPoint
        Get
            Return _CurrentLocation
        End Get
        Set(value As GeoPoint)
            _CurrentLocation = value
            _LocationStorage.Items.Clear()
            If value Is Nothing Then Exit Property
            _LocationStorage.Items.Add(New MapPushpin With {.Location = value})
            CenterPoint = value
        End Set
    End Property

    ''' <summary>
    ''' The layer of the current location.
    ''' </summary>
    Public ReadOnly Property CurrentLayer As VectorItemsLayer
        Get
            Return _LocationLayer
        End Get
    End Property

    ''' <summary>
    ''' The layer of the day's appointments, made and added on first use.
    ''' </summary>
    Public ReadOnly Property AppointmentsLayer As AppsLayer
        Get
            If _AppointmentsLayer Is Nothing Then
                _AppointmentsLayer = New AppsLayer(Me)
                Layers.Add(_AppointmentsLayer)
            End If
            Return _AppointmentsLayer
        End Get
    End Property

    ''' <summary>
    ''' The layers of the next days' appointments, in day order.
    ''' </summary>
    Public ReadOnly Property NextDaysApps As New List(Of NextDayApps)

    ''' <summary>
    ''' The unit of work the map's layers read their records in.
    ''' </summary>
    Public ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
        Get
            If Equals(_uow, Nothing) Then _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

End Class
