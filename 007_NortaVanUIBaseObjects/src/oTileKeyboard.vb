' Defines a TileControl with an item size of 40, plus a nested TileItem subclass whose instances
' default to medium size.
Option Explicit On
Option Infer On
Imports DevExpress.XtraEditors
Public Class oTileKeyboard
    Inherits TileControl

    Public Sub New()
        Me.ItemSize = 40
        ' Υποθέτoυμε την Property . . .
    End Sub

    Public Class oTileKey : Inherits TileItem

        Public Sub New()
            ' Υποθέτoυμε την Property . . .
            Me.ItemSize = TileItemSize.Medium
        End Sub

    End Class
End Class
