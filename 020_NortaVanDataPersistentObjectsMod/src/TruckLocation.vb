' Records one position report for a truck in the TruckLocations table: latitude, longitude, speed
' and bearing, all kept as strings, plus a TimeStamp and the nLat and nLon values. Each row
' references one Truck, but Truck exposes no collection over these rows, so locations are found by
' querying on the Truck property. The parameterless constructor puts a new instance in
' Session.DefaultSession, while the other constructor takes the session explicitly.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<oEntryMethod(EntryMethod.Reference), Persistent("TruckLocations")>
Public Class TruckLocation
  Inherits BaseObjects.Model.GuidBase


  Public Property Truck As Truck
    Get
      Return fTruck
    End Get
    Set(value As Truck)
      SetPropertyValue(Of Truck)("Truck", fTruck, value)
    End Set
  End Property
  Dim fTruck As Truck

  ''' <summary>
  ''' Coordinates are stored as text, so sorting or range filters compare characters, not numbers.
  ''' For example, "10.5" orders before "9.5".
  ''' </summary>
  Public Property Lat As String
    Get
      Return fLat
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Lat", fLat, value)
    End Set
  End Property
  Dim fLat As String

  Public Property Lon As String
    Get
      Return fLon
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Lon", fLon, value)
    End Set
  End Property
  Dim fLon As String

  Public Property Speed As String
    Get
      Return fSpeed
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Speed", fSpeed, value)
    End Set
  End Property
  Dim fSpeed As String

  Public Property Bearing As String
    Get
      Return fBearing
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Bearing", fBearing, value)
    End Set
  End Property
  Dim fBearing As String

  ''' <summary>
  ''' TimeStamp has no default or initialization here, so a new location keeps Date's default value
  ''' until it is assigned.
  ''' </summary>
  Public Property TimeStamp As Date
    Get
      Return fTimeStamp
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("TimeStamp", fTimeStamp, value)
    End Set
  End Property
  Dim fTimeStamp As Date


  Public Property nLat As String
    Get
      Return fnLat
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("nLat", fnLat, value)
    End Set
  End Property
  Dim fnLat As String

  Public Property nLon As String
    Get
      Return fnLon
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("nLon", fnLon, value)
    End Set
  End Property
  Dim fnLon As String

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
