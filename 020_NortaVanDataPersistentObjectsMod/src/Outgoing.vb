' Represents one line of a Delivery, stored in the Outgoings table. It points at its parent
' delivery and a carpet, and keeps the line's gross, discount, net and advance amounts along with
' its VAT classification. The Delivery property is the many side of the
' OutgoingReferencesDeliveries association, so assigning it places the line in that delivery's
' Outgoings collection. Every value is stored as given; nothing is computed here.
Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' DeferredDeletion(False) makes deleting a line remove its row outright instead of marking it as
''' deleted.
''' </summary>
<DeferredDeletion(False)> _
<Persistent("Outgoings")> _
Public Class Outgoing  : Inherits GuidBase

#Region "Declarations"

    Private fDelivery As Delivery
    Private fCarpet As Carpet
    Private fGrossValue As Decimal
    Private fDiscountRate As Decimal
    Private fDiscount As Decimal
    Private fNetValue As Decimal
    Private fTaxScale As TaxScales
    Private fVatExemption As vatExemptionCategory
    Private fVatCategory As VatCategories
    Private fAdvance As Decimal

#End Region

#Region "Properties"


    ''' <summary>
    ''' A composite index named idx_DeliveryCarpet covers this column together with Carpet. The
    ''' reference itself has no foreign-key constraint.
    ''' </summary>
    <NoForeignKey(), Association("OutgoingReferencesDeliveries"),
    Indexed("Carpet", Name:="idx_DeliveryCarpet")> _
    Public Property Delivery() As Delivery
        Get
            Delivery = fDelivery
        End Get
        Set(ByVal Value As Delivery)
            SetPropertyValue("Delivery", fDelivery, Value)
        End Set
    End Property

    Public Property Carpet() As Carpet
        Get
            Carpet = fCarpet
        End Get
        Set(ByVal Value As Carpet)
            SetPropertyValue("Carpet", fCarpet, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    Public Property GrossValue() As Decimal
        Get
            GrossValue = fGrossValue
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("GrossValue", fGrossValue, Value)
        End Set
    End Property

    ''' <summary>
    ''' The rate and the Discount amount are separate columns, and neither is recalculated from
    ''' GrossValue or NetValue here.
    ''' </summary>
    <oColumnRole(FieldRole.VALUE)> _
    Public Property DiscountRate() As Decimal
        Get
            DiscountRate = fDiscountRate
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("DiscountRate", fDiscountRate, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    Public Property Discount() As Decimal
        Get
            Discount = fDiscount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Discount", fDiscount, Value)
        End Set
    End Property


    <oColumnRole(FieldRole.VALUE)> _
    Public Property NetValue() As Decimal
        Get
            NetValue = fNetValue
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("NetValue", fNetValue, Value)
        End Set
    End Property


    Public Property TaxScale() As TaxScales
        Get
            TaxScale = fTaxScale
        End Get
        Set(ByVal Value As TaxScales)
            SetPropertyValue("TaxScale", fTaxScale, Value)
        End Set
    End Property

    ''' <summary>
    ''' The column default applies in the database only. A new in-memory line keeps the enum's zero
    ''' value until it is set.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property VatExemption() As vatExemptionCategory
        Get
            VatExemption = fVatExemption
        End Get
        Set(ByVal Value As vatExemptionCategory)
            SetPropertyValue("VatExemption", fVatExemption, Value)
        End Set
    End Property


    ''' <summary>
    ''' The database default for this column is 1, while a newly constructed line holds the enum's
    ''' zero value until it is assigned.
    ''' </summary>
    <ColumnDefaultValue(1)>
    Public Property VatCategory() As VatCategories
        Get
            VatCategory = fVatCategory
        End Get
        Set(ByVal Value As VatCategories)
            SetPropertyValue("VatCategory", fVatCategory, Value)
        End Set
    End Property


    Public Property Advance() As Decimal
        Get
            Advance = fAdvance
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Advance", fAdvance, Value)
        End Set
    End Property
#End Region

#Region "Constructor"

    ''' <summary>
    ''' The parameterless constructor binds the line to XPO's Session.DefaultSession. The other
    ''' constructor uses the session it is given.
    ''' </summary>
    Public Sub New()
        MyBase.new(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

End Class
