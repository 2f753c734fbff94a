' Links a Truck to a Roll in the TruckRolls table as the child side of the
' TruckRollsReferencesTruck association. Setting Truck here also places the row in that truck's
' TruckRollsCollection.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
<oEntryMethod(EntryMethod.Detail), Persistent("TruckRolls")>
Public Class TruckRoll
  Inherits BaseObjects.Model.GuidBase


  ''' <summary>
  ''' NoForeignKey removes only the database constraint, and the pairing with
  ''' Truck.TruckRollsCollection still works through the matching association name.
  ''' </summary>
  <NoForeignKey, Association("TruckRollsReferencesTruck")>
  Public Property Truck As Truck
    Get
      Return fTruck
    End Get
    Set(value As Truck)
      SetPropertyValue(Of Truck)("Truck", fTruck, value)
    End Set
  End Property
  Dim fTruck As Truck

  Public Property Roll As Roll
    Get
      Return fRoll
    End Get
    Set(value As Roll)
      SetPropertyValue(Of Roll)("Roll", fRoll, value)
    End Set
  End Property
  Dim fRoll As Roll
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
