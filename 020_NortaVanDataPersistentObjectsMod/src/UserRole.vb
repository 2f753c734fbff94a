Imports DevExpress.Xpo
Imports NortaVan.Core.General
''' <summary>
''' One extra role of a user, stored in table UserRoles. Its rows are deleted with the user
''' through the aggregated User.UserRoles.
''' </summary>
<Persistent("UserRoles")>
Public Class UserRole
  Inherits BaseObjects.Model.GuidBase


  <Association("UserRoleReferencesUser")>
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
  ''' Global qualification is needed because this class is itself named UserRole and would shadow
  ''' the role type from Core.General.
  ''' </summary>
  Public Property Role As Global.NortaVan.Core.General.UserRole
    Get
      Return fRole
    End Get
    Set(value As Global.NortaVan.Core.General.UserRole)
      SetPropertyValue(Of Global.NortaVan.Core.General.UserRole)("Role", fRole, value)
    End Set
  End Property
  Dim fRole As Global.NortaVan.Core.General.UserRole

  Public Sub New()
    MyBase.New(Session.DefaultSession)
  End Sub
  Public Sub New(session As DevExpress.Xpo.Session)
    MyBase.New(session)
  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub
End Class
