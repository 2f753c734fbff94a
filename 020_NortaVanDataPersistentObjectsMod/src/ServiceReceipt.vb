' ServiceReceipt is an Invoice kind stored in ServiceReceipts that adds no columns of its own,
' only an owned collection of ServiceReceiptDetail lines. Each detail links to its receipt through
' a reference property named ServiceDelivery, whose type is ServiceReceipt. The shared association
' name binds the two ends, not the property name. A receipt line holds category, service,
' quantity, unit, agreed price and remarks, with no gross, discount or net figures.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("ServiceReceipts")> _
<oTableCategorie(TableCategorie.Tabela, True, True)> _
Public Class ServiceReceipt
	Inherits Invoice

	Sub New(ByVal session As DevExpress.Xpo.Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	''' <summary>
	''' Aggregated means deleting a receipt also deletes its lines. Changing the association string
	''' on only one side breaks the pairing with ServiceReceiptDetail.
	''' </summary>
	<DevExpress.Xpo.Association("ServiceReceiptDetailReferencesServiceReceipt"), DevExpress.Xpo.Aggregated()>
	Public ReadOnly Property ServiceReceiptDetails() As DevExpress.Xpo.XPCollection(Of ServiceReceiptDetail)
		Get
			Return MyBase.GetCollection(Of ServiceReceiptDetail)("ServiceReceiptDetails")
		End Get
	End Property
End Class

<Persistent("ServiceReceiptDetails")> _
Public Class ServiceReceiptDetail
   Inherits GuidBase

   Sub New(ByVal session As DevExpress.Xpo.Session)
       MyBase.New(session)
   End Sub
   Public Overrides Sub AfterConstruction()
       MyBase.AfterConstruction()
   End Sub

   ''' <summary>
   ''' This field and property hold the owning ServiceReceipt. XPO names the column after the
   ''' property, ServiceDelivery, so renaming the property changes the database column.
   ''' </summary>
   Private fServiceDelivery As ServiceReceipt
   <DevExpress.Xpo.Association("ServiceReceiptDetailReferencesServiceReceipt")> _
   Property ServiceDelivery() As ServiceReceipt
       Get
           Return Me.fServiceDelivery
       End Get
       Set(ByVal value As ServiceReceipt)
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

   Private fAgreededPrice As Decimal
   <oColumnRole(FieldRole.Amount)>
   Property AgreededPrice() As Decimal
       Get
           Return Me.fAgreededPrice
       End Get
       Set(ByVal value As Decimal)
           SetPropertyValue("AgreededPrice", Me.fAgreededPrice, value)
       End Set
   End Property

   Private fRemarks As String
   <DevExpress.Xpo.Size(-1)> _
   Property Remarks() As String
       Get
           Return Me.fRemarks
       End Get
       Set(ByVal value As String)
           SetPropertyValue("Remarks", Me.fRemarks, value)
       End Set
   End Property

End Class
