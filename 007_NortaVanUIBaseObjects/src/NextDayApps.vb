' Dot layer that places one coloured set of items at each item's Customer.DotLat and
' Customer.DotLon, for a date after the parent AppsLayer's day. The ZIndex passed to New also
' picks the dot colour. The constructor assigns the lazily built adapter as the data source, and
' that adapter fixes its fill and stroke defaults from the colour at build time. Map and Day are
' both read through the parent layer.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.XtraMap
Imports DevExpress.XtraMap.Native
Imports DevExpress.Xpo
Imports System.Drawing
Imports NortaVan.Data.PersistentObjects.Model

Public Class NextDayApps
    Inherits VectorItemsLayer
#Region "Fields"
    Protected _Parent As AppsLayer
    ''' <summary>
    ''' Entry i is used by the layer whose ZIndex is 110 + i, so the six colours cover ZIndex values
    ''' 110 to 115.
    ''' </summary>
    Protected Colours() As System.Drawing.Color = {System.Drawing.Color.Red, System.Drawing.Color.Magenta, System.Drawing.Color.Blue, System.Drawing.Color.Green, System.Drawing.Color.Black, System.Drawing.Color.Yellow}
    Private _Adapter As ListSourceDataAdapter
    Private _attr_tag As MapItemAttributeMapping

#End Region

#Region "Properties"
    Public Sub New(ByVal Parent As AppsLayer, Index As Short)
        _Parent = Parent
        ' ZIndex must be set before Data = Adapter, because building the adapter reads Color,
        ' which depends on ZIndex.
        MyBase.ZIndex = Index
        Data = Adapter
    End Sub
    Private ReadOnly Property Color As System.Drawing.Color
        Get
            ' For example, ZIndex 112 gives Colours(2), Blue; a ZIndex outside 110 to 115 raises
            ' an index-out-of-range error.
            Return Colours(ZIndex - 110)
        End Get
    End Property
    Public ReadOnly Property attr_tag As MapItemAttributeMapping
        Get
            If _attr_tag Is Nothing Then
                _attr_tag = New MapItemAttributeMapping("Tag", "This", FieldValueType.Object)
            End If
            Return _attr_tag
        End Get
    End Property
    Protected Friend ReadOnly Property Adapter() As ListSourceDataAdapter
        Get
            If _Adapter Is Nothing Then
                _Adapter = New ListSourceDataAdapter() With {
                    .DefaultMapItemType = MapItemType.Dot
                }
                With _Adapter
                    With .Mappings
                        ' Dotted paths read through the Customer of each bound item, so each item
                        ' needs a Customer to be placed.
                        .Latitude = "Customer.DotLat"
                        .Longitude = "Customer.DotLon"
                    End With
                    With .AttributeMappings
                        .Add(attr_tag)
                    End With
                    With .PropertyMappings
                        .Add(New MapDotSizeMapping() With {.DefaultValue = 10.0})
                        .Add(New MapDotShapeKindMapping() With {.DefaultValue = MapDotShapeKind.Circle})
                        ' Color is read only once, here, so changing ZIndex after construction
                        ' leaves the dot colour unchanged.
                        .Add(New MapItemFillMapping() With {.DefaultValue = Color})
                        .Add(New MapItemStrokeMapping() With {.DefaultValue = Color})
                    End With
                End With
            End If
            Return _Adapter
        End Get
    End Property
    Private ReadOnly Property Map As oMapControl
        Get
            Return _Parent.Map
        End Get
    End Property
    Private ReadOnly Property Day As Date
        Get
            ' The offset is this layer's position in Map.NextDaysApps plus one: the first entry
            ' (index 0) gives the parent's Day plus one day, and the second gives plus two.
            Return _Parent.Day.AddDays(Map.NextDaysApps.IndexOf(Me) + 1)
        End Get
    End Property
#End Region
End Class
