' Stores a request and the result returned for it in the HttpResults table, both as
' unlimited-length text so full bodies fit.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("HttpResults"), oTableCategorie(TableCategorie.Logs, True, False), oEntryMethod(EntryMethod.Timed)> _
Public Class HttpResult
    Inherits Log
#Region "Declarations"
    Private fRequest As String
    Private fResult As String
#End Region
#Region "Properties"
    <Size(-1)> _
    Public Property Request As String
        Get
            Return fRequest
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Request", fRequest, value)
        End Set
    End Property
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Result As String
        Get
            Return fResult
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Result", fResult, value)
        End Set
    End Property
#End Region

#Region "DevExpress Generator"
    ''' <summary>
    ''' Only a session constructor exists, so each result row must be created in an explicit
    ''' session.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region
End Class
