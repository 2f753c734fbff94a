' Maps a customer record to the Customers table through XPO. Each persisted property keeps its
' value in a private field and writes through SetPropertyValue, so the session tracks the change.
' Read-only members such as FullName, DESCRIPTION and HtmlInfos are evaluated from PersistentAlias
' expressions; CodeAndName, Location, DotLat, DotLon and Geocoded compute their getter values from
' the stored fields. Coordinates are kept as text, so the Geocoding members rewrite them for
' numeric use or test whether they still hold the zero position. Related customer rows belong to
' this object through RelatedCustomers, and AfterConstruction copies the branch's tax status onto
' a new customer that already has a branch.
Imports System.Drawing
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' The class is stored in the Customers table. OID and Counter, which the constructors and
''' CodeAndName use, are inherited rather than declared here.
''' </summary>
<Persistent("Customers")> <oTableCategorie(TableCategorie.Customer, True, False)> Public Class Customer : Inherits GuidBase

#Region "Declarations"

    ''' <summary>
    ''' Each getter reads its backing field directly. Each setter changes the field only through
    ''' SetPropertyValue, so assigning a field directly bypasses change notification and the session
    ''' will not save that edit.
    ''' </summary>
    Private fBranch As Branch
    Private fTitle As TitleOfCourtesy
    Private fFirstName As String
    Private fLastName As String
    Private fGender As PersonGender
    Private fBirthDate As Date
    Private fRegion As Region
    Private fAddress As String
    Private fAreaCode As String
    Private fHomePhone As String
    Private fMobilePhone As String
    Private fWorkPhone As String
    Private fOtherPhone As String
    Private fExtraPhone1 As String
    Private fExtraPhone2 As String
    Private fRemark1 As String
    Private fRemark2 As String
    Private fRemark3 As String
    Private fDiscount As Decimal
    Private feMail As String
    Private fWebsite As String
    Private fFacebook As String
    Private fGooglePlus As String
    Private fTwitter As String
    Private fPricelist As Pricelist
    Private fProfession As Profession
    Private fTaxOffice As TaxOffice
    Private fVat As String
    Private fFloor As Floor
    Private fActive As Boolean
    Private fFoundAs As String
    Private fUserRate As Decimal
    Private fTaxStatus As TaxStatuses
    Private fAdvertisement As Advertisement
    ''' <summary>
    ''' Coordinates are stored as strings and may use a comma as the decimal separator. DotLat and
    ''' DotLon rewrite that comma to a dot.
    ''' </summary>
    Private fLat As String
    Private fLon As String
    Private fPets As Boolean
    Private fAllowMessages As Boolean
    Private fDoorBell As String
    Private fFirm As String
    Private fWholesale As Boolean
    Private fCollaborator As Collaborator
    Private fElevator As Boolean
    Private fBank As Bank
    Private fIBAN As String
    Private fEvaluation As Evaluation
    Private fPaymentMethod As PaymentMethod
    Private fDirections As String
    Private fMainAddress As Address
    Private fAllowPhoneCalls As Boolean
    Private fPerfume As Boolean

#End Region


#Region "Properties"

    ''' <summary>
    ''' The attribute sets the database column default for this reference. AfterConstruction reads
    ''' Branch.TaxStatus when a new customer already has a branch.
    ''' </summary>
    <ColumnDbDefaultValue("00000000-0000-0000-0000-000000000000")> Public Property Branch() As Branch
        Get
            Branch = fBranch
        End Get
        Set(ByVal Value As Branch)
            ' The name string must match the property name exactly. If the property is renamed,
            ' every SetPropertyValue call must be updated with it.
            SetPropertyValue("Branch", fBranch, Value)
        End Set
    End Property

    Public Property Title() As TitleOfCourtesy
        Get
            Title = fTitle
        End Get
        Set(ByVal Value As TitleOfCourtesy)
            SetPropertyValue("Title", fTitle, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(200) limits the column length, and ColumnDefaultValue sets the database default to an
    ''' empty string.
    ''' </summary>
    <Size(200), ColumnDefaultValue("")> Public Property FirstName() As String
        Get
            FirstName = fFirstName
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("FirstName", fFirstName, Value)
        End Set
    End Property

    ''' <summary>
    ''' LastName is the first part of FullName, DESCRIPTION and CodeAndName.
    ''' </summary>
    <Size(200), ColumnDefaultValue(""), Required(True)> Public Property LastName() As String
        Get
            LastName = fLastName
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("LastName", fLastName, Value)
        End Set
    End Property

    ''' <summary>
    ''' Null or empty parts become '' and a space is always inserted between them. For example,
    ''' LastName "Smith" with FirstName Nothing gives "Smith ", and both empty give a single space.
    ''' </summary>
    <PersistentAlias("Concat(Iif(IsNullOrEmpty([LastName]), '', [LastName]), Char(32), Iif(IsNullOrEmpty([FirstName]), '', [FirstName]))")> Public ReadOnly Property FullName() As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression against this object, so in-memory
            ' reads and database queries use the same expression.
            FullName = CStr(EvaluateAlias("FullName"))
        End Get
    End Property

    Public Property Gender() As PersonGender
        Get
            Gender = fGender
        End Get
        Set(ByVal Value As PersonGender)
            SetPropertyValue("Gender", fGender, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.DATE_RECALL)> Public Property BirthDate() As Date
        Get
            BirthDate = fBirthDate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("BirthDate", fBirthDate, Value)
        End Set
    End Property

    ''' <summary>
    ''' NoForeignKey stores the reference without creating a database foreign-key constraint. The
    ''' database therefore does not check that the referenced Region row exists.
    ''' </summary>
    <NoForeignKey()> Public Property Region() As Region
        Get
            Region = fRegion
        End Get
        Set(ByVal Value As Region)
            SetPropertyValue("Region", fRegion, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.ADDRESS), Required(True)> Public Property Address() As String
        Get
            Address = fAddress
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Address", fAddress, Value)
        End Set
    End Property

    <ColumnDefaultValue(""), oColumnRole(FieldRole.AREACODE)> Public Property AreaCode() As String
        Get
            AreaCode = fAreaCode
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("AreaCode", fAreaCode, Value)
        End Set
    End Property

    ''' <summary>
    ''' All six phone properties carry the PHONE role and an empty-string column default. The phone
    ''' constructor fills only HomePhone.
    ''' </summary>
    <ColumnDefaultValue(""), oColumnRole(FieldRole.PHONE)> Public Property HomePhone() As String
        Get
            HomePhone = fHomePhone
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("HomePhone", fHomePhone, Value)
        End Set
    End Property

    <ColumnDefaultValue(""), oColumnRole(FieldRole.PHONE)> Public Property MobilePhone() As String
        Get
            MobilePhone = fMobilePhone
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("MobilePhone", fMobilePhone, Value)
        End Set
    End Property

    <ColumnDefaultValue(""), oColumnRole(FieldRole.PHONE)> Public Property WorkPhone() As String
        Get
            WorkPhone = fWorkPhone
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("WorkPhone", fWorkPhone, Value)
        End Set
    End Property

    <ColumnDefaultValue(""), oColumnRole(FieldRole.PHONE)> Public Property OtherPhone() As String
        Get
            OtherPhone = fOtherPhone
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OtherPhone", fOtherPhone, Value)
        End Set
    End Property

    <ColumnDefaultValue(""), oColumnRole(FieldRole.PHONE)> Public Property ExtraPhone1() As String
        Get
            ExtraPhone1 = fExtraPhone1
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("ExtraPhone1", fExtraPhone1, Value)
        End Set
    End Property

    <ColumnDefaultValue(""), oColumnRole(FieldRole.PHONE)> Public Property ExtraPhone2() As String
        Get
            ExtraPhone2 = fExtraPhone2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("ExtraPhone2", fExtraPhone2, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) makes an unlimited-length text column for free-form notes.
    ''' </summary>
    <Size(-1), oColumnRole(FieldRole.EDITOR)> Public Property Remark1() As String
        Get
            Remark1 = fRemark1
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Remark1", fRemark1, Value)
        End Set
    End Property

    <Size(-1), oColumnRole(FieldRole.EDITOR)> Public Property Remark2() As String
        Get
            Remark2 = fRemark2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Remark2", fRemark2, Value)
        End Set
    End Property

    <Size(-1), oColumnRole(FieldRole.EDITOR)> Public Property Remark3() As String
        Get
            Remark3 = fRemark3
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Remark3", fRemark3, Value)
        End Set
    End Property

    <Delayed(True)> _
    <ValueConverter(GetType(ImageValueConverter)), _
    MemberDesignTimeVisibilityAttribute(True), oColumnRole(FieldRole.PICTURE)> _
    Public Property Photo As Image
        Get
            ' Photo is a delayed property. It is not loaded with the rest of the row; it is
            ' fetched on the first read and converted through ImageValueConverter. No backing
            ' field is needed because XPO holds the delayed value.
            Return GetDelayedPropertyValue(Of Image)("Photo")
        End Get
        Set(value As Image)
            SetDelayedPropertyValue("Photo", value)
        End Set
    End Property


    ''' <summary>
    ''' The value is stored exactly as given. No range check is applied here.
    ''' </summary>
    <oColumnRole(FieldRole.RATE)> Public Property Discount() As Decimal
        Get
            Discount = fDiscount
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Discount", fDiscount, Value)
        End Set
    End Property

    <Size(-1), oColumnRole(FieldRole.MAIL)> Public Property eMail() As String
        Get
            eMail = feMail
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("eMail", feMail, Value)
        End Set
    End Property

    Public Property Website() As String
        Get
            Website = fWebsite
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Website", fWebsite, Value)
        End Set
    End Property

    Public Property Facebook() As String
        Get
            Facebook = fFacebook
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Facebook", fFacebook, Value)
        End Set
    End Property

    Public Property GooglePlus() As String
        Get
            GooglePlus = fGooglePlus
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("GooglePlus", fGooglePlus, Value)
        End Set
    End Property

    Public Property Twitter() As String
        Get
            Twitter = fTwitter
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Twitter", fTwitter, Value)
        End Set
    End Property

    ''' <summary>
    ''' Pricelist has no NoForeignKey attribute, so unlike Region, Profession and the other marked
    ''' references, its column gets a normal foreign-key constraint.
    ''' </summary>
    Public Property Pricelist() As Pricelist
        Get
            Pricelist = fPricelist
        End Get
        Set(ByVal Value As Pricelist)
            SetPropertyValue("Pricelist", fPricelist, Value)
        End Set
    End Property

    <NoForeignKey()> Public Property Profession() As Profession
        Get
            Profession = fProfession
        End Get
        Set(ByVal Value As Profession)
            SetPropertyValue("Profession", fProfession, Value)
       End Set
    End Property

    <NoForeignKey()> Public Property TaxOffice() As TaxOffice
        Get
            TaxOffice = fTaxOffice
        End Get
        Set(ByVal Value As TaxOffice)
            SetPropertyValue("TaxOffice", fTaxOffice, Value)
        End Set
    End Property


    <oColumnRole(FieldRole.VAT)> Public Property Vat() As String
        Get
            Vat = fVat
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Vat", fVat, Value)
        End Set
    End Property

    Public Property Floor() As Floor
        Get
            Floor = fFloor
        End Get
        Set(ByVal Value As Floor)
            SetPropertyValue("Floor", fFloor, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.ACTIVE)> Public Property Active() As Boolean
        Get
            Active = fActive
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Active", fActive, Value)
        End Set
    End Property

    Public Property FoundAs() As String
        Get
            FoundAs = fFoundAs
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("FoundAs", fFoundAs, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.RATING)> Public Property UserRate() As Decimal
        Get
            UserRate = fUserRate
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("UserRate", fUserRate, Value)
        End Set
    End Property

    Public Property TaxStatus() As TaxStatuses
        Get
            TaxStatus = fTaxStatus
        End Get
        Set(ByVal Value As TaxStatuses)
            SetPropertyValue("TaxStatus", fTaxStatus, Value)
        End Set
    End Property


    <NoForeignKey()> Public Property Advertisement() As Advertisement
        Get
            Advertisement = fAdvertisement
        End Get
        Set(ByVal Value As Advertisement)
            SetPropertyValue("Advertisement", fAdvertisement, Value)
        End Set
    End Property

    ''' <summary>
    ''' The column default is "0". With Lon also "0", Location reads "0,0" and Geocoded reports
    ''' False.
    ''' </summary>
    <ColumnDefaultValue("0"), oColumnRole(FieldRole.LATITUDE)> Public Property Lat() As String
        Get
            Lat = fLat
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Lat", fLat, Value)
        End Set
    End Property

    <ColumnDefaultValue("0"), oColumnRole(FieldRole.LONGITUDE)> Public Property Lon() As String
        Get
            Lon = fLon
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Lon", fLon, Value)
        End Set
    End Property

    Public Property Pets() As Boolean
        Get
            Pets = fPets
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Pets", fPets, Value)
        End Set
    End Property

    Public Property AllowMessages() As Boolean
        Get
            AllowMessages = fAllowMessages
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("AllowMessages", fAllowMessages, Value)
        End Set
    End Property

    Public Property DoorBell() As String
        Get
            DoorBell = fDoorBell
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("DoorBell", fDoorBell, Value)
        End Set
    End Property

    <Size(500)> Public Property Firm() As String
        Get
            Firm = fFirm
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Firm", fFirm, Value)
        End Set
    End Property

    Public Property Wholesale() As Boolean
        Get
            Wholesale = fWholesale
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Wholesale", fWholesale, Value)
        End Set
    End Property

    ''' <summary>
    ''' Adds a named database index on the collaborator column. Like the other NoForeignKey
    ''' references, it creates no foreign-key constraint.
    ''' </summary>
    <NoForeignKey(), Indexed(Name:="idx_Customers_Collaborator")> Public Property Collaborator() As Collaborator
        Get
            Collaborator = fCollaborator
        End Get
        Set(ByVal Value As Collaborator)
            SetPropertyValue("Collaborator", fCollaborator, Value)
        End Set
    End Property

    Public Property Elevator() As Boolean
        Get
            Elevator = fElevator
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Elevator", fElevator, Value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")> Public Property Bank() As Bank
        Get
            Bank = fBank
        End Get
        Set(ByVal Value As Bank)
            SetPropertyValue("Bank", fBank, Value)
        End Set
    End Property

    Public Property IBAN() As String
        Get
            IBAN = fIBAN
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("IBAN", fIBAN, Value)
        End Set
    End Property

    <NoForeignKey()> Public Property Evaluation() As Evaluation
        Get
            Evaluation = fEvaluation
        End Get
        Set(ByVal Value As Evaluation)
            SetPropertyValue("Evaluation", fEvaluation, Value)
        End Set
    End Property


    <NoForeignKey()> Public Property PaymentMethod() As PaymentMethod
        Get
            PaymentMethod = fPaymentMethod
        End Get
        Set(ByVal Value As PaymentMethod)
            SetPropertyValue("PaymentMethod", fPaymentMethod, Value)
        End Set
    End Property

    <Size(-1), oColumnRole(FieldRole.EDITOR)> Public Property Directions() As String
        Get
            Directions = fDirections
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Directions", fDirections, Value)
        End Set
    End Property

    ''' <summary>
    ''' Points at an Address row with no foreign-key constraint. The column default comes from the
    ''' attribute.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000"), NoForeignKey> Public Property MainAddress As Address
        Get
            Return fMainAddress
        End Get
        Set(value As Address)
            SetPropertyValue("MainAddress", fMainAddress, value)
        End Set
    End Property


    Public Property AllowPhoneCalls As Boolean
        Get
            Return fAllowPhoneCalls
        End Get
        Set(value As Boolean)
            SetPropertyValue("AllowPhoneCalls", fAllowPhoneCalls, value)
        End Set
    End Property


    ''' <summary>
    ''' DESCRIPTION uses the same expression as FullName, so the two always evaluate to the same
    ''' text.
    ''' </summary>
    <PersistentAlias("Concat(Iif(IsNullOrEmpty([LastName]), '', [LastName]), Char(32), Iif(IsNullOrEmpty([FirstName]), '', [FirstName]))")>
    Public ReadOnly Property DESCRIPTION As String
        Get
            Return CStr(EvaluateAlias("DESCRIPTION"))
        End Get
    End Property

    ''' <summary>
    ''' ColumnDefaultValue(True) sets the database column default only. On a new object, fPerfume
    ''' starts as False until it is assigned.
    ''' </summary>
    <ColumnDefaultValue(True)> Public Property Perfume As Boolean
        Get
            Return fPerfume
        End Get
        Set(value As Boolean)
                SetPropertyValue("Perfume", fPerfume, value)
        End Set
    End Property


#End Region

#Region "References Constraints"

    ''' <summary>
    ''' The association name must match the one declared on RelatedCustomer. Aggregated makes those
    ''' rows parts of this customer, so they are deleted together with it. GetCollection builds the
    ''' collection on first access.
    ''' </summary>
    <Association("RelatedCustomers"), Aggregated()> Public ReadOnly Property RelatedCustomers() As XPCollection(Of RelatedCustomer)
        Get
            Return GetCollection(Of RelatedCustomer)("RelatedCustomers")
        End Get
    End Property

