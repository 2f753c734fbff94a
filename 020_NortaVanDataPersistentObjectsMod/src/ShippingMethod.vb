' ShippingMethod is an Auxiliary lookup record in the ShippingMethods table that adds no fields of
' its own.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("ShippingMethods")> _
<oTableCategorie(TableCategorie.Tabela)> _
Public Class ShippingMethod
    Inherits Auxiliary

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
