' Maps a lookup row keyed by a caller-supplied integer, with a 50-character description,
' visibility and default flags, and an icon string of unlimited length, as an XPLiteObject. Each
' setter passes its property name to SetPropertyValue as a literal string. Renaming a property
' without updating that string breaks change notification for it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class TRTC

    Inherits XPLiteObject
    Private fTRTC_ID As Integer
    ''' <summary>
    ''' Key() does not auto-generate, so TRTC_ID must be assigned before the object is saved. A
    ''' repeated value is rejected by the primary key.
    ''' </summary>
    <Key()>
    Public Property TRTC_ID() As Integer
        Get
            Return fTRTC_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRTC_ID", fTRTC_ID, value)
        End Set
    End Property

    Private fTRTC_GRDESC As String
    <Size(50)>
    Public Property TRTC_GRDESC() As String
        Get
            Return fTRTC_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRTC_GRDESC", fTRTC_GRDESC, value)
        End Set
    End Property

    Private fTRTC_VISIBLE As Boolean
    Public Property TRTC_VISIBLE() As Boolean
        Get
            Return fTRTC_VISIBLE
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRTC_VISIBLE", fTRTC_VISIBLE, value)
        End Set
    End Property

    Private fTRTC_DEFAULT As Boolean
    Public Property TRTC_DEFAULT() As Boolean
        Get
            Return fTRTC_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRTC_DEFAULT", fTRTC_DEFAULT, value)
        End Set
    End Property

    Private fTRTC_ICON As String
    <Size(SizeAttribute.Unlimited)>
    Public Property TRTC_ICON() As String
        Get
            Return fTRTC_ICON
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRTC_ICON", fTRTC_ICON, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
