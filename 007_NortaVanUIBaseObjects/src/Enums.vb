''' <summary>
''' Enumerations for kinds of address component, geocoder location precision and geocoder request
''' status, plus a Flags-marked set of row drag-and-drop outcomes; every member takes the default
''' sequential value starting at zero.
''' </summary>
Public Enum AddressComponentTypes
	street_address
	route
	intersection
	political
	country
	administrative_area_level_1
	administrative_area_level_2
	administrative_area_level_3
	colloquial_area
	locality
	sublocality
	neighborhood
	premise
	subpremise
	postal_code
	natural_feature
	airport
	park
	post_box
	street_number
	floor
	room
End Enum

Public Enum GeocoderLocationType
	ROOFTOP
	RANGE_INTERPOLATED
	GEOMETRIC_CENTER
	APPROXIMATE
End Enum

Public Enum GeocoderStatus
	OK
	ZERO_RESULTS
	OVER_QUERY_LIMIT
	REQUEST_DENIED
	INVALID_REQUEST
End Enum

<Flags>
Public Enum DragDropStatus As Short
	None
	RowToEmptyRow
	RowToSameRow
	RowToUnsortedRow
	RowToSortedRow
End Enum
