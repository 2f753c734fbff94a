Imports DevExpress.Xpo

Public Class SMTT
    Inherits XPLiteObject

    Public Sub New(session As Session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fSMTT_ID As Guid
    Private fSMTT_GRDESC As String
    Private fSMTT_MSG As String
    Private fSMTT_ENABLED As Boolean

    <Key(True)>
    Public Property SMTT_ID As Guid
        Get
            Return fSMTT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("SMTT_ID", fSMTT_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' 50 characters here, against 150 for the similar column on SMAC.
    ''' </summary>
    <Size(50)>
    Public Property SMTT_GRDESC As String
        Get
            Return fSMTT_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMTT_GRDESC", fSMTT_GRDESC, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) gives an unlimited-length column instead of XPO's default 100-character string
    ''' size.
    ''' </summary>
    <Size(-1)>
    Public Property SMTT_MSG As String
        Get
            Return fSMTT_MSG
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SMTT_MSG", fSMTT_MSG, value)
        End Set
    End Property
    Public Property SMTT_ENABLED As Boolean
        Get
            Return fSMTT_ENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SMTT_ENABLED", fSMTT_ENABLED, value)
        End Set
    End Property
End Class
