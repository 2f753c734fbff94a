' Maps regions and delivery routes to the "Regions" and "Routes" tables through XPO, and every
' property writes through SetPropertyValue so the owning Session tracks the change and persists it
' on commit. Region and Route hold references to other persistent classes as key columns, and keep
' coordinates as strings that PersistentAlias properties join into "lat,lon" text. Route adds a
' non-persistent working day, AppDay, which drives two lookups: the cached Appointments collection
' and the RouteCampain for that day. Callers set AppDay first and then read Appointments or
' Campain, because both lookups depend on the day that setter stores.
Option Infer On

Imports System.ComponentModel
Imports NortaVan.Core.General
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports NortaVan.Core.Resources

<PersistentAttribute("Regions"), oTableCategorie(Core.General.TableCategorie.Configuration, False, False)>
Public Class Region
	Inherits Auxiliary


	Private fCity As City
	''' <summary>
	''' NoForeignKey stops XPO from creating a database foreign-key constraint for this reference
	''' column, so the database does not check the stored key against the City table.
	''' </summary>
	<NoForeignKey>
	Public Property City() As City
		Get
			Return fCity
		End Get
		Set(value As City)
			' SetPropertyValue stores the value in the backing field and raises XPO's change
			' notification, which marks the object modified so the Session writes it on the next
			' commit; assigning the field directly would skip both.
			SetPropertyValue("City", fCity, value)
		End Set
	End Property

	Private fDiscount As Decimal
	<oColumnRole(FieldRole.Price)>
	Public Property Discount() As Decimal
		Get
			Return fDiscount
		End Get
		Set(value As Decimal)
			SetPropertyValue("Discount", fDiscount, value)
		End Set
	End Property

	Private fFoundAs As String
	Public Property FoundAs() As String
		Get
			Return fFoundAs
		End Get
		Set(value As String)
			SetPropertyValue("FoundAs", fFoundAs, value)
		End Set
	End Property

	Private fMunicipality As Municipality
	<NoForeignKey>
	Public Property Municipality() As Municipality
		Get
			Return fMunicipality
		End Get
		Set(value As Municipality)
			SetPropertyValue("Municipality", fMunicipality, value)
		End Set
	End Property

	''' <summary>
	''' Coordinates are kept as text, not numbers, and Location below concatenates Lat and Lon
	''' exactly as stored, so whatever format is saved here is what Location shows.
	''' </summary>
	Private fLat As String
	<oColumnRole(FieldRole.Geolocation)>
	Public Property Lat() As String
		Get
			Return fLat
		End Get
		Set(value As String)
			SetPropertyValue("Lat", fLat, value)
		End Set
	End Property

	Private fLon As String
	<oColumnRole(FieldRole.Geolocation)>
	Public Property Lon() As String
		Get
			Return fLon
		End Get
		Set(value As String)
			SetPropertyValue("Lon", fLon, value)
		End Set
	End Property

	Private fPolygonID As Integer
	<oColumnRole(FieldRole.MapInfoId)>
	Public Property PolygonID() As Integer
		Get
			Return fPolygonID
		End Get
		Set(value As Integer)
			SetPropertyValue("PolygonID", fPolygonID, value)
		End Set
	End Property

	Private fSector As Sector
	Public Property Sector() As Sector
		Get
			Return fSector
		End Get
		Set(ByVal value As Sector)
			SetPropertyValue("Sector", fSector, value)
		End Set
	End Property

	Private fWarehouse As Warehouse
	''' <summary>
	''' ColumnDefaultValue gives the value XPO fills into existing rows when a schema update adds
	''' this column; it does not change what a new object holds in memory.
	''' </summary>
	<ColumnDefaultValue("00000000-0000-0000-0000-000000000000"), NoForeignKey>
	Public Property Warehouse() As Warehouse
		Get
			Return fWarehouse
		End Get
		Set(value As Warehouse)
			SetPropertyValue("Warehouse", fWarehouse, value)
		End Set
	End Property

	''' <summary>
	''' There is one hour group per weekday, each in its own column, and DefaultHourGroup below is
	''' an eighth, separate reference; this class only holds the references and does not choose
	''' between them.
	''' </summary>
	Private fMonday As HourGroup
	<NoForeignKey, ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Monday As HourGroup
		Get
			Return fMonday
		End Get
		Set(ByVal value As HourGroup)
			SetPropertyValue("Monday", fMonday, value)
		End Set
	End Property

	Private fTuesday As HourGroup
	<NoForeignKey, ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Tuesday As HourGroup
		Get
			Return fTuesday
		End Get
		Set(ByVal value As HourGroup)
			SetPropertyValue("Tuesday", fTuesday, value)
		End Set
	End Property

	Private fWednesday As HourGroup
	<NoForeignKey, ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Wednesday As HourGroup
		Get
			Return fWednesday
		End Get
		Set(ByVal value As HourGroup)
			SetPropertyValue("Wednesday", fWednesday, value)
		End Set
	End Property

	Private fThursday As HourGroup
	<NoForeignKey, ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Thursday As HourGroup
		Get
			Return fThursday
		End Get
		Set(ByVal value As HourGroup)
			SetPropertyValue("Thursday", fThursday, value)
		End Set
	End Property

	Private fFriday As HourGroup
	<NoForeignKey, ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Friday As HourGroup
		Get
			Return fFriday
		End Get
		Set(ByVal value As HourGroup)
			SetPropertyValue("Friday", fFriday, value)
		End Set
	End Property

	Private fSaturday As HourGroup
	<NoForeignKey, ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Saturday As HourGroup
		Get
			Return fSaturday
		End Get
		Set(ByVal value As HourGroup)
			SetPropertyValue("Saturday", fSaturday, value)
		End Set
	End Property

	Private fSunday As HourGroup
	<NoForeignKey, ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Sunday As HourGroup
		Get
			Return fSunday
		End Get
		Set(ByVal value As HourGroup)
			SetPropertyValue("Sunday", fSunday, value)
		End Set
	End Property

	Private fDefaultHourGroup As HourGroup
	''' <summary>
	''' Unlike the weekday columns, this one uses ColumnDbDefaultValue, which puts the default into
	''' the database column definition, and DbType forces the column type instead of letting XPO
	''' derive it from the HourGroup key.
	''' </summary>
	<NoForeignKey, ColumnDbDefaultValue("00000000-0000-0000-0000-000000000000"), DbType("uniqueidentifier")>
	Public Property DefaultHourGroup As HourGroup
		Get
			Return fDefaultHourGroup
		End Get
		Set(ByVal value As HourGroup)
			SetPropertyValue("DefaultHourGroup", fDefaultHourGroup, value)
		End Set
	End Property

	Private fRoute As Route
	''' <summary>
	''' Route, Sector and Pricelist carry no NoForeignKey attribute, unlike City or Warehouse, so
	''' XPO's schema update creates a foreign-key constraint for them.
	''' </summary>
	<ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Route() As Route
		Get
			Return fRoute
		End Get
		Set(value As Route)
			SetPropertyValue("Route", fRoute, value)
		End Set
	End Property

	Private fPricelist As Pricelist
	Public Property Pricelist() As Pricelist
		Get
			Return fPricelist
		End Get
		Set(value As Pricelist)
			SetPropertyValue("Pricelist", fPricelist, value)
		End Set
	End Property

	''' <summary>
	''' XPO needs this Session constructor both to materialize rows loaded from the database and to
	''' create new objects; the base call binds the object to that session.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub

	Public Sub New(ByVal session As Session, Optional ByVal SkipPlans As Boolean = False)
		MyBase.New(session)
	End Sub

	''' <summary>
	''' XPO calls AfterConstruction only for objects created in code, not for rows loaded from the
	''' database, so setup for new objects belongs here and the base call must stay.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	''' <summary>
	''' PersistentAlias lets criteria and sorting use Location as a database expression, while the
	''' getter computes the same Concat in memory through EvaluateAlias; for example, Lat "40.5" and
	''' Lon "22.9" give "40.5,22.9".
	''' </summary>
	<oColumnRole(FieldRole.MapInfoLocation), PersistentAlias("Concat([Lat], ',',[Lon])")>
	Public ReadOnly Property Location As String
		Get
			Return EvaluateAlias("Location")
		End Get
	End Property

	''' <summary>
	''' Builds criteria matching rows whose Region is this object and whose DayOfWeek equals Day;
	''' the values bind to the ? placeholders in order, OID first.
	''' </summary>
	Private Function PlanCriteria(ByVal Day As DayOfWeek) As CriteriaOperator
		Return CriteriaOperator.Parse("Region= ? and DayOfWeek = ?", Me.OID, Day)
	End Function

End Class

''' <summary>
''' A Route holds a truck, time settings, routing flags and start and end points, plus a per-day
''' view of its appointments and campaign selected through AppDay.
''' </summary>
<PersistentAttribute("Routes"), oTableCategorie(Core.General.TableCategorie.Delivery, False, False)>
Public Class Route
	Inherits Auxiliary


	Private fTruck As Truck
	<NoForeignKey>
	Public Property Truck As Truck
		Get
			Return fTruck
		End Get
		Set(ByVal value As Truck)
			SetPropertyValue("Truck", fTruck, value)
		End Set
	End Property

	Private fStartTime As Date
	<oColumnRole(FieldRole.Time)>
	Public Property StartTime As Date
		Get
			Return fStartTime
		End Get
		Set(ByVal value As Date)
			SetPropertyValue("StartTime", fStartTime, value)
		End Set
	End Property

	Private fDeliveryTime As Date
	<oColumnRole(FieldRole.Time)>
	Public Property DeliveryTime As Date
		Get
			Return fDeliveryTime
		End Get
		Set(ByVal value As Date)
			SetPropertyValue("DeliveryTime", fDeliveryTime, value)
		End Set
	End Property

	Private fExtraTime As Date
	<oColumnRole(FieldRole.Time)>
	Public Property ExtraTime As Date
		Get
			Return fExtraTime
		End Get
		Set(ByVal value As Date)
			SetPropertyValue("ExtraTime", fExtraTime, value)
		End Set
	End Property

	Private fTimeFrameBefore As Date
	<oColumnRole(FieldRole.Time)>
	Public Property TimeFrameBefore As Date
		Get
			Return fTimeFrameBefore
		End Get
		Set(ByVal value As Date)
			SetPropertyValue("TimeFrameBefore", fTimeFrameBefore, value)
		End Set
	End Property

	Private fTimeFrameAfter As Date
	<oColumnRole(FieldRole.Time)>
	Public Property TimeFrameAfter As Date
		Get
			Return fTimeFrameAfter
		End Get
		Set(ByVal value As Date)
			SetPropertyValue("TimeFrameAfter", fTimeFrameAfter, value)
		End Set
	End Property

	Private fOptimize As Boolean
	Public Property Optimize As Boolean
		Get
			Return fOptimize
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Optimize", fOptimize, value)
		End Set
	End Property

	Private fAvoidTolls As Boolean
	Public Property AvoidTolls As Boolean
		Get
			Return fAvoidTolls
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("AvoidTolls", fAvoidTolls, value)
		End Set
	End Property

	Private fAvoidHighWays As Boolean
	Public Property AvoidHighWays As Boolean
		Get
			Return fAvoidHighWays
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("AvoidHighWays", fAvoidHighWays, value)
		End Set
	End Property

	Private fAvoidFeries As Boolean
	Public Property AvoidFeries As Boolean
		Get
			Return fAvoidFeries
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("AvoidFeries", fAvoidFeries, value)
		End Set
	End Property

	Private fDrawPath As Boolean
	Public Property DrawPath As Boolean
		Get
			Return fDrawPath
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("DrawPath", fDrawPath, value)
		End Set
	End Property

	Private fDrawPins As Boolean
	''' <summary>
	''' ColumnDefaultValue(True) applies only to rows that exist when the column is added; a Route
	''' created in code still starts with DrawPins False until it is set.
	''' </summary>
	<ColumnDefaultValue(True)>
	Public Property DrawPins As Boolean
		Get
			Return fDrawPins
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("DrawPins", fDrawPins, value)
		End Set
	End Property

	Private fAllowUTurns As Boolean
	Public Property AllowUTurns As Boolean
		Get
			Return fAllowUTurns
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("AllowUTurns", fAllowUTurns, value)
		End Set
	End Property

	Private fStartPoint_Lat As String
	''' <summary>
	''' The start and end points share the same default coordinate pair, given as Double constants
	''' even though the columns are strings.
	''' </summary>
	<ColumnDefaultValue(39.074208)>
	<oColumnRole(FieldRole.Geolocation)>
	Public Property StartPoint_Lat As String
		Get
			Return fStartPoint_Lat
		End Get
		Set(ByVal value As String)
			SetPropertyValue("StartPoint_Lat", fStartPoint_Lat, value)
		End Set
	End Property

	Private fStartPoint_Lon As String
	<ColumnDefaultValue(21.824312)>
	<oColumnRole(FieldRole.Geolocation)>
	Public Property StartPoint_Lon As String
		Get
			Return fStartPoint_Lon
		End Get
		Set(ByVal value As String)
			SetPropertyValue("StartPoint_Lon", fStartPoint_Lon, value)
		End Set
	End Property

	Private fStartPoint_FoundAs As String
	Public Property StartPoint_FoundAs As String
		Get
			Return fStartPoint_FoundAs
		End Get
		Set(ByVal value As String)
			SetPropertyValue("StartPoint_FoundAs", fStartPoint_FoundAs, value)
		End Set
	End Property

	Private fEndPoint_Lat As String
	<ColumnDefaultValue(39.074208)>
	<oColumnRole(FieldRole.Geolocation)>
	Public Property EndPoint_Lat As String
		Get
			Return fEndPoint_Lat
		End Get
		Set(ByVal value As String)
			SetPropertyValue("EndPoint_Lat", fEndPoint_Lat, value)
		End Set
	End Property


	Private fEndPoint_Lon As String
	<ColumnDefaultValue(21.824312)>
	<oColumnRole(FieldRole.Geolocation)>
	Public Property EndPoint_Lon As String
		Get
			Return fEndPoint_Lon
		End Get
		Set(ByVal value As String)
			SetPropertyValue("EndPoint_Lon", fEndPoint_Lon, value)
		End Set
	End Property

	Private fEndPoint_FoundAs As String
	Public Property EndPoint_FoundAs As String
		Get
			Return fEndPoint_FoundAs
		End Get
		Set(ByVal value As String)
			SetPropertyValue("EndPoint_FoundAs", fEndPoint_FoundAs, value)
		End Set
	End Property

	Private fTrafficLoadingFactor As Decimal
	Public Property TrafficLoadingFactor As Decimal
		Get
			Return fTrafficLoadingFactor
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("TrafficLoadingFactor", fTrafficLoadingFactor, value)
		End Set
	End Property

	Private fForeColor As String
	<oColumnRole(FieldRole.Color)>
	Public Property ForeColor As String
		Get
			Return fForeColor
		End Get
		Set(value As String)
			SetPropertyValue("ForeColor", fForeColor, value)
		End Set
	End Property

	''' <summary>
	''' The database default is the text "0", and the property is a 16-bit Short, so only values
	''' from -32768 to 32767 can be assigned.
	''' </summary>
	Private fStartCounter As Short
	<ColumnDbDefaultValue("0")>
	Public Property StartCounter As Short
		Get
			Return fStartCounter
		End Get
		Set(value As Short)
			' The explicit Of Short selects the generic overload, so the value is compared and
			' stored as Short without being boxed to Object.
			SetPropertyValue(Of Short)("StartCounter", fStartCounter, value)
		End Set
	End Property

	Private fRoundTrip As RoundTripOptions
	''' <summary>
	''' A default of 0 means rows that exist when the column is added hold whichever
	''' RoundTripOptions member has the value 0.
	''' </summary>
	<ColumnDefaultValue(0)>
	Public Property RoundTrip As RoundTripOptions
		Get
			Return fRoundTrip
		End Get
		Set(ByVal value As RoundTripOptions)
			SetPropertyValue("RoundTrip", fRoundTrip, value)
		End Set
	End Property

	''' <summary>
	''' Runs for new and loaded routes alike: AppDay starts at a fixed placeholder date so
	''' Appointments has a day to filter on before any caller sets AppDay, and Campain stays Nothing
	''' until then.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
		_AppDay = New Date(1900, 1, 1)
		_Campain = Nothing
	End Sub

	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	''' <summary>
	''' The collection is created on the first read of Appointments and reused on every later read.
	''' </summary>
	Private _Appointments As XPCollection(Of Appointment)

	''' <summary>
	''' The first read builds the collection for this route, the day in _AppDay and Canceled=0. Each
	''' later read restores the criteria if it was cleared, replaces it when it differs from the
	''' expected one, and then reloads, so every later read queries the database again instead of
	''' returning stale items.
	''' </summary>
	Public ReadOnly Property Appointments() As XPCollection(Of Appointment)
		Get
			If _Appointments Is Nothing Then
				' _AppDay.Date drops the time part, so an AppDay at 14:30 still filters on
				' midnight of that day and matches only DoDate values stored without a time.
				Dim criteria As CriteriaOperator = CriteriaOperator.Parse("Route.OID=? AND DoDate=? AND Canceled=0", Me.OID, _AppDay.Date)
				_Appointments = New XPCollection(Of Appointment)(Me.Session, criteria)
			Else
				If _Appointments.Criteria Is Nothing Then
					_Appointments.Criteria = CriteriaOperator.Parse("Route.OID=? AND DoDate=? and Canceled=0", Me.OID, _AppDay.Date)
				Else
					If Not _Appointments.Criteria.Equals(CriteriaOperator.Parse("Route.OID=? AND DoDate=? and Calceled=0", Me.OID, _AppDay.Date)) Then
						_Appointments.Criteria = CriteriaOperator.Parse("Route.OID=? AND DoDate=? and Canceled=0", Me.OID, _AppDay.Date)
					End If

				End If
				' Reload discards the loaded items, so the next enumeration runs the query again
				' with the current criteria.
				_Appointments.Reload()
			End If
			Return _Appointments
		End Get
	End Property

	<NonPersistent()>
	Private _AppDay As Date

	<NonPersistent()>
	Public Property AppDay As Date
		Get
			Return _AppDay
		End Get
		Set(value As Date)
			' The field is assigned first because the Appointments getter read on the next line
			' builds or rebuilds its criteria from _AppDay.
			_AppDay = value
			' Reading Appointments here builds or reloads the cached collection, then its criteria
			' is replaced by one filtering on the day and Canceled=0; the next read of
			' Appointments swaps the route-and-day criteria back in.
			Appointments.Criteria = CriteriaOperator.Parse("DoDate=? and Canceled=0", _AppDay.Date)
			' Finds the first RouteCampain of this route whose DoDate equals _AppDay exactly, time
			' included; with no match, FirstOrDefault yields Nothing, which Campain then returns.
			_Campain = (From c In New XPQuery(Of RouteCampain)(Me.Session) Where c.DoDate = _AppDay And c.Route Is Me).FirstOrDefault
		End Set
	End Property

	<NonPersistent()>
	Private _Campain As RouteCampain

	''' <summary>
	''' Read-only: the value changes only when AppDay is set, which runs the lookup.
	''' </summary>
	<NonPersistent(), Delayed(), oColumnRole(FieldRole.Geolocation)>
	Public ReadOnly Property Campain As RouteCampain
		Get
			Return _Campain
		End Get
	End Property

	''' <summary>
	''' Follows the same alias pattern as Region.Location but uses the start point columns;
	''' EndPoint_Location below does the same for the end point.
	''' </summary>
	<oColumnRole(FieldRole.MapInfoLocation), PersistentAlias("Concat([StartPoint_Lat], ',', [StartPoint_Lon])")>
	Public ReadOnly Property StartPoint_Location As String
		Get
			Return EvaluateAlias("StartPoint_Location")
		End Get
	End Property

	<oColumnRole(FieldRole.MapInfoLocation), PersistentAlias("Concat([EndPoint_Lat], ',',[EndPoint_Lon])")>
	Public ReadOnly Property EndPoint_Location As String
		Get
			Return EvaluateAlias("EndPoint_Location")
		End Get
	End Property

End Class
