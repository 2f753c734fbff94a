' Serves a geocoding answer from the local GeocodingService and checks that the lookup parses it
' into street, postal code and a GeoPoint. An unknown address must yield ZERO_RESULTS with no
' result table. The service address comes from the GIS_Google_Geocoding environment variable and
' the places from a static list, so both are reset in Finally.
Imports System.Data

Public Class GeocodingTests

    <Fact>
    Public Sub GeocodedAddress_BecomesAGeoPoint()
        Using server As New LocalServer()
            Environment.SetEnvironmentVariable("GIS_Google_Geocoding", server.Address & "/google/maps/api/geocode/xml")
            LocalServices.GeocodingService.Places.Add(New LocalServices.GeocodingService.Place With {
                .Address = "Ermou 10, 10563 Athens", .Lat = 37.9763, .Lng = 23.7312,
                .Route = "Ermou", .StreetNumber = "10", .PostalCode = "10563", .Locality = "Athens"})
            Try
                ' As uc_Geocode asks for a customer's address.
                Using found As New DataSet()
                    ' ReadXml with Auto infers one table per repeated element, which is why the
                    ' status and each result are read from separate tables.
                    found.ReadXml(Google.GetStream("Ermou 10 10563 Athens,Ελλάδα", UIHelper.GIS_Google_Api_Key_Geocoding, Nothing), XmlReadMode.Auto)
                    Assert.Equal(GeocoderStatus.OK.ToString, found.Tables("GeocodeResponse").Rows(0)("status"))
                    Dim row As New GeocodeRow(found.Tables("result").Rows(0))
                    Assert.Equal("Ermou", row.Address.Street)
                    Assert.Equal("10563", row.Address.AreaCode)
                    Dim point = Google.StringToGeoPoint(row.location.ToString)
                    Assert.Equal(37.9763, point.Latitude, 6)
                    Assert.Equal(23.7312, point.Longitude, 6)
                End Using
                Using missing As New DataSet()
                    missing.ReadXml(Google.GetStream("Nowhere 1, Atlantis", UIHelper.GIS_Google_Api_Key_Geocoding, Nothing), XmlReadMode.Auto)
                    Assert.Equal(GeocoderStatus.ZERO_RESULTS.ToString, missing.Tables("GeocodeResponse").Rows(0)("status"))
                    ' With no result element in the answer no result table is inferred at all, so
                    ' Tables returns Nothing rather than an empty table.
                    Assert.Null(missing.Tables("result"))
                End Using
            Finally
                Environment.SetEnvironmentVariable("GIS_Google_Geocoding", Nothing)
                LocalServices.GeocodingService.Places.Clear()
            End Try
        End Using
    End Sub

End Class
