' Defines five XPO persistent classes and one plain in-memory class. xInventory records Integer
' counts for an ATM on a day. xInvoice and xxInvoice are headers with customer, series, number,
' dates and Decimal amounts, and each owns an aggregated collection of detail rows
' (xInvoiceDetails and xxInvoiceDetail) linked through its own named association. Each
' xxInvoiceDetail can also reference one xInvoiceDetails row, and SearchResult carries search hit
' fields without any XPO involvement. No class computes totals, commissions or tax; every value is
' stored exactly as assigned.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' PersistentAttribute fixes the table name at xInventories. Guidbase and GuidBase in this file
''' name the same type, because Visual Basic identifiers are case-insensitive.
''' </summary>
<PersistentAttribute("xInventories"),
 oEntryMethod(EntryMethod.Automatisch)>
Public Class xInventory
    Inherits Guidbase

    ''' <summary>
    ''' These fields back the properties; assign them only through the setters so SetPropertyValue
    ''' can track the change for saving.
    ''' </summary>
    Private fDay As Date
    Private fATM As ATM
    Private fCashBox As Integer
    Private fRecycler As Integer
    Private fDispenser As Integer
    Private fTotal As Integer

    ''' <summary>
    ''' The TimeOnly role does not change the property type: the value is still a full Date, so the
    ''' same hour on two different days stays distinct.
    ''' </summary>
    <oColumnRole(FieldRole.TimeOnly)>
    Public Property Day As Date
        Get
            Return fDay
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Day), fDay, value)
        End Set
    End Property
    ''' <summary>
    ''' A reference to an ATM object, which XPO stores as a key column pointing at that object's
    ''' row; Nothing leaves the column null.
    ''' </summary>
    Public Property ATM As ATM
        Get
            Return fATM
        End Get
        Set(value As ATM)
            SetPropertyValue(NameOf(ATM), fATM, value)
        End Set
    End Property
    <oColumnRole(FieldRole.CashBox)>
    Public Property CashBox As Integer
        Get
            Return fCashBox
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(CashBox), fCashBox, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.CashBox)>
    Public Property Recycler As Integer
        Get
            Return fRecycler
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(Recycler), fRecycler, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.CashBox)>
    Public Property Dispenser As Integer
        Get
            Return fDispenser
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(Dispenser), fDispenser, Value)
        End Set
    End Property

    ''' <summary>
    ''' Total is stored, not computed: with CashBox 100, Recycler 50 and Dispenser 25 it stays
    ''' whatever was assigned, and it becomes 175 only if a caller writes 175.
    ''' </summary>
    <oColumnRole(FieldRole.CashBox)>
    Public Property Total As Integer
        Get
            Return fTotal
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(Total), fTotal, Value)
        End Set
    End Property

    ''' <summary>
    ''' Binds the object to the process-wide Session.DefaultSession instead of a caller-supplied
    ''' session, so it can be saved only through that session.
    ''' </summary>
    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    ''' <summary>
    ''' XPO runs AfterConstruction for new objects only, never for loaded ones; this override adds
    ''' nothing beyond the base initialization.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class

''' <summary>
''' This header row is stored in xInvoices and owns its detail lines through
''' xInvoiceDetailsCollection.
''' </summary>
<PersistentAttribute("xInvoices"),
 oEntryMethod(EntryMethod.Automatisch)>
Public Class xInvoice
    Inherits GuidBase

    ''' <summary>
    ''' Nothing in this class makes Serie and Number unique together, so duplicate pairs are
    ''' accepted.
    ''' </summary>
    Private fxType As DocumentType
    Private fCustomer As Customer
    Private fATM As ATM
    Private fPublished As Date
    Private fPrintTime As Date
    Private fSerie As DocumentSerie
    Private fNumber As Long
    Private fRemarks As String
    Private fAmount As Decimal
    Private fVat As Decimal
    Private fTotal As Decimal
    Private fPRINTED As Boolean


    ''' <summary>
    ''' NoForeignKey stops XPO from creating a database foreign key constraint for this reference,
    ''' so the stored key can point at a DocumentType row that no longer exists.
    ''' </summary>
    <NoForeignKey>
    Public Property xType As DocumentType
        Get
            Return fxType
        End Get
        Set(Value As DocumentType)
            SetPropertyValue(NameOf(xType), fxType, Value)
        End Set
    End Property
    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(Value As Customer)
            SetPropertyValue(NameOf(Customer), fCustomer, Value)
        End Set
    End Property
    Public Property ATM As ATM
        Get
            Return fATM
        End Get
        Set(Value As ATM)
            SetPropertyValue(NameOf(ATM), fATM, Value)
        End Set
    End Property
    ''' <summary>
    ''' Neither Published nor PrintTime is set by this class, so both hold Date.MinValue in a new
    ''' object until they are assigned.
    ''' </summary>
    Public Property Published As Date
        Get
            Return fPublished
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(Published), fPublished, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.TimeOnly)>
    Public Property PrintTime As Date
        Get
            Return fPrintTime
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(PrintTime), fPrintTime, Value)
        End Set
    End Property
    Public Property Serie As DocumentSerie
        Get
            Return fSerie
        End Get
        Set(Value As DocumentSerie)
            SetPropertyValue(NameOf(Serie), fSerie, Value)
        End Set
    End Property
    Public Property Number As Long
        Get
            Return fNumber
        End Get
        Set(Value As Long)
            SetPropertyValue(NameOf(Number), fNumber, Value)
        End Set
    End Property
    ''' <summary>
    ''' Unlimited size maps the text to an unbounded column, so long remarks are not cut at XPO's
    ''' default string length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property
    ''' <summary>
    ''' Amount, Vat and Total are independent Decimals: with Amount 100 and Vat 21, Total is 121
    ''' only if a caller assigns 121.
    ''' </summary>
    <oColumnRole(FieldRole.CashBox)>
    Public Property Amount As Decimal
        Get
            Return fAmount
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(Amount), fAmount, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.CashBox)>
    Public Property Vat As Decimal
        Get
            Return fVat
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(Vat), fVat, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.CashBox)>
    Public Property Total As Decimal
        Get
            Return fTotal
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(Total), fTotal, Value)
        End Set
    End Property
    ''' <summary>
    ''' PRINTED is not tied to PrintTime; setting one leaves the other unchanged.
    ''' </summary>
    <oColumnRole(FieldRole.Checkbox)>
    Public Property PRINTED As Boolean
        Get
            Return fPRINTED
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(PRINTED), fPRINTED, Value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated makes the details part of the header, so XPO saves and deletes them together with
    ''' it. The association name must match the one on xInvoiceDetails.xInvoice exactly, or XPO
    ''' cannot pair the two ends.
    ''' </summary>
    <Association("xInvoiceDetailsReferencesxInvoice"), Aggregated>
    Public ReadOnly Property xInvoiceDetailsCollection As XPCollection(Of xInvoiceDetails)
        Get
            ' The string passed to GetCollection must equal the property name, because XPO uses it
            ' to find the association; the collection is created on first access.
            Return GetCollection(Of xInvoiceDetails)("xInvoiceDetailsCollection")
        End Get
    End Property

    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class

