' Maps one appointment row of the device file to an XPO object without optimistic locking or
' deferred deletion, as XPLiteObject gives. Every setter goes through SetPropertyValue, so the
' session sees each change and saves it on commit. Customer is a single reference, while Incomings
' is the collection side of a one-to-many link with Incoming.
Imports DevExpress.Xpo

Namespace Model
''' <summary>
''' Persistent appointment of the UltraMobile device file: the customer visited, the receipt data
''' written on the device and the incoming items. Dates are DateTime binary values and the links
''' to the main program's records are Guid strings, as the importer reads them.
''' </summary>
Public Class Appointment
  Inherits XPLiteObject

  Private fOID As Guid
  ''' <summary>
  ''' Key without automatic generation, so the Guid has to be set before the object is saved.
  ''' </summary>
  <Key> _
  Public Property OID() As Guid
    Get
      Return fOID
    End Get
    Set(value As Guid)
      ' SetPropertyValue stores the value in the field and raises the change notice; the name
      ' given must match the property for XPO to track it.
      SetPropertyValue("OID", fOID, value)
    End Set
  End Property

  Private fCustomer As Customer
  ''' <summary>
  ''' A reference to a persistent Customer, kept in this table as that customer's key.
  ''' </summary>
  Public Property Customer() As Customer
    Get
      Return fCustomer
    End Get
    Set(value As Customer)
      SetPropertyValue("Customer", fCustomer, value)
    End Set
  End Property

  Private fDoDate As Long
  ''' <summary>
  ''' Convert with DateTime.FromBinary and ToBinary; Created below is stored the same way.
  ''' </summary>
  Public Property DoDate() As Long
    Get
      Return fDoDate
    End Get
    Set(value As Long)
      SetPropertyValue("DoDate", fDoDate, value)
    End Set
  End Property

  Private fCreated As Long
  Public Property Created() As Long
    Get
      Return fCreated
    End Get
    Set(value As Long)
      SetPropertyValue("Created", fCreated, value)
    End Set
  End Property

  Private fRoute As String
  Public Property Route() As String
    Get
      Return fRoute
    End Get
    Set(value As String)
      SetPropertyValue("Route", fRoute, value)
    End Set
  End Property

  Private fDescription As String
  ''' <summary>
  ''' Size -1 lifts XPO's default string length of 100, so long texts fit.
  ''' </summary>
  <Size(-1)> _
  Public Property Description() As String
    Get
      Return fDescription
    End Get
    Set(value As String)
      SetPropertyValue("Description", fDescription, value)
    End Set
  End Property

  Private fExtraWork As Int32
  Public Property ExtraWork() As Int32
    Get
      Return fExtraWork
    End Get
    Set(value As Int32)
      SetPropertyValue("ExtraWork", fExtraWork, value)
    End Set
  End Property

  Private fMainService As String
  Public Property MainService() As String
    Get
      Return fMainService
    End Get
    Set(value As String)
      SetPropertyValue("MainService", fMainService, value)
    End Set
  End Property

  Private fKeeping As Int32
  Public Property Keeping() As Int32
    Get
      Return fKeeping
    End Get
    Set(value As Int32)
      SetPropertyValue("Keeping", fKeeping, value)
    End Set
  End Property

  Private fReceipt As String
  Public Property Receipt() As String
    Get
      Return fReceipt
    End Get
    Set(value As String)
      SetPropertyValue("Receipt", fReceipt, value)
    End Set
  End Property

  Private fSerie As String
  Public Property Serie() As String
    Get
      Return fSerie
    End Get
    Set(value As String)
      SetPropertyValue("Serie", fSerie, value)
    End Set
  End Property

  Private fPricelist As String
  Public Property Pricelist() As String
    Get
      Return fPricelist
    End Get
    Set(value As String)
      SetPropertyValue("Pricelist", fPricelist, value)
    End Set
  End Property

  Private fNumber As Long
  Public Property Number() As Long
    Get
      Return fNumber
    End Get
    Set(value As Long)
      SetPropertyValue("Number", fNumber, value)
    End Set
  End Property

  Private fAdvance As Decimal
  ''' <summary>
  ''' Decimal, like Discount below, so amounts carry no binary floating-point rounding.
  ''' </summary>
  Public Property Advance() As Decimal
    Get
      Return fAdvance
    End Get
    Set(value As Decimal)
      SetPropertyValue("Advance", fAdvance, value)
    End Set
  End Property

  Private fDeliveryAddress As String
  Public Property DeliveryAddress() As String
    Get
      Return fDeliveryAddress
    End Get
    Set(value As String)
      SetPropertyValue("DeliveryAddress", fDeliveryAddress, value)
    End Set
  End Property

  Private fMonth As Int16
  Public Property Month() As Int16
    Get
      Return fMonth
    End Get
    Set(value As Int16)
      SetPropertyValue("Month", fMonth, value)
    End Set
  End Property

  Private fDiscount As Decimal
  Public Property Discount() As Decimal
    Get
      Return fDiscount
    End Get
    Set(value As Decimal)
      SetPropertyValue("Discount", fDiscount, value)
    End Set
  End Property

  Private fCarpetSums As String
  ''' <summary>
  ''' Unlimited length for the same reason as Description.
  ''' </summary>
  <Size(-1)> _
  Public Property CarpetSums() As String
    Get
      Return fCarpetSums
    End Get
    Set(value As String)
      SetPropertyValue("CarpetSums", fCarpetSums, value)
    End Set
  End Property

  Private fTruck As String
  Public Property Truck() As String
    Get
      Return fTruck
    End Get
    Set(value As String)
      SetPropertyValue("Truck", fTruck, value)
    End Set
  End Property

  ''' <summary>
  ''' The other end of Incoming.Appointment: the items taken in on this appointment.
  ''' </summary>
  <Association("IncomingReferencesAppointment")> _
  Public ReadOnly Property Incomings() As XPCollection(Of Incoming)
    Get
      ' The name passed must equal this property's name, and the association name above must match
      ' the one on Incoming.Appointment for XPO to pair the two sides.
      Return GetCollection(Of Incoming)("Incomings")
    End Get
  End Property

  ''' <summary>
  ''' XPO creates and loads the object through this constructor, binding it to the given session.
  ''' </summary>
  Public Sub New(ByVal session As Session)
    MyBase.New(session)
  End Sub

End Class
End Namespace
