' Casting to CollectionBase gives a wrapper whose Clear empties these items.
Imports System.Collections

Namespace DevExpress.XtraEditors
    Partial Public Class TileItemCollection
        ''' <summary>The screens clear a group's items through CollectionBase (CType(….Items, CollectionBase).Clear()).</summary>
        Public Shared Narrowing Operator CType(items As TileItemCollection) As CollectionBase
            Return New ClearingView(items)
        End Operator

        Private Class ClearingView
            Inherits CollectionBase
            Private ReadOnly _items As TileItemCollection
            Public Sub New(items As TileItemCollection)
                _items = items
            End Sub
            Protected Overrides Sub OnClear()
                _items.Clear()
            End Sub
        End Class
    End Class
End Namespace
