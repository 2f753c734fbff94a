' Persists a DeviceOwners row linking an ATM to a Customer, together with commission, start and
' agreement dates, remarks, coordinate text, a document type and a tax flag. Optimistic locking is
' off, so concurrent saves of the same row overwrite each other without a lock conflict. Deferred
' deletion is also off, so a delete removes the row instead of marking it. Location and Geocoded
' are alias expressions evaluated over Lat and Lon.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources

<OptimisticLocking(False)> _
<DeferredDeletion(False)> _
<Persistent("DeviceOwners")> _
Public Class DeviceOwner
    Inherits GuidBase

    Private fATM As ATM
    Public Property ATM() As ATM
        Get
            Return fATM
        End Get
        Set(ByVal value As ATM)
            SetPropertyValue("ATM", fATM, value)
        End Set
    End Property

    Private fCustomer As Customer
    Public Property Customer() As Customer
        Get
            Return fCustomer
        End Get
        Set(ByVal value As Customer)
            SetPropertyValue("Customer", fCustomer, value)
        End Set
    End Property

    Private fCommision As Decimal
    ''' <summary>
    ''' Commision is a Decimal with no range check, so any value, including a negative one, is
    ''' stored as given.
    ''' </summary>
    Public Property Commision() As Decimal
        Get
            Return fCommision
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Commision", fCommision, value)
        End Set
    End Property

    Private fStartDate As Date
    Public Property StartDate() As Date
        Get
            Return fStartDate
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("StartDate", fStartDate, value)
        End Set
    End Property

    Private fAgreementDate As Date
    Public Property AgreementDate() As Date
        Get
            Return fAgreementDate
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("AgreementDate", fAgreementDate, value)
        End Set
    End Property

    Private fRemarks As String
    ''' <summary>
    ''' SizeAttribute.Unlimited lifts the default string length limit for the remarks column.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.Note)>
    Public Property Remarks() As String
        Get
            Return fRemarks
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Remarks", fRemarks, value)
        End Set
    End Property

    Private fLat As String
    ''' <summary>
    ''' The column default is "0" for both coordinates. A row left at these defaults makes the
    ''' Geocoded alias read '0,0' and return False.
    ''' </summary>
    <ColumnDefaultValue("0"), oColumnRole(FieldRole.Geo)>
    Public Property Lat() As String
        Get
            Return fLat
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Lat", fLat, value)
        End Set
    End Property

    Private fLon As String
    <ColumnDefaultValue("0"), oColumnRole(FieldRole.Geo)>
    Public Property Lon() As String
        Get
            Return fLon
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Lon", fLon, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Location), PersistentAlias("Concat([Lat], ',', [Lon])")>
    Public ReadOnly Property Location As String
        Get
            Return CStr(EvaluateAlias("Location"))
        End Get
    End Property


    Private fFoundAs As String
    Public Property FoundAs() As String
        Get
            Return fFoundAs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FoundAs", fFoundAs, value)
        End Set
    End Property

    ''' <summary>
    ''' True only when Location is not null and the joined text differs from '0,0'. For example, Lat
    ''' "12" with Lon "0" gives "12,0", which yields True.
    ''' </summary>
    <PersistentAlias("[Location] Is Not Null And Concat([Lat], ',', [Lon]) <> '0,0'")>
    Public ReadOnly Property Geocoded As Boolean
        Get
            Return CBool(EvaluateAlias("Geocoded"))
        End Get
    End Property

    Private fxType As DocumentType
    ''' <summary>
    ''' No foreign key is generated for xType, so the database does not enforce that the referenced
    ''' DocumentType row exists.
    ''' </summary>
    <NoForeignKey()>
    Public Property xType() As DocumentType
        Get
            Return fxType
        End Get
        Set(ByVal value As DocumentType)
            SetPropertyValue("xType", fxType, value)
        End Set
    End Property

    Private fIncludesTax As Boolean
    <ColumnDefaultValue(False)>
    Public Property IncludesTax() As Boolean
        Get
            Return fIncludesTax
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("IncludesTax", fIncludesTax, value)
        End Set
    End Property

    ''' <summary>
    ''' Without a session argument, the object is bound to Session.DefaultSession.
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


End Class
