' Holds one line of a Purchase, with the item, unit, quantity, price and stored gross, discount
' and net values, in the PurchaseItems table. Each line belongs to its Purchase through the
' PurchaseItemReferencesPurchase association, and the purchase's aggregated collection removes the
' lines when the purchase is deleted. No value is computed here, and each is kept exactly as set.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("PurchaseItems")>
Public Class PurchaseItem
    Inherits GuidBase

#Region "Declarations"

    Private fPurchase As Purchase
    Private fItem As Item
    Private fUnit As Units
    Private fQuantity As Decimal
    Private fPrice As Decimal
    Private fGrossValue As Decimal
    Private fDiscountRate As Decimal
    Private fDiscount As Decimal
    Private fNetValue As Decimal
    Private fRemarks As String

#End Region 'Declarations

#Region "Properties"

    ''' <summary>
    ''' NoForeignKey leaves the database with no constraint on this column, so only XPO holds the
    ''' link between line and purchase. XPO updates Purchase.PurchaseItems when this property is
    ''' set.
    ''' </summary>
    <DevExpress.Xpo.Association("PurchaseItemReferencesPurchase")> _
    <DevExpress.Xpo.NoForeignKey()> _
Public Property Purchase() As Purchase
        Get
            Return fPurchase
        End Get
        Set(ByVal Value As Purchase)
            SetPropertyValue("Purchase", fPurchase, Value)
        End Set
    End Property

    Public Property Item() As Item
        Get
            Return fItem
        End Get
        Set(ByVal Value As Item)
            SetPropertyValue("Item", fItem, Value)
        End Set
    End Property

    Public Property Unit() As Units
        Get
            Return fUnit
        End Get
        Set(ByVal Value As Units)
            SetPropertyValue("Unit", fUnit, Value)
        End Set
    End Property

    ''' <summary>
    ''' The column default of 0 applies to rows that existed before the column was added. A new line
    ''' made in code also starts at 0, because Decimal fields default to 0.
    ''' </summary>
    <DevExpress.Xpo.ColumnDefaultValue(0)> _
    Public Property Quantity() As Decimal
        Get
            Return fQuantity
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Quantity", fQuantity, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the value fields below, Price has no column role and no ColumnDefaultValue, so its
    ''' column is created without a default.
    ''' </summary>
    Public Property Price() As Decimal
        Get
            Return fPrice
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Price", fPrice, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)> _
Public Property GrossValue() As Decimal
        Get
            Return fGrossValue
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("GrossValue", fGrossValue, Value)
        End Set
    End Property

    ''' <summary>
    ''' DiscountRate, Discount and NetValue are independent stored numbers, so setting the rate does
    ''' not update the other two.
    ''' </summary>
    <oColumnRole(FieldRole.PercentDecimal)> _
    Public Property DiscountRate() As Decimal
        Get
            Return fDiscountRate
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("DiscountRate", fDiscountRate, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)> _
    Public Property Discount() As Decimal
        Get
            Return fDiscount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Discount", fDiscount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)> _
    Public Property NetValue() As Decimal
        Get
            Return fNetValue
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("NetValue", fNetValue, Value)
        End Set
    End Property

    <SizeAttribute(SizeAttribute.Unlimited)> _
    <oColumnRole(FieldRole.NonEditableMemo)> _
Public Property Remarks() As String
        Get
            Return fRemarks
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Remarks", fRemarks, Value)
        End Set
    End Property

#End Region 'Properties

#Region "Constructor"

    ''' <summary>
    ''' Uses XPO's default session, so a line made this way cannot be joined to a Purchase that was
    ''' loaded in a different session or unit of work.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructor

End Class