''' <summary>
''' Detail line for an xInvoice, stored in xInvoicesDetails; unlike its header, it carries no
''' EntryMethod attribute.
''' </summary>
<PersistentAttribute("xInvoicesDetails")>
Public Class xInvoiceDetails
    Inherits GuidBase

    Private fxInvoice As xInvoice
    Private fExchange As Exchange
    Private fCommisionPercent As Decimal
    Private fCommision As Decimal
    Private fRemarks As String
    Private fIncludesTax As Boolean

    ''' <summary>
    ''' Because both ends share this association name, setting this reference puts the row into that
    ''' header's xInvoiceDetailsCollection, and clearing it takes the row out.
    ''' </summary>
    <Association("xInvoiceDetailsReferencesxInvoice")>
    Public Property xInvoice As xInvoice
        Get
            Return fxInvoice
        End Get
        Set(Value As xInvoice)
            SetPropertyValue(NameOf(xInvoice), fxInvoice, Value)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain reference with no association, so Exchange gets no collection of the detail
    ''' rows that point at it.
    ''' </summary>
    Public Property Exchange As Exchange
        Get
            Return fExchange
        End Get
        Set(Value As Exchange)
            SetPropertyValue(NameOf(Exchange), fExchange, Value)
        End Set
    End Property
    ''' <summary>
    ''' CommisionPercent and Commision are both stored; the amount is never derived from the
    ''' percentage here, and each holds whatever was assigned.
    ''' </summary>
    <oColumnRole(FieldRole.Percentage)>
    Public Property CommisionPercent As Decimal
        Get
            Return fCommisionPercent
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(CommisionPercent), fCommisionPercent, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.CashBox)>
    Public Property Commision As Decimal
        Get
            Return fCommision
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(Commision), fCommision, Value)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property
    ''' <summary>
    ''' ColumnDefaultValue(False) applies to the database column; a new object's field is already
    ''' False, because a Boolean defaults to False.
    ''' </summary>
    <ColumnDefaultValue(False)>
    Public Property IncludesTax As Boolean
        Get
            Return fIncludesTax
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(IncludesTax), fIncludesTax, value)
        End Set
    End Property
    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class

