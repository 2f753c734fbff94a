' Persists one message record: a generated Guid key, a reference to an ISMS row held as a Guid, an
' unlimited subject and body, and a DateTime. EMLR rows refer to it through EMLO_ID, so one
' message can have many EMLR rows. As an XPLiteObject it has no optimistic-lock column, and a
' delete removes the row.
Imports DevExpress.Xpo
Public Class EMLO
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
    Private fEMLO_ID As Guid
    <Key(True)>
    Property EMLO_ID As Guid
        Get
            Return fEMLO_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(EMLO_ID), fEMLO_ID, value)
        End Set
    End Property
    Private fISMS_ID As Guid
    ''' <summary>
    ''' A bare Guid, not an XPO reference, so the ISMS row is neither loaded nor checked when this
    ''' record is saved.
    ''' </summary>
    Property ISMS_ID As Guid
        Get
            Return fISMS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(ISMS_ID),fISMS_ID,value)
        End Set
    End Property
    Private fEMLO_Subject As String
    <Size(-1)>
    Property EMLO_Subject As String
        Get
            Return fEMLO_Subject
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(EMLO_Subject), fEMLO_Subject, value)
        End Set
    End Property
    Private fEMLO_Body As String
    <Size(-1)>
    Property EMLO_Body As String
        Get
            Return fEMLO_Body
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(EMLO_Body), fEMLO_Body, value)
        End Set
    End Property
    Private fEMLO_CD As DateTime
    ''' <summary>
    ''' The class never sets this value, so a new object keeps DateTime's default until code assigns
    ''' it.
    ''' </summary>
    Property EMLO_CD As DateTime
        Get
            Return fEMLO_CD
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(EMLO_CD),fEMLO_CD,value)
        End Set
    End Property
End Class
