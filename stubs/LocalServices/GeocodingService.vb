' Stand-in for the Google geocoding service (its XML answers): finds the addresses it has been given, by their words or by their point.
Imports System.Globalization

Public Class GeocodingService
    Inherits LocalService

    Public Class Place
        ''' <summary>The address as the answer writes it; a query finds it when it holds all its words.</summary>
        Public Property Address As String
        Public Property Lat As Double
        Public Property Lng As Double
        Public Property Route As String
        Public Property StreetNumber As String
        Public Property PostalCode As String
        Public Property Locality As String
    End Class

    ''' <summary>
    ''' The known addresses; a test fills them, or a POST of {"address", "lat", "lng", "route", "street_number",
    ''' "postal_code", "locality"} to the prefix adds one.
    ''' </summary>
    Public Shared ReadOnly Places As New List(Of Place)

    ''' <summary>A point finds the places within this many metres of it.</summary>
    Private Const Nearby As Double = 50

    Public Overrides ReadOnly Property Prefix As String = "/google/maps/api/geocode"

    ''' <summary>
    ''' GET /xml?address=…&amp;key=… or /xml?latlng=lat,lng&amp;key=…
    ''' </summary>
    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        If context.Request.HttpMethod = "POST" Then
            Dim body = JObject.Parse(ReadBody(context))
            SyncLock Places
                Places.Add(New Place With {.Address = CStr(body("address")), .Lat = CDbl(body("lat")), .Lng = CDbl(body("lng")),
                    .Route = CStr(body("route")), .StreetNumber = CStr(body("street_number")), .PostalCode = CStr(body("postal_code")), .Locality = CStr(body("locality"))})
            End SyncLock
            Reply(context, 200, "text/plain", "OK")
            Return
        End If
        Dim query = context.Request.QueryString
        If String.IsNullOrEmpty(query("key")) Then
            Answer(context, "REQUEST_DENIED", Nothing, "You must use an API key to authenticate each request.")
            Return
        End If
        Dim found As List(Of Place)
        SyncLock Places
            If Not String.IsNullOrWhiteSpace(query("address")) Then
                Dim asked = Words(query("address"))
                found = Places.Where(Function(p) Words(p.Address).All(Function(w) asked.Contains(w))).ToList()
            ElseIf If(query("latlng"), "").Split(","c).Length = 2 Then
                Dim parts = query("latlng").Split(","c)
                Dim lat = Double.Parse(parts(0), CultureInfo.InvariantCulture), lng = Double.Parse(parts(1), CultureInfo.InvariantCulture)
                found = Places.Where(Function(p) Distance(lat, lng, p.Lat, p.Lng) <= Nearby).ToList()
            Else
                Answer(context, "INVALID_REQUEST", Nothing, "Invalid request. Missing the 'address' or 'latlng' parameter.")
                Return
            End If
        End SyncLock
        Answer(context, If(found.Count = 0, "ZERO_RESULTS", "OK"), found, Nothing)
    End Sub

    Private Shared Function Words(text As String) As HashSet(Of String)
        Return New HashSet(Of String)(If(text, "").ToLowerInvariant().Split({" "c, ","c, "."c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    Private Shared Function Distance(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double) As Double
        Dim rad = Math.PI / 180
        Dim a = Math.Pow(Math.Sin((lat2 - lat1) * rad / 2), 2) + Math.Cos(lat1 * rad) * Math.Cos(lat2 * rad) * Math.Pow(Math.Sin((lng2 - lng1) * rad / 2), 2)
        Return 2 * 6371000 * Math.Asin(Math.Sqrt(a))
    End Function

    ''' <summary>
    ''' The GeocodeResponse document: status, then one result per place with its components (each with its kinds),
    ''' and its geometry.
    ''' </summary>
    Private Shared Sub Answer(context As HttpListenerContext, status As String, places As List(Of Place), errorMessage As String)
        Dim response As New XElement("GeocodeResponse", New XElement("status", status))
        If errorMessage IsNot Nothing Then response.Add(New XElement("error_message", errorMessage))
        For Each p In If(places, New List(Of Place))
            Dim result As New XElement("result", New XElement("type", "street_address"), New XElement("formatted_address", p.Address))
            For Each c In {({p.StreetNumber, "street_number"}), ({p.Route, "route"}), ({p.Locality, "locality", "political"}), ({p.PostalCode, "postal_code"})}
                If String.IsNullOrEmpty(c(0)) Then Continue For
                result.Add(New XElement("address_component", New XElement("long_name", c(0)), New XElement("short_name", c(0)),
                    c.Skip(1).Select(Function(kind) New XElement("type", kind))))
            Next
            result.Add(New XElement("geometry",
                New XElement("location", New XElement("lat", p.Lat.ToString(CultureInfo.InvariantCulture)), New XElement("lng", p.Lng.ToString(CultureInfo.InvariantCulture))),
                New XElement("location_type", "ROOFTOP")))
            response.Add(result)
        Next
        Reply(context, 200, "application/xml", New XDocument(New XDeclaration("1.0", "UTF-8", Nothing), response).Declaration.ToString() & response.ToString(SaveOptions.DisableFormatting))
    End Sub

End Class
