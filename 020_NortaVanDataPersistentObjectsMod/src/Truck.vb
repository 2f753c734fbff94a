' Describes a truck in the Trucks table: plate, phone, piece count, capacity, sector, the document
' types and series used for its receipts, payments and delivery notes, and its tracking account.
' The truck is the parent side of the TruckRollsReferencesTruck association, whose child rows are
' TruckRoll objects. References marked NoForeignKey get no database constraint, while the Tracking
' reference carries none of these attributes.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.BaseObjects.Model
<oTableCategorie(TableCategorie.Truck, False, False)>
<Persistent("Trucks")>
Public Class Truck
  Inherits Auxiliary


  Public Property Plate As String
    Get
      Return fPlate
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Plate", fPlate, value)
    End Set
  End Property
  Dim fPlate As String

  ''' <summary>
  ''' Int16 caps Pieces at 32767 and also accepts negative counts, and nothing here checks the
  ''' range.
  ''' </summary>
  Public Property Pieces As Int16
    Get
      Return fPieces
    End Get
    Set(value As Int16)
      SetPropertyValue(Of Int16)("Pieces", fPieces, value)
    End Set
  End Property
  Dim fPieces As Int16

  Public Property Capacity As Decimal
    Get
      Return fCapacity
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Capacity", fCapacity, value)
    End Set
  End Property
  Dim fCapacity As Decimal

  <NoForeignKey>
  Public Property Sector As Sector
    Get
      Return fSector
    End Get
    Set(value As Sector)
      SetPropertyValue(Of Sector)("Sector", fSector, value)
    End Set
  End Property
  Dim fSector As Sector

  ''' <summary>
  ''' ReceiptType, PaymentType, BulkDeliveryNote and DeliveryNote all reference DocumentType, and
  ''' each is kept in its own column named after its property.
  ''' </summary>
  <NoForeignKey>
  Public Property ReceiptType As DocumentType
    Get
      Return fReceiptType
    End Get
    Set(value As DocumentType)
      SetPropertyValue(Of DocumentType)("ReceiptType", fReceiptType, value)
    End Set
  End Property
  Dim fReceiptType As DocumentType

  <NoForeignKey>
  Public Property PaymentType As DocumentType
    Get
      Return fPaymentType
    End Get
    Set(value As DocumentType)
      SetPropertyValue(Of DocumentType)("PaymentType", fPaymentType, value)
    End Set
  End Property
  Dim fPaymentType As DocumentType

  <NoForeignKey>
  Public Property SERIE As DocumentSerie
    Get
      Return fSERIE
    End Get
    Set(value As DocumentSerie)
      SetPropertyValue(Of DocumentSerie)("SERIE", fSERIE, value)
    End Set
  End Property
  Dim fSERIE As DocumentSerie

  Public Property Tracking As Tracking
    Get
      Return fTracking
    End Get
    Set(value As Tracking)
      SetPropertyValue(Of Tracking)("Tracking", fTracking, value)
    End Set
  End Property
  Dim fTracking As Tracking

  ''' <summary>
  ''' TrackingID is stored separately from the Tracking reference, so setting one does not update
  ''' the other.
  ''' </summary>
  Public Property TrackingID As Int32
    Get
      Return fTrackingID
    End Get
    Set(value As Int32)
      SetPropertyValue(Of Int32)("TrackingID", fTrackingID, value)
    End Set
  End Property
  Dim fTrackingID As Int32


  <oColumnRole(FieldRole.Phone)>
  Public Property Phone As String
    Get
      Return fPhone
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Phone", fPhone, value)
    End Set
  End Property
  Dim fPhone As String

  <NoForeignKey>
  Public Property BulkDeliveryNote As DocumentType
    Get
      Return fBulkDeliveryNote
    End Get
    Set(value As DocumentType)
      SetPropertyValue(Of DocumentType)("BulkDeliveryNote", fBulkDeliveryNote, value)
    End Set
  End Property
  Dim fBulkDeliveryNote As DocumentType


  <NoForeignKey>
  Public Property DeliveryNote As DocumentType
    Get
      Return fDeliveryNote
    End Get
    Set(value As DocumentType)
      SetPropertyValue(Of DocumentType)("DeliveryNote", fDeliveryNote, value)
    End Set
  End Property
  Dim fDeliveryNote As DocumentType

  ''' <summary>
  ''' The collection holds the TruckRoll rows whose Truck property points at this truck, and adding
  ''' a roll here sets that property. The association is not marked Aggregated, so deleting the
  ''' truck does not delete its TruckRoll rows.
  ''' </summary>
  <Association("TruckRollsReferencesTruck"), oColumnRole(FieldRole.Children)>
  Public ReadOnly Property TruckRollsCollection As XPCollection(Of TruckRoll)
    Get
      Return GetCollection(Of TruckRoll)("TruckRollsCollection")
    End Get
  End Property


  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  ''' <summary>
  ''' XPO runs AfterConstruction only for trucks newly created in code, never for loaded rows, so
  ''' defaults placed here do not overwrite stored values.
  ''' </summary>
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub


End Class
