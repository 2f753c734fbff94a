' Persists rows of the Excels table by extending File with a User reference. That reference is
' written through SetPropertyValue so the session sees the change, and everything else comes from
' File.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.IO
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources

<Persistent("Excels")> _
Public Class Excel
    Inherits File

    Private fUser As User
    Public Property User() As User
        Get
            Return fUser
        End Get
        Set(ByVal value As User)
            SetPropertyValue("User", fUser, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


End Class
