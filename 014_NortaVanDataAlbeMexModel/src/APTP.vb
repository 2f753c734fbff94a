' Maps a persistent XPO record keyed by a Guid that XPO generates. It holds display settings
' (description, two colour strings, icon, four-character sort text, a label flag), plus three
' Guids and one integer named after other tables' keys. Its properties match AppointmentTypes one
' for one, under different class and column names. The link values are plain columns with no XPO
' associations, so related objects must be fetched by querying on them. Optimistic locking is off.
Imports DevExpress.Xpo
Imports System

<OptimisticLocking(False)>
Public Class APTP
    Inherits XPCustomObject

    Private fAPTP_ID As Guid
    <Key(True)>
    Public Property APTP_ID() As Guid
        Get
            Return fAPTP_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("APTP_ID", fAPTP_ID, value)
        End Set
    End Property

    Private fAPTP_DESC As String
    <Size(50)>
    Public Property APTP_DESC() As String
        Get
            Return fAPTP_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APTP_DESC", fAPTP_DESC, value)
        End Set
    End Property

    Private fAPTP_COLOR As String
    ''' <summary>
    ''' Without a Size attribute, both colour strings get XPO's default 100-character column.
    ''' </summary>
    Public Property APTP_COLOR() As String
        Get
            Return fAPTP_COLOR
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APTP_COLOR", fAPTP_COLOR, value)
        End Set
    End Property

    Private fAPTP_FCOLOR As String
    Public Property APTP_FCOLOR() As String
        Get
            Return fAPTP_FCOLOR
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APTP_FCOLOR", fAPTP_FCOLOR, value)
        End Set
    End Property

    Private fAPCT_ID As Guid
    Public Property APCT_ID() As Guid
        Get
            Return fAPCT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("APCT_ID", fAPCT_ID, value)
        End Set
    End Property

    Private fCNTT_ID As Guid
    Public Property CNTT_ID() As Guid
        Get
            Return fCNTT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNTT_ID", fCNTT_ID, value)
        End Set
    End Property

    Private fTRTD_ID As Guid
    Public Property TRTD_ID() As Guid
        Get
            Return fTRTD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRTD_ID", fTRTD_ID, value)
        End Set
    End Property

    Private fAPTP_SORT As String
    ''' <summary>
    ''' APTP_SORT holds at most four characters and compares as text, so '10' orders before '9'
    ''' unless values are padded, such as '0009'.
    ''' </summary>
    <Size(4)>
    Public Property APTP_SORT() As String
        Get
            Return fAPTP_SORT
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APTP_SORT", fAPTP_SORT, value)
        End Set
    End Property

    Private fAPTP_ICON As String
    Public Property APTP_ICON() As String
        Get
            Return fAPTP_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("APTP_ICON", fAPTP_ICON, value)
        End Set
    End Property

    Private fTRTP_ID As Integer
    ''' <summary>
    ''' Unlike the Guid link columns above, TRTP_ID is an Integer, so it cannot carry a Guid key
    ''' value.
    ''' </summary>
    Public Property TRTP_ID() As Integer
        Get
            Return fTRTP_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRTP_ID", fTRTP_ID, value)
        End Set
    End Property

    Private fAPTP_LABELS As Boolean
    Public Property APTP_LABELS() As Boolean
        Get
            Return fAPTP_LABELS
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("APTP_LABELS", fAPTP_LABELS, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
