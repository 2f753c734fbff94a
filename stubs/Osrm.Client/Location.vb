' Stand-in for the Osrm.Client package (not served): a coordinate, latitude first; two are equal when both values are.
Namespace Osrm.Client

    Public Class Location

        Public Sub New(latitude As Double, longitude As Double)
            Me.Latitude = latitude
            Me.Longitude = longitude
        End Sub

        Public ReadOnly Property Latitude As Double
        Public ReadOnly Property Longitude As Double

        Public Overrides Function Equals(obj As Object) As Boolean
            Dim other = TryCast(obj, Location)
            Return other IsNot Nothing AndAlso other.Latitude = Latitude AndAlso other.Longitude = Longitude
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return (Latitude, Longitude).GetHashCode()
        End Function

    End Class

End Namespace
