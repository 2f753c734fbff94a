' Element collection type that only passes its change-notification owner to the base collection.
Imports DevExpress.XtraEditors
Imports NortaVan.UI.Controls.TileViewTemplates

Namespace TileViewTemplates

    Public Class Delivery
        Inherits TileItemElementCollection

        Public Sub New(e As INotifyElementPropertiesChanged)
            MyBase.New(e)

        End Sub

    End Class

End Namespace
