' Maps a row keyed by a caller-supplied integer TRTP_ID that also stores an integer TRTC_ID, two
' Guids, view and layout strings of up to 150 characters, load and default flags, and an unlimited
' icon string. TRTC_ID has the same integer type as TRTC's key but no association attribute, so
' XPO neither loads a TRTC for it nor checks that one exists. As an XPLiteObject it has no lock or
' deferred-deletion columns, and each setter names its property by string literal.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class TRTP

    Inherits XPLiteObject

    Private fTRTC_ID As Integer
    Public Property TRTC_ID() As Integer
        Get
            Return fTRTC_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRTC_ID", fTRTC_ID, value)
        End Set
    End Property

    Private fTRTP_ID As Integer
    <Key()>
    Public Property TRTP_ID() As Integer
        Get
            Return fTRTP_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRTP_ID", fTRTP_ID, value)
        End Set
    End Property

    Private fTRTP_GRDESC As String
    <Size(50)>
    Public Property TRTP_GRDESC() As String
        Get
            Return fTRTP_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRTP_GRDESC", fTRTP_GRDESC, value)
        End Set
    End Property

    Private fTRTP_LOAD As Boolean
    Public Property TRTP_LOAD() As Boolean
        Get
            Return fTRTP_LOAD
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRTP_LOAD", fTRTP_LOAD, value)
        End Set
    End Property

    ''' <summary>
    ''' Left unassigned, both CNTT_ID and TRTD_ID stay Guid.Empty.
    ''' </summary>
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

    Private fTRTP_VIEW As String
    <Size(150)>
    Public Property TRTP_VIEW() As String
        Get
            Return fTRTP_VIEW
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRTP_VIEW", fTRTP_VIEW, value)
        End Set
    End Property

    Private fTRTP_LAYOUT As String
    <Size(150)>
    Public Property TRTP_LAYOUT() As String
        Get
            Return fTRTP_LAYOUT
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRTP_LAYOUT", fTRTP_LAYOUT, value)
        End Set
    End Property

    Private fTRTP_DEFAULT As Boolean
    Public Property TRTP_DEFAULT() As Boolean
        Get
            Return fTRTP_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRTP_DEFAULT", fTRTP_DEFAULT, value)
        End Set
    End Property

    Private fTRTP_ICON As String
    ''' <summary>
    ''' Size Unlimited maps to the provider's largest text type, so the column imposes no length
    ''' limit.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property TRTP_ICON() As String
        Get
            Return fTRTP_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRTP_ICON", fTRTP_ICON, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
