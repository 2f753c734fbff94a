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
            RaiseEvent CurrentChanged(value)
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

    ''' <summary>
    ''' Raised when CurrentLocation is set, with the new point (Nothing when cleared).
    ''' </summary>
    Public Event CurrentChanged(e As GeoPoint)

    ''' <summary>
    ''' Raised when the user clicks or double-clicks on an overlay of the map.
    ''' </summary>
    Public Event OverlayClicked(sender As Object, args As MouseEventArgs)
    Public Event OverlayDoubleClicked(sender As Object, args As MouseEventArgs)

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If CalcHitInfo(e.Location).InUIElement Then RaiseEvent OverlayClicked(Me, e)
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        If CalcHitInfo(e.Location).InUIElement Then RaiseEvent OverlayDoubleClicked(Me, e)
    End Sub

    Private _ScrollArea As MapBounds

    ''' <summary>
    ''' The area the user may pan in (the device's GIS_ScrollArea); Nothing or empty leaves the
    ''' map free. The centre is brought back into the area after each pan.
    ''' </summary>
    Public Property ScrollArea As MapBounds
        Get
            Return _ScrollArea
        End Get
        Set(value As MapBounds)
            _ScrollArea = value
            KeepInScrollArea()
        End Set
    End Property

    Private Sub KeepInScrollArea()
        If _ScrollArea Is Nothing OrElse _ScrollArea.IsEmpty OrElse CenterPoint Is Nothing Then Return
        If _ScrollArea.Contains(CenterPoint) Then Return
        Dim lon = Math.Min(Math.Max(CenterPoint.GetX, _ScrollArea.Left), _ScrollArea.Right)
        Dim lat = Math.Min(Math.Max(CenterPoint.GetY, _ScrollArea.Bottom), _ScrollArea.Top)
        CenterPoint = New GeoPoint(lat, lon)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        KeepInScrollArea()
    End Sub

    ''' <summary>
    ''' The device's render mode (GIS_RenderMode), kept for the base tile layer.
    ''' </summary>
    Public Property RenderMode As RenderMode

    ''' <summary>
    ''' The base tile layers, under the other layers; ReloadProvider fills them.
    ''' </summary>
    Public ReadOnly Property BaseSettings As New List(Of ImageLayer)

    ''' <summary>
    ''' Sets the base tile layer's provider from the current device's GIS_Provider and
    ''' GIS_Transparency, making the layer on first use.
    ''' </summary>
    Public Sub ReloadProvider()
        If BaseSettings.Count = 0 Then
            Dim baseLayer As New ImageLayer With {.ZIndex = 0}
            BaseSettings.Add(baseLayer)
            Layers.Insert(0, baseLayer)
        End If
        Dim provider As MapDataProviderBase
        Select Case CType(UIHelper.MySharedSettings.GIS.Provider, NortaVan.Core.General.MapProvider)
            Case NortaVan.Core.General.MapProvider.MapTiler
                provider = New MapTilerDataProvider
            Case NortaVan.Core.General.MapProvider.OpenMapTiles
                provider = New OpenMapTilesDataProvider
            Case Else
                provider = New OpenStreetMapDataProvider
        End Select
        For Each layer In BaseSettings
            layer.DataProvider = provider
            layer.Transparency = UIHelper.MySharedSettings.GIS.Transparency
        Next
        Invalidate()
    End Sub

    ''' <summary>
    ''' Shows the layer of a query (the QueryLayer made for it, or a new one) and loads its rows.
    ''' </summary>
    Public Sub LoadLayerFromQuery(Query As NortaVan.Data.PersistentObjects.Model.Query)
        Dim layer = FindQueryLayer(Query)
        If layer Is Nothing Then
            layer = New QueryLayer(Query, 110 + Layers.OfType(Of QueryLayer).Count + 1, images.Images.Add(Query.ICON))
            Layers.Add(layer)
        End If
        layer.Visible = True
        layer.Refresh()
    End Sub

    ''' <summary>
    ''' Hides the layer of a query and drops its rows.
    ''' </summary>
    Public Sub UnloadQueryLayer(Query As NortaVan.Data.PersistentObjects.Model.Query)
        Dim layer = FindQueryLayer(Query)
        If layer Is Nothing Then Return
        layer.Visible = False
        layer.Adapter.DataSource = Nothing
    End Sub

    Private Function FindQueryLayer(Query As NortaVan.Data.PersistentObjects.Model.Query) As QueryLayer
        If Query Is Nothing Then Return Nothing
        Return Layers.OfType(Of QueryLayer).FirstOrDefault(Function(l) l.Query IsNot Nothing AndAlso l.Query.OID = Query.OID)
    End Function

    ''' <summary>
    ''' The icons of the query layers, by image index.
    ''' </summary>
    Public ReadOnly Property images As New DevExpress.Utils.ImageCollection

    Private _HourGroupsLayer As HourGroupPlanLayer

    ''' <summary>
    ''' The layer of the hour groups' planned work, made and added on first use.
    ''' </summary>
    Public ReadOnly Property HourGroupsLayer As HourGroupPlanLayer
        Get
            If _HourGroupsLayer Is Nothing Then
                _HourGroupsLayer = New HourGroupPlanLayer(Me)
                Layers.Add(_HourGroupsLayer)
            End If
            Return _HourGroupsLayer
        End Get
    End Property

    Private _RegionsLayer As RegionsLayer

    ''' <summary>
    ''' Reads the enabled regions from the database into a new regions layer, in place of the
    ''' one read before.
    ''' </summary>
    Public Sub RegionsFromDB()
        If _RegionsLayer IsNot Nothing Then
            Layers.Remove(_RegionsLayer.Path)
            Layers.Remove(_RegionsLayer)
        End If
        ' The layer adds itself to the map and runs the region query.
        _RegionsLayer = New RegionsLayer(Me)
    End Sub

    ''' <summary>
    ''' What lies on the map at a geographic point (the point's place on screen).
    ''' </summary>
    Public Overloads Function CalcHitInfo(Location As GeoPoint) As MapHitInfo
        Dim screen = CoordPointToScreenPoint(Location)
        Return CalcHitInfo(New Point(CInt(Math.Round(screen.X)), CInt(Math.Round(screen.Y))))
    End Function

End Class
