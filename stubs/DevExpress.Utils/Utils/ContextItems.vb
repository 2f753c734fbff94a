' Stand-in for DevExpress.Utils context buttons: they keep their settings and raise Click when their owner reports a click.
Imports System.Drawing

Namespace DevExpress.Utils

    Public Enum AnchorAlignment
        [Default]
        Left
        Right
        Top
        Bottom
        Near
        Far
    End Enum

    Public Enum ContextAnimationType
        [Default]
        None
        OpacityAnimation
        OutAnimation
        ScaleFadeOut
    End Enum

    Public Enum ContextItemPanel
        [Default]
        Center
        Text
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum ContextItemPosition
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum ContextItemVisibility
        Auto
        Visible
        Hidden
    End Enum

    Public Class ContextItemAlignmentOptions
        Public Property Panel As ContextItemPanel
        Public Property Position As ContextItemPosition
    End Class

    Public Class ContextItemImageOptionsCollection
        Public ReadOnly Property ItemNormal As New ImageOptions()
        Public ReadOnly Property ItemHovered As New ImageOptions()
        Public ReadOnly Property ItemChecked As New ImageOptions()
    End Class

    Public Class ContextItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As ContextItem, dataItem As Object)
            Me.Item = item
            Me.DataItem = dataItem
        End Sub
        Public ReadOnly Property Item As ContextItem
        Public ReadOnly Property DataItem As Object
    End Class

    Public Delegate Sub ContextItemClickEventHandler(sender As Object, e As ContextItemClickEventArgs)

    Public Class ContextItem
        Public Property Id As Guid
        Public Property Name As String
        Public Property Visibility As ContextItemVisibility
        Public Property AnchorAlignment As AnchorAlignment
        Public Property Tag As Object
        Public ReadOnly Property AlignmentOptions As New ContextItemAlignmentOptions()
        Public Event Click As ContextItemClickEventHandler
        Public Sub PerformClick(dataItem As Object)
            RaiseEvent Click(Me, New ContextItemClickEventArgs(Me, dataItem))
        End Sub
    End Class

    Public Class ContextButton
        Inherits ContextItem
        Public Property Caption As String
        Public Property ToolTip As String
        Public ReadOnly Property ImageOptionsCollection As New ContextItemImageOptionsCollection()
    End Class

    Public Class RatingContextButton
        Inherits ContextItem
        Public Property ItemCount As Integer = 5
        Public Property Rating As Decimal
        Public Property AnimationType As ContextAnimationType
    End Class

    Public Class ContextItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ContextItem)
        Public Sub AddRange(items As ContextItem())
            For Each it In items
                Add(it)
            Next
        End Sub
    End Class

    Public Class ContextItemCollectionOptions
        Public Property AnimationType As ContextAnimationType
        Public Property TopPanelColor As Color
        Public Property BottomPanelColor As Color
    End Class

End Namespace
