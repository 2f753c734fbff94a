' Persists a record with a generated Guid key, a description of XPO's default length, an icon held
' as a byte array, a 50-character colour and a default flag. DROM rows point to it through
' DROT_ID. As an XPLiteObject it has no optimistic-lock column and no deferred deletion, so a
' delete removes the row even while DROM rows still hold its key.
Imports DevExpress.Xpo
Public Class DROT
    Inherits XPLiteObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
    Private fDROT_ID As Guid
    <Key(True)>
    Property DROT_ID As Guid
        Get
            Return fDROT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DROT_ID),fDROT_ID, value)
        End Set
    End Property
    Private fDROT_DESC As String
    Property DROT_DESC As String
        Get
            Return fDROT_DESC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DROT_DESC),fDROT_DESC, value)
        End Set
    End Property
    Private fDROT_ICON As Byte ()
    ''' <summary>
    ''' Size(-1) maps the byte array to an unlimited binary column, so the icon has no fixed byte
    ''' limit.
    ''' </summary>
    <Size(-1), MemberDesignTimeVisibility(True)>
    Property DROT_ICON As Byte()
        Get
            Return fDROT_ICON
        End Get
        Set(value As Byte())
            SetPropertyValue(NameOf(DROT_ICON), fDROT_ICON, value)
        End Set
    End Property
    Private fDROT_COLOR As String
    <Size(50)>
    Property DROT_COLOR As String
        Get
            Return fDROT_COLOR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DROT_COLOR),fDROT_COLOR,value)
        End Set
    End Property
    Private fDROT_DEFAULT As Boolean
    Property DROT_DEFAULT As Boolean
        Get
            Return fDROT_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(DROT_DEFAULT),fDROT_DEFAULT,value)
        End Set
    End Property
End Class
