' Links a user to one Collaborator as a row in UserCollaborators, child of the aggregated
' User.UserCollaborators collection, so these rows are deleted with their user. Only the session
' constructor exists, so instances must be created inside an explicit session.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<oEntryMethod(EntryMethod.Detail), Persistent("UserCollaborators")>
Public Class UserCollaborator
  Inherits BaseObjects.Model.GuidBase

  <Association("UserCollaboratorReferencesUser")>
  Public Property User As User
    Get
      Return fUser
    End Get
    Set(value As User)
      SetPropertyValue(Of User)("User", fUser, value)
    End Set
  End Property
  Dim fUser As User

  Public Property Collaborator As Collaborator
    Get
      Return fCollaborator
    End Get
    Set(value As Collaborator)
      SetPropertyValue(Of Collaborator)("Collaborator", fCollaborator, value)
    End Set
  End Property
  Dim fCollaborator As Collaborator

  Public Sub New(session As Session)
    MyBase.New(session)

  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub

End Class
