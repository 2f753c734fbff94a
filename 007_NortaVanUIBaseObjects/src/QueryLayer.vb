' Shows the rows of one stored query as colored dots on a DevExpress map layer. The layer binds to
' a list adapter that it builds once, on first use; the adapter maps each row's Lat and Lon and
' copies some of its members onto the map item as attributes. Whether a marker clusterer is
' attached depends on a shared GIS setting. Rows reach the adapter in three ways: Refresh runs the
' query synchronously but only while the layer is visible, GetData runs it asynchronously, and
' SetData binds a collection supplied by the caller.
Imports DevExpress.XtraBars
Imports DevExpress.XtraMap
Imports Motorola.Snapi
Imports System.Net.NetworkInformation
Imports DevExpress.XtraMap.Drawing
Imports DevExpress.Utils
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects

Public Class QueryLayer
    Inherits VectorItemsLayer

    Protected Friend Query As Data.PersistentObjects.Model.Query
    ''' <summary>
    ''' Read from the settings on every access, so the clusterer step follows the current setting
    ''' each time a clusterer is created.
    ''' </summary>
    Public ReadOnly Property StepInPixels As Int16
        Get
            Return UIHelper.Settings("GIS_StepInPixels")
        End Get
    End Property

    Private _clusterer As MarkerClusterer

    Sub New(Query As Data.PersistentObjects.Model.Query, Optional Index As Integer = 0, Optional ImageIndex As Integer = -1)
        ZIndex = Index
        ' Query must be assigned before the adapter is built, because the adapter's getter reads
        ' Query.COLOR for the dot fill.
        Me.Query = Query
        Data = Adapter
        ' The adapter was built before any clusterer existed, so the clusterer is created and
        ' attached here, afterwards.
        UpdateClusterer()
        ShapeTitlesVisibility = VisibilityMode.True
        ShapeTitlesPattern = "{Title}"
        ' The title text uses the same ARGB value as the dot fill, so a query's labels and dots
        ' share one color.
        ItemStyle.TextColor = System.Drawing.Color.FromArgb(Query.COLOR)
        ' Starts hidden, so Refresh loads nothing until the layer is made visible.
        Visible = False
    End Sub

    Private _uow As oUnitOfWork
    ''' <summary>
    ''' Created once and then reused by every GetData call; Refresh does not use it and opens a new
    ''' unit of work each time.
    ''' </summary>
    Private ReadOnly Property uow As oUnitOfWork
        Get
            If _uow Is Nothing Then _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property
    ''' <summary>
    ''' Unlike Refresh, this binds the data without checking Visible, and it rebuilds the clusterer
    ''' after binding.
    ''' </summary>
    Public Function SetData(Data As ICollection(Of CustomData)) As Boolean
        Dim ret As Boolean = False

        Adapter.DataSource = Data

        UpdateClusterer()
        Return ret
    End Function
    Private collection As ICollection(Of CustomData)
    Private _Adapter As ListSourceDataAdapter
    Public ReadOnly Property Adapter As ListSourceDataAdapter
        Get
            ' The adapter is built once; the mappings below are not rebuilt when the query or the
            ' settings change later.
            If _Adapter Is Nothing Then
                If UIHelper.MySharedSettings.GIS.UseClusteters Then
                    _Adapter = New ListSourceDataAdapter With {
                        .Clusterer = Me.Clusterer
                        }
                Else
                    _Adapter = New ListSourceDataAdapter()

                End If

                With _Adapter

                    .Mappings.Latitude = "Lat"
                    .Mappings.Longitude = "Lon"
                    .DefaultMapItemType = DevExpress.XtraMap.MapItemType.Dot
                    .PropertyMappings.Add(New MapDotSizeMapping() With {
                        .DefaultValue = 11
                        })
                    .PropertyMappings.Add(New MapDotShapeKindMapping() With {
                        .DefaultValue = MapDotShapeKind.Circle
                        })

                    .PropertyMappings.Add(New MapItemFillMapping() With {
                        .DefaultValue = Color.FromArgb(Query.COLOR)
                        })


                    With .AttributeMappings
                        .Add(New MapItemAttributeMapping("1Title", "Title"))
                        .Add(New MapItemAttributeMapping("Items", "Items"))
                        .Add(New MapItemAttributeMapping("Region", "Region"))
                        .Add(New MapItemAttributeMapping("AreaCode", "AreaCode"))
                        ' Each map item keeps the object returned by the row's This member under
                        ' the Tag attribute.
                        .Add(New MapItemAttributeMapping("Tag", "This", FieldValueType.Object))

                    End With

                End With
            End If
            Return _Adapter
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when clustering is turned off in the shared GIS settings.
    ''' </summary>
    Private Function CreateClusterer() As MarkerClusterer
        If UIHelper.MySharedSettings.GIS.UseClusteters Then
            Dim clusterer As MarkerClusterer = New MarkerClusterer() With {
                .StepInPixels = StepInPixels,
                .DisplayNonClusteredItems = True
                }
            clusterer.SetClusterItemFactory(New CustomClusterFactory(Query.ICON))
            Return clusterer
        Else
            Return Nothing
        End If
    End Function

    Public Sub UpdateClusterer()
        Clusterer = CreateClusterer()

        DataAdapter.Clusterer = Clusterer
    End Sub
    Public Property Clusterer As MarkerClusterer
        Get
            Return _clusterer
        End Get
        Set(value As MarkerClusterer)
            _clusterer = value
        End Set
    End Property
    Public Sub Refresh()
        If Visible Then
            Adapter.DataSource = Nothing
            ' Every call opens a new unit of work and runs the query text again, so each refresh
            ' reads current data.
            collection = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectsFromQuery(Of CustomData)(Query.QueryTxt)
            Adapter.DataSource = collection

        End If
    End Sub

    Public Class CustomClusterFactory
        Implements IClusterItemFactory
        Private image As Image
        Public Sub New(Image As Image)
            Me.image = Image
        End Sub


        Public Sub CustomizeCluster(cluster As MapItem) Implements IClusterItemFactory.CustomizeCluster
            Throw New NotImplementedException()
        End Sub

        Public Function CreateClusterItem(objects As IList(Of MapItem)) As MapItem Implements IClusterItemFactory.CreateClusterItem
            Throw New NotImplementedException()
        End Function
    End Class
    ''' <summary>
    ''' Because this is an Async Sub, callers cannot await it; a failure is shown in an error
    ''' message box and is not raised to the caller.
    ''' </summary>
    Protected Friend Async Sub GetData()
        Dim unitOfWork As oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
        Try
            collection = Await uow.GetObjectsFromQueryAsync(Of CustomData)(Query.QueryTxt)
            Adapter.DataSource = collection

        Catch ex As Exception
            UIHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
