' Stand-in for the UI library's menu items: the owner of a menu item, which the receipt editor's grid menu (017) asks for.
Namespace DevExpress.Utils.Menu

    Partial Public Class DXMenuItem
        Private _Owner As Object

        ''' <summary>
        ''' The bar button item that shows this menu item. The stand-in shows menus as plain context
        ''' menus, so the item is made on first use, from the bars assembly that this one cannot
        ''' reference; its settings (CloseSubMenuOnClick) are only kept.
        ''' </summary>
        Public Property Owner As Object
            Get
                If _Owner Is Nothing Then
                    Dim barItem = Type.GetType("DevExpress.XtraBars.BarButtonItem, DevExpress.XtraBars", False)
                    If barItem IsNot Nothing Then _Owner = Activator.CreateInstance(barItem)
                End If
                Return _Owner
            End Get
            Set(value As Object)
                _Owner = value
            End Set
        End Property
    End Class

End Namespace
