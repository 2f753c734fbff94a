' Links a user to a named container through a ContainerName string, as a child row of the user's
' aggregated UserContainerRights collection. Deleting the user therefore deletes these rows. With
' no Persistent attribute, XPO maps the class to a table named after the class itself.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Public Class UserContainerRights
  Inherits BaseObjects.Model.GuidBase


  <Association("UserContainerRightsReferencesUser")>
  Public Property User As User
    Get
      Return fUser
    End Get
    Set(value As User)
      SetPropertyValue(Of User)("User", fUser, value)
    End Set
  End Property
  Dim fUser As User

  ''' <summary>
  ''' Without this attribute, XPO would create the column at its default string size.
  ''' </summary>
  <Size(-1)> 'no size limits
  Public Property ContainerName As String
    Get
      Return fContainerName
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("ContainerName", fContainerName, value)
    End Set
  End Property
  Dim fContainerName As String

  Public Sub New()
    MyBase.New(Session.DefaultSession)
  End Sub
  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub

End Class
