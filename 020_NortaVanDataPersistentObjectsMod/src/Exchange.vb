' Maps one exchange record to the Exchanges table through XPO. It holds the ATM, terminal time,
' type, amount and currency, commission, document numbering and text, a crypto amount, and links
' to a parent exchange, serie, document type and accepting customer. Every property follows one
' pattern: the getter returns a private field, and the setter goes through SetPropertyValue, which
' updates the field and raises XPO's change notification so the session knows to save the object.
' Unlike most classes here, it derives from XPCustomObject and uses the caller-supplied LocalID as
' its key, so no key is generated on save.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

''' <summary>
''' OptimisticLocking(False) leaves out XPO's lock column, so when two sessions edit the same row,
''' both saves succeed and the last commit wins without a concurrency error.
''' </summary>
<OptimisticLocking(False), Persistent("Exchanges"), oEntryMethod(EntryMethod.Timed)> _
Public Class Exchange
    Inherits DevExpress.Xpo.XPCustomObject
#Region "Declarations"
    ''' <summary>
    ''' Backing fields hold the current values. Change them only through the properties, because a
    ''' direct write skips SetPropertyValue and XPO will not see the object as modified.
    ''' </summary>
    Private fLocalID As String
    Private fATM As ATM
    Private fTerminalTime As DateTime
    Private fType As ExchangeType
    Private fAmount As Integer
    Private fCurrency As String
    Private fCommisionPercent As Decimal
    Private fCommision As Decimal
    Private fPublished As DateTime
    Private fPrintTime As Date
    Private fDocumentNumber As Long
    Private fDocumentSign As String
    Private fDocumentText As String
    Private fSerie As DocumentSerie
    Private fProfitExpected As Decimal
    Private fDiscountUsed As Decimal
    Private fRateWithOutFees As Decimal
    Private fCryptoAmount As Decimal
    Private fParent As Exchange

    Private fDocumentType As DocumentType
    Private fRemarks As String

    Private fAccepter As Customer
