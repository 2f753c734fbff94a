' Persists a priced entry that links several Guid ids with a price and a date, keyed by a
' generated Guid. It derives from XPCustomObject with optimistic locking turned off, so no lock
' column is kept and two sessions saving the same row overwrite each other without an error.
Imports DevExpress.Xpo

<OptimisticLocking(False)>
Public Class MTCP
    Inherits XPCustomObject

    Private fMTPL_ID As Guid
    ''' <summary>
    ''' Kept as a plain Guid rather than an XPO reference, so loading or checking the matching row
    ''' is up to callers.
    ''' </summary>
    Public Property MTPL_ID As Guid
        Get
            Return fMTPL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTPL_ID", fMTPL_ID, Value)
        End Set
    End Property

    Private fMTCP_ID As Guid
    ''' <summary>
    ''' Key(True) has XPO generate the Guid. ColumnDbDefaultValue adds newid() as the column default
    ''' when XPO creates the schema, which covers inserts that omit the column.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")> Public Property MTCP_ID As Guid
        Get
            Return fMTCP_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTCP_ID", fMTCP_ID, Value)
        End Set
    End Property

    Private fMTRC_ID As Guid
    Public Property MTRC_ID As Guid
        Get
            Return fMTRC_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTRC_ID", fMTRC_ID, Value)
        End Set
    End Property

    Private fPRDT_ID As Guid
    Public Property PRDT_ID As Guid
        Get
            Return fPRDT_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("PRDT_ID", fPRDT_ID, Value)
        End Set
    End Property

    Private fMTRU_ID As Guid
    Public Property MTRU_ID As Guid
        Get
            Return fMTRU_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTRU_ID", fMTRU_ID, Value)
        End Set
    End Property

    Private fMTCP_PRICE As Decimal
    ''' <summary>
    ''' The price is stored exactly as given, and no rounding happens in this setter.
    ''' </summary>
    Public Property MTCP_PRICE As Decimal
        Get
            Return fMTCP_PRICE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MTCP_PRICE", fMTCP_PRICE, Value)
        End Set
    End Property

    Private fMTCP_DATE As Date
    Public Property MTCP_DATE As Date
        Get
            Return fMTCP_DATE
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MTCP_DATE", fMTCP_DATE, Value)
        End Set
    End Property

    Private fSZN_ID As Guid
    Public Property SZN_ID As Guid
        Get
            Return fSZN_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("SZN_ID", fSZN_ID, Value)
        End Set
    End Property

    Private fCRNS_ID As Guid
    Public Property CRNS_ID As Guid
        Get
            Return fCRNS_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("CRNS_ID", fCRNS_ID, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    ''' <summary>
    ''' Runs for new objects only. A default for MTCP_DATE, for instance, belongs here rather than
    ''' in the constructor, which also runs for loaded rows.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
End Class
