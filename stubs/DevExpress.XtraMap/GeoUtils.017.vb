' Stand-in for DevExpress XtraMap's GeoUtils: the great-circle sums on an Earth of mean radius (017's TrucksLayer draws a truck's heading with them).
Namespace DevExpress.XtraMap

    Public NotInheritable Class GeoUtils

        Private Const EarthRadius As Double = 6371000.0

        Private Shared Function ToRadians(Degrees As Double) As Double
            Return Degrees * Math.PI / 180.0
        End Function

        Private Shared Function ToDegrees(Radians As Double) As Double
            Return Radians * 180.0 / Math.PI
        End Function

        ''' <summary>
        ''' The initial bearing from Start to Finish, in degrees clockwise from north (0 to 360).
        ''' </summary>
        Public Shared Function CalculateBearing(Start As GeoPoint, Finish As GeoPoint) As Double
            Dim lat1 = ToRadians(Start.Latitude), lat2 = ToRadians(Finish.Latitude)
            Dim dLon = ToRadians(Finish.Longitude - Start.Longitude)
            Dim y = Math.Sin(dLon) * Math.Cos(lat2)
            Dim x = Math.Cos(lat1) * Math.Sin(lat2) - Math.Sin(lat1) * Math.Cos(lat2) * Math.Cos(dLon)
            Return (ToDegrees(Math.Atan2(y, x)) + 360.0) Mod 360.0
        End Function

        ''' <summary>
        ''' The distance between two points along the Earth's surface, in metres.
        ''' </summary>
        Public Shared Function CalculateDistance(Start As GeoPoint, Finish As GeoPoint) As Double
            Dim dLat = ToRadians(Finish.Latitude - Start.Latitude)
            Dim dLon = ToRadians(Finish.Longitude - Start.Longitude)
            Dim a = Math.Sin(dLat / 2) ^ 2 + Math.Cos(ToRadians(Start.Latitude)) * Math.Cos(ToRadians(Finish.Latitude)) * Math.Sin(dLon / 2) ^ 2
            Return EarthRadius * 2 * Math.Atan2(Math.Sqrt(a), Math.Sqrt(1 - a))
        End Function

        ''' <summary>
        ''' The point Distance metres from Start along the bearing (degrees clockwise from north).
        ''' </summary>
        Public Shared Function CalculateDestinationPoint(Start As GeoPoint, Distance As Double, Bearing As Double) As GeoPoint
            Dim angle = Distance / EarthRadius
            Dim lat1 = ToRadians(Start.Latitude), lon1 = ToRadians(Start.Longitude), b = ToRadians(Bearing)
            Dim lat2 = Math.Asin(Math.Sin(lat1) * Math.Cos(angle) + Math.Cos(lat1) * Math.Sin(angle) * Math.Cos(b))
            Dim lon2 = lon1 + Math.Atan2(Math.Sin(b) * Math.Sin(angle) * Math.Cos(lat1), Math.Cos(angle) - Math.Sin(lat1) * Math.Sin(lat2))
            Return New GeoPoint(ToDegrees(lat2), ToDegrees(lon2))
        End Function

    End Class

End Namespace