''' <summary>
''' Second header type, stored in xxInvoices; unlike xInvoice, it has no document type or ATM
''' reference, and its PRINTED flag carries no column role.
''' </summary>
<PersistentAttribute("xxInvoices"),
 oEntryMethod(EntryMethod.Automatisch)>
Public Class xxInvoice
    Inherits GuidBase

    Private fCustomer As Customer
    Private fPublished As Date
    Private fPrintTime As Date
    Private fSerie As DocumentSerie
    Private fNumber As Long
    Private fRemarks As String
    Private fAmount As Decimal
    Private fVat As Decimal
    Private fTotal As Decimal
    Private fPRINTED As Boolean

    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(Value As Customer)
            SetPropertyValue(NameOf(Customer), fCustomer, Value)
        End Set
    End Property
    Public Property Published As Date
        Get
            Return fPublished
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(Published), fPublished, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.TimeOnly)>
    Public Property PrintTime As Date
        Get
            Return fPrintTime
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(PrintTime), fPrintTime, Value)
        End Set
    End Property
    Public Property Serie As DocumentSerie
        Get
            Return fSerie
        End Get
        Set(Value As DocumentSerie)
            SetPropertyValue(NameOf(Serie), fSerie, Value)
        End Set
    End Property
    Public Property Number As Long
        Get
            Return fNumber
        End Get
        Set(Value As Long)
            SetPropertyValue(NameOf(Number), fNumber, Value)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.CashBox)>
    Public Property Amount As Decimal
        Get
            Return fAmount
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(Amount), fAmount, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.CashBox)>
    Public Property Vat As Decimal
        Get
            Return fVat
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(Vat), fVat, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.CashBox)>
    Public Property Total As Decimal
        Get
            Return fTotal
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(Total), fTotal, Value)
        End Set
    End Property
    Public Property PRINTED As Boolean
        Get
            Return fPRINTED
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(PRINTED), fPRINTED, Value)
        End Set
    End Property

    ''' <summary>
    ''' Uses its own association name, distinct from the xInvoice one, so the two header and detail
    ''' pairs never mix; Aggregated gives the same save and delete behavior.
    ''' </summary>
    <Association("xxInvoiceDetailReferencesxxInvoice"), Aggregated>
    Public ReadOnly Property xxInvoiceDetailsCollection As XPCollection(Of xxInvoiceDetail)
        Get
            ' The name passed here must stay equal to the property name, or XPO cannot resolve the
            ' association.
            Return GetCollection(Of xxInvoiceDetail)("xxInvoiceDetailsCollection")
        End Get
    End Property

    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class

