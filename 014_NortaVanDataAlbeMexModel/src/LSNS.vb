' Maps rows keyed by a 50-character LSNS_MACHINE_KEY string. Each row carries a CNT_ID Guid, a
' 50-character LSNS_ULNOCK_KEY, an LSNS_NIC Guid, a date, an active flag and unlimited remarks.
' Every setter goes through SetPropertyValue so the owning Session records edits. No value is
' generated or validated here: callers supply all of them, the key included, before committing.
Imports DevExpress.Xpo

Public Class LSNS
    Inherits XPLiteObject

    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '------------------------------------
    Private fCNT_ID As System.Guid
    ''' <summary>
    ''' A plain Guid column; no related object is loaded or checked when it is set.
    ''' </summary>
    Public Property CNT_ID As System.Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As System.Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    '------------------------------------
    Private fLSNS_MACHINE_KEY As String
    ''' <summary>
    ''' XPO does not generate this key, so each object needs a distinct LSNS_MACHINE_KEY before
    ''' saving, and the column XPO creates holds at most 50 characters.
    ''' </summary>
    <Key(), Size(50)>
    Public Property LSNS_MACHINE_KEY As String
        Get
            Return fLSNS_MACHINE_KEY
        End Get
        Set(value As String)
            ' The property name passed here must stay identical to the declared name, or change
            ' tracking records the wrong member.
            SetPropertyValue("LSNS_MACHINE_KEY", fLSNS_MACHINE_KEY, value)
        End Set
    End Property
    '------------------------------------
    Private fLSNS_ULNOCK_KEY As String
    ''' <summary>
    ''' Same 50-character width as the key; the spelling LSNS_ULNOCK_KEY is used consistently in the
    ''' property, the field and the SetPropertyValue call.
    ''' </summary>
    <Size(50)>
    Public Property LSNS_ULNOCK_KEY As String
        Get
            Return fLSNS_ULNOCK_KEY
        End Get
        Set(value As String)
            SetPropertyValue("LSNS_ULNOCK_KEY", fLSNS_ULNOCK_KEY, value)
        End Set
    End Property
    '------------------------------------
    Private fLSNS_NIC As Guid
    Public Property LSNS_NIC As Guid
        Get
            Return fLSNS_NIC
        End Get
        Set(value As Guid)
            SetPropertyValue("LSNS_NIC", fLSNS_NIC, value)
        End Set
    End Property
    '------------------------------------
    Private fLSNS_DATE As Date
    Public Property LSNS_DATE As Date
        Get
            Return fLSNS_DATE
        End Get
        Set(value As Date)
            SetPropertyValue("LSNS_DATE", fLSNS_DATE, value)
        End Set
    End Property
    '------------------------------------
    Private fLSNS_ACTIVE As Boolean
    ''' <summary>
    ''' A Boolean column starts False, so LSNS_ACTIVE is False on a new object until it is set.
    ''' </summary>
    Public Property LSNS_ACTIVE As Boolean
        Get
            Return fLSNS_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue("LSNS_ACTIVE", fLSNS_ACTIVE, value)
        End Set
    End Property
    '------------------------------------
    Private fLSNS_REMARKS As String
    <Size(-1)>
    Public Property LSNS_REMARKS As String
        Get
            Return fLSNS_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue("LSNS_REMARKS", fLSNS_REMARKS, value)
        End Set
    End Property
    '------------------------------------

End Class
