' ShippingPurpose is an Auxiliary lookup record in ShippingPurposes. It adds one field,
' MyDataCode, which stores a MyData.movePurpose value with each purpose row.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("ShippingPurposes")> _
<oTableCategorie(TableCategorie.Tabela)> _
Public Class ShippingPurpose
    Inherits Auxiliary

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    Private fMyDataCode As MyData.movePurpose
    Property MyDataCode() As MyData.movePurpose
        Get
            Return Me.fMyDataCode
        End Get
        Set(ByVal value As MyData.movePurpose)
            SetPropertyValue("MyDataCode", Me.fMyDataCode, value)
        End Set
    End Property

End Class
