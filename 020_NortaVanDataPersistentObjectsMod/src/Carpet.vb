' Defines the XPO persistent classes for carpets, for the carpet remark lookup table and for
' collaborator records. Carpet keeps its plain attributes in backing fields, and every setter
' writes through SetPropertyValue. Other values on Carpet come from PersistentAlias expressions
' read with EvaluateAlias: season, collaborator, code and serial from digit segments of the
' numeric OID, area from Length and Width, and money totals from the aggregated CarpetDetails
' collection. InDoc follows a free join to the Incoming row that references the carpet, and
' Customer reads the accepter of that receipt, so Customer depends on InDoc. CarpetRemark and
' Collaborator are Auxiliary tables that act as lookup targets for UltraRemarks and
' HRCollaborator.
Option Strict Off
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' Rows are stored in the Carpets table with a long integer OID whose digits carry the season,
''' collaborator, code and serial segments read by the aliases below, so any code that builds OIDs
''' must keep that digit layout.
''' </summary>
<PersistentAttribute("Carpets"), oTableCategorie(TableCategorie.Item, True, False)>
Public Class Carpet
    Inherits IntBase

    Private fCategorie As Categorie
    Private fQuality As Quality
    Private fColor As Color
    Private fColors As String
    Private fSize As Size
    Private fLength As Decimal
    Private fWidth As Decimal
    Private fShelf As Shelf
    Private fFinalized As Boolean
    Private fRemark1 As String
    Private fRemark2 As String
    Private fUpdatedFrom As UpdatedFrom
    Private fPacked As Date
    Private fPlaced As Date
    Private fPlcRemarks As String
    Private fImported As Date
    Private fExported As Date
    Private fSafeKeeping As Boolean
    Private fAgreedValue As Decimal
    Private fUrgent As Boolean
    Private fFinalDiscount As Decimal
    Private fUltraRemarks As String

    '' Constructors
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Lets the caller fix the OID directly; it must follow the 12- or 17-digit layout for Seazon,
    ''' Collaborator, Code and Serial to give meaningful values.
    ''' </summary>
    Public Sub New(ByVal session As Session, ByVal Code As Long)
        MyBase.New(session)
        Me.OID = Code
    End Sub
    ''' <summary>
    ''' Passes the code both to the base constructor and to OID, then assigns category and shelf
    ''' through the setters so XPO tracks them; Length and Width start at 0, which keeps
    ''' SquareMeters at 0 until both are set.
    ''' </summary>
    Public Sub New(ByVal session As Session, ByVal Code As Long, ByVal Categorie As [Categorie], ByVal Shelf As [Shelf])
        MyBase.New(session, Code)
        Me.OID = Code
        Me.Categorie = Categorie
        Me.Shelf = Shelf
        Me.Length = 0.0D
        Me.Width = 0.0D

    End Sub

    '' XPO

    <DelayedAttribute> <PersistentAlias("ToInt(Substring(PadLeft(ToStr([OID]), 12, '0'), 0, 4))"), oColumnRole(FieldRole.sys), IndexPageFilter(), YearFilter("substring(cast(oid as varchar(max)),1,4)", "Carpets")>
    Public ReadOnly Property Seazon() As Short
        Get
            ' The alias left-pads the OID text with zeros to 12 characters and reads the first
            ' four as an integer, so OID 202301200045 gives 2023. The YearFilter SQL substring is
            ' 1-based, so its start at 1 reads the same four characters. Option Strict Off lets
            ' the Object from EvaluateAlias convert implicitly to Short.
            Return EvaluateAlias("Seazon")
        End Get
    End Property
    ''' <summary>
    ''' Reads characters 4 to 6 of the padded OID as an integer, so 202301200045 yields 12, and the
    ''' leading zero is gone before the value becomes this String property; HRCollaborator matches
    ''' against this value.
    ''' </summary>
    <DelayedAttribute> <PersistentAlias("ToInt(Substring(PadLeft(ToStr([OID]), 12, '0'), 4, 3))"), oColumnRole(FieldRole.sys)>
    Public ReadOnly Property Collaborator() As String
        Get
            Return EvaluateAlias("Collaborator")
        End Get
    End Property
    ''' <summary>
    ''' Reads characters 7 to 11 of the padded OID, so 202301200045 gives "00045", returned as 45.
    ''' </summary>
    <DelayedAttribute> <PersistentAlias("ToInt(Substring(PadLeft(ToStr([OID]), 12, '0'), 7, 5))"), oColumnRole(FieldRole.sys)>
    Public ReadOnly Property Code() As Integer
        Get
            Return EvaluateAlias("Code")
        End Get
    End Property
    ''' <summary>
    ''' The padded OID is also right-padded to 17 characters, and characters 12 to 16 are read. An
    ''' OID of up to 12 digits has only padding zeros there, so Serial is 0; a 17-digit OID such as
    ''' 20230120004500003 keeps its first 12 digits for the other segments and gives Serial 3.
    ''' </summary>
    <DelayedAttribute> <PersistentAlias("ToInt(Substring(PadRight(PadLeft(ToStr([OID]), 12, '0'), 17, '0'), 12, 5))"), oColumnRole(FieldRole.sys)>
    Public ReadOnly Property Serial() As Integer
        Get
            Return EvaluateAlias("Serial")
        End Get
    End Property

    ''' <summary>
    ''' XPO creates no database foreign-key constraint for this reference column; Quality, Color,
    ''' Size and Shelf are declared the same way.
    ''' </summary>
    <NoForeignKeyAttribute()>
    Public Property Categorie() As [Categorie]
        Get
            Return fCategorie
        End Get
        Set(value As [Categorie])
            SetPropertyValue(Of [Categorie])("Categorie", fCategorie, value)
        End Set
    End Property
    <NoForeignKeyAttribute()>
    Public Property Quality() As [Quality]
        Get
            Return fQuality
        End Get
        Set(value As [Quality])
            SetPropertyValue(Of [Quality])("Quality", fQuality, value)
        End Set
    End Property
    <NoForeignKeyAttribute()>
    Public Property Color() As Color
        Get
            Return fColor
        End Get
        Set(value As Color)
            SetPropertyValue(Of Color)("Color", fColor, value)
        End Set
    End Property
    ''' <summary>
    ''' An unlimited-length text column (Size -1) that holds several colors as a tagged lookup into
    ''' Color, matched by OID and shown by DESCRIPTION, next to the single Color reference above.
    ''' </summary>
    <SizeAttribute(-1), ColumnDefaultValueAttribute("00000000-0000-0000-0000-000000000000"), oColumnRole(FieldRole.TaggedLookUp, "NortaVan.Data.PersistentObjects.Model.Color", "OID", "DESCRIPTION", False)>
    Public Property Colors() As String
        Get
            Return fColors
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Colors", fColors, value)
        End Set
    End Property
    <NoForeignKeyAttribute()>
    Public Property Size() As [Size]
        Get
            Return fSize
        End Get
        Set(value As [Size])
            SetPropertyValue(Of [Size])("Size", fSize, value)
        End Set
    End Property
    ''' <summary>
    ''' Length and Width are marked to fire trigger events on create, delete, edit and save, and
    ''' both feed the SquareMeters alias.
    ''' </summary>
    <oColumnRole(FieldRole.ValueEdit), oTriggerEvents(New FireEvent() {FireEvent.onCreate, FireEvent.onDelete, FireEvent.onEdit, FireEvent.onSave})>
    Public Property Length() As Decimal
        Get
            Return fLength
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Length", fLength, value)
        End Set
    End Property
    <oColumnRole(FieldRole.ValueEdit), oTriggerEvents(New FireEvent() {FireEvent.onCreate, FireEvent.onDelete, FireEvent.onEdit, FireEvent.onSave})>
    Public Property Width() As Decimal
        Get
            Return fWidth
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Width", fWidth, value)
        End Set
    End Property
    <NoForeignKeyAttribute()>
    Public Property Shelf() As [Shelf]
        Get
            Return fShelf
        End Get
        Set(value As [Shelf])
            SetPropertyValue(Of [Shelf])("Shelf", fShelf, value)
        End Set
    End Property

    ''' <summary>
    ''' Has no backing field: as a delayed member, XPO fetches it only when it is first read, and
    ''' ImageValueConverter converts between Image and the stored form, so loading a list of carpets
    ''' does not load every picture.
    ''' </summary>
    <DelayedAttribute(True), oColumnRole(FieldRole.Attachments), MemberDesignTimeVisibility(True), ValueConverter(GetType(ImageValueConverter))>
    Public Property Photo() As System.Drawing.Image
        Get
            Return GetDelayedPropertyValue(Of System.Drawing.Image)("Photo")
        End Get
        Set(value As System.Drawing.Image)
            SetDelayedPropertyValue(Of System.Drawing.Image)("Photo", value)
        End Set
    End Property
    <oColumnRole(FieldRole.boolFinalized)>
    Public Property Finalized() As Boolean
        Get
            Return fFinalized
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Finalized", fFinalized, value)
        End Set
    End Property
    <SizeAttribute(-1), oColumnRole(FieldRole.Remark)>
    Public Property Remark1() As String
        Get
            Return fRemark1
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Remark1", fRemark1, value)
        End Set
    End Property
    <SizeAttribute(-1), oColumnRole(FieldRole.Remark)>
    Public Property Remark2() As String
        Get
            Return fRemark2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Remark2", fRemark2, value)
        End Set
    End Property
    Public Property UpdatedFrom() As UpdatedFrom
        Get
            Return fUpdatedFrom
        End Get
        Set(value As UpdatedFrom)
            SetPropertyValue(Of UpdatedFrom)("UpdatedFrom", fUpdatedFrom, value)
        End Set
    End Property

    <oColumnRole(FieldRole.sys)>
    Public Property Packed() As Date
        Get
            Return fPacked
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Packed", fPacked, value)
        End Set
    End Property
    <oColumnRole(FieldRole.sys)>
    Public Property Placed() As Date
        Get
            Return fPlaced
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Placed", fPlaced, value)
        End Set
    End Property
    ''' <summary>
    ''' Holds the PLC_CODE values as text, with DESCRIPTION as the display field; HumanRemsTranlated
    ''' reads this string as comma-separated codes that must each convert to Short.
    ''' </summary>
    <oColumnRole(FieldRole.TaggedLookUp, "NortaVan.Data.PersistentObjects.Model.PlcRemark", "PLC_CODE", "DESCRIPTION", True)> <oFieldEntryMethod(EntryMethod.Combinatory, False)>
    Public Property PlcRemarks() As String
        Get
            Return fPlcRemarks
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PlcRemarks", fPlcRemarks, value)
        End Set
    End Property
    <oColumnRole(FieldRole.sys)>
    Public Property Imported() As Date
        Get
            Return fImported
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Imported", fImported, value)
        End Set
    End Property
    <oColumnRole(FieldRole.sys)>
    Public Property Exported() As Date
        Get
            Return fExported
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Exported", fExported, value)
        End Set
    End Property
    Public Property SafeKeeping() As Boolean
        Get
            Return fSafeKeeping
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("SafeKeeping", fSafeKeeping, value)
        End Set
    End Property
    <ColumnDefaultValueAttribute(0), oColumnRole(FieldRole.Value)>
    Public Property AgreedValue() As Decimal
        Get
            Return fAgreedValue
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("AgreedValue", fAgreedValue, value)
        End Set
    End Property
    Public Property Urgent() As Boolean
        Get
            Return fUrgent
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Urgent", fUrgent, value)
        End Set
    End Property
    <ColumnDefaultValueAttribute(0), oColumnRole(FieldRole.Value)>
    Public Property FinalDiscount() As Decimal
        Get
            Return fFinalDiscount
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("FinalDiscount", fFinalDiscount, value)
        End Set
    End Property
    ''' <summary>
    ''' Uses CarpetRemark, defined below, as its lookup source, keyed by OID and displayed by
    ''' DESCRIPTION.
    ''' </summary>
    <SizeAttribute(-1), oColumnRole(FieldRole.TaggedLookUp, "NortaVan.Data.PersistentObjects.Model.CarpetRemark", "OID", "DESCRIPTION", True), oFieldEntryMethod(EntryMethod.Combinatory, False)>
    Public Property UltraRemarks() As String
        Get
            Return fUltraRemarks
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UltraRemarks", fUltraRemarks, value)
        End Set
    End Property
    ''' <summary>
    ''' An aggregated association, so the Task rows linked through "CarpetDetailReferencesCarpet"
    ''' belong to this carpet and XPO deletes them with it; cValue, ValueSK, rValue and Value all
    ''' sum over this collection. The second oLayoutGroups list gives captions paired in order with
    ''' the five group names.
    ''' </summary>
    <AssociationAttribute("CarpetDetailReferencesCarpet"), AggregatedAttribute(), oLayoutGroups("General,Service,Keeping,Totals,Remarks", "Γενικά,Υπηρεσία,Φύλαξη,Σύνολα,Παρατηρήσεις")>
    Public ReadOnly Property CarpetDetails() As XPCollection(Of Task)
        Get
            Return GetCollection(Of Task)("CarpetDetails")
        End Get
    End Property


    <oColumnRole(FieldRole.sys, False, True), PersistentAlias("Round((Length * Width),2)")>
    Public ReadOnly Property SquareMeters() As Decimal
        Get
            ' The product is rounded to two decimals in the expression, so Length 2.345 and Width
            ' 1.7 give 3.9865, stored as 3.99; the result passes through CStr before CDec.
            Return CDec(CStr(EvaluateAlias("SquareMeters")))
        End Get
    End Property

    ''' <summary>
    ''' Multiplies each detail's Value by ToInt(Cleaning), so only details whose Cleaning converts
    ''' to 1 count. A detail worth 10 with Cleaning set and one worth 5 without it give cValue 10,
    ''' and rValue below gives 5.
    ''' </summary>
    <DelayedAttribute, oColumnRole(FieldRole.sys, False, True), PersistentAlias("CarpetDetails.Sum(Value*ToInt(Cleaning))")>
    Public ReadOnly Property cValue() As Decimal
        Get
            ' Convert.ToDecimal turns a Nothing result into 0, and ValueSK, rValue and Value do
            ' the same.
            Return Convert.ToDecimal(EvaluateAlias("cValue"))
        End Get
    End Property
    <DelayedAttribute, oColumnRole(FieldRole.sys, False, True), PersistentAlias("CarpetDetails.Sum(ValueSK)")>
    Public ReadOnly Property ValueSK() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("ValueSK"))
        End Get
    End Property
    <DelayedAttribute, oColumnRole(FieldRole.sys, False, True), PersistentAlias("CarpetDetails.Sum(Value*iif(ToInt(Cleaning)==0,1,0))")>
    Public ReadOnly Property rValue() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("rValue"))
        End Get
    End Property
    ''' <summary>
    ''' Sums NetValue, which is a different detail column from the Value used by cValue and rValue,
    ''' so cValue plus rValue need not equal this total.
    ''' </summary>
    <DelayedAttribute, oColumnRole(FieldRole.sys, False, True), PersistentAlias("CarpetDetails.Sum(NetValue)")>
    Public ReadOnly Property Value() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("Value"))
        End Get
    End Property


    <NonPersistentAttribute()>
    Dim _Customer As Customer
    ''' <summary>
    ''' Re-reads ACCEPTER from InDoc on each access while a receipt is found; otherwise it returns
    ''' whatever _Customer already holds, which starts as Nothing.
    ''' </summary>
    <NonPersistentAttribute(), oColumnRole(FieldRole.Customer)>
    Public ReadOnly Property Customer() As Customer
        Get
            If Not Equals(InDoc, Nothing) Then _Customer = InDoc.ACCEPTER
            Return _Customer
        End Get
    End Property

    <NonPersistentAttribute()>
    Dim _InDoc As Receipt
    ''' <summary>
    ''' The free join searches Incoming for the single row whose Carpet equals this carpet's OID and
    ''' returns that row's Receipt.
    ''' </summary>
    <oColumnRole(FieldRole.none), DelayedAttribute(True), PersistentAlias("[<Incoming>][^.OID=Carpet].Single(Receipt)")>
    Public ReadOnly Property InDoc() As Receipt
        Get
            ' Only a found receipt is cached. When the alias yields Nothing, the field stays
            ' Nothing and the join runs again on the next read, including each read of Customer.
            If Equals(_InDoc, Nothing) Then
                _InDoc = EvaluateAlias("InDoc")
                Return _InDoc
            Else
                Return _InDoc
            End If
        End Get
    End Property

#Region "Human Remarks"
    ''' <summary>
    ''' Cache for HumanRemsTranlated, where Nothing means not computed yet.
    ''' </summary>
    Dim fHumanRemsTranlated As String = Nothing
    <NonPersistentAttribute(), DelayedAttribute(True)>
    Public ReadOnly Property HumanRemsTranlated() As String
        Get
            ' Once the text is cached it is returned without rereading PlcRemarks, so a later
            ' change to PlcRemarks on the same object is not reflected. When PlcRemarks is
            ' Nothing, the cache stays Nothing and Nothing is returned.
            If Equals(fHumanRemsTranlated, Nothing) Then
                If Not Equals(PlcRemarks, Nothing) Then
                    ' Empty entries are dropped, so "3,,7" becomes two codes; each code then goes
                    ' through CShort, which throws for text that is not a number in Short range.
                    With PlcRemarks.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries).ToList
                        For i As Integer = 0 To .Count - 1
                            ' Runs one session query per code. A code with no matching PlcRemark
                            ' keeps its number, so "3,7" where only code 3 has a description gives
                            ' that description followed by ",7".
                            Dim x As PlcRemark = (From xx In Session.Query(Of PlcRemark)() Where xx.PLC_CODE = CShort(.Item(i))).FirstOrDefault
                            If Not Equals(x, Nothing) Then
                                .Item(i) = x.DESCRIPTION
                            End If
                        Next
                        fHumanRemsTranlated = String.Join(",", .ToArray)
                    End With
                    If Equals(fHumanRemsTranlated, Nothing) Then fHumanRemsTranlated = "-"
                End If
                Return fHumanRemsTranlated
            End If
            Return fHumanRemsTranlated
        End Get
    End Property
