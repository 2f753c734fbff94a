' Shows points from a latitude/longitude data source as custom map elements labelled by their
' title, starting hidden and drawn above layers with a lower ZIndex. The constructor binds the
' layer to a lazily built adapter that maps Lat/Lon and the Title, Items and Tag attributes. After
' each data load, custom elements get padding.
Imports System.Collections.Generic
Imports DevExpress.XtraMap
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model

Public Class GeocodeLayer
    Inherits VectorItemsLayer

    Private collection As ICollection(Of CustomData)

    Public Sub New()
        MyBase.ZIndex = 40
        ' Reading Adapter here builds and configures it, so the layer is bound before any data
        ' loads.
        MyBase.Data = Adapter
        MyBase.ShapeTitlesVisibility = VisibilityMode.Visible
        ' "{Title}" is filled from the Title attribute mapped in Adapter.
        MyBase.ShapeTitlesPattern = "{Title}"
        Me.ItemStyle.TextColor = System.Drawing.Color.Blue
        MyBase.Visible = False
    End Sub

    Public Sub Geocode(Customer As Customer)
    End Sub

    Private _Adapter As ListSourceDataAdapter
    Private ReadOnly Property Adapter() As ListSourceDataAdapter
        Get
            ' Built once; later reads return the same configured instance.
            If _Adapter Is Nothing Then
                _Adapter = New ListSourceDataAdapter
                With _Adapter
                    .Mappings.Latitude = "Lat"
                    .Mappings.Longitude = "Lon"
                    .DefaultMapItemType = MapItemType.Custom
                    With .AttributeMappings
                        .Add(New MapItemAttributeMapping("Title", "Title", FieldValueType.String))
                        .Add(New MapItemAttributeMapping("Items", "Items", FieldValueType.String))
                        ' Tag is filled from the source's "This" member as an object, not a
                        ' string.
                        .Add(New MapItemAttributeMapping("Tag", "This", FieldValueType.Object))
                    End With

                End With
            End If
            Return _Adapter
        End Get
    End Property

    ''' <summary>
    ''' Only MapCustomElement items get the 4-unit padding; other item types are left unchanged.
    ''' </summary>
    Private Sub QueryLayer_DataLoaded(sender As Object, e As DataLoadedEventArgs) Handles Me.DataLoaded
        Dim items As System.Collections.Generic.IEnumerable(Of MapItem) = e.Items
        Dim item As MapItem
        For Each item In items
            If TypeOf item Is MapCustomElement Then
                CType(item, MapCustomElement).Padding = New Padding(4)
            End If
        Next
    End Sub
End Class
