' Links a user to one branch as a row in UserBranches, owned by the User through the
' UserBranchReferencesUser association. Because User.UserBranches is aggregated, these rows are
' saved and deleted along with their user. Branch is a plain reference with no attributes.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<oEntryMethod(EntryMethod.Detail), Persistent("UserBranches")>
Public Class UserBranch
  Inherits BaseObjects.Model.GuidBase


  <Association("UserBranchReferencesUser")>
  Public Property User As User
    Get
      Return fUser
    End Get
    Set(value As User)
      SetPropertyValue(Of User)("User", fUser, value)
    End Set
  End Property
  Dim fUser As User

  Public Property Branch As Branch
    Get
      Return fBranch
    End Get
    Set(value As Branch)
      SetPropertyValue(Of Branch)("Branch", fBranch, value)
    End Set
  End Property
  Dim fBranch As Branch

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
