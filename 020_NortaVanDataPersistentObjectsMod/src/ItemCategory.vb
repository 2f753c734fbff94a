' Persists product and service categories in ItemCategories. Each category has a
' TransactionCategory type plus income and expense classification fields of the same types as
' those on Item. Item reaches a category through ItemSubCategory.ItemCategory. Nothing here copies
' values between the two levels; each property is stored on its own through SetPropertyValue.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("ItemCategories"), oTableCategorie(TableCategorie.ProductsAndServicesGroups)>
Public Class ItemCategory
    Inherits Auxiliary

    Private fType As TransactionCategory
    Public Property Type As TransactionCategory
        Get
            Return fType
        End Get
        Set
            SetPropertyValue(Of TransactionCategory)(NameOf(Type), fType, Value)
        End Set
    End Property

    Private fincomeClassification As MyData.incomeClassification
    Public Property incomeClassification As MyData.incomeClassification
        Get
            Return fincomeClassification
        End Get
        Set
            SetPropertyValue(Of MyData.incomeClassification)(NameOf(incomeClassification), fincomeClassification, Value)
        End Set
    End Property
    ''' <summary>
    ''' Unlike the matching fields on Item, none of these classification columns has a
    ''' ColumnDefaultValue.
    ''' </summary>
    Private fincomeClassificationCode As MyData.incomeClassificationCodes
    Public Property incomeClassificationCode As MyData.incomeClassificationCodes
        Get
            Return fincomeClassificationCode
        End Get
        Set
            SetPropertyValue(Of MyData.incomeClassificationCodes)(NameOf(incomeClassificationCode), fincomeClassificationCode, Value)
        End Set
    End Property

    ''' <summary>
    ''' A second code of the same enum type, stored in its own column. Nothing here links it to the
    ''' first code.
    ''' </summary>
    Private fincomeClassificationCode1 As MyData.incomeClassificationCodes
    Public Property incomeClassificationCode1 As MyData.incomeClassificationCodes
        Get
            Return fincomeClassificationCode1
        End Get
        Set
            SetPropertyValue(Of MyData.incomeClassificationCodes)(NameOf(incomeClassificationCode1), fincomeClassificationCode1, Value)
        End Set
    End Property


    Private fexpensesClassification As MyData.expensesClassification
    Public Property expensesClassification As MyData.expensesClassification
        Get
            Return fexpensesClassification
        End Get
        Set
            SetPropertyValue(Of MyData.expensesClassification)(NameOf(expensesClassification), fexpensesClassification, Value)
        End Set
    End Property
    ''' <summary>
    ''' Expense-side pair that uses MyData.expensesClassificationCodes. Values are stored as given,
    ''' with no check that they fit the chosen expensesClassification.
    ''' </summary>
    Private fexpensesClassificationCode As MyData.expensesClassificationCodes
    Public Property expensesClassificationCode As MyData.expensesClassificationCodes
        Get
            Return fexpensesClassificationCode
        End Get
        Set
            SetPropertyValue(Of MyData.expensesClassificationCodes)(NameOf(expensesClassificationCode), fexpensesClassificationCode, Value)
        End Set
    End Property
    Private fexpensesClassificationCode1 As MyData.expensesClassificationCodes
    Public Property expensesClassificationCode1 As MyData.expensesClassificationCodes
        Get
            Return fexpensesClassificationCode1
        End Get
        Set
            SetPropertyValue(Of MyData.expensesClassificationCodes)(NameOf(expensesClassificationCode1), fexpensesClassificationCode1, Value)
        End Set
    End Property

    ''' <summary>
    ''' Only the Session constructor exists, so categories can only be created inside an explicit
    ''' session.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
