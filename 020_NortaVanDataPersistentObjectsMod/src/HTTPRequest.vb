' Logs one HTTP request in the HttpRequests table. It adds the caller's address, the method, the
' request and result bodies, and the status code to the fields inherited from Log.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("HttpRequests"), oTableCategorie(TableCategorie.Logs, True, False), oEntryMethod(EntryMethod.Timed)> _
Public Class HttpRequest
    Inherits Log
#Region "Declarations"
    Private fFromIp As String
    Private fMethod As String
    Private fRequest As String
    Private fResult As String
    Private fStatusCode As String

#End Region
#Region "Properties"
    ''' <summary>
    ''' FromIp, Method and StatusCode use XPO's default string size of 100 characters, while Request
    ''' and Result are unlimited text, so large bodies belong only in those two.
    ''' </summary>
    Public Property FromIp As String
        Get
            Return fFromIp
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("FromIp", fFromIp, value)
        End Set
    End Property
    Public Property Method As String
        Get
            Return fMethod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Method", fMethod, value)
        End Set
    End Property
    <Size(-1)> _
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Request", fRequest, value)
        End Set
    End Property
    <Size(-1), oColumnRole(FieldRole.Remark)> _
    Public Property Result As String
        Get
            Return fResult
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Result", fResult, value)
        End Set
    End Property
    ''' <summary>
    ''' StatusCode is stored as text, so comparing it against numeric codes needs a conversion
    ''' first.
    ''' </summary>
    Public Property StatusCode As String
        Get
            Return fStatusCode
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("StatusCode", fStatusCode, value)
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