''' <summary>
''' Detail line for an xxInvoice, stored in xxInvoiceDetails; it adds a plain reference to one
''' xInvoiceDetails row.
''' </summary>
<PersistentAttribute("xxInvoiceDetails")>
Public Class xxInvoiceDetail
    Inherits GuidBase

    Private fxxInvoice As xxInvoice
    Private fxInvoiceDetails As xInvoiceDetails
    Private fCommisionPercent As Decimal
    Private fCommision As Decimal
    Private fRemarks As String
    Private fIncludesTax As Boolean

    <Association("xxInvoiceDetailReferencesxxInvoice")>
    Public Property xxInvoice As xxInvoice
        Get
            Return fxxInvoice
        End Get
        Set(Value As xxInvoice)
            SetPropertyValue(NameOf(xxInvoice), fxxInvoice, Value)
        End Set
    End Property
    ''' <summary>
    ''' There is no association attribute here, so an xInvoiceDetails row has no collection of the
    ''' xxInvoiceDetail rows that reference it.
    ''' </summary>
    Public Property xInvoiceDetails As xInvoiceDetails
        Get
            Return fxInvoiceDetails
        End Get
        Set(Value As xInvoiceDetails)
            SetPropertyValue(NameOf(xInvoiceDetails), fxInvoiceDetails, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.Percentage)>
    Public Property CommisionPercent As Decimal
        Get
            Return fCommisionPercent
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(CommisionPercent), fCommisionPercent, Value)
        End Set
    End Property
    <oColumnRole(FieldRole.CashBox)>
    Public Property Commision As Decimal
        Get
            Return fCommision
        End Get
        Set(Value As Decimal)
            SetPropertyValue(NameOf(Commision), fCommision, Value)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property
    ''' <summary>
    ''' As with xInvoiceDetails, the False default reaches only the database column; the field
    ''' already starts False.
    ''' </summary>
    <ColumnDefaultValue(False)>
    Public Property IncludesTax As Boolean
        Get
            Return fIncludesTax
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(IncludesTax), fIncludesTax, value)
        End Set
    End Property
    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class
''' <summary>
''' A plain class not derived from any XPO type, so it has no session, no change tracking and no
''' table; its setters assign fields directly without notification.
''' </summary>
<NonPersistent>
Public Class SearchResult
    ''' <summary>
    ''' Holds a Guid value, not an object reference, so the matching row has to be looked up by this
    ''' value; it is Guid.Empty until assigned.
    ''' </summary>
    Private fOID As Guid
    Private fLastName As String
    Private fFirstName As String
    Private fAddress As String
    Private fRegion As String
    Private fHomePhone As String
    Private fWorkPhone As String
    Private fMobilePhone As String
    Private fOtherPhone As String
    Private fFoundAs As FoundAs
    Private fYear As Short

    Public Property FoundAs As FoundAs
        Get
            Return fFoundAs
        End Get
        Set(Value As FoundAs)
            fFoundAs = Value
        End Set
    End Property

    ''' <summary>
    ''' A Short holds values up to 32767, which covers any four-digit year.
    ''' </summary>
    Public Property Year As Short
        Get
            Return fYear
        End Get
        Set(Value As Short)
            fYear = Value
        End Set
    End Property

    Public Property OID As Guid
        Get
            Return fOID
        End Get
        Set(Value As Guid)
            fOID = Value
        End Set
    End Property

    Public Property LastName As String
        Get
            Return fLastName
        End Get
        Set(Value As String)
            fLastName = Value
        End Set
    End Property

    Public Property FirstName As String
        Get
            Return fFirstName
        End Get
        Set(Value As String)
            fFirstName = Value
        End Set
    End Property

    Public Property Address As String
        Get
            Return fAddress
        End Get
        Set(Value As String)
            fAddress = Value
        End Set
    End Property

    Public Property Region As String
        Get
            Return fRegion
        End Get
        Set(Value As String)
            fRegion = Value
        End Set
    End Property

    Public Property HomePhone As String
        Get
            Return fHomePhone
        End Get
        Set(Value As String)
            fHomePhone = Value
        End Set
    End Property

    Public Property WorkPhone As String
        Get
            Return fWorkPhone
        End Get
        Set(Value As String)
            fWorkPhone = Value
        End Set
    End Property

    Public Property MobilePhone As String
        Get
            Return fMobilePhone
        End Get
        Set(Value As String)
            fMobilePhone = Value
        End Set
    End Property

    Public Property OtherPhone As String
        Get
            Return fOtherPhone
        End Get
        Set(Value As String)
            fOtherPhone = Value
        End Set
    End Property
End Class
