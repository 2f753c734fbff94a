' Shows each truck's latest position for the current day as pushpins on a DevExpress map layer.
' While the layer is visible, a 15-second timer re-runs one SQL query through the XPO session.
' Each result row becomes a TruckPoints item, with its colour and plate taken from the matching
' Truck object. The list is then assigned to a lazily created ListSourceDataAdapter, which maps
' the item members to pin position, text and fill. Showing the layer loads data at once and
' attaches the timer handler, and hiding it stops the timer and detaches the handler.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraMap
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model

Public Class TrucksLayer
  Inherits VectorItemsLayer
  Protected _map As NortaVan.UI.BaseObjects.oMapControl
  Dim _Adapter As ListSourceDataAdapter

  Dim _Icons As Dictionary(Of String, Drawing.Bitmap)

  Dim _attr_tag As MapItemAttributeMapping

  Public ReadOnly Property attr_tag As MapItemAttributeMapping
    Get
      If _attr_tag Is Nothing Then
        ' Created once and reused, so the adapter and any caller of this property share one
        ' mapping instance.
        _attr_tag = New DevExpress.XtraMap.MapItemAttributeMapping("Tag", "This", DevExpress.XtraMap.FieldValueType.DateTime)
      End If
      Return _attr_tag
    End Get
  End Property

  Public Sub New(Map As NortaVan.UI.BaseObjects.oMapControl, Optional Visible As Boolean = False)
    MyBase.New
    Me.Name = NameOf(TrucksLayer)
    _map = Map
    ZIndex = 181
    ' Reading Adapter here creates and binds it before any data exists; GetData later only swaps
    ' its DataSource.
    Me.Data = Adapter
    Me.Visible = Visible
  End Sub

  Protected Friend ReadOnly Property Adapter As ListSourceDataAdapter
    Get
      If (_Adapter Is Nothing) Then
        _Adapter = New ListSourceDataAdapter

        With _Adapter
          .Mappings.Latitude = "Lat"
          .Mappings.Longitude = "Lon"
          .Mappings.Text = "Plate"
          ' Each item's fill comes from its Color member, with red as the default.
          .PropertyMappings.Add(New MapItemFillMapping With {.DefaultValue = Drawing.Color.Red, .Member = "Color"})
          .DefaultMapItemType = MapItemType.Pushpin
          With .AttributeMappings
            .Add(New MapItemAttributeMapping("Name", "Truck", DevExpress.XtraMap.FieldValueType.String))
            .Add(New MapItemAttributeMapping("Created", "Created", DevExpress.XtraMap.FieldValueType.Text))
            .Add(New MapItemAttributeMapping("Plate", "Plate", DevExpress.XtraMap.FieldValueType.Text))
            .Add(Me.attr_tag)
          End With
        End With
      End If
      Return _Adapter
    End Get
  End Property

  Protected Friend ReadOnly Property Map As NortaVan.UI.BaseObjects.oMapControl
    Get
      Return _map
    End Get
  End Property

  Private ReadOnly Property Icons As Dictionary(Of String, Drawing.Bitmap)
    Get
      If _Icons Is Nothing Then
        _Icons = New Dictionary(Of String, Drawing.Bitmap)
      End If
      Return _Icons
    End Get
  End Property

  Private WithEvents timer As New Timer With {.Interval = 15000}
  ''' <summary>
  ''' The inner query finds, for each truck, the newest Created value whose date is today on the
  ''' server clock; the outer query returns rows whose Created is among those values.
  ''' </summary>
  Dim sql As String = "select Truck,Created,Lat,Lon from TruckLocations where  Created in (select max(Created) from TruckLocations where  CAST(Created as Date)=CAST(GETDATE() as Date) group by Truck)"

  Private Sub timer_Tick(sender As Object, e As EventArgs)
    GetData()
  End Sub

  Private Sub GetData()
    ' Columns are read by position in select-list order: 0 Truck (a Guid key), 1 Created, 2 Lat, 3
    ' Lon.
    Dim data As SelectedData = dbHelper.Session.ExecuteQuery(sql)
    ' On an empty result DataSource is left as it was, so the previous pins stay on the map.
    If Not Object.Equals(data.ResultSet(0), Nothing) AndAlso data.ResultSet(0).Rows.Count > 0 Then
      Dim myPoints As New List(Of TruckPoints)
      For Each row As SelectStatementResultRow In data.ResultSet(0).Rows
        ' A missing Truck gives a red pin labelled "UNKNOWN".
        Dim v As Truck = dbHelper.Session.GetObjectByKey(GetType(Truck), New Guid(row.Values(0).ToString))
        myPoints.Add(New TruckPoints With
                  {
                     .Truck = row.Values(0).ToString,
                     .Created = row.Values(1),
                     .Lat = CStr(row.Values(2)).Replace(",", "."),
                     .Lon = CStr(row.Values(3)).Replace(",", "."),
                     .Color = If(v IsNot Nothing, Drawing.Color.FromArgb(v.COLOR), Drawing.Color.Red),
                     .Plate = If(v IsNot Nothing, v.Plate.Substring(0, 7), "UNKNOWN")
                 })
      Next

      Me.Adapter.DataSource = myPoints
    End If
  End Sub

  Private Sub Me_DataLoaded(sender As Object, e As DataLoadedEventArgs) Handles Me.DataLoaded
  End Sub

  Private Sub TrucksLayervb_VisibleChanged(sender As Object, e As LayerVisibleChangedEventArgs) Handles Me.VisibleChanged
    ' Becoming visible loads data immediately instead of waiting 15 seconds. The handler is
    ' attached on show and detached on hide, so Tick has one handler as long as visibility
    ' alternates.
    Select Case e.Visible
      Case True
        GetData()
        AddHandler timer.Tick, AddressOf timer_Tick
        Me.timer.Enabled = True
      Case False
        Me.timer.Enabled = False
        RemoveHandler timer.Tick, AddressOf timer_Tick
    End Select
  End Sub

  ''' <summary>
  ''' The property names must stay equal to the adapter's mapping members (Lat, Lon, Plate, Color,
  ''' Created), or those mappings find nothing.
  ''' </summary>
  Public Class TruckPoints
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Color is an ARGB integer.
    ''' </summary>
    Public Sub New(Truck As String, Lat As String, Lon As String, Color As Integer, Created As Date)
      Me.Truck = Truck
      Me.Lat = Lat
      Me.Lon = Lon
      Me.Created = Created
      Me.Color = Drawing.Color.FromArgb(Color)
    End Sub

    Public Property Truck As String
    Public Property Lat As String
    Public Property Lon As String
    Public Property Created As Date
    Public Property Color As Drawing.Color
    Public Property Plate As String
  End Class
End Class
