' Maps one incoming item to a database table through XPO, linked to an Appointment. The item
' carries a numeric Carpet value, Guid values for service, category, colour, size and quality,
' free-text repairs and remarks, a Keeping number and a cancellation flag. Three read-only members
' split Carpet's digits into fixed-width parts using expressions that XPO can run both in database
' queries and in memory on a loaded object. Setters use SetPropertyValue, so the owning Session
' tracks changes until commit.
Imports DevExpress.Xpo

Namespace Model
Public Class Incoming
  Inherits XPLiteObject

  Private fOID As Guid
  ''' <summary>
  ''' Not generated by XPO; the caller must assign a unique Guid before commit.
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

  Private fAppointment As Appointment
  ''' <summary>
  ''' The Association name pairs this reference with the collection end declared under the same
  ''' name, so XPO keeps that Appointment collection in step when this property changes.
  ''' </summary>
  <Size(36), Association("IncomingReferencesAppointment")>
  Public Property Appointment() As Appointment
    Get
      Return fAppointment
    End Get
    Set(value As Appointment)
      SetPropertyValue("Appointment", fAppointment, value)
    End Set
  End Property

  ''' <summary>
  ''' Packs three fields into one number of up to 12 decimal digits, which Seazon, Collaborator and
  ''' Code read back below.
  ''' </summary>
  Private fCarpet As Long
  Public Property Carpet() As Long
    Get
      Return fCarpet
    End Get
    Set(value As Long)
      SetPropertyValue("Carpet", fCarpet, value)
    End Set
  End Property
  
  Private fService As Guid
  Public Property Service() As Guid
    Get
      Return fService
    End Get
    Set(value As Guid)
      SetPropertyValue("Service", fService, value)
    End Set
  End Property
  
  Private fCategory As Guid
  Public Property Category() As Guid
    Get
      Return fCategory
    End Get
    Set(value As Guid)
      SetPropertyValue("Category", fCategory, value)
    End Set
  End Property
  
  Private fColor As Guid
  Public Property Color() As Guid
    Get
      Return fColor
    End Get
    Set(value As Guid)
      SetPropertyValue("Color", fColor, value)
    End Set
  End Property

  Private fColors As String
  <Size(-1)> _
  Public Property Colors() As String
    Get
      Return fColors
    End Get
    Set(value As String)
      SetPropertyValue("Colors", fColors, value)
    End Set
  End Property

  Private fSize As Guid
  Public Property Size() As Guid
    Get
      Return fSize
    End Get
    Set(value As Guid)
      SetPropertyValue("Size", fSize, value)
    End Set
  End Property
  
  Private fQuality As Guid
  Public Property Quality() As Guid
    Get
      Return fQuality
    End Get
    Set(value As Guid)
      SetPropertyValue("Quality", fQuality, value)
    End Set
  End Property

  Private fRepairs As String
  <Size(-1)> _
  Public Property Repairs() As String
    Get
      Return fRepairs
    End Get
    Set(value As String)
      SetPropertyValue("Repairs", fRepairs, value)
    End Set
  End Property

  Private fRemarks As String
  <Size(-1)> _
  Public Property Remarks() As String
    Get
      Return fRemarks
    End Get
    Set(value As String)
      SetPropertyValue("Remarks", fRemarks, value)
    End Set
  End Property

  Private fCarpetRemarks As String
  <Size(-1)> _
  Public Property CarpetRemarks() As String
    Get
      Return fCarpetRemarks
    End Get
    Set(value As String)
      SetPropertyValue("CarpetRemarks", fCarpetRemarks, value)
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

  Private fCanceled As Boolean
  Public Property Canceled() As Boolean
    Get
      Return fCanceled
    End Get
    Set(value As Boolean)
      SetPropertyValue("Canceled", fCanceled, value)
    End Set
  End Property


  Public Sub New(ByVal session As Session)
    MyBase.New(session)
    ' This constructor is used when an object is loaded from a persistent storage.
    ' Do not place any code here.
  End Sub


  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
    ' Place here your initialization code.
  End Sub

  ''' <summary>
  ''' The expression writes Carpet as text, left-pads it with zeros to 12 characters and takes
  ''' characters 0 to 3. Carpet 202400112345 gives 2024, while 12345678 pads to 000012345678 and
  ''' gives 0. PadLeft never shortens, so a value over 12 digits would shift every part.
  ''' </summary>
  <PersistentAlias("ToInt(Substring(PadLeft(ToStr([Carpet]), 12, '0'), 0, 4))")>
  Public ReadOnly Property Seazon() As Int16
    Get
      ' EvaluateAlias runs the same expression in memory on this object, so the property agrees
      ' with what a database query on Seazon returns.
      Return EvaluateAlias("Seazon")
    End Get
  End Property

  ''' <summary>
  ''' Takes characters 4 to 6 of the padded text: 202400112345 gives 001, ToInt turns that into 1,
  ''' and the property hands it back as the string 1.
  ''' </summary>
  <PersistentAlias("ToInt(Substring(PadLeft(ToStr([Carpet]), 12, '0'), 4, 3))")>
  Public ReadOnly Property Collaborator() As String
    Get
      Return EvaluateAlias("Collaborator")
    End Get
  End Property

  ''' <summary>
  ''' Takes characters 7 to 11, the last five digits: 202400112345 gives 12345, and 12345678 gives
  ''' 45678.
  ''' </summary>
  <PersistentAlias("ToInt(Substring(PadLeft(ToStr([Carpet]), 12, '0'), 7, 5))")>
  Public ReadOnly Property Code() As Integer
    Get
      Return EvaluateAlias("Code")
    End Get
  End Property

End Class
End Namespace