#End Region
#Region "Properties"
    <Key()> _
    Public Property LocalID As String
        Get
            Return fLocalID
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("LocalID", fLocalID, value)
        End Set
    End Property

    ' Exchange Properties
    <Indexed(Name:="idx_ATM")> _
    Public Property ATM As ATM
        Get
            Return fATM
        End Get
        Set(ByVal value As ATM)
            SetPropertyValue(Of ATM)("ATM", fATM, value)
        End Set
    End Property

    ''' <summary>
    ''' ATM, TerminalTime and Published each get their own named index, so queries that filter or
    ''' sort on these columns can use an index instead of scanning the table.
    ''' </summary>
    <Indexed(Name:="idx_TerminalTime")> _
    Public Property TerminalTime As DateTime
        Get
            Return fTerminalTime
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("TerminalTime", fTerminalTime, value)
        End Set
    End Property

    Public Property Type As ExchangeType
        Get
            Return fType
        End Get
        Set(ByVal value As ExchangeType)
            SetPropertyValue(Of ExchangeType)("Type", fType, value)
        End Set
    End Property

    ''' <summary>
    ''' Amount is a whole number while Commision and CommisionPercent are Decimal. No code in this
    ''' class computes Commision from Amount and CommisionPercent, so callers must keep the three
    ''' consistent.
    ''' </summary>
    <oColumnRole(FieldRole.Summary)> _
    Public Property Amount As Integer
        Get
            Return fAmount
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Amount", fAmount, value)
        End Set
    End Property

    Public Property Currency As String
        Get
            Return fCurrency
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Currency", fCurrency, value)
        End Set
    End Property

    Public Property CommisionPercent As Decimal
        Get
            Return fCommisionPercent
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CommisionPercent", fCommisionPercent, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Summary)> _
    Public Property Commision As Decimal
        Get
            Return fCommision
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Commision", fCommision, value)
        End Set
    End Property

    <Indexed(Name:="idx_Published")> _
    Public Property Published As DateTime
        Get
            Return fPublished
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("Published", fPublished, value)
        End Set
    End Property

    ''' <summary>
    ''' PrintTime is declared as Date, which in Visual Basic is the same type as DateTime.
    ''' </summary>
    <oColumnRole(FieldRole.UpdateTime)> _
    Public Property PrintTime As Date
        Get
            Return fPrintTime
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("PrintTime", fPrintTime, value)
        End Set
    End Property

    Public Property DocumentNumber As Long
        Get
            Return fDocumentNumber
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("DocumentNumber", fDocumentNumber, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps the column to unlimited-length text, so long signatures are not cut at XPO's
    ''' default string size of 100 characters.
    ''' </summary>
    <Size(-1)> _
    Public Property DocumentSign As String
        Get
            Return fDocumentSign
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DocumentSign", fDocumentSign, value)
        End Set
    End Property

    <Size(-1), oColumnRole(FieldRole.Remark)> _
    Public Property DocumentText As String
        Get
            Return fDocumentText
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DocumentText", fDocumentText, value)
        End Set
    End Property

    ''' <summary>
    ''' NoForeignKey stores the referenced key without a database constraint, so the database does
    ''' not check that the referenced row exists. ColumnDefaultValue only sets the column default in
    ''' the schema XPO creates.
    ''' </summary>
    <NoForeignKey(), ColumnDefaultValue("00000000-0000-0000-0000-000000000000")> _
    Public Property Serie As DocumentSerie
        Get
            Return fSerie
        End Get
        Set(ByVal value As DocumentSerie)
            SetPropertyValue(Of DocumentSerie)("Serie", fSerie, value)
        End Set
    End Property

    Public Property ProfitExpected As Decimal
        Get
            Return fProfitExpected
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ProfitExpected", fProfitExpected, value)
        End Set
    End Property

    Public Property DiscountUsed As Decimal
        Get
            Return fDiscountUsed
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DiscountUsed", fDiscountUsed, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Summary)> _
    Public Property RateWithOutFees As Decimal
        Get
            Return fRateWithOutFees
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RateWithOutFees", fRateWithOutFees, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal(16,8) keeps 8 fractional and 8 integer digits. For example, 12345678.12345678 fits,
    ''' but any value of 100000000 or more does not.
    ''' </summary>
    <DbType("Decimal(16,8)")> _
    Public Property CryptoAmount As Decimal
        Get
            Return fCryptoAmount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CryptoAmount", fCryptoAmount, value)
        End Set
    End Property

    ''' <summary>
    ''' Parent points to another row in the same Exchanges table. With no foreign key, the database
    ''' does not check that the parent exists, so code following Parent should not assume the row is
    ''' there.
    ''' </summary>
    <NoForeignKey(), oQuerable(True)> _
    Public Property Parent As Exchange
        Get
            Return fParent
        End Get
        Set(ByVal value As Exchange)
            SetPropertyValue(Of Exchange)("Parent", fParent, value)
        End Set
    End Property

    <NoForeignKey(), ColumnDefaultValue("00000000-0000-0000-0000-000000000000")> _
    Public Property DocumentType As DocumentType
        Get
            Return fDocumentType
        End Get
        Set(ByVal value As DocumentType)
            SetPropertyValue(Of DocumentType)("DocumentType", fDocumentType, value)
        End Set
    End Property

    <Size(-1)> _
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property

    <NoForeignKey(), ColumnDefaultValue("00000000-0000-0000-0000-000000000000")> _
    Public Property Accepter As Customer
        Get
            Return fAccepter
        End Get
        Set(ByVal value As Customer)
            SetPropertyValue(Of Customer)("Accepter", fAccepter, value)
        End Set
    End Property
#End Region

#Region "DevExpress Generator"
    ''' <summary>
    ''' This is the only constructor, so an exchange is always created inside a given session or
    ''' unit of work and belongs to that session.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for ones loaded from the
    ''' database; here it adds nothing to the base behaviour.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub
#End Region

End Class
