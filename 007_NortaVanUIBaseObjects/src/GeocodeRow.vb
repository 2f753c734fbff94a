''' <summary>
''' One geocoding result (a "result" row of the Geocode data set): the address as found, its
''' location and its street, number and postcode.
''' </summary>
Public Class GeocodeRow

    Public Class GeocodeLocation
        Public Property lat As String
        Public Property lng As String

        ''' <summary>
        ''' The latitude and longitude as the records store them, with a decimal comma (see
        ''' oGeocoding).
        ''' </summary>
        Public ReadOnly Property ilat As String
            Get
                Return lat?.Replace(".", ",")
            End Get
        End Property
        Public ReadOnly Property ilng As String
            Get
                Return lng?.Replace(".", ",")
            End Get
        End Property

        ''' <summary>
        ''' "lat,lng", as Google.StringToGeoPoint reads it.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("{0},{1}", lat, lng)
        End Function
    End Class

    Public Class GeocodeAddress
        Public Property Street As String
        Public Property Number As String
        Public Property AreaCode As String
        Public Property City As String
    End Class

    Public ReadOnly Property FormatedAddress As String
    Public ReadOnly Property location As New GeocodeLocation
    Public ReadOnly Property Address As New GeocodeAddress

    Public Sub New(ByVal Row As DataRow)
        FormatedAddress = Convert.ToString(Row("formatted_address"))
        For Each geometry As DataRow In Row.GetChildRows("result_geometry")
            For Each point As DataRow In geometry.GetChildRows("geometry_location")
                location.lat = Convert.ToString(point("lat"))
                location.lng = Convert.ToString(point("lng"))
            Next
        Next
        For Each component As DataRow In Row.GetChildRows("result_address_component")
            Dim name As String = Convert.ToString(component("long_name"))
            For Each type As DataRow In component.GetChildRows("address_component_type")
                Select Case Convert.ToString(type("type_Text"))
                    Case "route" : Address.Street = name
                    Case "street_number" : Address.Number = name
                    Case "postal_code" : Address.AreaCode = name
                    Case "locality" : Address.City = name
                End Select
            Next
        Next
    End Sub

End Class
