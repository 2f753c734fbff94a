' Links a quantity of one category to an AppDocs document. There is no Persistent attribute, so
' XPO names the table after the class. The AppDoc reference belongs to the
' PreOrderReferencesAppDocs association, so XPO keeps the document's collection in step with it.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model

Public Class PreOrder
    Inherits GuidBase

#Region "Declarations"

    Private fAppDoc As AppDocs
    Private fCategory As Categorie
    Private fQuantity As Short

#End Region 'Declarations

#Region "Properties"    

    ''' <summary>
    ''' The index covers AppDoc and then Category, so lookups of one document's pre-orders by
    ''' category can use it. It is not unique, so the same category may appear twice on one
    ''' document.
    ''' </summary>
    <Association("PreOrderReferencesAppDocs"), Indexed("Category", Name:="idx_AppDoc_PreOrders")> _
    Public Property AppDoc As AppDocs
        Get
            Return fAppDoc
        End Get
        Set(ByVal value As AppDocs)
            SetPropertyValue("AppDoc", fAppDoc, value)
        End Set
    End Property

    Public Property Category As Categorie
        Get
            Return fCategory
        End Get
        Set(ByVal value As Categorie)
            SetPropertyValue("Category", fCategory, value)
        End Set
    End Property

    ''' <summary>
    ''' Short holds -32768 to 32767, and converting a larger value into it throws an overflow.
    ''' </summary>
    Public Property Quantity As Short
        Get
            Return fQuantity
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("Quantity", fQuantity, value)
        End Set
    End Property

#End Region 'Properties

#Region "Constructors"

    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructors

End Class 'PreOrder
