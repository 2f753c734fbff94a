' Sale is an Invoice kind stored in the Sales table. It adds a set of decimal amounts, a free-text
' Terms column, a delivery Address reference and an owned collection of SaleItem lines. Every
' setter goes through SetPropertyValue, which updates the field and raises XPO change notification
' only when the new value differs from the old one. No setter derives one amount from another, so
' each figure stays exactly as its caller wrote it. The constructor and AfterConstruction only
' pass on to Invoice.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Sales")> _
<oTableCategorie(TableCategorie.Tabela, True)> _
<oAllowBarCodeReader(True)>
Public Class Sale
    Inherits Invoice

    ''' <summary>
    ''' XPO creates and loads instances through this session constructor, so it must stay and must
    ''' hand the session to the base class.
    ''' </summary>
    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fGrossAmount As Decimal
    ''' <summary>
    ''' GrossAmount is the only amount here tagged with the Calculated entry method. It is also the
    ''' only one without a ColumnDefaultValue, so a row inserted outside XPO gets no database
    ''' default for this column.
    ''' </summary>
    <oColumnRole(FieldRole.Amount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <oFieldEntryMethod(EntryMethod.Calculated, False)>
    Property GrossAmount() As Decimal
        Get
            Return Me.fGrossAmount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("GrossAmount", Me.fGrossAmount, value)
        End Set
    End Property

    Private fDiscountRate As Decimal
    ''' <summary>
    ''' DiscountRate carries the Discount column role, while Discount below carries the Amount role.
    ''' Nothing in this class links the rate to Discount or GrossAmount, so changing one leaves the
    ''' others unchanged.
    ''' </summary>
    <oColumnRole(FieldRole.Discount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Property DiscountRate() As Decimal
        Get
            Return Me.fDiscountRate
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("DiscountRate", Me.fDiscountRate, value)
        End Set
    End Property

    Private fDiscount As Decimal
    <oColumnRole(FieldRole.Amount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Property Discount() As Decimal
        Get
            Return Me.fDiscount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Discount", Me.fDiscount, value)
        End Set
    End Property

    Private fNetAmount As Decimal
    ''' <summary>
    ''' NetAmount is the only amount in Sale tagged VisibleOnTableLink, with the arguments given
    ''' here.
    ''' </summary>
    <oColumnRole(FieldRole.Amount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    <VisibleOnTableLink(True, 1)>
    Property NetAmount() As Decimal
        Get
            Return Me.fNetAmount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("NetAmount", Me.fNetAmount, value)
        End Set
    End Property

    Private fPreTaxAmount As Decimal
    <oColumnRole(FieldRole.Amount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Property PreTaxAmount() As Decimal
        Get
            Return Me.fPreTaxAmount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PreTaxAmount", Me.fPreTaxAmount, value)
        End Set
    End Property

    Private fTax As Decimal
    <oColumnRole(FieldRole.Amount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Property Tax() As Decimal
        Get
            Return Me.fTax
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Tax", Me.fTax, value)
        End Set
    End Property

    Private fPayableAmount As Decimal
    <oColumnRole(FieldRole.Amount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Property PayableAmount() As Decimal
        Get
            Return Me.fPayableAmount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PayableAmount", Me.fPayableAmount, value)
        End Set
    End Property

    Private fDeposit As Decimal
    <oColumnRole(FieldRole.Amount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Property Deposit() As Decimal
        Get
            Return Me.fDeposit
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Deposit", Me.fDeposit, value)
        End Set
    End Property

    ''' <summary>
    ''' Total is stored on its own. No setter here checks it against PayableAmount, Deposit or Tax,
    ''' so they can disagree if callers write inconsistent values.
    ''' </summary>
    Private fTotal As Decimal
    <oColumnRole(FieldRole.Amount)>
    <oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Property Total() As Decimal
        Get
            Return Me.fTotal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Total", Me.fTotal, value)
        End Set
    End Property

    Private fTerms As String
    ''' <summary>
    ''' Size(-1) makes Terms an unlimited-length text column, so long terms are not cut to a column
    ''' limit.
    ''' </summary>
    <oColumnRole(FieldRole.Comments)>
    <DevExpress.Xpo.Size(-1)>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Property Terms() As String
        Get
            Return Me.fTerms
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Terms", Me.fTerms, value)
        End Set
    End Property

    Private fDeliveryAddress As Address
    ''' <summary>
    ''' NoForeignKey stops XPO from creating a database foreign-key constraint for this reference,
    ''' so the database does not check that the Address row exists.
    ''' </summary>
    <DevExpress.Xpo.NoForeignKey>
    Property DeliveryAddress() As Address
        Get
            Return Me.fDeliveryAddress
        End Get
        Set(ByVal value As Address)
            SetPropertyValue("DeliveryAddress", Me.fDeliveryAddress, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO matches this collection with the reference on SaleItem through the shared association
    ''' name, so renaming it on one side only breaks the link. Aggregated makes the items part of
    ''' the sale, so deleting a sale deletes its items too.
    ''' </summary>
    <DevExpress.Xpo.Association("SaleItemReferencesSale"), DevExpress.Xpo.Aggregated()>
    Public ReadOnly Property SaleItems() As DevExpress.Xpo.XPCollection(Of SaleItem)
        Get
            ' GetCollection returns the collection that XPO keeps for this association on this
            ' object, keyed by the property name given here.
            Return MyBase.GetCollection(Of SaleItem)("SaleItems")
        End Get
    End Property

End Class
