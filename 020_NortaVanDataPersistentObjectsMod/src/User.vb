' Models an application user in the Users table: login name, password, role, names, photo, e-mail,
' an enabled flag and a first-logon flag. Six aggregated child collections hang off the user:
' roles, container rights, branches, cities, table rights and collaborators. Each is paired by
' association name with a User property on its child class. Because they are aggregated, XPO saves
' and deletes those child rows together with the user, so removing a user also removes all of its
' rows in these six collections.
Imports System.Drawing
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
<oTableCategorie(TableCategorie.User, False, False)>
<Persistent("Users")>
Public Class User
  Inherits BaseObjects.Model.GuidBase

  ''' <summary>
  ''' Role holds a single UserRole value, separate from the UserRoles collection of UserRole rows.
  ''' The Global prefix is needed because the persistent UserRole class shares that name.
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

  Public Property Name As String
    Get
      Return fName
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Name", fName, value)
    End Set
  End Property
  Dim fName As String

  ''' <summary>
  ''' Password is an ordinary string column. The setter stores whatever value it receives, and the
  ''' Password role is the only thing that marks this column.
  ''' </summary>
  <oColumnRole(FieldRole.Password)>
  Public Property Password As String
    Get
      Return fPassword
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Password", fPassword, value)
    End Set
  End Property
  Dim fPassword As String

  ''' <summary>
  ''' OnFirstLogon has no column default or initialization here, so a new user starts with False.
  ''' </summary>
  Public Property OnFirstLogon As Boolean
    Get
      Return fOnFirstLogon
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("OnFirstLogon", fOnFirstLogon, value)

    End Set
  End Property
  Dim fOnFirstLogon As Boolean

  Public Property FirstName As String
    Get
      Return fFirstName
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("FirstName", fFirstName, value)
    End Set
  End Property
  Dim fFirstName As String

  Public Property LastName As String
    Get
      Return fLastName
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("LastName", fLastName, value)
    End Set
  End Property
  Dim fLastName As String

  ''' <summary>
  ''' ImageValueConverter converts the Image into a storable value on save and back into an Image on
  ''' load. MemberDesignTimeVisibility(True) keeps the property visible to XPO design-time tools.
  ''' </summary>
  <ValueConverter(GetType(ImageValueConverter)), MemberDesignTimeVisibility(True), oColumnRole(FieldRole.Photo)>
  Public Property Photo As Image
    Get
      Return fPhoto
    End Get
    Set(value As Image)
      SetPropertyValue(Of Image)("Photo", fPhoto, value)
    End Set
  End Property
  Dim fPhoto As Image

  <oColumnRole(FieldRole.eMail)>
  Public Property eMail As String
    Get
      Return feMail
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("eMail", feMail, value)
    End Set
  End Property
  Dim feMail As String

  ''' <summary>
  ''' Enabled also starts False for a new user, so a user created in code stays disabled until this
  ''' is set.
  ''' </summary>
  <oColumnRole(FieldRole.Enabled)>
  Public Property Enabled As Boolean
    Get
      Return fEnabled
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("Enabled", fEnabled, value)
    End Set
  End Property
  Dim fEnabled As Boolean

  ''' <summary>
  ''' Each collection is fetched lazily through GetCollection by its property name. That string must
  ''' match the property, and the association name must match the one on the child's User property,
  ''' or XPO cannot link the two sides.
  ''' </summary>
  <Association("UserRoleReferencesUser"), Aggregated, oColumnRole(FieldRole.Children)>
  Public ReadOnly Property UserRoles As XPCollection(Of UserRole)
    Get
      Return GetCollection(Of UserRole)("UserRoles")
    End Get
  End Property

  <Association("UserContainerRightsReferencesUser"), Aggregated, oColumnRole(FieldRole.Children)>
  Public ReadOnly Property UserContainerRights As XPCollection(Of UserContainerRights)
    Get
      Return GetCollection(Of UserContainerRights)("UserContainerRights")
    End Get
  End Property

  <Association("UserBranchReferencesUser"), Aggregated, oColumnRole(FieldRole.Children)>
  Public ReadOnly Property UserBranches As XPCollection(Of UserBranch)
    Get
      Return GetCollection(Of UserBranch)("UserBranches")
    End Get
  End Property

  <Association("UserCityReferencesUser"), Aggregated, oColumnRole(FieldRole.Children)>
  Public ReadOnly Property UserCities As XPCollection(Of UserCity)
    Get
      Return GetCollection(Of UserCity)("UserCities")
    End Get
  End Property

  <Association("UserTableRightReferencesUser"), Aggregated, oColumnRole(FieldRole.Children)>
  Public ReadOnly Property UserTableRights As XPCollection(Of UserTableRight)
    Get
      Return GetCollection(Of UserTableRight)("UserTableRights")
    End Get
  End Property

  <Association("UserCollaboratorReferencesUser"), Aggregated, oColumnRole(FieldRole.Children)>
  Public ReadOnly Property UserCollaborators As XPCollection(Of UserCollaborator)
    Get
      Return GetCollection(Of UserCollaborator)("UserCollaborators")
    End Get
  End Property

  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  ''' <summary>
  ''' XPO calls AfterConstruction only for users created in code, so initial values for new users,
  ''' such as the flags above, belong after the base call.
  ''' </summary>
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub

End Class
