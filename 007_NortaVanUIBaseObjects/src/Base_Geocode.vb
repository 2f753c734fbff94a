' Turns geocoding result rows into plain values. Location reads latitude and longitude strings
' from a DataRow and offers comma-decimal variants plus a combined "lng,lat,alt" string. Address
' wraps one GeoCode result row and finds its street, number, postal code, locality and country on
' demand. Each Address property calls AddressDetailRow with a component type and stores the found
' long name in a private field before returning it.
Imports NortaVan.Data.SystemsHandler.v96.GeoCode

Public Structure Location
    Public _lat, _lng, _alt As String
    Public Sub New(ByVal Row As DataRow)
        _lat = Row("lat")
        _lng = Row("lng")
    End Sub
    Public ReadOnly Property lat() As String
        Get
            Return _lat
        End Get
    End Property
    Public ReadOnly Property lng() As String
        Get
            Return _lng
        End Get
    End Property
    Public ReadOnly Property ilat() As String
        Get
            ' Same latitude with every dot turned into a comma, so "52.37" becomes "52,37".
            Return _lat.Replace(".", ",")
        End Get
    End Property
    Public ReadOnly Property ilng() As String
        Get
            Return _lng.Replace(".", ",")
        End Get
    End Property
    Public ReadOnly Property alt() As String
        Get
            ' The constructor never sets _alt, so this returns "0" unless the public field was
            ' assigned directly.
            If _alt IsNot Nothing Then Return _alt
            Return "0"
        End Get
    End Property
    Public ReadOnly Property ToString() As String
        Get
            ' Longitude comes first, so lng 4.9, lat 52.3 and no altitude give "4.9,52.3,0".
            Return String.Format("{0},{1},{2}", lng, lat, alt)
        End Get
    End Property
End Structure

Public Structure Address
    Private _row As GeoCode.resultRow
    Private _street, _street_number As String
    Private _area_code As Object
    Private _area, _city, _country As String

    Public Sub New(ByVal Row As GeoCode.resultRow)
        _row = Row
    End Sub

    ''' <summary>
    ''' Returns the first component whose first type entry's text equals the enum member's name, or
    ''' Nothing when none matches; only that first type entry of each component is compared.
    ''' </summary>
    Private Function AddressDetailRow(ByVal AddressComponentType As AddressComponentTypes) As GeoCode.address_componentRow
        Dim row As DataRow = Nothing
        For Each aComponent As GeoCode.address_componentRow In _row.Getaddress_componentRows
            If aComponent.GettypeRows()(0).type_Text = AddressComponentType.ToString Then
                row = aComponent
                Exit For
            End If
        Next
        Return row
    End Function

    Public ReadOnly Property Street() As String
        Get
            ' When no route component exists, this returns whatever an earlier call left in
            ' _street, or Nothing; the properties below follow the same pattern.
            Dim Row As GeoCode.address_componentRow = AddressDetailRow(AddressComponentTypes.route)
            If Row IsNot Nothing Then _street = Row.long_name
            Return _street
        End Get
    End Property
    Public ReadOnly Property Number() As String
        Get
            Dim Row As GeoCode.address_componentRow = AddressDetailRow(AddressComponentTypes.street_number)
            If Row IsNot Nothing Then _street_number = Row.long_name
            Return _street_number
        End Get
    End Property
    Public ReadOnly Property AreaCode() As String
        Get
            Dim Row As GeoCode.address_componentRow = AddressDetailRow(AddressComponentTypes.postal_code)
            ' Spaces are removed, so "AB1 2CD" becomes "AB12CD"; the Object field is converted
            ' back to String on return.
            If Row IsNot Nothing Then _area_code = Row.long_name.Replace(" ", "")
            Return _area_code
        End Get
    End Property
    Public ReadOnly Property Area() As String
        Get
            ' Area and City both read the locality component, so they return the same name.
            Dim Row As GeoCode.address_componentRow = AddressDetailRow(AddressComponentTypes.locality)
            If Row IsNot Nothing Then _area = Row.long_name
            Return _area
        End Get
    End Property
    Public ReadOnly Property City() As String
        Get
            Dim Row As GeoCode.address_componentRow = AddressDetailRow(AddressComponentTypes.locality)
            If Row IsNot Nothing Then _city = Row.long_name
            Return _city
        End Get
    End Property
    Public ReadOnly Property Country() As String
        Get
            Dim Row As GeoCode.address_componentRow = AddressDetailRow(AddressComponentTypes.country)
            If Row IsNot Nothing Then _country = Row.long_name
            Return _country
        End Get
    End Property
End Structure
