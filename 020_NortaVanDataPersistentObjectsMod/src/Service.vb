' Maps a service record to the "Services" table through XPO, holding flags, a tax scale,
' accounting code and description pairs, and references to a related Service and an Item, each
' written through SetPropertyValue so the Session tracks changes. Several selections are stored as
' single strings rather than child tables: Replaces, CategoryTypes and AllowedUnits carry a
' CheckedList role whose arguments name where the choices come from, other Service records for
' Replaces and the CategoryTypes and Units types for the other two. Apart from construction, the
' class has no logic of its own.
Option Infer On

Imports NortaVan.Core.General
Imports DevExpress.Xpo

<PersistentAttribute("Services"), oTableCategorie(TableCategorie.Configuration, False, False)>
Public Class Service
	Inherits Auxiliary

	Private fShortcut As String
	''' <summary>
	''' Size(3) makes XPO create a three-character column, so values longer than three characters do
	''' not fit.
	''' </summary>
	<Size(3)>
	Public Property Shortcut() As String
		Get
			Return fShortcut
		End Get
		Set(value As String)
			SetPropertyValue("Shortcut", fShortcut, value)
		End Set
	End Property

	Private fFreeOfCharge As Boolean
	Public Property FreeOfCharge() As Boolean
		Get
			Return fFreeOfCharge
		End Get
		Set(value As Boolean)
			SetPropertyValue("FreeOfCharge", fFreeOfCharge, value)
		End Set
	End Property

	Private fReplaces As String
	''' <summary>
	''' Size(-1) lifts XPO's default string length, so the column is created as unlimited text; the
	''' value is one string holding a selection of other Service records rather than a reference
	''' column, so the database does not check those entries.
	''' </summary>
	<Size(-1), oColumnRole(FieldRole.CheckedList, "NortaVan.Data.PersistentObjects.Model.Service", "OID", "DESCRIPTION", False), ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	Public Property Replaces() As String
		Get
			Return fReplaces
		End Get
		Set(value As String)
			SetPropertyValue("Replaces", fReplaces, value)
		End Set
	End Property

	Private fRequiresQuantity As Boolean
	Public Property RequiresQuantity() As Boolean
		Get
			Return fRequiresQuantity
		End Get
		Set(value As Boolean)
			SetPropertyValue("RequiresQuantity", fRequiresQuantity, value)
		End Set
	End Property

	Private fShowInLine As Boolean
	Public Property ShowInLine() As Boolean
		Get
			Return fShowInLine
		End Get
		Set(value As Boolean)
			SetPropertyValue("ShowInLine", fShowInLine, value)
		End Set
	End Property

	Private fTaxScale As TaxScales
	Public Property TaxScale() As TaxScales
		Get
			Return fTaxScale
		End Get
		Set(value As TaxScales)
			SetPropertyValue("TaxScale", fTaxScale, value)
		End Set
	End Property

	Private fRelative As Service
	''' <summary>
	''' This is a self-reference to another row of the Services table, and with no NoForeignKey
	''' attribute, XPO's schema update creates a foreign-key constraint for it.
	''' </summary>
	Public Property Relative() As Service
		Get
			Return fRelative
		End Get
		Set(value As Service)
			SetPropertyValue("Relative", fRelative, value)
		End Set
	End Property

	Private fPlcCode As Short
	<ColumnDefaultValue(0)>
	Public Property PlcCode() As Short
		Get
			Return fPlcCode
		End Get
		Set(value As Short)
			SetPropertyValue("PlcCode", fPlcCode, value)
		End Set
	End Property

	Private fShowInBeakMenu As Boolean
	Public Property ShowInBeakMenu() As Boolean
		Get
			Return fShowInBeakMenu
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("ShowInBeakMenu", fShowInBeakMenu, value)
		End Set
	End Property

	Private fCategoryTypes As String
	''' <summary>
	''' The checked-list choices come from the CategoryTypes type named in GetType, not from
	''' database records, and the whole selection is stored as one string.
	''' </summary>
	<ColumnDefaultValue("00000000-0000-0000-0000-000000000000"), oColumnRole(FieldRole.CheckedList, GetType(CategoryTypes), Nothing, Nothing, Nothing, False, True)>
	Public Property CategoryTypes As String
		Get
			Return fCategoryTypes
		End Get
		Set(value As String)
			SetPropertyValue("CategoryTypes", fCategoryTypes, value)
		End Set
	End Property

	Private fServiceType As ServiceTypes
	Public Property ServiceType() As ServiceTypes
		Get
			Return fServiceType
		End Get
		Set(value As ServiceTypes)
			SetPropertyValue("ServiceType", fServiceType, value)
		End Set
	End Property

	Private fRequiresCategory As Boolean
	<ColumnDefaultValue(False)>
	Public Property RequiresCategory As Boolean
		Get
			Return fRequiresCategory
		End Get
		Set(value As Boolean)
			SetPropertyValue("RequiresCategory", fRequiresCategory, value)
		End Set
	End Property

	Private fUpdatePriority As UpdatePriority
	''' <summary>
	''' Rows that exist when the column is added get the UpdatePriority value -1, while a Service
	''' created in code starts at 0, the .NET default for an enum, until it is set.
	''' </summary>
	<ColumnDefaultValue(-1)>
	Public Property UpdatePriority As UpdatePriority
		Get
			Return fUpdatePriority
		End Get
		Set(value As UpdatePriority)
			SetPropertyValue("UpdatePriority", fUpdatePriority, value)
		End Set
	End Property

	Private fCalcOrderDiscount As Boolean
	Public Property CalcOrderDiscount As Boolean
		Get
			Return fCalcOrderDiscount
		End Get
		Set(value As Boolean)
			SetPropertyValue("CalcOrderDiscount", fCalcOrderDiscount, value)
		End Set
	End Property

	Private fexGacc_s_Code As String
	''' <summary>
	''' The exGacc properties come in code and description pairs, stored as free text with XPO's
	''' default string length.
	''' </summary>
	Public Property exGacc_s_Code As String
		Get
			Return fexGacc_s_Code
		End Get
		Set(value As String)
			SetPropertyValue("exGacc_s_Code", fexGacc_s_Code, value)
		End Set
	End Property

	Private fexGacc_s_Description As String
	Public Property exGacc_s_Description As String
		Get
			Return fexGacc_s_Description
		End Get
		Set(value As String)
			SetPropertyValue("exGacc_s_Description", fexGacc_s_Description, value)
		End Set
	End Property

	Private fexGacc_vat_Code As String
	Public Property exGacc_vat_Code As String
		Get
			Return fexGacc_vat_Code
		End Get
		Set(value As String)
			SetPropertyValue("exGacc_vat_Code", fexGacc_vat_Code, value)
		End Set
	End Property

	Private fexGacc_vat_Description As String
	Public Property exGacc_vat_Description As String
		Get
			Return fexGacc_vat_Description
		End Get
		Set(value As String)
			SetPropertyValue("exGacc_vat_Description", fexGacc_vat_Description, value)
		End Set
	End Property

	Private fincomeClassification As MyData.incomeClassification
	Public Property incomeClassification As MyData.incomeClassification
		Get
			Return fincomeClassification
		End Get
		Set(value As MyData.incomeClassification)
			SetPropertyValue("incomeClassification", fincomeClassification, value)
		End Set
	End Property

	Private fincomeClassificationCode As MyData.incomeClassificationCodes
	Public Property incomeClassificationCode As MyData.incomeClassificationCodes
		Get
			Return fincomeClassificationCode
		End Get
		Set(value As MyData.incomeClassificationCodes)
			SetPropertyValue("incomeClassificationCode", fincomeClassificationCode, value)
		End Set
	End Property

	Private fincomeClassificationCode1 As MyData.incomeClassificationCodes
	''' <summary>
	''' This is a second, independent column of the same enum type as incomeClassificationCode, and
	''' nothing in this class keeps the two consistent.
	''' </summary>
	Public Property incomeClassificationCode1 As MyData.incomeClassificationCodes
		Get
			Return fincomeClassificationCode1
		End Get
		Set(value As MyData.incomeClassificationCodes)
			SetPropertyValue("incomeClassificationCode1", fincomeClassificationCode1, value)
		End Set
	End Property


	Private fAllowedUnits As String
	''' <summary>
	''' ColumnDefaultValue(0) is numeric even though the column is a string, and the checked-list
	''' choices come from the Units type.
	''' </summary>
	<ColumnDefaultValue(0), oColumnRole(FieldRole.CheckedList, GetType(Units), Nothing, Nothing, Nothing, False, True)>
	Public Property AllowedUnits() As String
		Get
			Return fAllowedUnits
		End Get
		Set(value As String)
			SetPropertyValue("AllowedUnits", fAllowedUnits, value)
		End Set
	End Property

	Private fItem As Item
	''' <summary>
	''' NoForeignKey stores the Item key without a database constraint, so the database does not
	''' check it against the Item table.
	''' </summary>
	<NoForeignKey>
	Public Property Item() As Item
		Get
			Return fItem
		End Get
		Set(value As Item)
			SetPropertyValue("Item", fItem, value)
		End Set
	End Property

	Private fUpload As Boolean
	''' <summary>
	''' The True default applies only to rows that exist when the column is added; a Service created
	''' in code starts with Upload False.
	''' </summary>
	<ColumnDefaultValue(True)>
	Public Property Upload As Boolean
		Get
			Return fUpload
		End Get
		Set(value As Boolean)
			SetPropertyValue("Upload", fUpload, value)
		End Set
	End Property


	' Which kinds of work the service stands for (CheckForDefaults seeds them, the carpet screens filter on them).
	Private fCleaning As Boolean
	Public Property Cleaning As Boolean
		Get
			Return fCleaning
		End Get
		Set(value As Boolean)
			SetPropertyValue("Cleaning", fCleaning, value)
		End Set
	End Property

	Private fKeeping As Boolean
	Public Property Keeping As Boolean
		Get
			Return fKeeping
		End Get
		Set(value As Boolean)
			SetPropertyValue("Keeping", fKeeping, value)
		End Set
	End Property

	Private fRepairing As Boolean
	Public Property Repairing As Boolean
		Get
			Return fRepairing
		End Get
		Set(value As Boolean)
			SetPropertyValue("Repairing", fRepairing, value)
		End Set
	End Property

	''' <summary>
	''' XPO uses this Session constructor both for loading stored services and for creating new
	''' ones.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub

	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

End Class
