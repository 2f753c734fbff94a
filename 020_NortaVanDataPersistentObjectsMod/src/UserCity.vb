' Links a user to one city as a row in UserCities, owned by the User through the
' UserCityReferencesUser association. Because User.UserCities is aggregated, these rows are saved
' and deleted together with their user. City is a plain reference with no attributes.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<oEntryMethod(EntryMethod.Detail), Persistent("UserCities")>
Public Class UserCity
  Inherits BaseObjects.Model.GuidBase


  <Association("UserCityReferencesUser")>
  Public Property User As User
    Get
      Return fUser
    End Get
    Set(value As User)
      SetPropertyValue(Of User)("User", fUser, value)
    End Set
  End Property
  Dim fUser As User

  Public Property City As City
    Get
      Return fCity
    End Get
    Set(value As City)
      SetPropertyValue(Of City)("City", fCity, value)
    End Set
  End Property
  Dim fCity As City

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
