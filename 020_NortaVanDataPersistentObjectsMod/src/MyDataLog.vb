' Defines three automation-entered Log subclasses that record request and response traffic.
' MyDataLog keeps text request and response, a status, an address, a demo flag, schema and
' provider strings, and a reference to the related Invoice. MyDataLogIncomes and
' MyDataLogTransmittedDocs share a narrower shape: a status, a text request and a binary Response
' with the XML role. All three only store values, which are filled in by the calling code and
' saved through the Session.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<Persistent("MyDataLogs"), oTableCategorie(TableCategorie.MailAccountLogs, True), oEntryMethod(EntryMethod.Automation)>
Public Class MyDataLog
    Inherits Log

    Private fStatus As String
    Public Property Status As String
        Get
            Return fStatus
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Status), fStatus, value)
        End Set
    End Property

    Private fAddress As String
    <Size(-1)>
    Public Property Address As String
        Get
            Return fAddress
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Address), fAddress, value)
        End Set
    End Property

    Private fRequest As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Request), fRequest, value)
        End Set
    End Property

    Private fResponse As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Response As String
        Get
            Return fResponse
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Response), fResponse, value)
        End Set
    End Property

    Private fDemoSign As Boolean
    <oFieldEntryMethod(EntryMethod.Automation, False)>
    Public Property DemoSign As Boolean
        Get
            Return fDemoSign
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(DemoSign), fDemoSign, value)
        End Set
    End Property

    Private fInvoice As Invoice
    ''' <summary>
    ''' This reference is one end of the named association, and XPO matches it to the collection end
    ''' by that exact name. NoForeignKey leaves the database without a constraint, so removing an
    ''' invoice does not cascade to or block these log rows.
    ''' </summary>
    <Association("MyDataLogReferencesInvoice"), NoForeignKey>
    Public Property Invoice As Invoice
        Get
            Return fInvoice
        End Get
        Set(ByVal value As Invoice)
            SetPropertyValue(Of Invoice)(NameOf(Invoice), fInvoice, value)
        End Set
    End Property

    Private fSchema As String
    ''' <summary>
    ''' The defaults for Schema and Provider exist only on the database column. AfterConstruction
    ''' assigns nothing, so a new log holds Nothing in both until code sets them.
    ''' </summary>
    <ColumnDefaultValue("xml")>
    Public Property Schema As String
        Get
            Return fSchema
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Schema), fSchema, Value)
        End Set
    End Property
    Private fProvider As String
    <ColumnDefaultValue("aade")>
    Public Property Provider As String
        Get
            Return fProvider
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Provider), fProvider, Value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

''' <summary>
''' Has no Persistent attribute, so XPO names its table after the class.
''' </summary>
<oTableCategorie(TableCategorie.MailAccountLogs, True), oEntryMethod(EntryMethod.Automation)>
Public Class MyDataLogIncomes
    Inherits Log

    Private fStatus As String
    Public Property Status As String
        Get
            Return fStatus
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Status), fStatus, value)
        End Set
    End Property

    Private fRequest As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Request), fRequest, value)
        End Set
    End Property

    ''' <summary>
    ''' An unlimited-size byte array maps to a binary column. Unlike MyDataLog.Response, the
    ''' XML-role content is kept as raw bytes, in whatever encoding the writer used.
    ''' </summary>
    Private fResponse As Byte()
    <Size(-1), MemberDesignTimeVisibility(True), oColumnRole(FieldRole.XML)>
    Public Property Response As Byte()
        Get
            Return fResponse
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue(Of Byte())(NameOf(Response), fResponse, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

''' <summary>
''' Same shape as MyDataLogIncomes and, also lacking Persistent, stored in a table named after the
''' class. The two are kept apart only by their type.
''' </summary>
<oTableCategorie(TableCategorie.MailAccountLogs, True), oEntryMethod(EntryMethod.Automation)>
Public Class MyDataLogTransmittedDocs
    Inherits Log

    Private fStatus As String
    Public Property Status As String
        Get
            Return fStatus
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Status), fStatus, value)
        End Set
    End Property

    Private fRequest As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Request), fRequest, value)
        End Set
    End Property

    Private fResponse As Byte()
    <Size(-1), MemberDesignTimeVisibility(True), oColumnRole(FieldRole.XML)>
    Public Property Response As Byte()
        Get
            Return fResponse
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue(Of Byte())(NameOf(Response), fResponse, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
