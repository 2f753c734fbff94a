' Persists one address entry for an EMLO message: a generated Guid key, the message's EMLO_ID, a
' CNT_ID Guid and an address of up to 200 characters. Both references are plain Guid columns, so
' XPO loads neither related object when this one is read.
Imports DevExpress.Xpo
Public Class EMLR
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
    Private fEMLR_ID As Guid
    <Key(True)>
    Property EMLR_ID As Guid
        Get
            Return fEMLR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(EMLR_ID),fEMLR_ID,value)
        End Set
    End Property
    Private fEMLO_ID As Guid
    Property EMLO_ID As Guid
        Get
            Return fEMLO_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(EMLO_ID),fEMLO_ID,value)
        End Set
    End Property
    Private fCNT_ID As Guid
    Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(CNT_ID),fCNT_ID,value)
        End Set
    End Property
    Private fEMLR_ADDR As String
    ''' <summary>
    ''' A 200-character column, so an address longer than that does not fit.
    ''' </summary>
    <Size(200)>
    Property EMLR_ADDR As String
        Get
            Return fEMLR_ADDR
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(EMLR_ADDR), fEMLR_ADDR, value)
        End Set
    End Property
End Class
