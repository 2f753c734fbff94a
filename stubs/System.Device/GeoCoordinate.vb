' Stand-in for System.Device.Location.GeoCoordinate (System.Device is not in Mono): a latitude and longitude pair.
Namespace System.Device.Location

    Public Class GeoCoordinate

        Public Sub New(latitude As Double, longitude As Double)
            If latitude < -90 OrElse latitude > 90 Then Throw New ArgumentOutOfRangeException(NameOf(latitude))
            If longitude < -180 OrElse longitude > 180 Then Throw New ArgumentOutOfRangeException(NameOf(longitude))
            Me.Latitude = latitude
            Me.Longitude = longitude
        End Sub

        Public Property Latitude As Double
        Public Property Longitude As Double

    End Class

End Namespace
