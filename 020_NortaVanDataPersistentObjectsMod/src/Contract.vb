' Contract records an agreement with a Customer: its period, active flag, recurrence text, an Item
' and a charge amount. It owns two detail lists. ContractDetail rows are aggregated, so they are
' saved and deleted with the contract. ContractItem rows are linked only by association and stay
' independent objects. For both links the same association string appears on the collection and on
' the child's Contract reference. XPO stores that reference as the key that fills each collection.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General


<Persistent("Contracts")>
<oTableCategorie(TableCategorie.Documents, True)>
Public Class Contract
	Inherits GuidBase
	''' <summary>
	''' Objects built with this constructor belong to XPO's static DefaultSession and cannot be
	''' combined with objects from another session.
	''' </summary>
	Sub New()
		MyBase.New(DevExpress.Xpo.Session.DefaultSession)
	End Sub
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Private fACCEPTER As Customer
	Public Property ACCEPTER As Customer
		Get
			Return fACCEPTER
		End Get
		Set(value As Customer)
			SetPropertyValue("ACCEPTER", fACCEPTER, value)
		End Set
	End Property

	''' <summary>
	''' Date is the Visual Basic alias for DateTime, so StartDate and EndDate also carry a time
	''' part.
	''' </summary>
	Private fStartDate As Date
	Public Property StartDate As Date
		Get
			Return fStartDate
		End Get
		Set(value As Date)
			SetPropertyValue("StartDate", fStartDate, value)
		End Set
	End Property

	Private fEndDate As Date
	Public Property EndDate As Date
		Get
			Return fEndDate
		End Get
		Set(value As Date)
			SetPropertyValue("EndDate", fEndDate, value)
		End Set
	End Property

	Private fRemarks As String
	<Size(-1), oColumnRole(FieldRole.Remark)> Public Property Remarks As String
		Get
			Return fRemarks
		End Get
		Set(value As String)
			SetPropertyValue("Remarks", fRemarks, value)
		End Set
	End Property

	Private fActive As Boolean
	<ColumnDefaultValue(True)> Public Property Active As Boolean
		Get
			Return fActive
		End Get
		Set(value As Boolean)
			SetPropertyValue("Active", fActive, value)
		End Set
	End Property

	Private fRecurrence As String
	''' <summary>
	''' Recurrence is unlimited-length text that this class stores without parsing.
	''' </summary>
	<Size(-1)> Public Property Recurrence As String
		Get
			Return fRecurrence
		End Get
		Set(value As String)
			SetPropertyValue("Recurrence", fRecurrence, value)
		End Set
	End Property

	Private fItem As Item
	Public Property Item As Item
		Get
			Return fItem
		End Get
		Set(value As Item)
			SetPropertyValue("Item", fItem, value)
		End Set
	End Property

	Private fChargeAmount As Decimal
	''' <summary>
	''' Decimal keeps amounts exact with no binary rounding. The database column defaults to 0 for
	''' rows inserted without a value.
	''' </summary>
	<ColumnDefaultValue(0), oColumnRole(FieldRole.Amount)> Public Property ChargeAmount As Decimal
		Get
			Return fChargeAmount
		End Get
		Set(value As Decimal)
			SetPropertyValue("ChargeAmount", fChargeAmount, value)
		End Set
	End Property
	
	''' <summary>
	''' Without Aggregated, deleting a Contract does not delete its ContractItems, and each
	''' ContractItem is saved on its own. The role argument "ACCEPTER" names the property of that
	''' name above.
	''' </summary>
	<Association("ContractItemReferencesContract"), oColumnRole(FieldRole.Details, "ACCEPTER")>
	Public ReadOnly Property ContractItems() As XPCollection(Of ContractItem)

		Get
			Return GetCollection(Of ContractItem)("ContractItems")
		End Get
	End Property

	''' <summary>
	''' The association string "ContracDetailReferencesContract" is spelled identically on
	''' ContractDetail.Contract, and "ContracDetails" matches this property's name. Changing one
	''' spelling without the other breaks the link.
	''' </summary>
	<Aggregated, Association("ContracDetailReferencesContract"), oColumnRole(FieldRole.Details, "ACCEPTER")>
	Public ReadOnly Property ContracDetails() As XPCollection(Of ContractDetail)
		Get
			Return GetCollection(Of ContractDetail)("ContracDetails")
		End Get
	End Property

	
End Class
''' <summary>
''' ContractDetail ties one SaleItem to its owning Contract. Its Contract reference is the stored
''' key behind Contract.ContracDetails, and the row is deleted along with that contract.
''' </summary>
<Persistent("ContracDetails"), oEntryMethod(EntryMethod.MasterViewEdit)>
Public Class ContractDetail
	Inherits GuidBase

	Sub New()
		MyBase.New(DevExpress.Xpo.Session.DefaultSession)
	End Sub
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Private fContract As Contract
	<Association("ContracDetailReferencesContract")>
	Public Property Contract As Contract
		Get
			Return fContract
		End Get
		Set(value As Contract)
			SetPropertyValue("Contract", fContract, value)
		End Set
	End Property
	
	Private fSaleItem As SaleItem
	Public Property SaleItem As SaleItem
		Get
			Return fSaleItem
		End Get
		Set(value As SaleItem)
			SetPropertyValue("SaleItem", fSaleItem, value)
		End Set
	End Property
End Class

''' <summary>
''' ContractItem ties one Sale to a Contract. Setting its Contract adds the row to
''' Contract.ContractItems, but deleting the contract does not delete the row.
''' </summary>
<Persistent("ContractItems"), oEntryMethod(EntryMethod.MasterViewEdit)>
Public Class ContractItem
	Inherits GuidBase

	Sub New()
		MyBase.New(DevExpress.Xpo.Session.DefaultSession)
	End Sub
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Private fContract As Contract
	<Association("ContractItemReferencesContract")>
	Public Property Contract As Contract
		Get
			Return fContract
		End Get
		Set(value As Contract)
			SetPropertyValue("Contract", fContract, value)
		End Set
	End Property

	Private fSale As Sale
	Public Property Sale As Sale
		Get
			Return fSale
		End Get
		Set(value As Sale)
			SetPropertyValue("Sale", fSale, value)
		End Set
	End Property
End Class
