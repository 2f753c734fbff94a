' Maps a product or service to the Items table. Besides plain fields, it carries tax and
' income/expense classification codes and a reference to an ItemSubCategory. It also owns a
' DependentItems collection that is saved and deleted together with it. CodeAndName is computed by
' XPO from CODE and DESCRIPTION rather than stored. Every writable property goes through
' SetPropertyValue, so the Session tracks edits until commit.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("Items"), oTableCategorie(TableCategorie.ProductsAndServices, True)>
Public Class Item
    Inherits GuidBase

    Private fCODE As String
    Public Property CODE As String
        Get
            Return fCODE
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(CODE), fCODE, Value)
        End Set
    End Property

    Private fDESCRIPTION As String
    Public Property DESCRIPTION As String
        Get
            Return fDESCRIPTION
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(DESCRIPTION), fDESCRIPTION, Value)
        End Set
    End Property

    Private fUnit As Units
    Public Property Unit As Units
        Get
            Return fUnit
        End Get
        Set
            SetPropertyValue(Of Units)(NameOf(Unit), fUnit, Value)
        End Set
    End Property

    Private fPrice As Decimal
    ''' <summary>
    ''' The zero default applies to the database column. New objects also start at 0 because that is
    ''' the default of Decimal.
    ''' </summary>
    <ColumnDefaultValue(0), oColumnRole(FieldRole.Currency)>
    Public Property Price As Decimal
        Get
            Return fPrice
        End Get
        Set
            SetPropertyValue(Of Decimal)(NameOf(Price), fPrice, Value)
        End Set
    End Property

    Private fTerms As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Terms As String
        Get
            Return fTerms
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Terms), fTerms, Value)
        End Set
    End Property

    Private fItemSubCategory As ItemSubCategory
    ''' <summary>
    ''' Database default for the reference column of rows that existed before the column was added.
    ''' The reference has no Association, so ItemSubCategory keeps no collection of its items.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    Public Property ItemSubCategory As ItemSubCategory
        Get
            Return fItemSubCategory
        End Get
        Set
            SetPropertyValue(Of ItemSubCategory)(NameOf(ItemSubCategory), fItemSubCategory, Value)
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

    Private fexpensesClassification As MyData.expensesClassification
    Public Property expensesClassification As MyData.expensesClassification
        Get
            Return fexpensesClassification
        End Get
        Set
            SetPropertyValue(Of MyData.expensesClassification)(NameOf(expensesClassification), fexpensesClassification, Value)
        End Set
    End Property

    Private fTaxScale As TaxScales
    Public Property TaxScale As TaxScales
        Get
            Return fTaxScale
        End Get
        Set
            SetPropertyValue(Of TaxScales)(NameOf(TaxScale), fTaxScale, Value)
        End Set
    End Property

    Private fincomeClassificationCode As MyData.incomeClassificationCodes
    ''' <summary>
    ''' Only the first code of each classification pair, and vatExemptionCategory, carry a zero
    ''' column default; the Code1 fields have none.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property incomeClassificationCode As MyData.incomeClassificationCodes
        Get
            Return fincomeClassificationCode
        End Get
        Set
            SetPropertyValue(Of MyData.incomeClassificationCodes)(NameOf(incomeClassificationCode), fincomeClassificationCode, Value)
        End Set
    End Property

    Private fincomeClassificationCode1 As MyData.incomeClassificationCodes
    Public Property incomeClassificationCode1 As MyData.incomeClassificationCodes
        Get
            Return fincomeClassificationCode1
        End Get
        Set
            SetPropertyValue(Of MyData.incomeClassificationCodes)(NameOf(incomeClassificationCode1), fincomeClassificationCode1, Value)
        End Set
    End Property

    Private fexpensesClassificationCode As MyData.expensesClassificationCodes
    <ColumnDefaultValue(0)>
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

    Private fvatExemptionCategory As MyData.vatExemptionCategory
    <ColumnDefaultValue(0)>
    Public Property vatExemptionCategory As MyData.vatExemptionCategory
        Get
            Return fvatExemptionCategory
        End Get
        Set
            SetPropertyValue(Of MyData.vatExemptionCategory)(NameOf(vatExemptionCategory), fvatExemptionCategory, Value)
        End Set
    End Property

    Private fBaseYear As Short
    ''' <summary>
    ''' A Short value with the Year role. Nothing checks its range, so the 0 that comes from the
    ''' column default is kept as it is.
    ''' </summary>
    <ColumnDefaultValue(0), oColumnRole(FieldRole.Year)>
    Public Property BaseYear As Short
        Get
            Return fBaseYear
        End Get
        Set
            SetPropertyValue(Of Short)(NameOf(BaseYear), fBaseYear, Value)
        End Set
    End Property

    Private fENABLED As Boolean
    <oColumnRole(FieldRole.Active)>
    Public Property ENABLED As Boolean
        Get
            Return fENABLED
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(ENABLED), fENABLED, Value)
        End Set
    End Property
    Private fRemarks As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property

    Private fIsExtraCharge As Boolean
    Public Property IsExtraCharge As Boolean
        Get
            Return fIsExtraCharge
        End Get
        Set
            SetPropertyValue(Of Boolean)(NameOf(IsExtraCharge), fIsExtraCharge, Value)
        End Set
    End Property
    ''' <summary>
    ''' Evaluated by XPO from the criteria expression, so queries can also filter and sort on it.
    ''' For CODE A1 and DESCRIPTION Bolt it returns A1, two spaces, then Bolt. EvaluateAlias returns
    ''' Object, which is converted to String on return.
    ''' </summary>
    <PersistentAlias("Concat([CODE], '  ', [DESCRIPTION])")>
    Public ReadOnly Property CodeAndName As String
        Get
            Return EvaluateAlias("CodeAndName")
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes each DependentItem part of the item: XPO saves the items together and
    ''' deletes them when the owning item is deleted. XPO pairs this collection with its reference
    ''' end by the exact association name.
    ''' </summary>
    <Association("DependentItemReferencesItem"), Aggregated, oColumnRole(FieldRole.Editable)>
    Public ReadOnly Property DependentItems As XPCollection(Of DependentItem)
        Get
            Return GetCollection(Of DependentItem)("DependentItems")
        End Get
    End Property

    ''' <summary>
    ''' The parameterless constructor puts the item in Session.DefaultSession. Objects from another
    ''' session cannot be assigned to its references.
    ''' </summary>
    Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    ''' <summary>
    ''' Constructor that XPO uses when it loads items into a given Session.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
