' Holds the working figures of one carpet item in memory, outside any XPO session: its identity
' digits, storage and repair flags, in and out documents, prices, and the customer and branch
' keys. When a numeric OID is given, it is split into Seazon, Collaborator, Code and Serial. The
' money values are plain fields set by the caller. CarpetValue, NetValue, FinalNetValue, Vat,
' TotalValue and Payable are derived from them on every read, each built on the previous one.
' Refresh re-reads the item by OID through dbHelper and copies the writable values onto this
' instance.
Imports NortaVan.Core.Resources
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.Siore
Namespace Global.NortaVan.Data.Controler
Public Class xtraInfo

    ''' <summary>
    ''' References to the model objects passed to the first constructor; the other constructors
    ''' leave them Nothing.
    ''' </summary>
    Private _c As PersistentObjects.Model.Carpet
    Private _i As PersistentObjects.Model.Incoming
    Private _o As PersistentObjects.Model.Outgoing
    Private _s As PersistentObjects.Model.ScannedCarpet
    ''' <summary>
    ''' _oid and the four identity parts below it change only in the OID constructors, which is why
    ''' OID, Seazon, Collaborator, Code and Serial are read-only to callers. Every other field comes
    ''' in through its property setter.
    ''' </summary>
    Private _oid As Long
    Private _Code As Integer
    Private _Seazon As Short
    Private _Collaborator As Short
    Private _Serial As Short
    Private _state As Core.General.CarpetStates
    Private _length As Decimal
    Private _width As Decimal
    Private _category As String
    Private _shelf As String
    Private _keeping As Boolean
    Private _repairing As Boolean
    Private _inDate As DateTime
    Private _inNumber As Long
    Private _outDate As DateTime
    Private _outNumber As Long
    Private _mainService As String
    Private _mainUnit As Integer
    Private _quantity As Decimal
    Private _price As Decimal
    Private _KeepingPrice As Decimal
    Private _repairs As String
    Private _cleaningValue As Decimal
    Private _keepingValue As Decimal
    Private _repairingValue As Decimal
    Private _receipt As Guid
    Private _advance As Decimal
    Private _custPrice As Guid
    Private _docuPrice As Guid
    Private _taxStatus As Short
    Private _Customer As Guid
    Private _TasksDiscount As Decimal
    Private _CustomerName As String
    Private _CategoryType As Core.General.CategoryTypes
    Private _MonthOfDelivery As Short
    Private _Deadline As DateTime
    Private _Pieces As Integer
    Private _Packed As DateTime
    Private _Placed As DateTime
    Private _Rem1 As String
    Private _Rem2 As String
    Private _DocPl As String
    Private _Urgent As Boolean
    Private _PrdOut As DateTime
    Private _PrdIn As DateTime
    Private _Branch As Guid
    Private _HasErrors As Boolean
    Private _NeedUpdate As Boolean
    Private _AgreededValue As Decimal
    Private _FinalDiscount As Decimal
    Private _FinalNetValue As Decimal
    ''' <summary>
    ''' DeliveryAddress is typed Object, so it accepts any value and callers must cast it back.
    ''' </summary>
    Private _DeliveryAddress As Object
    Private _AgreedDate As DateTime

    ''' <summary>
    ''' Keeps the four model objects only and reads no value from them. OID, the identity parts and
    ''' every figure stay at their defaults (0, Nothing or the zero date) until set.
    ''' </summary>
    Public Sub New(c As Model.Carpet, i As Model.Incoming, o As Model.Outgoing, s As Model.ScannedCarpet)
        _c = c
        _i = i
        _o = o
        _s = s
    End Sub
    ''' <summary>
    ''' Splits the decimal digits of OID by position: the first four give Seazon, the next three
    ''' Collaborator, and the five after them Code. For example, 123405600078 gives 1234, 56 and 78.
    ''' An OID with fewer than twelve digits makes Substring throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub New(OID As Long)
        _oid = OID
        _Seazon = Convert.ToInt16(OID.ToString.Substring(0, 4))
        _Code = Convert.ToInt32(OID.ToString.Substring(7, 5))
        _Collaborator = Convert.ToInt16(OID.ToString.Substring(4, 3))
        If OID.ToString.Length = 17 Then
            _Serial = Convert.ToInt32(OID.ToString.Substring(7, 5))
        Else
            _Serial = 0
        End If
    End Sub
    ''' <summary>
    ''' Splits OID the same way and also records the state. When the text has seventeen digits, the
    ''' last five give Serial, e.g. 12340560007800009 gives Serial 9; any other length gives 0.
    ''' Serial digits above 32767 overflow Int16, so Convert throws, and the exception reaches the
    ''' caller.
    ''' </summary>
    Public Sub New(OID As Long, State As Core.General.CarpetStates)
        _oid = OID
        _state = State
        Try
            _Seazon = Convert.ToInt16(OID.ToString.Substring(0, 4))
            _Collaborator = Convert.ToInt16(OID.ToString.Substring(4, 3))
            _Code = Convert.ToInt32(OID.ToString.Substring(7, 5))
            If OID.ToString.Length = 17 Then
                _Serial = Convert.ToInt16(OID.ToString.Substring(12, 5))
            Else
                _Serial = 0
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Property TasksDiscount() As Decimal
        Get
            Return _TasksDiscount
        End Get
        Set(ByVal value As Decimal)
            _TasksDiscount = value
        End Set
    End Property

    Public ReadOnly Property OID() As Long
        Get
            Return _oid
        End Get
    End Property

    ''' <summary>
    ''' State comes from the second constructor or from this setter; Refresh overwrites it with the
    ''' stored value.
    ''' </summary>
    Public Property State() As Core.General.CarpetStates
        Get
            Return _state
        End Get
        Set(ByVal value As Core.General.CarpetStates)
            _state = value
        End Set
    End Property

    Public Property Length() As Decimal
        Get
            Return _length
        End Get
        Set(ByVal value As Decimal)
            _length = value
        End Set
    End Property

    Public Property Width As Decimal
        Get
            Return _width
        End Get
        Set(ByVal value As Decimal)
            _width = value
        End Set
    End Property

    Public Property Category As String
        Get
            Return _category
        End Get
        Set(ByVal value As String)
            _category = value
        End Set
    End Property

    Public Property Shelf As String
        Get
            Return _shelf
        End Get
        Set(ByVal value As String)
            _shelf = value
        End Set
    End Property

    Public Property Keeping As Boolean
        Get
            Return _keeping
        End Get
        Set(ByVal value As Boolean)
            _keeping = value
        End Set
    End Property

    Public Property Repairing As Boolean
        Get
            Return _repairing
        End Get
        Set(ByVal value As Boolean)
            _repairing = value
        End Set
    End Property

    Public Property InDate As DateTime
        Get
            Return _inDate
        End Get
        Set(ByVal value As DateTime)
            _inDate = value
        End Set
    End Property

    Public Property InNumber As Long
        Get
            Return _inNumber
        End Get
        Set(ByVal value As Long)
            _inNumber = value
        End Set
    End Property

    Public Property OutDate As DateTime
        Get
            Return _outDate
        End Get
        Set(ByVal value As DateTime)
            _outDate = value
        End Set
    End Property

    Public Property OutNumber As Long
        Get
            Return _outNumber
        End Get
        Set(ByVal value As Long)
            _outNumber = value
        End Set
    End Property

    Public Property MainService As String
        Get
            Return _mainService
        End Get
        Set(ByVal value As String)
            _mainService = value
        End Set
    End Property

    ''' <summary>
    ''' Advance is only subtracted in Payable; it does not lower the taxed amount.
    ''' </summary>
    Public Property Advance As Decimal
        Get
            Return _advance
        End Get
        Set(ByVal value As Decimal)
            _advance = value
        End Set
    End Property

    Public Property MainUnit As Integer
        Get
            Return _mainUnit
        End Get
        Set(ByVal value As Integer)
            _mainUnit = value
        End Set
    End Property

    Public Property Quantity As Decimal
        Get
            Return _quantity
        End Get
        Set(ByVal value As Decimal)
            _quantity = value
        End Set
    End Property

    Public Property Price As Decimal
        Get
            Return _price
        End Get
        Set(ByVal value As Decimal)
            _price = value
        End Set
    End Property

    Public Property KeepingPrice As Decimal
        Get
            Return _KeepingPrice
        End Get
        Set(ByVal value As Decimal)
            _KeepingPrice = value
        End Set
    End Property

    Public Property Repairs As String
        Get
            Return _repairs
        End Get
        Set(ByVal value As String)
            _repairs = value
        End Set
    End Property

    Public Property CleaningValue As Decimal
        Get
            Return _cleaningValue
        End Get
        Set(ByVal value As Decimal)
            _cleaningValue = value
        End Set
    End Property

    Public Property KeepingValue As Decimal
        Get
            Return _keepingValue
        End Get
        Set(ByVal value As Decimal)
            _keepingValue = value
        End Set
    End Property

    Public Property RepairingValue As Decimal
        Get
            Return _repairingValue
        End Get
        Set(ByVal value As Decimal)
            _repairingValue = value
        End Set
    End Property

    ''' <summary>
    ''' Receipt, CustPrice, DocuPrice, Customer and Branch hold only key Guids, not objects.
    ''' Guid.Empty means none was set.
    ''' </summary>
    Public Property Receipt As Guid
        Get
            Return _receipt
        End Get
        Set(ByVal value As Guid)
            _receipt = value
        End Set
    End Property

    Public Property CustPrice As Guid
        Get
            Return _custPrice
        End Get
        Set(ByVal value As Guid)
            _custPrice = value
        End Set
    End Property

    Public Property DocuPrice As Guid
        Get
            Return _docuPrice
        End Get
        Set(ByVal value As Guid)
            _docuPrice = value
        End Set
    End Property

    ''' <summary>
    ''' TaxStatus is kept as the Short code and converted through IntToTaxStatus whenever a rate is
    ''' looked up.
    ''' </summary>
    Public Property TaxStatus As Short
        Get
            Return _taxStatus
        End Get
        Set(ByVal value As Short)
            _taxStatus = value
        End Set
    End Property

    Public Property Customer As Guid
        Get
            Return _Customer
        End Get
        Set(ByVal value As Guid)
            _Customer = value
        End Set
    End Property

    ''' <summary>
    ''' Seazon, Collaborator, Code and Serial have no setter, so Refresh, which copies only writable
    ''' properties, never changes them.
    ''' </summary>
    Public ReadOnly Property Seazon As Short
        Get
            Return _Seazon
        End Get
    End Property

    Public ReadOnly Property Collaborator As Short
        Get
            Return _Collaborator
        End Get
    End Property

    Public ReadOnly Property Code As Integer
        Get
            Return _Code
        End Get
    End Property

    ''' <summary>
    ''' Serial widens the stored Short to Integer.
    ''' </summary>
    Public ReadOnly Property Serial As Integer
        Get
            Return _Serial
        End Get
    End Property

    ''' <summary>
    ''' CarpetValue starts the chain of derived amounts. None of them is stored; each read
    ''' recomputes it from the current fields. For example, cleaning 50, keeping 10 and repairing 0
    ''' give 60.
    ''' </summary>
    Public ReadOnly Property CarpetValue() As Decimal
        Get
            Return CleaningValue + KeepingValue + RepairingValue
        End Get
    End Property

    ''' <summary>
    ''' NetValue takes off TasksDiscount, e.g. 60 - 5 = 55.
    ''' </summary>
    Public ReadOnly Property NetValue() As Decimal
        Get
            Return CarpetValue - TasksDiscount
        End Get
    End Property

    ''' <summary>
    ''' Vat multiplies FinalNetValue by the rate that Helper.Vat gives for Cyprus, the tax status
    ''' and today's date, rounded to two decimals. With FinalNetValue 50 and a rate of 0.19, it
    ''' gives 9.50. Because the date is the day of the read, the same item can give a different Vat
    ''' on another day.
    ''' </summary>
    Public ReadOnly Property Vat() As Decimal
        Get
            Return Math.Round(FinalNetValue * NortaVan.Utils.Params.Helper.Vat(Core.General.Countries.Cyprus, IntToTaxStatus(TaxStatus), Today), 2)
        End Get
    End Property
    ''' <summary>
    ''' Enum.ToObject accepts any Short, so a code with no named TaxStatuses member passes through
    ''' as an unnamed value instead of failing here.
    ''' </summary>
    Public Shared Function IntToTaxStatus(TaxStatus As Short) As Core.General.TaxStatuses
        Return [Enum].ToObject(GetType(Core.General.TaxStatuses), TaxStatus)
    End Function

    ''' <summary>
    ''' TotalValue adds Vat to FinalNetValue, e.g. 50 + 9.50 = 59.50.
    ''' </summary>
    Public ReadOnly Property TotalValue() As Decimal
        Get
            Return FinalNetValue + Vat
        End Get
    End Property

    ''' <summary>
    ''' Payable takes off the advance already paid, e.g. 59.50 - 20 = 39.50. An advance larger than
    ''' the total gives a negative amount.
    ''' </summary>
    Public ReadOnly Property Payable() As Decimal
        Get
            Return TotalValue - Advance
        End Get
    End Property

    Public Property CustomerName As String
        Get
            Return _CustomerName
        End Get
        Set(ByVal value As String)
            _CustomerName = value
        End Set
    End Property

    Public Property CategoryType As Core.General.CategoryTypes
        Get
            Return _CategoryType
        End Get
        Set(ByVal value As Core.General.CategoryTypes)
            _CategoryType = value
        End Set
    End Property

    Public Property MonthOfDelivery As Short
        Get
            Return _MonthOfDelivery
        End Get
        Set(ByVal value As Short)
            _MonthOfDelivery = value
        End Set
    End Property

    Public Property Deadline As DateTime
        Get
            Return _Deadline
        End Get
        Set(ByVal value As DateTime)
            _Deadline = value
        End Set
    End Property

    Public Property Pieces As Integer
        Get
            Return _Pieces
        End Get
        Set(ByVal value As Integer)
            _Pieces = value
        End Set
    End Property

    Public Property Packed As DateTime
        Get
            Return _Packed
        End Get
        Set(ByVal value As DateTime)
            _Packed = value
        End Set
    End Property

    Public Property Placed As DateTime
        Get
            Return _Placed
        End Get
        Set(ByVal value As DateTime)
            _Placed = value
        End Set
    End Property

    Public Property Rem1 As String
        Get
            Return _Rem1
        End Get
        Set(ByVal value As String)
            _Rem1 = value
        End Set
    End Property

    Public Property Rem2 As String
        Get
            Return _Rem2
        End Get
        Set(ByVal value As String)
            _Rem2 = value
        End Set
    End Property

    Public Property DocPl As String
        Get
            Return _DocPl
        End Get
        Set(ByVal value As String)
            _DocPl = value
        End Set
    End Property

    Public Property Urgent As Boolean
        Get
            Return _Urgent
        End Get
        Set(ByVal value As Boolean)
            _Urgent = value
        End Set
    End Property

    Public Property PrdOut As DateTime
        Get
            Return _PrdOut
        End Get
        Set(ByVal value As DateTime)
            _PrdOut = value
        End Set
    End Property

    Public Property PrdIn As DateTime
        Get
            Return _PrdIn
        End Get
        Set(ByVal value As DateTime)
            _PrdIn = value
        End Set
    End Property

    Public Property Branch As Guid
        Get
            Return _Branch
        End Get
        Set(ByVal value As Guid)
            _Branch = value
        End Set
    End Property

    ''' <summary>
    ''' HasErrors and NeedUpdate are plain flags that no member of this class sets or reads.
    ''' </summary>
    Public Property HasErrors As Boolean
        Get
            Return _HasErrors
        End Get
        Set(ByVal value As Boolean)
            _HasErrors = value
        End Set
    End Property
    Public Property NeedUpdate As Boolean
        Get
            Return _NeedUpdate
        End Get
        Set(ByVal value As Boolean)
            _NeedUpdate = value
        End Set
    End Property

    ''' <summary>
    ''' AgreededValue and AgreedDate are stored only; no derived amount here uses them.
    ''' </summary>
    Public Property AgreededValue As Decimal
        Get
            Return _AgreededValue
        End Get
        Set(ByVal value As Decimal)
            _AgreededValue = value
        End Set
    End Property

    Public Property FinalDiscount As Decimal
        Get
            Return _FinalDiscount
        End Get
        Set(ByVal value As Decimal)
            _FinalDiscount = value
        End Set
    End Property

    ''' <summary>
    ''' FinalNetValue takes FinalDiscount off NetValue, e.g. 55 - 5 = 50. It is the base of Vat,
    ''' TotalValue and Payable.
    ''' </summary>
    Public ReadOnly Property FinalNetValue As Decimal
        Get
            Return NetValue - FinalDiscount
        End Get
    End Property
    ''' <summary>
    ''' TaxPercent asks Helper.Vat for the same rate that Vat uses, with Now.Date, which is the same
    ''' day as Today.
    ''' </summary>
    Public ReadOnly Property TaxPercent As Decimal
        Get
            Return NortaVan.Utils.Params.Helper.Vat(Core.General.Countries.Cyprus, xtraInfo.IntToTaxStatus(TaxStatus), Now.Date)
        End Get
    End Property

    Public Property DeliveryAddress As Object
        Get
            Return _DeliveryAddress
        End Get
        Set(ByVal value As Object)
            _DeliveryAddress = value
        End Set
    End Property

    Public Property AgreedDate As DateTime
        Get
            Return _AgreedDate
        End Get
        Set(ByVal value As DateTime)
            _AgreedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Re-reads the item by OID through dbHelper.GetXtraInfos and copies onto this instance every
    ''' public property that has a setter, except OID. Derived amounts need no copy, since they
    ''' follow from the copied fields. A property whose copy throws is skipped and the rest carry
    ''' on, and the result is always True. If GetXtraInfos returns Nothing, xi.GetType throws
    ''' NullReferenceException out of the method.
    ''' </summary>
    Public Function Refresh() As Boolean
        Dim bReturn As Boolean = False
        Dim xi As xtraInfo = dbHelper.GetXtraInfos(Me.OID)
        ' CanWrite drops the read-only properties, among them the derived amounts and the identity
        ' parts.
        Dim lp As List(Of Reflection.PropertyInfo) = xi.GetType.GetProperties.Where(Function(pp As Reflection.PropertyInfo) pp.Name <> "OID" AndAlso pp.CanWrite).ToList
        For Each p As Reflection.PropertyInfo In lp
            Try
                Dim index As Integer = lp.IndexOf(p)
                Dim newValue = xi.GetType.GetProperty(p.Name).GetValue(xi)
                ' The property is looked up again on Me by name, so a member missing from Me's
                ' type throws here and is skipped by the Catch.
                Me.GetType.GetProperty(p.Name).SetValue(Me, newValue)

            Catch ex As Exception
            End Try
        Next
        bReturn = True
        Return bReturn

    End Function
End Class
End Namespace
