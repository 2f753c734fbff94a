Imports System.Device.Location

Namespace SpatialReference

    ''' <summary>
    ''' The Greek Grid (EGSA87 / GGRS87, Transverse Mercator on GRS80, central meridian 24°, scale 0.9996,
    ''' false easting 500000 m) and its conversion to world latitude and longitude (WGS84).
    ''' </summary>
    Public NotInheritable Class GreekGrid

        Private Const A As Double = 6378137.0
        Private Const F As Double = 1 / 298.257222101
        Private Const K0 As Double = 0.9996
        Private Const Lon0 As Double = 24.0 * Math.PI / 180.0
        Private Const FalseEasting As Double = 500000.0
        ' GGRS87 to WGS84 datum shift, metres.
        Private Const Dx As Double = -199.87
        Private Const Dy As Double = 74.79
        Private Const Dz As Double = 246.62

        Private Sub New()
        End Sub

        ''' <summary>Easting x and northing y in metres to WGS84 latitude and longitude in degrees.</summary>
        Public Shared Function GreekToWorld(ParamArray xy As Double()) As GeoCoordinate
            Dim x = xy(0) - FalseEasting, y = xy(1)
            Dim e2 = F * (2 - F)
            Dim ep2 = e2 / (1 - e2)
            ' Footpoint latitude from the meridian arc.
            Dim m = y / K0
            Dim mu = m / (A * (1 - e2 / 4 - 3 * e2 * e2 / 64 - 5 * e2 * e2 * e2 / 256))
            Dim e1 = (1 - Math.Sqrt(1 - e2)) / (1 + Math.Sqrt(1 - e2))
            Dim phi1 = mu + (3 * e1 / 2 - 27 * e1 ^ 3 / 32) * Math.Sin(2 * mu) + (21 * e1 ^ 2 / 16 - 55 * e1 ^ 4 / 32) * Math.Sin(4 * mu) +
                       (151 * e1 ^ 3 / 96) * Math.Sin(6 * mu) + (1097 * e1 ^ 4 / 512) * Math.Sin(8 * mu)
            Dim sin1 = Math.Sin(phi1), cos1 = Math.Cos(phi1), tan1 = Math.Tan(phi1)
            Dim c1 = ep2 * cos1 * cos1
            Dim t1 = tan1 * tan1
            Dim n1 = A / Math.Sqrt(1 - e2 * sin1 * sin1)
            Dim r1 = A * (1 - e2) / Math.Pow(1 - e2 * sin1 * sin1, 1.5)
            Dim d = x / (n1 * K0)
            Dim lat = phi1 - (n1 * tan1 / r1) * (d * d / 2 - (5 + 3 * t1 + 10 * c1 - 4 * c1 * c1 - 9 * ep2) * d ^ 4 / 24 +
                                                 (61 + 90 * t1 + 298 * c1 + 45 * t1 * t1 - 252 * ep2 - 3 * c1 * c1) * d ^ 6 / 720)
            Dim lon = Lon0 + (d - (1 + 2 * t1 + c1) * d ^ 3 / 6 + (5 - 2 * c1 + 28 * t1 - 3 * c1 * c1 + 8 * ep2 + 24 * t1 * t1) * d ^ 5 / 120) / cos1

            ' GGRS87 geodetic to geocentric, shifted to WGS84, and back to geodetic on WGS84.
            Dim n = A / Math.Sqrt(1 - e2 * Math.Sin(lat) ^ 2)
            Dim gx = n * Math.Cos(lat) * Math.Cos(lon) + Dx
            Dim gy = n * Math.Cos(lat) * Math.Sin(lon) + Dy
            Dim gz = n * (1 - e2) * Math.Sin(lat) + Dz
            Const Fw As Double = 1 / 298.257223563
            Dim e2w = Fw * (2 - Fw)
            Dim p = Math.Sqrt(gx * gx + gy * gy)
            Dim latW = Math.Atan2(gz, p * (1 - e2w))
            For i = 1 To 5
                Dim nw = A / Math.Sqrt(1 - e2w * Math.Sin(latW) ^ 2)
                latW = Math.Atan2(gz + e2w * nw * Math.Sin(latW), p)
            Next
            Dim lonW = Math.Atan2(gy, gx)
            Return New GeoCoordinate(latW * 180 / Math.PI, lonW * 180 / Math.PI)
        End Function

    End Class

End Namespace
