' Maps a tax office to the TaxOffices table as an Auxiliary record that adds only a phone number.
' That number is stored through SetPropertyValue so the session tracks the change.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<oTableCategorie(TableCategorie.DueDate, False, False)>
<Persistent("TaxOffices")>
Public Class TaxOffice
  Inherits Auxiliary


  <oColumnRole(FieldRole.Phone)>
  Public Property Phone As String
    Get
      Return fPhone
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Phone", fPhone, value)
    End Set
  End Property
  Dim fPhone As String

  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub
End Class