#End Region


#Region "Constructors"

    ''' <summary>
    ''' This is the standard XPO constructor, used when objects are created or loaded in a session.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The key and counter passed in overwrite the values set during base construction.
    ''' </summary>
    Sub New(ByVal session As Session, ByVal OID As Guid, ByVal Counter As Integer)
        MyBase.new(session)
        Me.OID = OID
        Me.Counter = Counter
    End Sub

    Public Sub New(session As Session, ByVal Phone As String)
        MyBase.New(session)
        ' HomePhone is set through the property so the change goes through SetPropertyValue.
        Me.HomePhone = Phone
    End Sub

    ''' <summary>
    ''' AfterConstruction copies TaxStatus only for objects the session treats as new, and only if
    ''' Branch is already set. Assigning or changing Branch later does not copy the value again.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If Session.IsNewObject(Me) Then
            If (Not Object.Equals(Branch, Nothing)) Then
                TaxStatus = Branch.TaxStatus
            End If
        End If
    End Sub

#End Region

#Region "InfoTips"

    ''' <summary>
    ''' The alias names CodeAndName, so in queries this resolves to CodeAndName's alias expression.
    ''' </summary>
    <PersistentAlias("CodeAndName")>
    Public ReadOnly Property HtmlInfos As String
        Get
            Return CStr(EvaluateAlias("HtmlInfos"))
        End Get
    End Property

#End Region

#Region "CodeAndName"

    ''' <summary>
    ''' Queries use the alias: the counter, a tab, then FullName. The getter instead pads the
    ''' counter to five digits. For example, Counter 42, LastName "Smith" and FirstName "Anna" give
    ''' "00042 Smith Anna"; counters longer than five digits are not cut, and a Nothing name leaves
    ''' an empty segment. Any exception returns the fixed fallback text.
    ''' </summary>
    <PersistentAlias("Concat([Counter], Char(9), [FullName])")>
    Public ReadOnly Property CodeAndName As String
        Get
            Try
                Return String.Format("{0} {1} {2}", Counter.ToString().PadLeft(5, "0"c), LastName, FirstName)
            Catch ex As Exception
                Return "Σφάλμα !!"
            End Try
        End Get
    End Property

#End Region

#Region "Geocoding"

    <oColumnRole(FieldRole.POSITION)>
    <PersistentAlias("Concat([Lat], ',', [Lon])")> _
    Public ReadOnly Property Location() As String
        Get
            ' Lat and Lon are joined with a comma, and Nothing parts become empty. Because the
            ' values may contain comma decimals, for example "37,9,23,7", use DotLat and DotLon
            ' where a number must be parsed.
            Return String.Format("{0},{1}", Lat, Lon)
        End Get
    End Property

    <oColumnRole(FieldRole.NONE)>
    <PersistentAlias("Replace([Lat], ',', '.')")>
    Public ReadOnly Property DotLat() As String
        Get
            ' Nothing gives "0", but an empty string passes through as "". For example, "37,98"
            ' becomes "37.98".
            If (Not Object.Equals(Lat, Nothing)) Then
                Return Lat.Replace(",", ".")
            End If

            Return "0"
        End Get
    End Property


    <oColumnRole(FieldRole.NONE)>
    <PersistentAlias("Replace([Lon], ',', '.')")>
    Public ReadOnly Property DotLon() As String
        Get
            If (Not Object.Equals(Lon, Nothing)) Then
                Return Lon.Replace(",", ".")
            End If

            Return "0"
        End Get
    End Property


    <oColumnRole(FieldRole.NONE)>
    <PersistentAlias("[Location] Is Not Null And Concat([Lat], ',', [Lon]) <> '0,0'")>
    Public ReadOnly Property Geocoded() As Boolean
        Get
            ' Only the exact text "0,0" counts as not geocoded. Lat "0" and Lon "0" give False,
            ' while "0.0" values, or Lat and Lon both Nothing (Location ","), give True.
            If (Not Object.Equals(Location, Nothing)) AndAlso (Not Object.Equals(Location, "0,0")) Then
                Return True
            End If

            Return False
        End Get
    End Property

#End Region

End Class
