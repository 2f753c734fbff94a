' ServiceDelivery is an Invoice kind stored in ServiceDeliveries. It has the same amount columns
' as Sale but no database column defaults, and it owns a collection of ServiceDeliveryDetail
' lines. Each detail points back to its delivery through its ServiceDelivery reference. XPO keeps
' that reference and the parent's ServiceDeliveryDetails collection in step because both carry the
' same association name. A line records category, service, pieces, quantity, unit, price, value
' and discount figures, remarks and a tax scale. None of these values, and none of the header
' amounts, are computed here; they stay whatever the caller wrote.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("ServiceDeliveries")> _
<oTableCategorie(TableCategorie.Tabela, True, True)> _
Public Class ServiceDelivery
	Inherits Invoice

	''' <summary>
	''' XPO needs this session constructor to create and load rows; it must forward the session to
	''' Invoice.
	''' </summary>
	Sub New(ByVal session As DevExpress.Xpo.Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	''' <summary>
	''' Unlike Sale, these amount properties carry no ColumnDefaultValue, so rows inserted outside
	''' XPO get no database default for them.
	''' </summary>
	Private fGrossAmount As Decimal
	<oColumnRole(FieldRole.Amount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property GrossAmount() As Decimal
		Get
			Return Me.fGrossAmount
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("GrossAmount", Me.fGrossAmount, value)
		End Set
	End Property

	Private fDiscountRate As Decimal
	''' <summary>
	''' DiscountRate and Discount are stored independently. Changing the rate does not recalculate
	''' Discount, NetAmount or any later amount.
	''' </summary>
	<oColumnRole(FieldRole.Discount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property DiscountRate() As Decimal
		Get
			Return Me.fDiscountRate
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("DiscountRate", Me.fDiscountRate, value)
		End Set
	End Property

	Private fDiscount As Decimal
	<oColumnRole(FieldRole.Amount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property Discount() As Decimal
		Get
			Return Me.fDiscount
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Discount", Me.fDiscount, value)
		End Set
	End Property

	Private fNetAmount As Decimal
	<oColumnRole(FieldRole.Amount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property NetAmount() As Decimal
		Get
			Return Me.fNetAmount
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("NetAmount", Me.fNetAmount, value)
		End Set
	End Property

	Private fPreTaxAmount As Decimal
	<oColumnRole(FieldRole.Amount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property PreTaxAmount() As Decimal
		Get
			Return Me.fPreTaxAmount
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("PreTaxAmount", Me.fPreTaxAmount, value)
		End Set
	End Property

	Private fTax As Decimal
	<oColumnRole(FieldRole.Amount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property Tax() As Decimal
		Get
			Return Me.fTax
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Tax", Me.fTax, value)
		End Set
	End Property

	Private fPayableAmount As Decimal
	<oColumnRole(FieldRole.Amount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property PayableAmount() As Decimal
		Get
			Return Me.fPayableAmount
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("PayableAmount", Me.fPayableAmount, value)
		End Set
	End Property

	Private fDeposit As Decimal
	<oColumnRole(FieldRole.Amount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property Deposit() As Decimal
		Get
			Return Me.fDeposit
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Deposit", Me.fDeposit, value)
		End Set
	End Property


	''' <summary>
	''' Total is a separate stored value. Nothing here ties it to PayableAmount, Deposit or Tax, so
	''' all of them must be kept in agreement by whatever code sets them.
	''' </summary>
	Private fTotal As Decimal
	<oColumnRole(FieldRole.Amount)>
	<oTriggerEvents(FireEvent.OnChanged, FireEvent.OnChanging, FireEvent.OnLoading, FireEvent.OnSaving)>
	Property Total() As Decimal
		Get
			Return Me.fTotal
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Total", Me.fTotal, value)
		End Set
	End Property

	''' <summary>
	''' Aggregated makes the detail lines owned by the delivery, so deleting a delivery deletes its
	''' lines. The association string must match the one on ServiceDeliveryDetail.ServiceDelivery
	''' exactly.
	''' </summary>
	<DevExpress.Xpo.Association("ServiceDeliveryDetailReferencesServiceDelivery"), DevExpress.Xpo.Aggregated()>
	Public ReadOnly Property ServiceDeliveryDetails() As DevExpress.Xpo.XPCollection(Of ServiceDeliveryDetail)
		Get
			Return MyBase.GetCollection(Of ServiceDeliveryDetail)("ServiceDeliveryDetails")
		End Get
	End Property
End Class

''' <summary>
''' ServiceDeliveryDetail is one line of a ServiceDelivery, stored in ServiceDeliveryDetails. It
''' holds no Aggregated mark of its own, so deleting a line does not affect its parent.
''' </summary>
<Persistent("ServiceDeliveryDetails")> _
Public Class ServiceDeliveryDetail
   Inherits GuidBase

   Sub New(ByVal session As DevExpress.Xpo.Session)
       MyBase.New(session)
   End Sub
   Public Overrides Sub AfterConstruction()
       MyBase.AfterConstruction()
   End Sub

   ''' <summary>
   ''' This is the reference end of the association. Assigning a delivery here adds the line to that
   ''' delivery's ServiceDeliveryDetails, and assigning Nothing removes it from that collection.
   ''' </summary>
   Private fServiceDelivery As ServiceDelivery
   <DevExpress.Xpo.Association("ServiceDeliveryDetailReferencesServiceDelivery")> _
   Property ServiceDelivery() As ServiceDelivery
       Get
           Return Me.fServiceDelivery
       End Get
       Set(ByVal value As ServiceDelivery)
           SetPropertyValue("ServiceDelivery", Me.fServiceDelivery, value)
       End Set
   End Property

   Private fCategory As Categorie
   Property Category() As Categorie
       Get
           Return Me.fCategory
       End Get
       Set(ByVal value As Categorie)
           SetPropertyValue("Category", Me.fCategory, value)
       End Set
   End Property

   Private fService As Service
   Property Service() As Service
       Get
           Return Me.fService
       End Get
       Set(ByVal value As Service)
           SetPropertyValue("Service", Me.fService, value)
       End Set
   End Property

   ''' <summary>
   ''' Pieces is an integer count kept beside the decimal Quantity. Both carry the Quantity column
   ''' role, and neither is derived from the other.
   ''' </summary>
   Private fPieces As Integer
   <oColumnRole(FieldRole.Quantity)>
   Property Pieces() As Integer
       Get
           Return Me.fPieces
       End Get
       Set(ByVal value As Integer)
           SetPropertyValue("Pieces", Me.fPieces, value)
       End Set
   End Property

   Private fQuantity As Decimal
   <oColumnRole(FieldRole.Quantity)>
   Property Quantity() As Decimal
       Get
           Return Me.fQuantity
       End Get
       Set(ByVal value As Decimal)
           SetPropertyValue("Quantity", Me.fQuantity, value)
       End Set
   End Property

   Private fUnit As Units
   Property Unit() As Units
       Get
           Return Me.fUnit
       End Get
       Set(ByVal value As Units)
           SetPropertyValue("Unit", Me.fUnit, value)
       End Set
   End Property

   ''' <summary>
   ''' Price, GrossValue, Discount and NetValue are separate stored decimals. For example, a line
   ''' with Quantity 2 and Price 10 keeps GrossValue at whatever was assigned, not 20, because no
   ''' setter multiplies them.
   ''' </summary>
   Private fPrice As Decimal
   <oColumnRole(FieldRole.Amount)>
   Property Price() As Decimal
       Get
           Return Me.fPrice
       End Get
       Set(ByVal value As Decimal)
           SetPropertyValue("Price", Me.fPrice, value)
       End Set
   End Property

   Private fGrossValue As Decimal
   <oColumnRole(FieldRole.Amount)>
   Property GrossValue() As Decimal
       Get
           Return Me.fGrossValue
       End Get
       Set(ByVal value As Decimal)
           SetPropertyValue("GrossValue", Me.fGrossValue, value)
       End Set
   End Property

   Private fDiscountRate As Decimal
   <oColumnRole(FieldRole.Discount)>
   Property DiscountRate() As Decimal
       Get
           Return Me.fDiscountRate
       End Get
       Set(ByVal value As Decimal)
           SetPropertyValue("DiscountRate", Me.fDiscountRate, value)
       End Set
   End Property

   Private fDiscount As Decimal
   <oColumnRole(FieldRole.Amount)>
   Property Discount() As Decimal
       Get
           Return Me.fDiscount
       End Get
       Set(ByVal value As Decimal)
           SetPropertyValue("Discount", Me.fDiscount, value)
       End Set
   End Property

   Private fNetValue As Decimal
   <oColumnRole(FieldRole.Amount)>
   Property NetValue() As Decimal
       Get
           Return Me.fNetValue
       End Get
       Set(ByVal value As Decimal)
           SetPropertyValue("NetValue", Me.fNetValue, value)
       End Set
   End Property

   Private fRemarks As String
   ''' <summary>
   ''' Size(-1) gives Remarks an unlimited-length text column.
   ''' </summary>
   <DevExpress.Xpo.Size(-1)> _
   Property Remarks() As String
       Get
           Return Me.fRemarks
       End Get
       Set(ByVal value As String)
           SetPropertyValue("Remarks", Me.fRemarks, value)
       End Set
   End Property

   ''' <summary>
   ''' TaxScale sits on the line rather than the header, so lines of one delivery can carry
   ''' different scales.
   ''' </summary>
   Private fTaxScale As TaxScales
   Property TaxScale() As TaxScales
       Get
           Return Me.fTaxScale
       End Get
       Set(ByVal value As TaxScales)
           SetPropertyValue("TaxScale", Me.fTaxScale, value)
       End Set
   End Property

   Private fAssociated As String
   ''' <summary>
   ''' The Couplet role names this same ServiceDeliveryDetail type as its target. The value is plain
   ''' unlimited text, so no foreign key or association ties it to any row.
   ''' </summary>
   <DevExpress.Xpo.Size(-1)> _
   <oColumnRole(FieldRole.Couplet, "NortaVan.Data.PersistentObjects.Model.ServiceDeliveryDetail")> _
   Property Associated() As String
       Get
           Return Me.fAssociated
       End Get
       Set(ByVal value As String)
           SetPropertyValue("Associated", Me.fAssociated, value)
       End Set
   End Property

End Class
