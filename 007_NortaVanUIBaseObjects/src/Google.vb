Imports System.Globalization
Imports DevExpress.XtraMap

''' <summary>
''' The Google geocoding calls and the coordinate parsing the maps share. The service address can be
''' pointed elsewhere with "GIS_Google_Geocoding" (environment variable or appSettings key).
''' </summary>
Public Module Google

    Private ReadOnly Property ServiceUrl As String
        Get
            Dim configured As String = If(Environment.GetEnvironmentVariable("GIS_Google_Geocoding"), Configuration.ConfigurationManager.AppSettings("GIS_Google_Geocoding"))
            Return If(String.IsNullOrEmpty(configured), "https://maps.googleapis.com/maps/api/geocode/xml", configured)
        End Get
    End Property

    ''' <summary>
    ''' The XML answer of the geocoding service for an address.
    ''' </summary>
    Public Function GetStream(Address As String, Key As String, Region As String) As IO.Stream
        Dim query As String = String.Format("address={0}&key={1}", Uri.EscapeDataString(If(Address, "")), Uri.EscapeDataString(If(Key, "")))
        If Not String.IsNullOrEmpty(Region) Then query &= "&region=" & Uri.EscapeDataString(Region)
        Return Download(query)
    End Function

    ''' <summary>
    ''' The XML answer of the geocoding service for a point (the addresses found there).
    ''' </summary>
    Public Function GetStream(Point As GeoPoint, Key As String) As IO.Stream
        Return Download(String.Format(CultureInfo.InvariantCulture, "latlng={0},{1}&key={2}", Point.Latitude, Point.Longitude, Uri.EscapeDataString(If(Key, ""))))
    End Function

    Private Function Download(Query As String) As IO.Stream
        Using client As New Net.WebClient
            Return New IO.MemoryStream(client.DownloadData(ServiceUrl & "?" & Query))
        End Using
    End Function

    ''' <summary>
    ''' "latitude,longitude" with decimal points, as the geocoding service writes it.
    ''' </summary>
    Public Function StringToGeoPoint(Value As String) As GeoPoint
        Dim parts = Value.Split(","c)
        Return New GeoPoint(Double.Parse(parts(0), CultureInfo.InvariantCulture), Double.Parse(parts(1), CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' A latitude and longitude as the records store them, with a decimal comma or point.
    ''' </summary>
    Public Function StringToGeoPoint(Latitude As String, Longitude As String) As GeoPoint
        Return New GeoPoint(Double.Parse(Latitude.Replace(",", "."), CultureInfo.InvariantCulture), Double.Parse(Longitude.Replace(",", "."), CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' The XML answer of the directions service for the way from one point to another. The service
    ''' address can be pointed elsewhere with "GIS_Google_Directions" (environment variable or
    ''' appSettings key).
    ''' </summary>
    Public Function GetRouteStream(Origin As GeoPoint, Destination As GeoPoint) As IO.Stream
        Dim configured As String = If(Environment.GetEnvironmentVariable("GIS_Google_Directions"), Configuration.ConfigurationManager.AppSettings("GIS_Google_Directions"))
        Dim url As String = If(String.IsNullOrEmpty(configured), "https://maps.googleapis.com/maps/api/directions/xml", configured)
        Using client As New Net.WebClient
            Return New IO.MemoryStream(client.DownloadData(String.Format(CultureInfo.InvariantCulture, "{0}?origin={1},{2}&destination={3},{4}&key={5}",
                url, Origin.Latitude, Origin.Longitude, Destination.Latitude, Destination.Longitude, Uri.EscapeDataString(If(UIHelper.GIS_Google_Api_Key, "")))))
        End Using
    End Function

    ''' <summary>
    ''' The points of an encoded polyline (the overview_polyline of a directions answer): each
    ''' value is a difference from the one before, in 1e-5 degrees, written in 5-bit chunks.
    ''' </summary>
    Public Function decodePolyline(Encoded As String) As List(Of GeoPoint)
        Dim points As New List(Of GeoPoint)
        Dim index As Integer = 0, lat As Integer = 0, lng As Integer = 0
        While index < Encoded.Length
            For part = 0 To 1
                Dim shift As Integer = 0, result As Integer = 0, b As Integer
                Do
                    b = AscW(Encoded(index)) - 63
                    index += 1
                    result = result Or ((b And &H1F) << shift)
                    shift += 5
                Loop While b >= &H20
                Dim delta As Integer = If((result And 1) <> 0, Not (result >> 1), result >> 1)
                If part = 0 Then lat += delta Else lng += delta
            Next
            points.Add(New GeoPoint(lat / 100000.0, lng / 100000.0))
        End While
        Return points
    End Function

End Module
