' Records one payment made against an invoice: the payment method, currency, value and remarks,
' identifiers such as a session id, a transaction id and a signature, and an optional bank account
' and POS. All properties store through SetPropertyValue. The Invoice link is a two-way
' association, so the invoice's payment collection follows changes to Invoice.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General
'Payments
<Persistent("iPayments")>
Public Class iPayment
    Inherits GuidBase

#Region "Declarations"
    Private fInvoice As Invoice
    Private fMethod As PaymentMethod
    Private fCurrency As Currencies
    Private fValue As Decimal
    Private fRemarks As String
    ''' <summary>
    ''' SessionID is a nullable Guid, so Nothing means no session id is recorded, which is distinct
    ''' from any Guid value.
    ''' </summary>
    Private fSessionID As Guid?
    Private faadeTransactionId As String
    Private fsignature As String
    Private fAccount As BankAccount
    Private fPOS As POS

#End Region
#Region "Properties"
    ''' <summary>
    ''' The association name pairs this end with the matching collection on Invoice. Assigning a
    ''' different invoice moves the payment from one collection to the other when both are loaded.
    ''' </summary>
    <Association("iPaymentReferencesInvoice")>
    Public Property Invoice As Invoice
        Get
            Return fInvoice
        End Get
        Set(ByVal value As Invoice)
            SetPropertyValue(Of Invoice)("Invoice", fInvoice, value)
        End Set
    End Property

    Public Property Method As PaymentMethod
        Get
            Return fMethod
        End Get
        Set(ByVal value As PaymentMethod)
            SetPropertyValue(Of PaymentMethod)("Method", fMethod, value)
        End Set
    End Property

    Public Property Currency As Currencies
        Get
            Return fCurrency
        End Get
        Set(ByVal value As Currencies)
            SetPropertyValue(Of Currencies)("Currency", fCurrency, value)
        End Set
    End Property

    <ColumnDefaultValue(0)>
    Public Property Value As Decimal
        Get
            Return fValue
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Value", fValue, value)
        End Set
    End Property

    <Size(-1)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property

    Public Property SessionID As Guid?
        Get
            Return fSessionID
        End Get
        Set(ByVal value As Guid?)
            SetPropertyValue(Of Guid?)("SessionID", fSessionID, value)
        End Set
    End Property

    ''' <summary>
    ''' aadeTransactionId uses the default string size of 100 characters, while signature and
    ''' Remarks are unlimited text.
    ''' </summary>
    Public Property aadeTransactionId As String
        Get
            Return faadeTransactionId
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("aadeTransactionId", faadeTransactionId, value)
        End Set
    End Property
    <Size(-1)>
    Public Property signature As String
        Get
            Return fsignature
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("signature", fsignature, value)
        End Set
    End Property
    ''' <summary>
    ''' Account and POS have no foreign key, so the database does not check that the referenced bank
    ''' account or POS row exists.
    ''' </summary>
    <NoForeignKey()>
    Public Property Account As BankAccount
        Get
            Return fAccount
        End Get
        Set(ByVal value As BankAccount)
            SetPropertyValue(Of BankAccount)("Account", fAccount, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property POS As POS
        Get
            Return fPOS
        End Get
        Set(ByVal value As POS)
            SetPropertyValue(Of POS)("POS", fPOS, value)
        End Set
    End Property
#End Region
#Region "DevExpress Generator"
    ''' <summary>
    ''' Created this way, the payment lives in Session.DefaultSession and cannot reference an
    ''' Invoice, bank account or POS from another session.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region
End Class
