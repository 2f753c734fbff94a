' Latitude and longitude held as strings with XPO persistent names; ToString joins them as
' "Lat,Lon,0".
Imports DevExpress.Xpo

Public Structure LatLon
    <PersistentAttribute("Lat")>
    Public Property Lat As String

    <PersistentAttribute("Lon")>
    Public Property Lon As String

    Public ReadOnly Property ToString() As String
        Get
            Return $"{Lat},{Lon},0"
        End Get
    End Property

End Structure
