' Stores a project with a title in the Projects table, filed under the Credit category. The
' parameterless constructor uses XPO's default session, while the other binds the object to a
' session supplied by the caller.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Projects")>
<oTableCategorie(TableCategorie.Credit)>
Public Class Project
    Inherits Auxiliary

#Region "Declarations"

    Private fTitle As String

#End Region 'Declarations

#Region "Properties"

    Public Property Title As String
        Get
            Return fTitle
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Title", fTitle, Value)
        End Set
    End Property

#End Region 'Properties

#Region "Constructor"

    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructor

End Class 'Project
