' Stores a log entry in the HttpLogs table with a request and a message, on top of the fields from
' Log.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("HttpLogs"), oTableCategorie(TableCategorie.Logs, True, False), oEntryMethod(EntryMethod.Timed)> _
Public Class HttpLog
    Inherits Log

#Region "Declarations"
    Private fRequest As String
    Private fMessage As String

#End Region
#Region "Properties"
    ''' <summary>
    ''' This Request column has no Size attribute, unlike Message here and unlike Request in
    ''' HttpResult, so it uses XPO's default of 100 characters and longer values do not fit.
    ''' </summary>
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Request", fRequest, value)
        End Set
    End Property
    <Size(-1), oColumnRole(FieldRole.Remark)> _
    Public Property Message As String
        Get
            Return fMessage
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Message", fMessage, value)
        End Set
    End Property
#End Region

#Region "DevExpress Generator"
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region
End Class
