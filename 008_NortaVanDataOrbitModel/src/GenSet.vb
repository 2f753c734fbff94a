' Maps one settings row to a DevExpress XPO persistent object. Each public property wraps a
' private field: the getter returns the field, and the setter goes through SetPropertyValue so the
' owning session sees the change and writes it on commit. The class adds no logic, and its
' constructor and AfterConstruction only pass through to the base class. Attributes on each
' property shape the column XPO generates (key, width and server-side default), but they never set
' the in-memory value of a new object. The numbered Copies values and the SMS, base location,
' backup, routing and document flags all sit in one row and are read and written independently.
Imports DevExpress.Xpo

''' <summary>
''' Derives from XPLiteObject, so the table gets neither an optimistic-lock column nor a
''' deferred-deletion column. Concurrent edits of the same row are not detected by XPO, and deleting
''' an object removes the row rather than marking it.
''' </summary>
Public Class GenSet
	Inherits XPLiteObject

	''' <summary>
	''' A GenSet is bound to the Session passed here, and its loading, saving and deletion all go
	''' through that session. An instance belongs to one session and is not moved between sessions.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(session)

	End Sub 'New
	''' <summary>
	''' Runs only when a new object is created in code, not when a row is loaded from the database.
	''' It is the place to give fields starting values: as written, a new GenSet starts with 0,
	''' False, Nothing or DateTime.MinValue in every field, whatever the column defaults below say.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()

	End Sub 'AfterConstruction

	Private fID As Integer
	''' <summary>
	''' Key without auto-generation means XPO will not assign ID. Code creating a GenSet must set ID
	''' before saving, since two new objects left at 0 would clash on the same key when inserted.
	''' </summary>
	<Key(), ColumnDbDefaultValue("(0)")> _
	Public Property ID() As Integer
		Get
			Return fID
		End Get
		Set(ByVal value As Integer)
			' SetPropertyValue writes value into fID through its ByRef argument and raises change
			' notification only when the value differs, which marks the object as modified in its
			' session. The name string must match the property exactly, or notifications report
			' the wrong member. Every setter below repeats this pattern.
			SetPropertyValue(Of Integer)("ID", fID, value)
		End Set
	End Property

	Private fCopiesNo As Decimal
	''' <summary>
	''' The default text goes into the generated schema as an SQL expression, so it only fills rows
	''' inserted without this column. An XPO insert writes the field's current value, so a new
	''' object still saves 0 here unless the field is set.
	''' </summary>
	<ColumnDbDefaultValue("(0)")>
	Public Property CopiesNo() As Decimal
		Get
			Return fCopiesNo
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("CopiesNo", fCopiesNo, value)
		End Set
	End Property

	Private fLptPortA As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property LptPortA() As Integer
		Get
			Return fLptPortA
		End Get
		Set(ByVal value As Integer)
			' LptPortA and LptPortB are plain Integers defaulting to 0, and no range is checked
			' before the value is stored.
			SetPropertyValue(Of Integer)("LptPortA", fLptPortA, value)
		End Set
	End Property

	Private fLptPortB As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property LptPortB() As Integer
		Get
			Return fLptPortB
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("LptPortB", fLptPortB, value)
		End Set
	End Property

	''' <summary>
	''' The numbered Copies properties share one shape: Decimal, column default 0, no validation.
	''' Fractional or negative values are accepted and stored as given, so code reading them as
	''' counts has to round or check.
	''' </summary>
	Private fCopies01 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies01() As Decimal
		Get
			Return fCopies01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies01", fCopies01, value)
		End Set
	End Property

	Private fCopies02 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies02() As Decimal
		Get
			Return fCopies02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies02", fCopies02, value)
		End Set
	End Property

	Private fCopies03 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies03() As Decimal
		Get
			Return fCopies03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies03", fCopies03, value)
		End Set
	End Property

	Private fCopies04 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies04() As Decimal
		Get
			Return fCopies04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies04", fCopies04, value)
		End Set
	End Property

	Private fCopies05 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies05() As Decimal
		Get
			Return fCopies05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies05", fCopies05, value)
		End Set
	End Property

	Private fCopies06 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies06() As Decimal
		Get
			Return fCopies06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies06", fCopies06, value)
		End Set
	End Property

	Private fCopies07 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies07() As Decimal
		Get
			Return fCopies07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies07", fCopies07, value)
		End Set
	End Property

	Private fCopies08 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies08() As Decimal
		Get
			Return fCopies08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies08", fCopies08, value)
		End Set
	End Property

	Private fCopies10 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies10() As Decimal
		Get
			Return fCopies10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies10", fCopies10, value)
		End Set
	End Property

	Private fFpaMode As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property FpaMode() As Decimal
		Get
			Return fFpaMode
		End Get
		Set(ByVal value As Decimal)
			' FpaMode is held as Decimal, so code that compares it against whole-number modes has
			' to convert first. Nothing here limits which values are accepted.
			SetPropertyValue(Of Decimal)("FpaMode", fFpaMode, value)
		End Set
	End Property

	Private fSMSOrigin As String
	''' <summary>
	''' Size(15) makes the column 15 characters wide. The default expression is a single space, so a
	''' row inserted outside XPO reads back as " " rather than an empty string, and a blank check
	''' has to allow for that.
	''' </summary>
	<Size(15), ColumnDbDefaultValue("(' ')")> _
	Public Property SMSOrigin() As String
		Get
			Return fSMSOrigin
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("SMSOrigin", fSMSOrigin, value)
		End Set
	End Property

	Private fSMSCountry As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property SMSCountry() As Decimal
		Get
			' SMSCountry and SMSUserCom are Decimal with a default of 0, and are stored exactly as
			' assigned.
			Return fSMSCountry
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SMSCountry", fSMSCountry, value)
		End Set
	End Property

	Private fSMSUserCom As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property SMSUserCom() As Decimal
		Get
			Return fSMSUserCom
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SMSUserCom", fSMSUserCom, value)
		End Set
	End Property

	Private fSMSAjCom As String
	''' <summary>
	''' At 1000 characters this is the widest text column except the two 1024-character token
	''' columns further down.
	''' </summary>
	<Size(1000), ColumnDbDefaultValue("(' ')")> _
	Public Property SMSAjCom() As String
		Get
			Return fSMSAjCom
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("SMSAjCom", fSMSAjCom, value)
		End Set
	End Property

	Private fTraceId As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property TraceId() As Integer
		Get
			Return fTraceId
		End Get
		Set(ByVal value As Integer)
			' TraceId is an Integer defaulting to 0 and is independent of TraceFile. Setting one
			' does not change the other.
			SetPropertyValue(Of Integer)("TraceId", fTraceId, value)
		End Set
	End Property

	Private fTraceFile As String
	''' <summary>
	''' TraceFile holds up to 250 characters, so a longer path does not fit the column.
	''' </summary>
	<Size(250), ColumnDbDefaultValue("(' ')")> _
	Public Property TraceFile() As String
		Get
			Return fTraceFile
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("TraceFile", fTraceFile, value)
		End Set
	End Property

	Private fCopies11 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies11() As Decimal
		Get
			Return fCopies11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies11", fCopies11, value)
		End Set
	End Property

	Private fCopies12 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies12() As Decimal
		Get
			Return fCopies12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies12", fCopies12, value)
		End Set
	End Property

	Private fCopies13 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies13() As Decimal
		Get
			Return fCopies13
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies13", fCopies13, value)
		End Set
	End Property

	Private fCopies14 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies14() As Decimal
		Get
			Return fCopies14
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies14", fCopies14, value)
		End Set
	End Property

	Private fCopies15 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies15() As Decimal
		Get
			Return fCopies15
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies15", fCopies15, value)
		End Set
	End Property

	Private fCopies16 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property Copies16() As Decimal
		Get
			Return fCopies16
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies16", fCopies16, value)
		End Set
	End Property

	Private fCopies17 As Decimal
	''' <summary>
	''' Doubled parentheses give the same 0 default as the single-parenthesis form above, and the
	''' text is passed through unchanged. Either form works for a new property.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property Copies17() As Decimal
		Get
			Return fCopies17
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies17", fCopies17, value)
		End Set
	End Property

	Private fCopies18 As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property Copies18() As Decimal
		Get
			Return fCopies18
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies18", fCopies18, value)
		End Set
	End Property

	Private fSMSNoLenLimit As Boolean
	''' <summary>
	''' Boolean columns use 0 for False and 1 for True in their defaults. SMSNoLenLimit therefore
	''' defaults to False for rows inserted without it.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property SMSNoLenLimit() As Boolean
		Get
			Return fSMSNoLenLimit
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("SMSNoLenLimit", fSMSNoLenLimit, value)
		End Set
	End Property

	Private fIssueParDiakOrderStatusOK As Boolean
	''' <summary>
	''' Like every property in the class, this flag only stores a value. Any effect it has depends
	''' on the code that reads it.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property IssueParDiakOrderStatusOK() As Boolean
		Get
			Return fIssueParDiakOrderStatusOK
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("IssueParDiakOrderStatusOK", fIssueParDiakOrderStatusOK, value)
		End Set
	End Property

	Private fBaseAddress As String
	''' <summary>
	''' The base address text columns are 75, 75, 12 and 45 characters wide (address, town, zip
	''' code, country). Nothing here ties them to BaseLongitude and BaseLatitude, so changing one
	''' does not update the other.
	''' </summary>
	<Size(75), ColumnDbDefaultValue("(' ')")> _
	Public Property BaseAddress() As String
		Get
			Return fBaseAddress
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("BaseAddress", fBaseAddress, value)
		End Set
	End Property

	Private fBaseTown As String
	<Size(75), ColumnDbDefaultValue("(' ')")> _
	Public Property BaseTown() As String
		Get
			Return fBaseTown
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("BaseTown", fBaseTown, value)
		End Set
	End Property

	Private fBaseZipCode As String
	<Size(12), ColumnDbDefaultValue("(' ')")> _
	Public Property BaseZipCode() As String
		Get
			Return fBaseZipCode
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("BaseZipCode", fBaseZipCode, value)
		End Set
	End Property

	Private fBaseCountry As String
	<Size(45), ColumnDbDefaultValue("(' ')")> _
	Public Property BaseCountry() As String
		Get
			Return fBaseCountry
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("BaseCountry", fBaseCountry, value)
		End Set
	End Property

	Private fBaseLongitude As Decimal
	''' <summary>
	''' Longitude and latitude are Decimal with a default of 0, so a row never set reads as the
	''' point 0, 0 rather than as no location.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property BaseLongitude() As Decimal
		Get
			Return fBaseLongitude
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("BaseLongitude", fBaseLongitude, value)
		End Set
	End Property

	Private fBaseLatitude As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property BaseLatitude() As Decimal
		Get
			Return fBaseLatitude
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("BaseLatitude", fBaseLatitude, value)
		End Set
	End Property

	Private fMapServer As Integer
	''' <summary>
	''' MapServer is an Integer defaulting to 0, and which values are meaningful is left to the
	''' reading code.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property MapServer() As Integer
		Get
			Return fMapServer
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("MapServer", fMapServer, value)
		End Set
	End Property

	Private fQRCodeShowPosition As Integer
	''' <summary>
	''' The column default is 1, but the field starts at 0 on a new object. An object created in
	''' code and saved without assigning this property therefore stores 0, not 1.
	''' </summary>
	<ColumnDbDefaultValue("((1))")> _
	Public Property QRCodeShowPosition() As Integer
		Get
			Return fQRCodeShowPosition
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("QRCodeShowPosition", fQRCodeShowPosition, value)
		End Set
	End Property

	Private fCopies19 As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property Copies19() As Decimal
		Get
			Return fCopies19
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies19", fCopies19, value)
		End Set
	End Property

	Private fCopies20 As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property Copies20() As Decimal
		Get
			Return fCopies20
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies20", fCopies20, value)
		End Set
	End Property

	Private fCopies21 As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property Copies21() As Decimal
		Get
			Return fCopies21
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies21", fCopies21, value)
		End Set
	End Property

	Private fCopies22 As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property Copies22() As Decimal
		Get
			Return fCopies22
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies22", fCopies22, value)
		End Set
	End Property

	Private fNoAlarmVer As Integer
	''' <summary>
	''' NoAlarmVer is an Integer defaulting to 0 and is stored as given.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property NoAlarmVer() As Integer
		Get
			Return fNoAlarmVer
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("NoAlarmVer", fNoAlarmVer, value)
		End Set
	End Property

	Private fAllowTaxDocRenumberPerYear As Boolean
	''' <summary>
	''' Defaults to False for rows inserted outside XPO. A new object also starts False, so both
	''' paths agree here.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property AllowTaxDocRenumberPerYear() As Boolean
		Get
			Return fAllowTaxDocRenumberPerYear
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("AllowTaxDocRenumberPerYear", fAllowTaxDocRenumberPerYear, value)
		End Set
	End Property

	Private fAutoPickupMode As Integer
	''' <summary>
	''' AutoPickupMode is an Integer defaulting to 0, and no set of allowed values is enforced.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property AutoPickupMode() As Integer
		Get
			Return fAutoPickupMode
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("AutoPickupMode", fAutoPickupMode, value)
		End Set
	End Property

	Private fOrbitSQLBackupFolderServer As String
	''' <summary>
	''' The server and station backup folders are separate 200-character text columns, so each can
	''' hold a different path.
	''' </summary>
	<Size(200), ColumnDbDefaultValue("(' ')")> _
	Public Property OrbitSQLBackupFolderServer() As String
		Get
			Return fOrbitSQLBackupFolderServer
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("OrbitSQLBackupFolderServer", fOrbitSQLBackupFolderServer, value)
		End Set
	End Property

	Private fOrbitSQLBackupFolderStation As String
	<Size(200), ColumnDbDefaultValue("(' ')")> _
	Public Property OrbitSQLBackupFolderStation() As String
		Get
			Return fOrbitSQLBackupFolderStation
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("OrbitSQLBackupFolderStation", fOrbitSQLBackupFolderStation, value)
		End Set
	End Property

	Private fGoogleAccessToken As String
	''' <summary>
	''' The two token columns are 1024 characters wide and are stored as plain strings.
	''' </summary>
	<Size(1024), ColumnDbDefaultValue("(' ')")> _
	Public Property GoogleAccessToken() As String
		Get
			Return fGoogleAccessToken
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("GoogleAccessToken", fGoogleAccessToken, value)
		End Set
	End Property

	Private fGoogleRefreshToken As String
	<Size(1024), ColumnDbDefaultValue("(' ')")> _
	Public Property GoogleRefreshToken() As String
		Get
			Return fGoogleRefreshToken
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("GoogleRefreshToken", fGoogleRefreshToken, value)
		End Set
	End Property

	Private fOrbitSQLBackupAuto As Boolean
	''' <summary>
	''' The column defaults to True. A new object created in code starts False, and saves False
	''' unless set, so the two creation paths differ here.
	''' </summary>
	<ColumnDbDefaultValue("((1))")> _
	Public Property OrbitSQLBackupAuto() As Boolean
		Get
			Return fOrbitSQLBackupAuto
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("OrbitSQLBackupAuto", fOrbitSQLBackupAuto, value)
		End Set
	End Property

	Private fOrbitSQLBackupLocally As Boolean
	''' <summary>
	''' Same split as OrbitSQLBackupAuto: the column default is True, while a new object's field
	''' starts False.
	''' </summary>
	<ColumnDbDefaultValue("((1))")> _
	Public Property OrbitSQLBackupLocally() As Boolean
		Get
			Return fOrbitSQLBackupLocally
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("OrbitSQLBackupLocally", fOrbitSQLBackupLocally, value)
		End Set
	End Property

	Private fOrbitSQLBackupDelPeriod As Decimal
	''' <summary>
	''' Decimal with a column default of 30. A new object saves 0 unless the field is assigned.
	''' </summary>
	<ColumnDbDefaultValue("((30))")> _
	Public Property OrbitSQLBackupDelPeriod() As Decimal
		Get
			Return fOrbitSQLBackupDelPeriod
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("OrbitSQLBackupDelPeriod", fOrbitSQLBackupDelPeriod, value)
		End Set
	End Property

	Private fOrbitSQLBackupTime As String
	''' <summary>
	''' Five characters exactly fit an HH:mm text such as the default 07:00. The value is text, not
	''' a TimeSpan, so the reader must parse it, and a longer form like 07:00:00 does not fit the
	''' column.
	''' </summary>
	<Size(5), ColumnDbDefaultValue("('07:00')")> _
	Public Property OrbitSQLBackupTime() As String
		Get
			Return fOrbitSQLBackupTime
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("OrbitSQLBackupTime", fOrbitSQLBackupTime, value)
		End Set
	End Property

	Private fGoogleAccount As String
	<Size(50), ColumnDbDefaultValue("(' ')")> _
	Public Property GoogleAccount() As String
		Get
			Return fGoogleAccount
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("GoogleAccount", fGoogleAccount, value)
		End Set
	End Property

	Private fGoogleSyncDirectAllow As Boolean
	''' <summary>
	''' GoogleSyncDirectAllow defaults to False and has no link in this class to GoogleAccount or
	''' the token columns.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property GoogleSyncDirectAllow() As Boolean
		Get
			Return fGoogleSyncDirectAllow
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("GoogleSyncDirectAllow", fGoogleSyncDirectAllow, value)
		End Set
	End Property

	Private fRoutingReceiptTimeWithout As Integer
	''' <summary>
	''' RoutingReceiptTimeWithout and RoutingDeliveryTimeWithout default to 15, and the two ...With
	''' columns default to 30. All four are plain Integers whose unit is left to the reading code.
	''' </summary>
	<ColumnDbDefaultValue("((15))")>
	Public Property RoutingReceiptTimeWithout() As Integer
		Get
			Return fRoutingReceiptTimeWithout
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("RoutingReceiptTimeWithout", fRoutingReceiptTimeWithout, value)
		End Set
	End Property

	Private fRoutingReceiptTimeWith As Integer
	<ColumnDbDefaultValue("((30))")>
	Public Property RoutingReceiptTimeWith() As Integer
		Get
			Return fRoutingReceiptTimeWith
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("RoutingReceiptTimeWith", fRoutingReceiptTimeWith, value)
		End Set
	End Property

	Private fRoutingDeliveryTimeWithout As Integer
	<ColumnDbDefaultValue("((15))")>
	Public Property RoutingDeliveryTimeWithout() As Integer
		Get
			Return fRoutingDeliveryTimeWithout
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("RoutingDeliveryTimeWithout", fRoutingDeliveryTimeWithout, value)
		End Set
	End Property

	Private fRoutingDeliveryTimeWith As Integer
	<ColumnDbDefaultValue("((30))")>
	Public Property RoutingDeliveryTimeWith() As Integer
		Get
			Return fRoutingDeliveryTimeWith
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("RoutingDeliveryTimeWith", fRoutingDeliveryTimeWith, value)
		End Set
	End Property

	Private fRoutingTollsPolicyID As Integer
	''' <summary>
	''' The column default is 2, while a new object's field starts at 0 and is saved as 0 unless
	''' assigned.
	''' </summary>
	<ColumnDbDefaultValue("((2))")>
	Public Property RoutingTollsPolicyID() As Integer
		Get
			Return fRoutingTollsPolicyID
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("RoutingTollsPolicyID", fRoutingTollsPolicyID, value)
		End Set
	End Property

	Private fClearPelatesHoursEveryDay As Boolean
	''' <summary>
	''' This flag and ClearPelatesHoursEveryDayLastUpdate below are separate columns. Setting one
	''' does not touch the other.
	''' </summary>
	<ColumnDbDefaultValue("((0))")>
	Public Property ClearPelatesHoursEveryDay() As Boolean
		Get
			Return fClearPelatesHoursEveryDay
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("ClearPelatesHoursEveryDay", fClearPelatesHoursEveryDay, value)
		End Set
	End Property

	Private fClearPelatesHoursEveryDayLastUpdate As DateTime
	''' <summary>
	''' No column default attribute here. A new object holds DateTime.MinValue until assigned, so a
	''' comparison against the current date on first use sees the earliest possible date.
	''' </summary>
	Public Property ClearPelatesHoursEveryDayLastUpdate() As DateTime
		Get
			Return fClearPelatesHoursEveryDayLastUpdate
		End Get
		Set(ByVal value As DateTime)
			SetPropertyValue(Of DateTime)("ClearPelatesHoursEveryDayLastUpdate", fClearPelatesHoursEveryDayLastUpdate, value)
		End Set
	End Property

	Private fConfirmApplicationClose As Boolean
	<ColumnDbDefaultValue("((0))")>
	Public Property ConfirmApplicationClose() As Boolean
		Get
			Return fConfirmApplicationClose
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("ConfirmApplicationClose", fConfirmApplicationClose, value)
		End Set
	End Property

	Private fAPIFilesFolder As String
	''' <summary>
	''' APIFilesFolder holds up to 200 characters and defaults to a single space for rows inserted
	''' outside XPO.
	''' </summary>
	<Size(200), ColumnDbDefaultValue("(' ')")>
	Public Property APIFilesFolder() As String
		Get
			Return fAPIFilesFolder
		End Get
		Set(ByVal value As String)
			SetPropertyValue(Of String)("APIFilesFolder", fAPIFilesFolder, value)
		End Set
	End Property

	Private fCopies23 As Decimal
	''' <summary>
	''' This property, unlike most of the class, is declared without the line-continuation
	''' underscore. The attribute still applies to the property that follows.
	''' </summary>
	<ColumnDbDefaultValue("((0))")>
	Public Property Copies23() As Decimal
		Get
			Return fCopies23
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Copies23", fCopies23, value)
		End Set
	End Property

	Private fParochos_Upload_PDF_ALL As Boolean
	<ColumnDbDefaultValue("((0))")> _
	Public Property Parochos_Upload_PDF_ALL() As Boolean
		Get
			Return fParochos_Upload_PDF_ALL
		End Get
		Set(ByVal value As Boolean)
			' The underscores belong to the property name itself, and the string passed to
			' SetPropertyValue must carry them exactly.
			SetPropertyValue(Of Boolean)("Parochos_Upload_PDF_ALL", fParochos_Upload_PDF_ALL, value)
		End Set
	End Property
End Class
