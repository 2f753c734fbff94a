' Stand-in for the map's event arguments and hit-test results.
Imports DevExpress.Map

Namespace DevExpress.XtraMap

    ''' <summary>
    ''' Carries the data passed with map events and hit tests, with each constructor storing its
    ''' arguments as read-only properties. DataLoadedEventArgs copies the given items into a new
    ''' list and treats Nothing as empty. MapItemEditedEventArgs also copies its items, while the
    ''' clustered and selection arguments keep the list they are given. MapOverlayHitInfo reports
    ''' OverlayItem when an overlay item is given and Overlay otherwise. MapHitInfo collects hit
    ''' items through its Friend Add, and its In… flags are worked out from that list and from
    ''' UiHitInfo.
    ''' </summary>
    Public Class DataLoadedEventArgs
        Inherits EventArgs
        Public Sub New(items As IEnumerable(Of MapItem))
            Me.Items = If(items, Enumerable.Empty(Of MapItem)()).ToList()
        End Sub
        ''' <summary>The items the adapter made at this load.</summary>
        Public ReadOnly Property Items As IEnumerable(Of MapItem)
    End Class

    Public Class MapItemsLoadedEventArgs
        Inherits DataLoadedEventArgs
        Public Sub New(items As IEnumerable(Of MapItem))
            MyBase.New(items)
        End Sub
    End Class

    Public Class ClusteredEventArgs
        Inherits EventArgs
        Public Sub New(items As IList(Of MapItem))
            Me.Items = items
        End Sub
        Public ReadOnly Property Items As IList(Of MapItem)
    End Class

    Public Class DataAdapterChangedEventArgs
        Inherits EventArgs
        Public Sub New(updateType As MapUpdateType)
            Me.UpdateType = updateType
        End Sub
        Public ReadOnly Property UpdateType As MapUpdateType
    End Class

    Public Class LayerVisibleChangedEventArgs
        Inherits EventArgs
        Public Sub New(visible As Boolean)
            Me.Visible = visible
        End Sub
        Public ReadOnly Property Visible As Boolean
    End Class

    Public Class MapLegendItem
        Public Property Text As String
        Public Property Color As Color
        Public Property Value As Double
    End Class

    Public Class LegendItemCreatingEventArgs
        Inherits EventArgs
        Public Sub New(legend As MapLegendBase, index As Integer, item As MapLegendItem)
            Me.Legend = legend
            Me.Index = index
            Me.Item = item
        End Sub
        Public ReadOnly Property Legend As MapLegendBase
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Item As MapLegendItem
    End Class

    Public Class MapErrorEventArgs
        Inherits EventArgs
        Public Sub New(exception As Exception)
            Me.Exception = exception
        End Sub
        Public ReadOnly Property Exception As Exception
    End Class

    Public Class MapItemEventArgs
        Inherits EventArgs
        Public Sub New(item As MapItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As MapItem
    End Class

    Public Class MapItemClickEventArgs
        Inherits MapItemEventArgs
        Public Sub New(item As MapItem, mouseArgs As MouseEventArgs)
            MyBase.New(item)
            Me.MouseArgs = mouseArgs
        End Sub
        Public ReadOnly Property MouseArgs As MouseEventArgs
        Public Property Handled As Boolean
    End Class

    Public Class MapItemCreatingEventArgs
        Inherits MapItemEventArgs
        Public Sub New(item As MapItem)
            MyBase.New(item)
        End Sub
    End Class

    Public Class MapItemEditingEventArgs
        Inherits EventArgs
        Public Sub New(action As MapEditorAction, additionalInfo As Object)
            Me.Action = action
            Me.AdditionalInfo = additionalInfo
        End Sub
        Public ReadOnly Property Action As MapEditorAction
        Public ReadOnly Property AdditionalInfo As Object
    End Class

    Public Class MapItemEditedEventArgs
        Inherits EventArgs
        Public Sub New(action As MapEditorAction, items As IEnumerable(Of MapItem))
            Me.Action = action
            Me.Items = items.ToList()
        End Sub
        Public ReadOnly Property Action As MapEditorAction
        Public ReadOnly Property Items As IList(Of MapItem)
    End Class

    ''' <summary>The item under the pointer while the user edits a shape.</summary>
    Public Class EditableItemHitInfo
        Public Sub New(item As MapItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As MapItem
    End Class

    Public Class MapSelectionEventArgs
        Inherits EventArgs
        Public Sub New(selection As IList(Of Object))
            Me.Selection = selection
        End Sub
        Public ReadOnly Property Selection As IList(Of Object)
    End Class

    Public Class MapSelectionChangedEventArgs
        Inherits MapSelectionEventArgs
        Public Sub New(selection As IList(Of Object))
            MyBase.New(selection)
        End Sub
    End Class

    Public Class MapSelectionChangingEventArgs
        Inherits MapSelectionEventArgs
        Public Sub New(selection As IList(Of Object))
            MyBase.New(selection)
        End Sub
        Public Property Cancel As Boolean
    End Class

    Public Class ObjectSelectedEventArgs
        Inherits EventArgs
        Public Sub New(selectedObject As Object)
            Me.SelectedObject = selectedObject
        End Sub
        Public ReadOnly Property SelectedObject As Object
    End Class

    Public Class MapWebRequestEventArgs
        Inherits EventArgs
        Public Property Uri As Uri
        Public Property UserAgent As String
        Public Property Referer As String
    End Class

    Public Class ViewportChangedEventArgs
        Inherits EventArgs
        Public Sub New(zoomLevel As Double)
            Me.ZoomLevel = zoomLevel
        End Sub
        Public ReadOnly Property ZoomLevel As Double
    End Class

    Public Enum MapUIHitElement
        None = 0
        Overlay = 1
        OverlayItem = 2
    End Enum

    Public Class MapUIHitInfo
        Public Sub New(hitElement As MapUIHitElement)
            Me.HitElement = hitElement
        End Sub
        Public ReadOnly Property HitElement As MapUIHitElement
    End Class

    Public Class MapOverlayHitInfo
        Inherits MapUIHitInfo
        Public Sub New(overlay As MapOverlay, overlayItem As MapOverlayItemBase)
            MyBase.New(If(overlayItem Is Nothing, MapUIHitElement.Overlay, MapUIHitElement.OverlayItem))
            Me.Overlay = overlay
            Me.OverlayItem = overlayItem
        End Sub
        Public ReadOnly Property Overlay As MapOverlay
        Public ReadOnly Property OverlayItem As MapOverlayItemBase
    End Class

    Public Class MapHitInfo
        Private ReadOnly _objects As New List(Of MapItem)

        Public Sub New(hitPoint As Point)
            Me.HitPoint = hitPoint
        End Sub

        Public ReadOnly Property HitPoint As Point
        Public Property UiHitInfo As MapUIHitInfo

        Public ReadOnly Property HitObjects As Object()
            Get
                Return _objects.Cast(Of Object)().ToArray()
            End Get
        End Property

        Friend Sub Add(item As MapItem)
            _objects.Add(item)
        End Sub

        Public ReadOnly Property InUIElement As Boolean
            Get
                Return UiHitInfo IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property InMapItem As Boolean
            Get
                Return _objects.Count > 0
            End Get
        End Property

        Public ReadOnly Property InMapCustomElement As Boolean
            Get
                Return _objects.Any(Function(o) TypeOf o Is MapCustomElement)
            End Get
        End Property

        Public ReadOnly Property InMapDot As Boolean
            Get
                Return _objects.Any(Function(o) TypeOf o Is MapDot)
            End Get
        End Property

        Public ReadOnly Property InMapPath As Boolean
            Get
                Return _objects.Any(Function(o) TypeOf o Is MapPath)
            End Get
        End Property
    End Class

End Namespace
