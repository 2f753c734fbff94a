' Abstract oTileContainer base that adds no members; subclasses supply all content.
Imports NortaVan.Core.General
Imports DevExpress.XtraEditors
Public MustInherit Class MainScreen
    Inherits oTileContainer

    Public Sub New()
    End Sub
End Class
