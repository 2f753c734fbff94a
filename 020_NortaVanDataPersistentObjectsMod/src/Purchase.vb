' Represents a purchase, extending the Invoice base with stored money totals and an aggregated
' list of PurchaseItem lines, in the Purchases table. The totals are plain stored values: nothing
' here computes them from the lines or from each other, so code that changes the items must also
' set GrossAmount, Discount, Tax, Total and the rest. The class attributes place it in the
' Supplies category and enable barcode reading for it.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Purchases")>
<oTableCategorie(TableCategorie.Supplies, True)>
<oAllowBarCodeReader(True)>
Public Class Purchase
    Inherits Invoice

#Region "Declarations"

    Private fGrossAmount As Decimal
    Private fDiscountRate As Decimal
    Private fDiscount As Decimal
    Private fNetAmount As Decimal
    Private fPreTaxAmount As Decimal
    Private fTax As Decimal
    Private fPayableAmount As Decimal
    Private fDeposit As Decimal
    Private fTotal As Decimal

#End Region 'Declarations

#Region "Properties"

    <oColumnRole(FieldRole.PriceDecimal)>
    Public Property GrossAmount As Decimal
        Get
            Return fGrossAmount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("GrossAmount", fGrossAmount, Value)
        End Set
    End Property

    ''' <summary>
    ''' DiscountRate is stored beside Discount with no link between them, so changing one leaves the
    ''' other as it was.
    ''' </summary>
    <oColumnRole(FieldRole.PercentDecimal)>
    Public Property DiscountRate As Decimal
        Get
            Return fDiscountRate
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("DiscountRate", fDiscountRate, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)>
    Public Property Discount As Decimal
        Get
            Return fDiscount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Discount", fDiscount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)>
    Public Property NetAmount As Decimal
        Get
            Return fNetAmount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("NetAmount", fNetAmount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)>
    Public Property PreTaxAmount As Decimal
        Get
            Return fPreTaxAmount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PreTaxAmount", fPreTaxAmount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)>
    Public Property Tax As Decimal
        Get
            Return fTax
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Tax", fTax, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)>
    Public Property PayableAmount As Decimal
        Get
            Return fPayableAmount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PayableAmount", fPayableAmount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)>
    Public Property Deposit As Decimal
        Get
            Return fDeposit
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Deposit", fDeposit, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.PriceDecimal)>
    Public Property Total As Decimal
        Get
            Return fTotal
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Total", fTotal, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the items part of the purchase, so deleting the purchase deletes its items
    ''' too. GetCollection loads the collection on first access, and it stays in step with each
    ''' item's Purchase reference.
    ''' </summary>
    <DevExpress.Xpo.Association("PurchaseItemReferencesPurchase")> _
    <Aggregated()> _
Public ReadOnly Property PurchaseItems() As XPCollection(Of PurchaseItem)
        Get
            Return GetCollection(Of PurchaseItem)("PurchaseItems")
        End Get
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Only a session constructor is offered, so a purchase is always created in an explicit
    ''' session.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructor

End Class
