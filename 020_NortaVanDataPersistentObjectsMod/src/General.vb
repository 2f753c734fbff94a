' Declares four XPO business classes for document numbering and discounts. DocumentSerie and
' DocsPerSerie are Auxiliary-based persistent tables. Each DocsPerSerie row links a document type,
' a serie, a device and a branch, and keeps the last date and last number stored for them.
' DocumentCopies is a lightweight, non-persistent object holding an OID and DESCRIPTION pair.
' DiscountRule is a GUID-keyed persistent row holding an amount, a discount percent and three
' flags. Every setter goes through XPO's SetPropertyValue, so the owning session tracks each
' change.
Imports DevExpress.Xpo
''' <summary>
''' Persisted to the DocumentSeries table and tagged with the LocalTables category; it adds only the
''' Temporary flag to what Auxiliary provides.
''' </summary>
<DevExpress.Xpo.Persistent("DocumentSeries")> _
<NortaVan.Core.General.oTableCategorie(NortaVan.Core.General.TableCategorie.LocalTables, False, False)> _
Public Class DocumentSerie
    Inherits Auxiliary
    ''' <summary>
    ''' Only a session constructor exists, so instances are always created inside an explicit XPO
    ''' session.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fTemporary As Boolean
    Public Property Temporary() As Boolean
        Get
            Return fTemporary
        End Get
        Set(ByVal value As Boolean)
            ' SetPropertyValue stores the new value in the backing field passed by reference, and
            ' raises the change notification only when the value differs from the current one.
            SetPropertyValue("Temporary", fTemporary, value)
        End Set
    End Property

End Class


#Region "DocsPerSerie"
''' <summary>
''' Persisted to DocsPerSeries. Each row links a Type, a Serie, a Device and a Branch, and stores
''' LastDate and LastNumber as last written by callers. No key or uniqueness over these four columns
''' is declared here.
''' </summary>
<DevExpress.Xpo.Persistent("DocsPerSeries")> _
<NortaVan.Core.General.oTableCategorie(NortaVan.Core.General.TableCategorie.LocalTables, False, False)> _
Public Class DocsPerSerie
    Inherits Auxiliary
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fType As DocumentType
    ''' <summary>
    ''' NoForeignKey keeps the column holding the DocumentType key but stops XPO from creating a
    ''' database foreign-key constraint, so the database does not check that the referenced type row
    ''' exists.
    ''' </summary>
    <DevExpress.Xpo.NoForeignKey()> _
    Public Property Type() As DocumentType
        Get
            Return fType
        End Get
        Set(ByVal value As DocumentType)
            SetPropertyValue("Type", fType, value)
        End Set
    End Property


    Private fSerie As DocumentSerie
    ''' <summary>
    ''' Same as Type: a reference column with no database constraint behind it.
    ''' </summary>
    <DevExpress.Xpo.NoForeignKey()> _
    Public Property Serie() As DocumentSerie
        Get
            Return fSerie
        End Get
        Set(ByVal value As DocumentSerie)
            SetPropertyValue("Serie", fSerie, value)
        End Set
    End Property


    Private fLastDate As DateTime
    Public Property LastDate() As DateTime
        Get
            Return fLastDate
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("LastDate", fLastDate, value)
        End Set
    End Property

    ''' <summary>
    ''' Int64 lets the stored number go past 2,147,483,647, the Int32 maximum.
    ''' </summary>
    Private fLastNumber As Int64
    Public Property LastNumber() As Int64
        Get
            Return fLastNumber
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue("LastNumber", fLastNumber, value)
        End Set
    End Property

    ''' <summary>
    ''' Device and Branch carry no NoForeignKey, so XPO creates foreign-key constraints for them
    ''' when it builds or updates the schema.
    ''' </summary>
    Private fDevice As Device
    Public Property Device() As Device
        Get
            Return fDevice
        End Get
        Set(ByVal value As Device)
            SetPropertyValue("Device", fDevice, value)
        End Set
    End Property

    Private fBranch As Branch
    Public Property Branch() As Branch
        Get
            Return fBranch
        End Get
        Set(ByVal value As Branch)
            SetPropertyValue("Branch", fBranch, value)
        End Set
    End Property

End Class
#End Region

#Region "DocumentCopies"

''' <summary>
''' NonPersistent stops XPO from mapping this class to any table. XPLiteObject adds no automatic key
''' or optimistic-locking column, so instances live only in memory within their session.
''' </summary>
<DevExpress.Xpo.NonPersistent()> _
Public Class DocumentCopies
    Inherits DevExpress.Xpo.XPLiteObject
    ''' <summary>
    ''' The parameterless constructor falls back to Session.DefaultSession.
    ''' </summary>
    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' UInt16 keeps OID within 0 to 65535.
    ''' </summary>
    Private fOID As UInt16
    Public Property OID() As UInt16
        Get
            Return fOID
        End Get
        Set(ByVal value As UInt16)
            SetPropertyValue("OID", fOID, value)
        End Set
    End Property

    Private fDESCRIPTION As String

    Public Property DESCRIPTION() As String
        Get
            Return fDESCRIPTION
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DESCRIPTION", fDESCRIPTION, value)
        End Set
    End Property


End Class
#End Region

#Region "DiscountRule"
''' <summary>
''' Persisted to DiscountRules with the GUID-based key supplied by GuidBase, and tagged with the
''' Alerts category.
''' </summary>
<DevExpress.Xpo.Persistent("DiscountRules")> _
<NortaVan.Core.General.oTableCategorie(NortaVan.Core.General.TableCategorie.Alerts, False, False)> _
Public Class DiscountRule
    Inherits Data.BaseObjects.Model.GuidBase
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fAmount As Decimal
    ''' <summary>
    ''' The oColumnRole tags give Amount the Value role and DiscountPercent the DiscountPercent
    ''' role, for code that reads these attributes.
    ''' </summary>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Value)> _
    Public Property Amount() As Decimal
        Get
            Return fAmount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Amount", fAmount, value)
        End Set
    End Property
    Private fDiscountPercent As Decimal
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.DiscountPercent)> _
    Public Property DiscountPercent() As Decimal
        Get
            Return fDiscountPercent
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("DiscountPercent", fDiscountPercent, value)
        End Set
    End Property
    ''' <summary>
    ''' The three Boolean flags are plain stored columns; nothing in this class reads them or
    ''' combines them with Amount or DiscountPercent.
    ''' </summary>
    Private fOnClientDiscount As Boolean

    Public Property OnClientDiscount() As Boolean
        Get
            Return fOnClientDiscount
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("OnClientDiscount", fOnClientDiscount, value)
        End Set
    End Property
    Private fOnDocumentDiscount As Boolean

    Public Property OnDocumentDiscount() As Boolean
        Get
            Return fOnDocumentDiscount
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("OnDocumentDiscount", fOnDocumentDiscount, value)
        End Set
    End Property
    Private fOnFixedPrice As Boolean
    Public Property OnFixedPrice() As Boolean
        Get
            Return fOnFixedPrice
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("OnFixedPrice", fOnFixedPrice, value)
        End Set
    End Property


End Class


#End Region
