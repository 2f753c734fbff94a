' Maps one scanned item per row under a caller-supplied Long OID. Each row records dates for the
' item's life cycle, Guid references for category, colour, size, shelf and six service slots, its
' length and width, and many Short and Decimal fields for options and work. Every reference is a
' bare Guid with no Association, so XPO loads no related objects and does not check deletes. As an
' XPLiteObject it has no lock column, so when two sessions edit the same row the later save wins.
Imports DevExpress.Xpo

Public Class ScannedCarpets
	Inherits XPLiteObject
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Dim fOID As Long
	''' <summary>
	''' OID has no AutoGenerate, so each new object needs a unique Long before commit; otherwise
	''' every new row keeps 0 and the second insert collides on the key.
	''' </summary>
	<Key>
	Public Property OID As Long
		Get
			Return fOID
		End Get
		Set(value As Long)
			SetPropertyValue(Of Long)(NameOf(OID), fOID, value)
		End Set
	End Property

	Dim fCreated As Date
	''' <summary>
	''' Date is a value type, so Created, Updated and the other Date fields hold Date.MinValue until
	''' set, and the class has no separate empty state.
	''' </summary>
	Public Property Created As Date
		Get
			Return fCreated
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)(NameOf(Created), fCreated, value)
		End Set
	End Property

	Dim fUpdated As Date
	Public Property Updated As Date
		Get
			Return fUpdated
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)(NameOf(Updated), fUpdated, value)
		End Set
	End Property

	Dim fCategorie As Guid
	''' <summary>
	''' Categorie, Color and Size are bare Guids, and a new object holds Guid.Empty in each until it
	''' is assigned.
	''' </summary>
	Public Property Categorie As Guid
		Get
			Return fCategorie
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(Categorie), fCategorie, value)
		End Set
	End Property

	Dim fColor As Guid
	Public Property Color As Guid
		Get
			Return fColor
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(Color), fColor, value)
		End Set
	End Property

	Dim fSize As Guid
	Public Property Size As Guid
		Get
			Return fSize
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(Size), fSize, value)
		End Set
	End Property

	Dim fInputMethod As Short
	''' <summary>
	''' InputMethod and InputUnit are plain Short codes, and this class gives no enum or check for
	''' their values.
	''' </summary>
	Public Property InputMethod As Short
		Get
			Return fInputMethod
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(InputMethod), fInputMethod, value)
		End Set
	End Property

	Dim fInputUnit As Short
	Public Property InputUnit As Short
		Get
			Return fInputUnit
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(InputUnit), fInputUnit, value)
		End Set
	End Property

	Dim fLength As Decimal
	''' <summary>
	''' Length and Width are stored independently, and nothing here computes an area or checks that
	''' either one is positive.
	''' </summary>
	Public Property Length As Decimal
		Get
			Return fLength
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(Length), fLength, value)
		End Set
	End Property

	Dim fWidth As Decimal
	Public Property Width As Decimal
		Get
			Return fWidth
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(Width), fWidth, value)
		End Set
	End Property

	Dim fPacked As Date
	''' <summary>
	''' Packed, Placed, CheckIn, CheckOut, RepairOut and RepairIn are independent, so the class
	''' keeps no order between them, for example CheckOut after CheckIn.
	''' </summary>
	Public Property Packed As Date
		Get
			Return fPacked
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)(NameOf(Packed), fPacked, value)
		End Set
	End Property

	Dim fShelf As Guid
	''' <summary>
	''' Shelf stays Guid.Empty until it is assigned.
	''' </summary>
	Public Property Shelf As Guid
		Get
			Return fShelf
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(Shelf), fShelf, value)
		End Set
	End Property

	Dim fPlaced As Date
	Public Property Placed As Date
		Get
			Return fPlaced
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)(NameOf(Placed), fPlaced, value)
		End Set
	End Property

	Dim fRemark As String
	''' <summary>
	''' Size(-1) maps Remark to an unlimited text column, unlike UltraUser, UltraCustomer and Em,
	''' which have no Size and get the default string length.
	''' </summary>
	<Size(-1)>
	Public Property Remark As String
		Get
			Return fRemark
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(Remark), fRemark, value)
		End Set
	End Property

	Dim fCheckIn As Date
	Public Property CheckIn As Date
		Get
			Return fCheckIn
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)(NameOf(CheckIn), fCheckIn, value)
		End Set
	End Property

	Dim fCheckOut As Date
	Public Property CheckOut As Date
		Get
			Return fCheckOut
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)(NameOf(CheckOut), fCheckOut, value)
		End Set
	End Property

	Dim fDocuIn As Integer
	''' <summary>
	''' DocuIn is an Integer among Date fields, and its value is 0 until set.
	''' </summary>
	Public Property DocuIn As Integer
		Get
			Return fDocuIn
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(DocuIn), fDocuIn, value)
		End Set
	End Property

	Dim fRepairOut As Date
	Public Property RepairOut As Date
		Get
			Return fRepairOut
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)(NameOf(RepairOut), fRepairOut, value)
		End Set
	End Property

	Dim fRepairIn As Date
	Public Property RepairIn As Date
		Get
			Return fRepairIn
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)(NameOf(RepairIn), fRepairIn, value)
		End Set
	End Property

	Dim fTopBorderService As Guid
	''' <summary>
	''' The four border services and MainService each take one Guid, and OtherServices is also a
	''' single Guid, so a row can hold only one extra service.
	''' </summary>
	Public Property TopBorderService As Guid
		Get
			Return fTopBorderService
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(TopBorderService), fTopBorderService, value)
		End Set
	End Property

	Dim fBottomBorderService As Guid
	Public Property BottomBorderService As Guid
		Get
			Return fBottomBorderService
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(BottomBorderService), fBottomBorderService, value)
		End Set
	End Property

	Dim fLeftBorderService As Guid
	Public Property LeftBorderService As Guid
		Get
			Return fLeftBorderService
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(LeftBorderService), fLeftBorderService, value)
		End Set
	End Property

	Dim fRightBorderService As Guid
	Public Property RightBorderService As Guid
		Get
			Return fRightBorderService
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(RightBorderService), fRightBorderService, value)
		End Set
	End Property

	Dim fMainService As Guid
	Public Property MainService As Guid
		Get
			Return fMainService
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(MainService), fMainService, value)
		End Set
	End Property

	Dim fOtherServices As Guid
	Public Property OtherServices As Guid
		Get
			Return fOtherServices
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(OtherServices), fOtherServices, value)
		End Set
	End Property

	Dim fUltraCategory As Integer
	''' <summary>
	''' UltraCategory is an Integer, apart from Categorie above, which is a Guid; nothing in this
	''' class keeps the two in step.
	''' </summary>
	Public Property UltraCategory As Integer
		Get
			Return fUltraCategory
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(UltraCategory), fUltraCategory, value)
		End Set
	End Property

	Dim fUltraUser As String
	Public Property UltraUser As String
		Get
			Return fUltraUser
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(UltraUser), fUltraUser, value)
		End Set
	End Property

	Dim fUltraRemark As Decimal
	''' <summary>
	''' UltraRemark holds a Decimal, so only numbers can be stored in it.
	''' </summary>
	Public Property UltraRemark As Decimal
		Get
			Return fUltraRemark
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(UltraRemark), fUltraRemark, value)
		End Set
	End Property

	Dim fUltraCustomer As String
	Public Property UltraCustomer As String
		Get
			Return fUltraCustomer
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(UltraCustomer), fUltraCustomer, value)
		End Set
	End Property

	Dim fEm As String
	Public Property Em As String
		Get
			Return fEm
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(Em), fEm, value)
		End Set
	End Property

	Dim fSecXaliou As Short
	''' <summary>
	''' SecXaliou, SecFast, SecLeke, ArithmosLeke, SecEpexergasias and SecNaylon are Short, so each
	''' holds -32768 to 32767. Assigning a wider value needs a conversion, and under Visual Basic's
	''' default overflow checking that conversion throws OverflowException outside this range.
	''' </summary>
	Public Property SecXaliou As Short
		Get
			Return fSecXaliou
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(SecXaliou), fSecXaliou, value)
		End Set
	End Property

	Dim fSecFast As Short
	Public Property SecFast As Short
		Get
			Return fSecFast
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(SecFast), fSecFast, value)
		End Set
	End Property

	Dim fSecLeke As Short
	Public Property SecLeke As Short
		Get
			Return fSecLeke
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(SecLeke), fSecLeke, value)
		End Set
	End Property

	Dim fArithmosLeke As Short
	Public Property ArithmosLeke As Short
		Get
			Return fArithmosLeke
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(ArithmosLeke), fArithmosLeke, value)
		End Set
	End Property

	Dim fSecEpexergasias As Short
	Public Property SecEpexergasias As Short
		Get
			Return fSecEpexergasias
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(SecEpexergasias), fSecEpexergasias, value)
		End Set
	End Property

	Dim fSecNaylon As Short
	Public Property SecNaylon As Short
		Get
			Return fSecNaylon
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(SecNaylon), fSecNaylon, value)
		End Set
	End Property

	Dim fMetraKrosi As Decimal
	''' <summary>
	''' MetraKrosi and MetraReli are Decimal amounts, each followed by a Short kind field,
	''' EidosKrosi and EidosReli.
	''' </summary>
	Public Property MetraKrosi As Decimal
		Get
			Return fMetraKrosi
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(MetraKrosi), fMetraKrosi, value)
		End Set
	End Property

	Dim fEidosKrosi As Short
	Public Property EidosKrosi As Short
		Get
			Return fEidosKrosi
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(EidosKrosi), fEidosKrosi, value)
		End Set
	End Property

	Dim fMetraReli As Decimal
	Public Property MetraReli As Decimal
		Get
			Return fMetraReli
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(MetraReli), fMetraReli, value)
		End Set
	End Property

	Dim fEidosReli As Short
	Public Property EidosReli As Short
		Get
			Return fEidosReli
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(EidosReli), fEidosReli, value)
		End Set
	End Property

	Dim fErgasia As Short
	Public Property Ergasia As Short
		Get
			Return fErgasia
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(Ergasia), fErgasia, value)
		End Set
	End Property

	Dim fFilaksi As Boolean
	''' <summary>
	''' Filaksi is Boolean, so a new object starts with False.
	''' </summary>
	Public Property Filaksi As Boolean
		Get
			Return fFilaksi
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)(NameOf(Filaksi), fFilaksi, value)
		End Set
	End Property

	Dim fServiceType As Short
	''' <summary>
	''' ServiceType is one more Short code with no range check in this class.
	''' </summary>
	Public Property ServiceType As Short
		Get
			Return fServiceType
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(ServiceType), fServiceType, value)
		End Set
	End Property

End Class
