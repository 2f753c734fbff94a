' Persists item sub-categories. Each one holds a plain reference to its parent ItemCategory, which
' forms the chain Item to ItemSubCategory to ItemCategory.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("ItemSubCategories"), oTableCategorie(TableCategorie.ProductsAndServicesGroups)>
Public Class ItemSubCategory
    Inherits Auxiliary

    ''' <summary>
    ''' No Association here, so ItemCategory exposes no list of its sub-categories.
    ''' </summary>
    Private fItemCategory As ItemCategory
    Public Property ItemCategory As ItemCategory
        Get
            Return fItemCategory
        End Get
        Set
            SetPropertyValue(Of ItemCategory)(NameOf(ItemCategory), fItemCategory, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
