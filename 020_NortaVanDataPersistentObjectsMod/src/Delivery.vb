' Defines the persisted delivery document, stored in the Deliveries table and built on Invoice. It
' holds the document's money totals as plain decimal columns, plus a delivery address, terms and a
' replaced flag. It owns the Outgoing lines linked through the OutgoingReferencesDeliveries
' association, and Pieces counts them with an alias expression. None of the totals is computed
' here: each setter only stores the value it is given through SetPropertyValue. A second
' constructor presets the accepting customer and the publication date on objects being created.
Imports NortaVan.Core.General
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects


<Persistent("Deliveries"), oTableCategorie(TableCategorie.Delivery, True, False), oAllowBarCodeReader(True)> Partial Public Class Delivery : Inherits Invoice

#Region "Declarations"
    ''' <summary>
    ''' These amounts are independent columns. Nothing in this class derives one from another or
    ''' from the Outgoings lines, so the code that fills them must keep them consistent.
    ''' </summary>
    Private fGrossAmount As Decimal
    Private fDiscountRate As Decimal
    Private fDiscount As Decimal
    Private fNetAmount As Decimal
    Private fPreTaxAmount As Decimal
    Private fTax As Decimal
    Private fPayableAmount As Decimal
    Private fDeposit As Decimal
    Private fTotal As Decimal
    Private fDeliveryAddress As Address
    Private fCash As Decimal
    Private fTerms As String
    Private fReplaced As Boolean
#End Region


#Region "Properties"


    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    <oFieldEntryMethod(EntryMethod.Executable, False)> _
    Public Property GrossAmount() As Decimal
        Get
            GrossAmount = fGrossAmount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("GrossAmount", fGrossAmount, Value)
        End Set
    End Property

    ''' <summary>
    ''' DiscountRate and the Discount amount are stored separately. Setting one does not update the
    ''' other.
    ''' </summary>
    <oColumnRole(FieldRole.RATE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property DiscountRate() As Decimal
        Get
            DiscountRate = fDiscountRate
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("DiscountRate", fDiscountRate, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property Discount() As Decimal
        Get
            Discount = fDiscount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Discount", fDiscount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property NetAmount() As Decimal
        Get
            NetAmount = fNetAmount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("NetAmount", fNetAmount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property PreTaxAmount() As Decimal
        Get
            PreTaxAmount = fPreTaxAmount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PreTaxAmount", fPreTaxAmount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property Tax() As Decimal
        Get
            Tax = fTax
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Tax", fTax, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property PayableAmount() As Decimal
        Get
            PayableAmount = fPayableAmount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PayableAmount", fPayableAmount, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property Deposit() As Decimal
        Get
            Deposit = fDeposit
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Deposit", fDeposit, Value)
        End Set
    End Property

    ''' <summary>
    ''' Total is stored as given, alongside PayableAmount, Deposit and Cash, without any relation
    ''' being enforced between them.
    ''' </summary>
    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property Total() As Decimal
        Get
            Total = fTotal
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Total", fTotal, Value)
        End Set
    End Property

    ''' <summary>
    ''' The delivery address is referenced without a database foreign-key constraint, so the
    ''' database does not check that the row exists.
    ''' </summary>
    <NoForeignKey()> _
    Public Property DeliveryAddress() As Address
        Get
            DeliveryAddress = fDeliveryAddress
        End Get
        Set(ByVal Value As Address)
            SetPropertyValue("DeliveryAddress", fDeliveryAddress, Value)
        End Set
    End Property

    ''' <summary>
    ''' Counts the line rows, not the quantities on them. For example, a delivery with three
    ''' Outgoing lines reports 3.
    ''' </summary>
    <PersistentAlias("[Outgoings][].Count()")> _
    Public ReadOnly Property Pieces() As Integer
        Get
            Pieces = CInt(EvaluateAlias("Pieces"))
        End Get
    End Property

    <oColumnRole(FieldRole.VALUE)> _
    <oTriggerEvents(FireEvent.Insert, FireEvent.Delete, FireEvent.Select, FireEvent.Update)> _
    Public Property Cash() As Decimal
        Get
            Cash = fCash
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Cash", fCash, Value)
        End Set
    End Property

    <Size(-1), oColumnRole(FieldRole.EDITOR)> Public Property Terms() As String
        Get
            Terms = fTerms
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Terms", fTerms, Value)
        End Set
    End Property

    Public Property Replaced() As Boolean
        Get
            Replaced = fReplaced
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Replaced", fReplaced, Value)
        End Set
    End Property
#End Region

#Region "References Constraints"
    ''' <summary>
    ''' This is the owning side of the association whose other side is Outgoing.Delivery. Aggregated
    ''' makes the lines parts of the delivery, so they are deleted with it.
    ''' </summary>
    <Association("OutgoingReferencesDeliveries"), Aggregated()> _
    Public ReadOnly Property Outgoings() As XPCollection(Of Outgoing)
        Get
            Return GetCollection(Of Outgoing)("Outgoings")
        End Get
    End Property

#End Region

#Region "Constructors"

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Adds no defaults of its own and only runs the base initialisation.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Public Sub New(session As Session, Customer As Customer, AppointmentDate As Date)
        MyBase.New(session)
        ' The IsLoading guard means the customer and date are assigned only when the object is
        ' built in code, not while XPO is loading it from storage. ACCEPTER and PUBLISHED are
        ' inherited members.
        If (Not IsLoading) Then
            Me.ACCEPTER = Customer
            Me.PUBLISHED = AppointmentDate
        End If
    End Sub

#End Region

End Class
