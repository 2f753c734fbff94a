' Maps one customer record to a database table through DevExpress XPO. The record holds names,
' address, several phone numbers, coordinates as text, remarks and a set of Guid values pointing
' at other records. Every setter goes through SetPropertyValue, which stores the value in its
' backing field and tells the owning Session the object changed, so a later commit writes it. The
' Guid members are plain values, not XPO associations, so related records are never loaded or
' navigated from here. Every instance belongs to the Session passed to its constructor.
Imports DevExpress.Xpo

Namespace Model
''' <summary>
''' Derives from XPLiteObject, which, unlike XPObject, adds no generated key, optimistic-lock column
''' or deferred-deletion column, so the table carries only the columns declared here.
''' </summary>
Public Class Customer
  Inherits XPLiteObject

  Private fLastName As String
  ''' <summary>
  ''' Size(-1) makes the column unlimited in length, so XPO maps it to a max-length text column
  ''' instead of its default string size; the other Size(-1) members below work the same way.
  ''' </summary>
  <Size(-1)> _
  Public Property LastName() As String
    Get
      Return fLastName
    End Get
    Set(value As String)
      ' SetPropertyValue compares the old and new value, assigns the field passed by reference and
      ' raises the change notification only when they differ; every setter in this class repeats
      ' this pattern with its own property name.
      SetPropertyValue("LastName", fLastName, value)
    End Set
  End Property

  Private fFirstName As String
  <Size(-1)> _
  Public Property FirstName() As String
    Get
      Return fFirstName
    End Get
    Set(value As String)
      SetPropertyValue("FirstName", fFirstName, value)
    End Set
  End Property

  Private fAddress As String
  <Size(-1)> _
  Public Property Address() As String
    Get
      Return fAddress
    End Get
    Set(value As String)
      SetPropertyValue("Address", fAddress, value)
    End Set
  End Property

  ''' <summary>
  ''' Holds the key of another record as a bare Guid, with no association declared, so XPO neither
  ''' checks that the record exists nor lets it be navigated as an object; Profession, TaxOffice,
  ''' Floor, Collaborator, Pricelist, Branch, Advertisement and PaymentMethod follow the same rule.
  ''' </summary>
  Private fRegion As Guid
  Public Property Region() As Guid
    Get
      Return fRegion
    End Get
    Set(value As Guid)
      SetPropertyValue("Region", fRegion, value)
    End Set
  End Property

  Private fHomePhone As String
  <Size(-1)> _
  Public Property HomePhone() As String
    Get
      Return fHomePhone
    End Get
    Set(value As String)
      SetPropertyValue("HomePhone", fHomePhone, value)
    End Set
  End Property

  Private fWorkPhone As String
  <Size(-1)> _
  Public Property WorkPhone() As String
    Get
      Return fWorkPhone
    End Get
    Set(value As String)
      SetPropertyValue("WorkPhone", fWorkPhone, value)
    End Set
  End Property

  Private fMobilePhone As String
  <Size(-1)> _
  Public Property MobilePhone() As String
    Get
      Return fMobilePhone
    End Get
    Set(value As String)
      SetPropertyValue("MobilePhone", fMobilePhone, value)
    End Set
  End Property

  Private fOtherPhone As String
  <Size(-1)> _
  Public Property OtherPhone() As String
    Get
      Return fOtherPhone
    End Get
    Set(value As String)
      SetPropertyValue("OtherPhone", fOtherPhone, value)
    End Set
  End Property

  Private fLat As String
  ''' <summary>
  ''' Lat and Lon are stored as unlimited text, not numbers, so any numeric use needs parsing first
  ''' and database ordering on them compares strings.
  ''' </summary>
  <Size(-1)> _
  Public Property Lat() As String
    Get
      Return fLat
    End Get
    Set(value As String)
      SetPropertyValue("Lat", fLat, value)
    End Set
  End Property

  Private fLon As String
  <Size(-1)> _
  Public Property Lon() As String
    Get
      Return fLon
    End Get
    Set(value As String)
      SetPropertyValue("Lon", fLon, value)
    End Set
  End Property

  Private fRemark1 As String
  ''' <summary>
  ''' Size(1000) caps the column at 1000 characters, but the setter does not check length, so a
  ''' longer value goes to the database unchanged at commit; Remark2, Remark3, DoorBell and
  ''' Directions share this limit.
  ''' </summary>
  <Size(1000)> _
  Public Property Remark1() As String
    Get
      Return fRemark1
    End Get
    Set(value As String)
      SetPropertyValue("Remark1", fRemark1, value)
    End Set
  End Property

  Private fRemark2 As String
  <Size(1000)> _
  Public Property Remark2() As String
    Get
      Return fRemark2
    End Get
    Set(value As String)
      SetPropertyValue("Remark2", fRemark2, value)
    End Set
  End Property

  Private fRemark3 As String
  <Size(1000)> _
  Public Property Remark3() As String
    Get
      Return fRemark3
    End Get
    Set(value As String)
      SetPropertyValue("Remark3", fRemark3, value)
    End Set
  End Property

  Private fProfession As Guid
  Public Property Profession() As Guid
    Get
      Return fProfession
    End Get
    Set(value As Guid)
      SetPropertyValue("Profession", fProfession, value)
    End Set
  End Property

  Private fTaxOffice As Guid
  Public Property TaxOffice() As Guid
    Get
      Return fTaxOffice
    End Get
    Set(value As Guid)
      SetPropertyValue("TaxOffice", fTaxOffice, value)
    End Set
  End Property

  Private fVat As String
  <Size(-1)> _
  Public Property Vat() As String
    Get
      Return fVat
    End Get
    Set(value As String)
      SetPropertyValue("Vat", fVat, value)
    End Set
  End Property

  Private fFloor As Guid
  Public Property Floor() As Guid
    Get
      Return fFloor
    End Get
    Set(value As Guid)
      SetPropertyValue("Floor", fFloor, value)
    End Set
  End Property

  Private fDoorBell As String
  <Size(1000)> _
  Public Property DoorBell() As String
    Get
      Return fDoorBell
    End Get
    Set(value As String)
      SetPropertyValue("DoorBell", fDoorBell, value)
    End Set
  End Property

  Private fCollaborator As Guid
  Public Property Collaborator() As Guid
    Get
      Return fCollaborator
    End Get
    Set(value As Guid)
      SetPropertyValue("Collaborator", fCollaborator, value)
    End Set
  End Property

  Private fColor As String
  <Size(-1)> _
  Public Property Color() As String
    Get
      Return fColor
    End Get
    Set(value As String)
      SetPropertyValue("Color", fColor, value)
    End Set
  End Property

  Private fDirections As String
  <Size(1000)> _
  Public Property Directions() As String
    Get
      Return fDirections
    End Get
    Set(value As String)
      SetPropertyValue("Directions", fDirections, value)
    End Set
  End Property

  Private fExtraPhone1 As String
  <Size(-1)> _
  Public Property ExtraPhone1() As String
    Get
      Return fExtraPhone1
    End Get
    Set(value As String)
      SetPropertyValue("ExtraPhone1", fExtraPhone1, value)
    End Set
  End Property

  Private fExtraPhone2 As String
  <Size(-1)> _
  Public Property ExtraPhone2() As String
    Get
      Return fExtraPhone2
    End Get
    Set(value As String)
      SetPropertyValue("ExtraPhone2", fExtraPhone2, value)
    End Set
  End Property

  Private fPricelist As Guid
  Public Property Pricelist() As Guid
    Get
      Return fPricelist
    End Get
    Set(value As Guid)
      SetPropertyValue("Pricelist", fPricelist, value)
    End Set
  End Property

  Private fBranch As Guid
  Public Property Branch() As Guid
    Get
      Return fBranch
    End Get
    Set(value As Guid)
      SetPropertyValue("Branch", fBranch, value)
    End Set
  End Property

  Private fOID As Guid
  ''' <summary>
  ''' Key without AutoGenerate means XPO does not create this value, so a new Customer must be given
  ''' a unique Guid before commit.
  ''' </summary>
  <Key> _
  Public Property OID() As Guid
    Get
      Return fOID
    End Get
    Set(value As Guid)
      SetPropertyValue("OID", fOID, value)
    End Set
  End Property

  ''' <summary>
  ''' Counter, Sort, Created and Updated are plain Long columns, and nothing in this class sets or
  ''' increments them, so code that creates or edits a customer must fill them itself.
  ''' </summary>
  Private fCounter As Long
  Public Property Counter() As Long
    Get
      Return fCounter
    End Get
    Set(value As Long)
      SetPropertyValue("Counter", fCounter, value)
    End Set
  End Property

  Private fSort As Long
  Public Property Sort() As Long
    Get
      Return fSort
    End Get
    Set(value As Long)
      SetPropertyValue("Sort", fSort, value)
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

  Private fUpdated As Long
  Public Property Updated() As Long
    Get
      Return fUpdated
    End Get
    Set(value As Long)
      SetPropertyValue("Updated", fUpdated, value)
    End Set
  End Property

  Private fAdvertisement As Guid
  Public Property Advertisement() As Guid
    Get
      Return fAdvertisement
    End Get
    Set(value As Guid)
      SetPropertyValue("Advertisement", fAdvertisement, value)
    End Set
  End Property

  Private fWholesale As Boolean
  Public Property Wholesale() As Boolean
    Get
      Return fWholesale
    End Get
    Set(value As Boolean)
      SetPropertyValue("Wholesale", fWholesale, value)
    End Set
  End Property

  Private fPaymentMethod As Guid
  Public Property PaymentMethod() As Guid
    Get
      Return fPaymentMethod
    End Get
    Set(value As Guid)
      SetPropertyValue("PaymentMethod", fPaymentMethod, value)
    End Set
  End Property

  ''' <summary>
  ''' Unlike the other text members, this one has no Size attribute, so its column gets XPO's
  ''' default string length rather than being unlimited.
  ''' </summary>
  Private fAreaCode As String
  Public Property AreaCode() As String
    Get
      Return fAreaCode
    End Get
    Set(value As String)
      SetPropertyValue("AreaCode", fAreaCode, value)
    End Set
  End Property

  ''' <summary>
  ''' CreatedByMe and UpdatedByMe are only stored flags; nothing here sets them when the object is
  ''' created or changed.
  ''' </summary>
  Private fCreatedByMe As Boolean
  Public Property CreatedByMe() As Boolean
    Get
      Return fCreatedByMe
    End Get
    Set(value As Boolean)
      SetPropertyValue("CreatedByMe", fCreatedByMe, value)
    End Set
  End Property

  Private fUpdatedByMe As Boolean
  Public Property UpdatedByMe() As Boolean
    Get
      Return fUpdatedByMe
    End Get
    Set(value As Boolean)
      SetPropertyValue("UpdatedByMe", fUpdatedByMe, value)
    End Set
  End Property

  ''' <summary>
  ''' XPO calls this constructor when it materializes a row from the database, so any code added
  ''' here would run for every loaded customer, not just new ones.
  ''' </summary>
  Public Sub New(ByVal session As Session)
    MyBase.New(session)
    ' This constructor is used when an object is loaded from a persistent storage.
    ' Do not place any code here.
  End Sub


  ''' <summary>
  ''' XPO runs AfterConstruction only for objects newly created in code, not for objects loaded from
  ''' storage, so default values for new customers belong here.
  ''' </summary>
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
    ' Place here your initialization code.
  End Sub

End Class
End Namespace
