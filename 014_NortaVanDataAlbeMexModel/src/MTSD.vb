' Persists, through XPO, a row keyed by its own Guid MTSD_ID and tied by MTRL_ID to the key of an
' MTRL row. It also holds two further Guid links, an Integer, two code columns, four Decimal
' amounts and an enabled flag. Each setter goes through SetPropertyValue so the session records
' the change. The links are stored as bare Guids, so no related object is loaded or checked.
Imports DevExpress.Xpo

''' <summary>
''' The XPLiteObject base means there is no lock column and no deferred deletion.
''' </summary>
Public Class MTSD
    Inherits XPLiteObject

    ''' <summary>
    ''' This field is declared before the key, but declaration order does not matter: the Key
    ''' attribute on MTSD_ID alone decides the primary key.
    ''' </summary>
    Private fMTRL_ID As Guid
    Public Property MTRL_ID() As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRL_ID", fMTRL_ID, Value)
        End Set
    End Property

    Private fMTSD_ID As Guid
    ''' <summary>
    ''' XPO generates this Guid on first save when it is empty, and newid() is the column default in
    ''' the schema.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property MTSD_ID() As Guid
        Get
            Return fMTSD_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTSD_ID", fMTSD_ID, Value)
        End Set
    End Property

    Private fSZS_ID As Guid
    Public Property SZS_ID() As Guid
        Get
            Return fSZS_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("SZS_ID", fSZS_ID, Value)
        End Set
    End Property

    Private fCLRM_ID As Guid
    Public Property CLRM_ID() As Guid
        Get
            Return fCLRM_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("CLRM_ID", fCLRM_ID, Value)
        End Set
    End Property

    Private fMTSD_VP As Integer
    Public Property MTSD_VP() As Integer
        Get
            Return fMTSD_VP
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("MTSD_VP", fMTSD_VP, Value)
        End Set
    End Property

    Private fMTSD_CODE39 As String
    <Size(50)>
    Public Property MTSD_CODE39() As String
        Get
            Return fMTSD_CODE39
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTSD_CODE39", fMTSD_CODE39, Value)
        End Set
    End Property

    ''' <summary>
    ''' A Long fits any 13-digit value, since its limit is about 9.2 × 10^18. As a number it keeps
    ''' no leading zeros, whereas MTSD_CODE39 above keeps its text exactly as given.
    ''' </summary>
    Private fMTSD_EAN13 As Long
    Public Property MTSD_EAN13() As Long
        Get
            Return fMTSD_EAN13
        End Get
        Set(ByVal Value As Long)
            SetPropertyValue(Of Long)("MTSD_EAN13", fMTSD_EAN13, Value)
        End Set
    End Property

    ''' <summary>
    ''' The four amounts default to 0, and nothing here checks them against each other.
    ''' </summary>
    Private fMTSD_RPRICE As Decimal
    Public Property MTSD_RPRICE() As Decimal
        Get
            Return fMTSD_RPRICE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTSD_RPRICE", fMTSD_RPRICE, Value)
        End Set
    End Property

    Private fMTSD_RPMIN As Decimal
    Public Property MTSD_RPMIN() As Decimal
        Get
            Return fMTSD_RPMIN
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTSD_RPMIN", fMTSD_RPMIN, Value)
        End Set
    End Property

    Private fMTSD_XPRICE As Decimal
    Public Property MTSD_XPRICE() As Decimal
        Get
            Return fMTSD_XPRICE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTSD_XPRICE", fMTSD_XPRICE, Value)
        End Set
    End Property

    Private fMTSD_XBUY As Decimal
    Public Property MTSD_XBUY() As Decimal
        Get
            Return fMTSD_XBUY
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTSD_XBUY", fMTSD_XBUY, Value)
        End Set
    End Property
    ''' <summary>
    ''' Starts False, so a new row is saved disabled unless this is set before the commit.
    ''' </summary>
    Private fMTSD_ENABLED As Boolean
    Public Property MTSD_ENABLED() As Boolean
        Get
            Return fMTSD_ENABLED
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTSD_ENABLED", fMTSD_ENABLED, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here. Place this code in the AfterConstruction method instead.
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place your initialization code here instead of the constructor.
    End Sub
End Class
