' Map layer, drawn at z-order 118, that turns bound list items into polygons whose points come
' from their Lat and Lon fields and whose Text becomes both the label and the tooltip title. The
' constructor assigns the lazily built Adapter as the layer's data source, so the adapter's
' mappings are fixed once, at construction. The lazily created XPQuery sources for route plans,
' hour groups and regions all read through the map control's unit of work, so they depend on the
' control passed to New. Setting Day queues ApplyColor on the map control's thread instead of
' running it inline.
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.XtraMap
Imports DevExpress.XtraMap.Native
Imports DevExpress.Xpo
Imports System.Drawing
Imports System.Windows.Forms
Imports NortaVan.Data.PersistentObjects.Model

Public Class HourGroupPlanLayer
    Inherits DevExpress.XtraMap.VectorItemsLayer
#Region "Fields"
    ''' <summary>
    ''' Map control given to New; it supplies the unit of work for the queries and the thread that
    ''' the Day setter posts work to.
    ''' </summary>
    Protected _map As oMapControl
    Private _Adapter As ListSourceDataAdapter
    Protected _day As DayOfWeek
    Protected _Polygons() As MapPolygon
    Private _attr_tag As MapItemAttributeMapping
    Private _attr_tips As MapItemAttributeMapping
    Private _RoutePlans As DevExpress.Xpo.XPQuery(Of RoutePlan)
    Private _HourGroups As DevExpress.Xpo.XPQuery(Of HourGroup)
    Private _Regions As DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Region)

#End Region

#Region "Properties"
    Public Sub New(ByVal Map As oMapControl)
        _map = Map

        MyBase.ZIndex = 118
        ' Reading Adapter here builds it on first access, so every mapping is in place before the
        ' layer is first drawn.
        Data = Adapter
        Visible = True
        EnableSelection = False
        EnableHighlighting = True
        ' {Title} is filled from the Title attribute, which the adapter maps from each item's Text
        ' field.
        ToolTipPattern = "<b>{Title}</b>" & vbCrLf & "{Tips}"
    End Sub
    Protected Friend ReadOnly Property Adapter() As ListSourceDataAdapter
        Get
            If _Adapter Is Nothing Then
                _Adapter = New ListSourceDataAdapter()
                With _Adapter
                    .Mappings.Latitude = "Lat"
                    .Mappings.Longitude = "Lon"
                    .Mappings.Text = "Text"
                    .DefaultMapItemType = MapItemType.Polygon
                    ' ItemStyle has no leading dot, so this sets the layer's own label colour
                    ' rather than an adapter member; it runs only when the adapter is first built.
                    ItemStyle.TextColor = System.Drawing.Color.Black
                    .PropertyMappings.Add(New MapItemStrokeWidthMapping() With {
                                               .DefaultValue = 2
                                              })
                    .PropertyMappings.Add(New MapDotSizeMapping() With {
                                               .DefaultValue = 32.0
                                              })
                    .PropertyMappings.Add(New MapDotShapeKindMapping() With {
                                               .DefaultValue = MapDotShapeKind.Circle
                                              })
                    With .AttributeMappings
                        .Add(New MapItemAttributeMapping("Title", "Text", FieldValueType.String))
                        ' This Tag attribute carries each item's own Tag field, unlike attr_tag,
                        ' which maps the member named This.
                        .Add(New MapItemAttributeMapping("Tag", "Tag", FieldValueType.Object))
                    End With
                End With
            End If
            Return _Adapter
        End Get
    End Property
    Public Property Day As DayOfWeek
        Get
            Return _day
        End Get
        Set(value As DayOfWeek)
            _day = value
            ' BeginInvoke returns at once and runs ApplyColor later on the control's UI thread, so
            ' _day already holds the new value when it runs and callers on other threads never
            ' touch the control directly.
            _map.BeginInvoke(New MethodInvoker(AddressOf ApplyColor))
        End Set
    End Property
    Private Sub ApplyColor()

    End Sub
    Public ReadOnly Property Polygons() As MapPolygon()
        Get
            If Object.Equals(_Polygons, Nothing) Then

            End If
            Return _Polygons
        End Get
    End Property
    Private Function GetDate(Day As DayOfWeek) As Object
        Dim Result

        Result = Nothing

        Return Result
    End Function
    Public ReadOnly Property attr_tag As MapItemAttributeMapping
        Get
            If _attr_tag Is Nothing Then
                ' Built once on first read and then reused; it maps the attribute Tag to the
                ' member named This on each item.
                _attr_tag = New MapItemAttributeMapping("Tag", "This", FieldValueType.Object)
            End If
            Return _attr_tag
        End Get
    End Property
    Public ReadOnly Property attr_tips As MapItemAttributeMapping
        Get
            If _attr_tips Is Nothing Then
                ' Same pattern as attr_tag: created once, keyed attr_tips, mapped to the member
                ' named This.
                _attr_tips = New MapItemAttributeMapping("attr_tips", "This", FieldValueType.Object)
            End If
            Return _attr_tips
        End Get
    End Property
    Private ReadOnly Property RoutePlans As DevExpress.Xpo.XPQuery(Of RoutePlan)
        Get
            If Object.Equals(_RoutePlans, Nothing) Then
                ' Built on first use against the map control's unit of work; later calls return
                ' the same query object.
                _RoutePlans = New DevExpress.Xpo.XPQuery(Of RoutePlan)(_map.uow)
            End If
            Return _RoutePlans
        End Get
    End Property
    Private ReadOnly Property HourGroups As DevExpress.Xpo.XPQuery(Of HourGroup)
        Get
            If Object.Equals(_HourGroups, Nothing) Then
                _HourGroups = New DevExpress.Xpo.XPQuery(Of HourGroup)(_map.uow)
            End If
            Return _HourGroups
        End Get
    End Property
    Private ReadOnly Property Regions As DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Region)
        Get
            If Object.Equals(_Regions, Nothing) Then
                _Regions = New DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Region)(_map.uow)
            End If
            Return _Regions
        End Get
    End Property
#End Region

End Class