#End Region

    <DelayedAttribute(True),
         oColumnRole(FieldRole.Customer), PersistentAlias("[<Collaborator>][PadLeft(^.Collaborator=CODE,3,'0')].Single()")>
    Public ReadOnly Property HRCollaborator() As Collaborator
        Get
            ' Evaluates a free join over Collaborator rows that compares CODE with this carpet's
            ' Collaborator segment, and casts the single match to Collaborator.
            Return CType(EvaluateAlias("HRCollaborator"), Collaborator)
        End Get
    End Property

End Class

''' <summary>
''' Stored in CarpetRemarks and adds no members to Auxiliary; the UltraRemarks lookup on Carpet
''' reads its OID and DESCRIPTION.
''' </summary>
<PersistentAttribute("CarpetRemarks"), oTableCategorie(TableCategorie.SecondaryOptEntry)>
Public Class CarpetRemark
    Inherits Auxiliary

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false.
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for objects newly created in code, not for objects loaded
    ''' from the database, so defaults for new remarks belong here.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place your initialization code here.
    End Sub
End Class

''' <summary>
''' Stored in Collaborators; it holds per-collaborator firm, contact, messaging sender, warehouse,
''' numbering, printing and logo settings, and Carpet.HRCollaborator joins to these rows.
''' </summary>
<PersistentAttribute("Collaborators"), oTableCategorie(TableCategorie.SecondaryEntry)>
Public Class Collaborator
    Inherits Auxiliary

    Private fFirm As String
    Private fJobTitle As String
    Private fPhone_1 As String
    Private fPhone_2 As String
    Private fLabel As String
    Private fAllowUpdateStorage As Boolean
    Private fCustomer As Customer
    Private fCommision As Decimal
    Private fIncludesTax As Boolean
    Private fSmsSender As String
    Private fViberSender As String
    Private fWarehouse As Warehouse
    Private fOwnNumbering As Boolean
    Private fPrintPackingLabel As Boolean
    Private fCode_2 As String
    Private fUseCategoryCode2 As Boolean
    Private fThermalLogo As System.Drawing.Image

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub


    Public Overrides Sub afterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Public Property Firm() As String
        Get
            Return fFirm
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Firm", fFirm, value)
        End Set
    End Property
    Public Property JobTitle() As String
        Get
            Return fJobTitle
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("JobTitle", fJobTitle, value)
        End Set
    End Property
    <oColumnRole(FieldRole.Phone)>
    Public Property Phone_1() As String
        Get
            Return fPhone_1
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Phone_1", fPhone_1, value)
        End Set
    End Property
    <oColumnRole(FieldRole.Phone)>
    Public Property Phone_2() As String
        Get
            Return fPhone_2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Phone_2", fPhone_2, value)
        End Set
    End Property
    <oColumnRole(FieldRole.Label)>
    Public Property Label() As String
        Get
            Return fLabel
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Label", fLabel, value)
        End Set
    End Property
    Public Property AllowUpdateStorage() As Boolean
        Get
            Return fAllowUpdateStorage
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("AllowUpdateStorage", fAllowUpdateStorage, value)
        End Set
    End Property
    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(value As Customer)
            SetPropertyValue(Of Customer)("Customer", fCustomer, value)
        End Set
    End Property
    <oColumnRole(FieldRole.Area)>
    Public Property Commision() As Decimal
        Get
            Return fCommision
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Commision", fCommision, value)
        End Set
    End Property
    ''' <summary>
    ''' ColumnDefaultValue puts False into the database column definition; OwnNumbering,
    ''' PrintPackingLabel and UseCategoryCode2 declare their defaults the same way.
    ''' </summary>
    <ColumnDefaultValueAttribute(False)>
    Public Property IncludesTax() As Boolean
        Get
            Return fIncludesTax
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("IncludesTax", fIncludesTax, value)
        End Set
    End Property
    ''' <summary>
    ''' The column size limits the sender text to 12 characters.
    ''' </summary>
    <SizeAttribute(12)>
    Public Property SmsSender() As String
        Get
            Return fSmsSender
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SmsSender", fSmsSender, value)
        End Set
    End Property
    Public Property ViberSender() As String
        Get
            Return fViberSender
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ViberSender", fViberSender, value)
        End Set
    End Property
    Public Property Warehouse() As Warehouse
        Get
            Return fWarehouse
        End Get
        Set(value As Warehouse)
            SetPropertyValue(Of Warehouse)("Warehouse", fWarehouse, value)
        End Set
    End Property
    <ColumnDefaultValueAttribute(True)>
    Public Property OwnNumbering() As Boolean
        Get
            Return fOwnNumbering
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("OwnNumbering", fOwnNumbering, value)
        End Set
    End Property
    <ColumnDefaultValueAttribute(True)>
    Public Property PrintPackingLabel() As Boolean
        Get
            Return fPrintPackingLabel
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PrintPackingLabel", fPrintPackingLabel, value)
        End Set
    End Property

    ''' <summary>
    ''' A three-character column with its own index named idx_code2, which lookups by this code can
    ''' use.
    ''' </summary>
    <IndexedAttribute(Name:="idx_code2"),
        SizeAttribute(3)>
    Public Property Code_2() As String
        Get
            Return fCode_2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Code_2", fCode_2, value)
        End Set
    End Property
    <ColumnDefaultValueAttribute(False)>
    Public Property UseCategoryCode2() As Boolean
        Get
            Return fUseCategoryCode2
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UseCategoryCode2", fUseCategoryCode2, value)
        End Set
    End Property
    ''' <summary>
    ''' Unlike Carpet.Photo, this image is not delayed and has a backing field, so it loads with
    ''' every Collaborator object.
    ''' </summary>
    <ValueConverter(GetType(ImageValueConverter)),
    MemberDesignTimeVisibility(True), oColumnRole(FieldRole.RawData)>
    Public Property ThermalLogo As System.Drawing.Image
        Get
            Return fThermalLogo
        End Get
        Set(value As System.Drawing.Image)
            SetPropertyValue(Of System.Drawing.Image)("ThermalLogo", fThermalLogo, value)
        End Set
    End Property

    <PersistentAlias("CodeAndName")>
    Public ReadOnly Property HtmlInfos() As String
        Get
            ' Evaluates the CodeAndName expression, which must resolve on this class or on
            ' Auxiliary for the alias to work.
            Return EvaluateAlias("HtmlInfos")
        End Get
    End Property
End Class
