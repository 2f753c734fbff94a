' Maps a tracking account to the Trackings table by extending Account with a Provider value.
' Provider's type is written with its full Global-qualified name because this class is also called
' Tracking and would otherwise hide that type.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
<oTableCategorie(TableCategorie.Tracking, False, False)>
<Persistent("Trackings")>
Public Class Tracking
  Inherits Account

  Public Property Provider As Global.NortaVan.Core.General.Tracking
    Get
      Return fProvider
    End Get
    Set(value As Global.NortaVan.Core.General.Tracking)
      SetPropertyValue(Of Global.NortaVan.Core.General.Tracking)("Provider", fProvider, value)
    End Set
  End Property
  Dim fProvider As Global.NortaVan.Core.General.Tracking

  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub

End Class
