' Maps one PRRT row to XPO with a 50-character description, an icon held as raw bytes, an Integer
' PRRT_COLOR and a default flag. Deletion removes the row outright, as for any XPLiteObject.
Imports DevExpress.Xpo

Public Class PRRT
    Inherits XPLiteObject

    Private fPRRT_ID As Guid
    Private fPRRT_DESC As String
    Private fPRRT_ICON As Byte()
    Private fPRRT_COLOR As Integer
    Private fPRRT_DEFAULT As Boolean

    <Key(True)>
    Public Property PRRT_ID As Guid
        Get
            Return fPRRT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("PRRT_ID", fPRRT_ID, value)
        End Set
    End Property

    <Size(50)>
    Public Property PRRT_DESC As String
        Get
            Return fPRRT_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PRRT_DESC", fPRRT_DESC, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) maps the byte array to an unlimited binary column, and
    ''' MemberDesignTimeVisibility(True) keeps it visible in designers. Changing bytes inside the
    ''' existing array bypasses the setter, so assign a new array for the change to be tracked and
    ''' saved.
    ''' </summary>
    <Size(-1), MemberDesignTimeVisibility(True)>
    Public Property PRRT_ICON As Byte()
        Get
            Return fPRRT_ICON
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue(Of Byte())("PRRT_ICON", fPRRT_ICON, value)
        End Set
    End Property

    Public Property PRRT_COLOR As Integer
        Get
            Return fPRRT_COLOR
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PRRT_COLOR", fPRRT_COLOR, value)
        End Set
    End Property

    Public Property PRRT_DEFAULT As Boolean
        Get
            Return fPRRT_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PRRT_DEFAULT", fPRRT_DEFAULT, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
