''' <summary>
''' Declares enumerations, the iScheduledTask interface and the NavInfos structure, which bundles
''' two content containers with a record and its owner. Members without an explicit value count up
''' by one from zero or from the member before them. A member's position therefore fixes its number,
''' and inserting one shifts every later value. Several enums carry the Flags attribute while
''' numbering members 0, 1, 2, 3 and on, so a member worth 3 has the bits of 1 Or 2, and a member
''' worth 0 passes any HasFlag test. Where two names share a value, ToString returns only one of
''' them.
''' </summary>
Public Enum AdvanceType As Short
    Free
    Percent
    Fifo
    Lifo
End Enum
''' <summary>
''' Every member has an explicit value, so reordering does not change any number. An integer
''' matching none of them still converts to the enum without error but has no name.
''' </summary>
Public Enum Acquirers As Short
    Unknown = 0
    epay = 103
    Worldline = 109
    Viva = 116
    NBG = 108
    Nexi = 138
    myPOS = 619
End Enum
''' <summary>
''' The members at 103, 109 and 116 carry the same names and numbers as in Acquirers. The members
''' here at 137 and 624 have their namesakes at 138 and 619 in Acquirers, so converting one enum to
''' the other by number does not keep those two names.
''' </summary>
Public Enum NSPs As Short
    Unknown = 0
    epay = 103
    Worldline = 109
    Viva = 116
    Mellon = 130
    Nexi = 137
    myPOS = 624
End Enum
''' <summary>
''' SELL is -1, so WITHDRAW takes 0 and BUY takes 1, and a field left at its default reads as
''' WITHDRAW.
''' </summary>
Public Enum ExchangeType As Short
    SELL = -1
    WITHDRAW
    BUY
End Enum
''' <summary>
''' COMPLETED is 0, so a status that was never assigned reads as COMPLETED.
''' </summary>
Public Enum ExchangeStatus As Short
    COMPLETED = 0
    [ERROR] = 1
    INPROGRESS = 2
End Enum
Public Enum Action As Integer
    Insert
    Update
    Delete
End Enum
''' <summary>
''' Day is 4, skipping 3, so Year, Month and Day are single bits. There is no Flags attribute,
''' though, so Year Or Month (3) prints as the number 3.
''' </summary>
Public Enum CalendarTarget As Short
    Unknown
    Year
    Month
    Day = 4
End Enum
Public Enum EditMode As Short
    PageEditor
    Flyout
    FlyoutDialog
End Enum
''' <summary>
''' As a value type, each assignment or argument copies the four fields, while the references inside
''' still point at the same containers and objects.
''' </summary>
Public Structure NavInfos
    Public Source As DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer
    Public Targer As DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer
    Public Record As Object
    Public RecordOwner As Object

    ''' <summary>
    ''' The parameters are Object and are converted implicitly on assignment, so a non-Nothing
    ''' Source or Targer that does not implement IContentContainer throws InvalidCastException here,
    ''' while Nothing is accepted.
    ''' </summary>
    Public Sub New(Source As Object, Targer As Object, Record As Object, RecordOwner As Object)
        Me.Source = Source
        Me.Targer = Targer
        Me.Record = Record
        Me.RecordOwner = RecordOwner
    End Sub
End Structure
''' <summary>
''' Katharismos, Tinagma and Stegno are 1, 2 and 3 here but 101, 102 and 103 in Services further
''' down, so the two enums do not convert into each other by number. Aney jumps to 10.
''' </summary>
Public Enum Ergasies As Short
    Unknown
    Katharismos = 1
    Tinagma
    Stegno
    Aney = 10
End Enum
''' <summary>
''' There is no Flags attribute despite the name. OnShelf is 0 and is the default.
''' </summary>
Public Enum ReadyFlags As Short
    OnShelf
    OnPack
    OnCheck
End Enum
''' <summary>
''' Search restarts at 5, leaving 2 to 4 unnamed, and the members after it run from 6 to 14.
''' Enumeration (7) and Enumaration (11) are distinct values.
''' </summary>
Public Enum ImportAction As Short
    Ignore
    Field
    Search = 5
    Auxiliary
    Enumeration
    Check
    CheckCross
    DateTime
    Enumaration
    NotVisible
    ReadFromColumn
    Relationship
End Enum
''' <summary>
''' Flags is set but members count 0, 1, 2, 3, so Excel has the same bits as RalvoRix Or Access.
''' HasFlag(Unknown) is true for any value.
''' </summary>
<System.Flags>
Public Enum PlcManufacturer As Short
    Unknown
    RalvoRix
    Access
    Excel
End Enum
''' <summary>
''' Marked Flags yet numbered 0 to 28 in order, so members overlap bitwise. Code is 3, and
''' Code.HasFlag(Year) and Code.HasFlag(Collaborator) are both True because 3 And 1 = 1 and 3 And 2
''' = 2. Only an equality test singles out one field.
''' </summary>
<System.Flags>
Public Enum PlcField As Short
    Unknown
    Year
    Collaborator
    Code
    Length
    Width
    Category
    Keeping
    Service
    Remark
    Day
    Time
    Length_Meters
    Length_Centimeters
    Width_Meters
    Width_Centimeters
    Length_Millimeters
    Width_Millimeters
    SquareMeters
    Created
    Date_dd_MM_yy_HH_mm_dd_m_yy
    Ignore
    Packed
    length_dd
    length_ft
    length_in
    width_dd
    width_ft
    width_in
End Enum

Public Enum SettingsShortcuts As Short
    Unknown
    UI
    Services
    GIS
    Enums
    DB
    APPS
End Enum

''' <summary>
''' SendEmail is 3, the bits of PhoneCall Or SendSms. Other is 99, so CalendarEvent and Task become
''' 100 and 101. General, at 0, passes every HasFlag test.
''' </summary>
<System.Flags>
Public Enum AssignmentType As Short
    General
    PhoneCall
    SendSms
    SendEmail
    Βillpayment
    CollectingOutstanding
    Other = 99
    CalendarEvent
    Task
End Enum
''' <summary>
''' Discount (3) equals Complaint Or Price under the Flags attribute. Other jumps to 99, so
''' CallCustomer is 100 and Internal is 101, neither of them a single bit.
''' </summary>
<System.Flags>
Public Enum NoteType As Short
    General
    Complaint
    Price
    Discount
    CallResult
    Other = 99
    CallCustomer
    Internal
End Enum
''' <summary>
''' Only the first three carry -1, 0 and 1. NORMAL, Undefined and zero continue at 2, 3 and 4, so
''' zero is 4 and the member worth 0 is Neutral.
''' </summary>
Public Enum TransSign As Short
    Negative = -1
    Neutral
    Positive
    NORMAL
    Undefined
    zero
End Enum
''' <summary>
''' All values are explicit. Unknown is 0 and the default, Income and Expense sit at +1 and -1, and
''' Item is 2.
''' </summary>
Public Enum TransactionCategory As Short
    Income = 1
    Unknown = 0
    Expense = -1
    Item = 2
End Enum
''' <summary>
''' Counting from 0 under Flags, Expired (3) has the bits of Temporary Or Licensed. UnLicensed is 0
''' and so the default, while None is 7 and Valid is 9.
''' </summary>
<System.Flags>
Public Enum LicenseStatus
    UnLicensed
    Temporary
    Licensed
    Expired
    Locked
    Expiring

    ClockFiled
    None
    SoftExpired
    Valid
End Enum
''' <summary>
''' There is no Flags attribute, so All is simply 5, one after OnValidated, and not a union of the
''' events before it. The later members run on to onSave at 21.
''' </summary>
Public Enum FireEvent As Short
    None
    OnValueChanging
    OnValueChanged
    OnValidating
    OnValidated
    All
    After_Insert
    After_Update
    Before_Insert
    Before_Update
    Delete
    Insert
    OnChanged
    OnChanging
    OnLoading
    OnSaving
    [Select]
    Update
    onCreate
    onDelete
    onEdit
    onSave
End Enum
Public Enum UpdateMode As Integer
    Allways
    OnValidate
    OnSave
End Enum
''' <summary>
''' Mr is 0, so an unset value reads as Mr, and NotSet is 2. PersonGender below has the same layout,
''' with Male at 0.
''' </summary>
Public Enum TitleOfCourtesy As Integer
    Mr
    Ms
    NotSet
End Enum
Public Enum OptimizeBy As Integer
    None
    Hour
    Area
    Nearets
    Farest
End Enum
Public Enum GroupedBy As Integer
    None
    HourGroup
    Region
End Enum
Public Enum DocumentCategories As Integer
    Receipt
    Delivery
    Sale
End Enum
Public Enum DocumentCopies As Short
    Prototype
    CopyForTheAccountant
    CopyForTheCustomer
    CopyForTheCarrier
    Original
    Prwto
End Enum
''' <summary>
''' Implicit members count on from the one before, so SDAP is 159. The other values are explicit and
''' not in ascending order, with 0 for Unknown.
''' </summary>
Public Enum DocumentFiscalCodes As Short
    Unknown
    DAP = 158
    SDAP
    API = 174
    APIDA = 232
    ALP = 173
    EAKS = 215
    ALPDA = 231
    PSLS = 175
End Enum
Public Enum PersonGender As Integer
    Male
    Female
    NotSet
End Enum
Public Enum TableTypes As Integer
    Unknown
    Transactions
End Enum
Public Enum Tracking As Short
    Unknown
    Phone
    FleetSimple
    Navixy
    Sigfox
End Enum
Public Enum CallCenterView As Short
    Map
    Index
    Trans
    Issues
    Calls
    Calendar
    Scheduler
End Enum
''' <summary>
''' Incoming is 0, so HasFlag(Incoming) is True for every value, and NotSet is 2.
''' </summary>
<System.Flags>
Public Enum CallDirection As Short
    Incoming
    Outgoing
    NotSet
End Enum
''' <summary>
''' Rejected is 3, the bits of Missed Or Answered, so Rejected.HasFlag(Missed) is True.
''' </summary>
<System.Flags>
Public Enum CallState As Short
    Unknown
    Missed
    Answered
    Rejected
End Enum

Public Enum ExtAccApp As Short
    Unknown
    UnionEsEx

    APP
    Syngrisis
End Enum
Public Enum AppointmentStatus As Integer
    Pending
    Delayed
    Cancelled
    Planned
    Completed

End Enum
Public Enum AppointmentType As Integer
    General
    Picking
    Delivery
End Enum
Public Enum RoundTripOptions As Short
    true_first_last
    true_first_any
    true_any_last
    true_any_any
    false_first_last
    Any_Any
    Any_Last
    First_Any
    Stars
    Time
End Enum
Public Enum IssueStatus As Integer
    Unknown
    Aproved
    Rejected
    ToDo
    Planned
    Doing
    Testing
    Done
End Enum
Public Enum BarCodeType As Short
    Unknown
    Ean13
    Ean8
    Code128
    Code39
End Enum
Public Enum DecimalSeparator As Short
    Dot
    Comma
End Enum
''' <summary>
''' Euro (0) and EUR (3) are separate values. The default is Euro, and None is 4.
''' </summary>
Public Enum Currencies As Integer
    Euro
    Dollar
    Pound
    EUR
    None
End Enum
''' <summary>
''' Normal and Urgent come after High, so Normal is 4 and compares greater than High (3). An order
''' test such as &gt; Medium also matches Normal.
''' </summary>
Public Enum Priorities As Integer
    Unknown
    Low
    Medium
    High

    Normal
    Urgent
End Enum
Public Enum ServiceTypes As Short
    Unknown
    Basic
    Body
    Border
    Extra
    Addition
    Annex
    Carpet
    CarpetCleaning
    CarpetExtra
    CarpetTask
    Carpets
    Cleaning
    Clone
    Collections
    Cover
    Curtains
    DryCleaning
    FixedService
    Garnish
    ItemRepair
    Laundering
    M2
    Main
    MainService
    Mending
    Movements
    OnSite
    Other
    Piece
    PileCleaning
    Preparation
    Reject
    Repair
    Repair_A
    Repair_B
    Secondary
    ServiceLine
    Special
    Stains
    Storage
    UnitPerBag
    UnitPerCarpet
    UnitPerCategory
    UnitSpecific
    Wash
    XtraCharges
End Enum
''' <summary>
''' The basket's item states that a delivery checks, as points on the carpet states' scale: past Ready a carpet is
''' already planned, invoiced or locked; NotSet is a state that was never given.
''' </summary>
Public Enum ItemStates As Short
    ''' <summary>
    ''' Arrived is CarpetStates.Ready (8) and NotImplemented is CarpetStates.NotSet (19). Every
    ''' CarpetStates member from Planned (9) to Located (37) is above 8, so a greater-than test
    ''' against Arrived also takes in states such as Closed (13) or Returned (25).
    ''' </summary>
    Arrived = CarpetStates.Ready
    NotImplemented = CarpetStates.NotSet
End Enum

''' <summary>
''' Errors is -1, so Orphan is 0 and the default. Ready is 8 and Locked 11, and the members after
''' Locked continue from AcceptedFromCustomer at 12 to Located at 37, with None at 18 and NotSet at
''' 19.
''' </summary>
Public Enum CarpetStates As Short
    Errors = -1
    Orphan
    SemiFinished
    Shaked
    Washed
    Drying
    ToRepair
    NeedUpdate
    Packed
    Ready
    Planned
    Invoiced
    Locked

    AcceptedFromCustomer
    Closed
    ErrorCarpet
    INCOMING
    Invoicing
    Mounted
    None
    NotSet
    Packing
    Processing
    ReadyReturn
    Recieved
    RentalCycleHasEnded
    Returned
    Scheduling
    Sended
    secured
    stamped
    testing
    Αδιευκρίνιστο
    ΕλέγχεταιΓιαΕπίσκευη
    Ελέγχθηκε
    ΕπισκευάστηκεΕνωρίς
    ΕτοιμοΠαράδοσης
    Καθαρίζεται
    Located
End Enum
''' <summary>
''' Values 1 to 3 and 15 are unnamed. PlcDataError is 4, so MissingCarpet is 5 and shares bit 4 with
''' it. UpdateAll (19) equals UpdateBasics Or UpdateServices Or UpdatePosition (16 Or 17 Or 18), and
''' all four contain bit 16, so HasFlag(UpdateBasics) is True for each. Default continues at 20, and
''' Validated ends the list at 35.
''' </summary>
<System.Flags>
Public Enum iCarpetState As Short
    Unknown
    PlcDataError = 4
    MissingCarpet
    Locked
    Invoiced
    Scheduled
    UpdatedManualy
    MissingData
    MissingShelf
    KeepingProblem
    Identical
    DifferentData
    UpdateBasics = 16
    UpdateServices
    UpdatePosition
    UpdateAll

    [Default]
    Finalized
    Inconsistent
    InvalidData
    InvalidSafeKeeping
    IsEqual
    Missing
    NoMatch
    NoState
    NotEqual
    NotEqualAndNotEmpty
    NotEqualModifiedShelf
    NotEqualModifiedUnits
    PlcLocked
    Valid
    Validated
End Enum
''' <summary>
''' Canceled is -1, which leaves Unknown at 0 as the default, with PreInvoiced at 1 and Completed at
''' 2.
''' </summary>
Public Enum ServiceStates As Short
    Canceled = -1
    Unknown
    PreInvoiced
    Completed

End Enum
''' <summary>
''' Values run from 2900 to 2905, then from 2911 to 2919 starting at Category, and from 2999 to 3005
''' starting at System, so Collect is 3000 and Other is 3005. The default 0 matches no member.
''' </summary>
Public Enum BarCodeSource As Short
    Unknown = 2900
    Customer
    Receipt
    Delivery
    Sale
    Item
    Category = 2911
    Color
    Size
    Dims
    Shelf
    Service
    Pack
    Currencies
    Remarks
    System = 2999
    Collect
    Confirmation
    CustomerConfirm
    Dispatch
    Exchange
    Other
End Enum
Public Enum QueryTarget As Short
    Unknown
    Index
    Stats
    Map
    RouteMessage
    SingleMessage
    BulkMessage
    Reports
    CustomerAddress
End Enum
''' <summary>
''' The member at 1 is followed by a restart at 5, and later members run up to 17. Under Flags these
''' are not single bits: the member at 7 contains the bits of the one at 5.
''' </summary>
<System.Flags>
Public Enum SmsProvider As Short
    None
    BulkSMS
    SmsCanal = 5
    YourSms
    SmsApi
    Yuboto
    AUEB
    BOSS
    Eurosms
    Mozeo
    Omni
    SEVEN
    Smart
    Smsonline
    Waffi
End Enum
''' <summary>
''' sms is 0, so HasFlag(sms) is True for any channel. The last member is 2.
''' </summary>
<System.Flags>
Public Enum SmsChannel As Short
    sms
    viber
    ViberTransactional
End Enum
''' <summary>
''' Account is 0 and the default. Collaborator (3) equals Company Or Branch bitwise.
''' </summary>
<System.Flags>
Public Enum SmsSender As Short
    Account
    Company
    Branch
    Collaborator
    Advertisement
    Eteria
    NONE
    System
End Enum

''' <summary>
''' Unicode is set to 4, a single bit, but WapAlert follows at 5, the bits of Simple Or Unicode.
''' </summary>
<System.Flags>
Public Enum SmsMsgType As Short
    None
    Simple
    Flash
    Unicode = 4
    WapAlert
End Enum

''' <summary>
''' Shares names with SmsMsgStatus below but not numbers. Pending is 3 here and 2 there, and
''' Delivered is 4 here and 5 there, so converting between the two by value yields a different name.
''' </summary>
<System.Flags>
Public Enum SmsMsgFinalStatus As Short
    Unknown
    NotSent
    Received
    Pending
    Delivered
    NotDelivered
    Failed
    Rejected
End Enum
''' <summary>
''' Error at 7 has the bits of Sent, Pending and Buffered (1, 2, 4). The members after Rejected (10)
''' continue with Sending at 11, Transfered at 12 and Waiting at 13.
''' </summary>
<System.Flags>
Public Enum SmsMsgStatus As Short
    Unknown
    Sent
    Pending
    Submitted
    Buffered
    Delivered
    NotDelivered
    [Error]
    Expired
    Failed
    Rejected

    Sending
    Transfered
    Waiting
    Δεν_ερευνήθηκε
    Εστάλη
End Enum
''' <summary>
''' Refresh is 0. The block from AddCarpets continues the count, so AddCarpets is 44 and
''' openSeperate, the last, is 111.
''' </summary>
Public Enum Buttons As Integer
    Refresh
    Find
    Add
    Edit
    Save
    Cancel
    Delete
    Print
    Preview
    History
    Settings
    Import
    Export
    Apply
    Backward
    Forward
    Tools
    Mail
    Sms
    Mapit
    Phone
    Note
    Reminder
    Calendar
    Close
    Open
    Copy
    Match
    Download
    Labels
    Transformation
    Calculate
    Invoice
    Wizard
    Design
    Address
    Sort
    Attachment
    Send
    Start
    [Stop]
    Pause
    Lock
    Unlock
    AddCarpets
    AddItem
    Advance
    Assign_Driver
    CalculateButton
    Categorize
    Change
    Check
    Clear
    Commit
    CopyPrices
    CopyRows
    Create
    Create_Route
    CustomFunction
    Customer
    CustomerPayments
    Customer_Create
    Customer_Edit
    Customer_Geocode
    Customer_Note
    Designer
    EditQuery
    EditSeperate
    EmptyShelf
    EpilogiPoligonwn
    [Exit]
    Expand
    Filter
    Filters
    FindPolygons
    Insert
    Kleise
    Lookups
    Merge
    MyData
    [New]
    NewLicense
    NextRow
    OpenFile
    Photo
    Pos
    Post
    PrintAttachment
    PrintDocument
    PrintLable
    PrintLicense
    PrintPreview
    ProcessDeliveries
    Reload
    Remove
    RemoveCarpets
    Report
    Reset_Shelf
    Revert
    SaveAndSend
    Search
    Search_Carpets
    SendFax
    SendInvoiceToMyData
    SendMail
    SendMessages
    SendMyData
    ShelfBox
    ShowHide
    Shrink
    SizeAdd
    openSeperate
End Enum
''' <summary>
''' Time (3) equals Beta Or Trial, and Upgrade (7) holds the bits of Time Or Use.
''' </summary>
<System.Flags>
Public Enum LicenseTypes As Integer
    None
    Beta
    Trial
    Time
    Use
    Records
    Version
    Upgrade
End Enum
''' <summary>
''' Direct is 0 and the default. The block from Assign continues at 5, so Assign is 5 and
''' VisibleOnly is 42, while Locked (2) and LockUpdate are separate values.
''' </summary>
Public Enum EntryMethod As Short
    Direct
    EditorPage
    Locked
    Link
    PasswordLocked

    Assign
    AutoIncrement
    AutoSystem
    Automatic
    Automation
    Automatisch
    Browse
    ByCode
    ByUI
    Calculated
    ChildRecord
    Combinatory
    Copy
    Detail
    [Enum]
    Executable
    ExternalFull
    FastEntrian
    FixedInList
    Form
    HiddenRecord
    Immediately
    InsertFrom
    Item
    LockUpdate
    Manual
    MasterViewEdit
    Popup
    [ReadOnly]
    ReadWrite
    Reference
    Selection
    StaticListOnly
    Tab
    TableGrid
    TableRecord
    Timed
    VisibleOnly
End Enum
''' <summary>
''' HomePhone is 0, so HasFlag(HomePhone) is always True. MobilePhone (3) has the bits of WorkPhone
''' Or OtherPhone.
''' </summary>
<System.Flags>
Public Enum Phones As Short
    HomePhone
    WorkPhone
    OtherPhone
    MobilePhone
    ExtraPhone1
    ExtraPhone2
End Enum
Public Enum FieldDelimiter As Short
    None
    Tab
    Semicolon
    Comma
End Enum
''' <summary>
''' Members after MyData (99) continue from 100, so the last one is 106.
''' </summary>
Public Enum FiscalPrinter As Short
    Unknown
    Simply = 93
    MyData = 99

    CenSlide
    Freedom
    Issue
    No
    NoFiscalPrinter
    fp_MyData_Simply
    tormosv2
End Enum
''' <summary>
''' Error is -1, which leaves Warehouse at 0 as the default and Production at 1.
''' </summary>
Public Enum UpdatePriority As Short
    [Error] = -1
    Warehouse
    Production

End Enum
''' <summary>
''' Numbered 0 to 18 in order. The member at 3 has the bits of Manualy Or the member at 2, and Xml,
''' the last, is 18.
''' </summary>
<System.Flags>
Public Enum UpdatedFrom As Short
    Unknown
    Manualy
    XmlMess
    RalvoRix
    UltraMobile
    Recalculate
    UltraMess
    CalculateKeeping
    Delivery
    dbMigration
    GVA
    ImportCommand
    Incoming
    Plc
    Production
    Scanned
    System
    Update
    Xml
End Enum
''' <summary>
''' Application_Special (3) equals Application_Module Or Application_Addin.
''' </summary>
<System.Flags>
Public Enum FeatureType As Integer
    None
    Application_Module
    Application_Addin
    Application_Special

End Enum
Public Enum ShelfTarget As Short
    Unknown
    Production
    Collaborator
    Customer

End Enum
''' <summary>
''' Archived is 99, so Quantity, the member after it, is 100.
''' </summary>
Public Enum ShelfType As Short
    Unknown
    Incoming
    Outgoing
    Production
    ReadyToGo
    Delivery
    Archived = 99
    Quantity
End Enum
Public Enum PriceListType As Short
    Constant
    Progressive
    Graduated
    Fixed
End Enum
''' <summary>
''' Etc is 99, and the eight members after it run from 100 to 107.
''' </summary>
Public Enum CategoryTypes As Integer
    Unknown
    Carpet
    Clothing
    Linen
    Accessories
    Bedclothes
    Etc = 99
    Category_MainPart
    Cathegory_MainMachine
    Cathegory_MainMechanical
    DryCleaning
    Lambador
    MaterialAndLabor
    Normal
    Tannery
End Enum
''' <summary>
''' Every value is explicit and declared out of numeric order. None of them is 0, so a default
''' Categories value has no name.
''' </summary>
Public Enum Categories As Short
    XirosMali = 1011
    Moketa = 111
    XirosMetaxi = 1111
    Flokati = 1211
    Kilimi = 1311
    Psatha = 1411
    Paploma = 1511
    PatakiMixanis = 1611
    Kouverta = 1711
    IfantoDerma = 1811
    PatakiXiros = 1911
    DiadromosMixanis = 2011
    Sinthetiko = 211
    DiadromosXiros = 2111
    PatakiIndiko = 2211
    Gounakia = 2311
    Maxilaria = 2411
    PouPoulo = 2511
    Agnosto = 2611
    Olomalo = 311
    KampeIndiko = 411
    Kineziko = 511
    Tapison = 611
    Shaggy = 711
    XirosElliniko = 811
    XirosIsagogis = 911
End Enum
''' <summary>
''' Values are set in blocks: 4 then 5, 14, 115, 16, 98, then 101 to 106, and 200 onward, so
''' SERVICES_SMS, the last, is 215. Under Flags, many are not single bits; Commercial (5) contains
''' Support (1) and Storages (4).
''' </summary>
<System.Flags>
Public Enum Feature As Short
    None
    Support
    Carpets
    Storages = 4
    Commercial
    Budget = 14
    MobilePoint = 115
    Messurements = 16
    RoutePlanning = 98
    Maps = 101
    Voip
    SMS
    Offers
    PLC
    BulkSMS
    Advances = 200
    Coupons
    WorkSheets
    WordPad

    Administration
    CLIENT_MOBILE
    CLIENT_MOBILE_MANAGER
    CLIENT_MOBILE_SERVICE
    CLIENT_ORBIT
    CLIENT_SIORES
    CarpetCleaning
    FACTORY_CONTROLER
    Invoicing
    Placement
    RalvoRix
    SERVICES_SMS
End Enum
''' <summary>
''' Routes restarts at 95, so the next three members take 96 to 98 before Custom is set to 99. The
''' members after Custom run from 100.
''' </summary>
<System.ComponentModel.Browsable(True)>
Public Enum Apps As Short
    Unknown
    AlbeMex
    MobilePoint
    Messurements
    Nortavan
    RalvoRix
    UltraMess
    Support
    Routes = 95
    DryClean
    BitCoin
    xBit
    Custom = 99
    Cleaning
    DeliveryManager
    Management
    NotInitialized
    Pickup
    Receipt
    Workflow
    Χωρίς
End Enum

''' <summary>
''' Ευθύνη της App (όχι κατ ένδειξη). Τελικά ανεπτυγμένο
''' </summary>
Public Enum AppGroups As Short
    Unknown
    Actions
    Indexes
    CompanyInfo
    Modules
    Tool
    ''' <summary>
    ''' Configuration is 7 and Stats is 6, so sorting by value reverses their declared order.
    ''' Call_Center restates 8, and Drivers and Erga follow at 9 and 10.
    ''' </summary>
    Configuration = 7
    Stats = 6
    Call_Center = 8
    Drivers
    Erga
    Εφαρμογής
End Enum

''' <summary>
''' Germany is set to 3, so 2 is unnamed and Romania is 4. Greece is 0 and the default.
''' </summary>
Public Enum Countries As Short
    Greece
    Cyprus
    Germany = 3
    Romania
End Enum
<System.Flags>
Public Enum PhoneAccountType As Short
    Voip

    Familly
End Enum
''' <summary>
''' CallerID is 0 and so passes every HasFlag test. MakeCall (3) carries the bits of AcceptCall Or
''' RejectCall, so a value granting both of those reads as MakeCall.
''' </summary>
<System.Flags>
Public Enum VoipRights As Short
    CallerID
    AcceptCall
    RejectCall
    MakeCall
    RecordCall
End Enum
''' <summary>
''' NotRegistered is -1, with all bits set, so HasFlag with any member is True for it. Connected (3)
''' equals Ringing Or Connecting.
''' </summary>
<System.Flags>
Public Enum VoipLineStatus As Integer
    Unknown = -2
    NotRegistered = -1
    Standby = 0
    Ringing = &H1   ' έλθησε κλήση
    Connecting = &H2 '  κλήση προς σύνδεση
    Connected = &H3 '   συνδέθηκε κατόπιν αποδοχής ή εισελθούσης κλήσης
    Paused = &H4
    Transfered = &H5
End Enum
''' <summary>
''' Access is 0 and the default, and None (4) and Unknown (5) are distinct.
''' </summary>
Public Enum dbFormat As Integer
    Access
    SqlServer
    Sqlite
    LocalDB
    None
    Unknown
End Enum

Public Enum dbSchema As Short
    Unknown
    NortaVan
    AlbeMex
    Orbit

End Enum
''' <summary>
''' Local is 99, and Main, at 0, is the default.
''' </summary>
Public Enum Servers As Short
    Main
    Backup
    Local = 99
End Enum
Public Enum ObligationTypes As Short
    General
    Financial
End Enum
''' <summary>
''' Credit and Debit sit at -1 and 1 around Unknown. DiaphoresSyn and SyolikesAxies continue after
''' Debit at 2 and 3.
''' </summary>
Public Enum BalanceColumn As Integer
    Credit = -1
    Unknown = 0
    Debit = 1

    DiaphoresSyn
    SyolikesAxies
End Enum
''' <summary>
''' Exposes only which SheduledTask an implementer performs, read-only through this interface.
''' </summary>
Public Interface iScheduledTask
    ReadOnly Property Type As SheduledTask

End Interface
Public Enum SheduledTask As Short
    dbBackup
    zReport
    GetData
    SendMail

End Enum
''' <summary>
''' unknown is 0 and Criteria is 91. The block from ACTIVE continues at 92, so GoogleMapLatitude is
''' 191 while GoogleMapLongitude, declared last, is 345.
''' </summary>
Public Enum FieldRole As Integer
    unknown
    id
    Description
    [Date]
    [Time]
    DateTime
    TimeStamp
    Enabled
    Color
    Icon
    DateCreated
    CreatedBy
    DateModified
    ModifiedBy
    RelatedId
    SelfRelatedId
    Counter
    Code
    FullNamePart
    Address
    AreaCode
    Remark
    Memo
    [Option]
    Quantity
    Value
    Percent
    GeoLocation
    Polygon
    PolygonID
    PhoneNumber
    EmailAddress
    EmbeddedImage
    EmbeddedSound
    EmbeddedFile
    Random
    FilePath
    DirectoryPath
    WebAddress
    [Default]
    EnumValue
    Password
    Vat
    TextSearch
    HtmlInfos
    Dimension
    EAN8
    EAN13
    Money
    SingleCheckTile
    MultiCheckTile
    MultiCheckInLine
    SingleCheck
    Rate
    Year
    SquareMeters
    Label
    ModelTypesCollection
    ModelMultiTypesCollection
    ModelColumnsCollection
    ModelMultiColumnsCollection
    NonAssociation
    Query
    html
    Locked
    RangeOfInteger
    RangeOfDecimal
    PrinterLookup
    Font
    Mail
    RecurrenceInfo
    ReminderInfo
    DayOfWeek
    Month
    Shape
    DashboardContent
    Download
    ConnectionString
    TableLink
    ReportParams
    ReportContent
    LayoutContent
    IpAddress
    IpEntry
    MessageContent
    xmlStream
    SqlDataSource
    QRCode
    Latitude
    Longitude
    FileExtension
    Criteria

    ACTIVE
    AddressForTrace
    Adresses
    Amount
    ApiKey
    Area
    Array
    Articlecode
    Attachment
    Attachments
    Audit
    AuditColumn
    Auxiliary
    AuxiliaryMore1
    BarCode
    Barcode2d
    BarcodeQR
    Binary
    BitArray
    Bitmap
    [Boolean]
    BooleanComboBox
    Browse
    CalculatedValue
    Caption
    CashBox
    CategorizedField
    CategorizedFields
    CellRate
    CheckComboBoxEdit
    Checkbox
    CheckedComboBox
    CheckedList
    Children
    Classification
    CodeBox
    CodeEditor
    Collection
    CollectionProperty
    ColorPicker
    Columns
    ComboBox
    ComboBoxEdit
    Comments
    ComputerLabel
    Coordinate
    Couplet
    CreditTargetsList
    CriteriaString
    Currency
    Customer
    DATE_RECALL
    Dashboard
    DataBaseColumnName
    DataConnection
    Descriptor
    Details
    DeviceNumber
    Digits
    Directory
    Disabled
    DisabledSwitch
    DisabledText
    Discount
    DiscountPercent
    DiscountRate
    DisplayMember
    Distance
    Document
    DropDown
    Duration
    EDITOR
    EditAuxiliary
    EditAuxiliaryList
    Editable
    EditableImageComboBox
    Email
    Empty
    Enable
    Entity
    [Enum]
    Executable
    Explorer
    ExportedFileRole
    File
    FileDialogButton
    Filter
    Finder
    FiscalYear
    Flags
    Folder
    FolderDialogButton
    FolderPath
    FontName
    FullDescription
    FullName
    Geo
    Geocoding
    Geopoly
    GoogleMapLatitude
    Grid
    GroupCaption
    Guid
    IP4Address
    Image
    ImageBox
    ImageComboBox
    ImageComboBoxEdit
    Important
    InfosHTML
    Int32
    Int64
    [Integer]
    Invoice
    IsAuxiliaryLoad
    IsAuxiliaryOption1
    IsAuxiliaryOption2
    IsDateTime
    IsTime
    JavaScriptBox
    KeyColumn
    KeyLookUpEdit
    Layout
    Link
    LocalIPAddress
    Location
    LocationPolygon
    Log
    Logo
    LookUp
    LookUpEdit
    MapInfoId
    MapInfoLocation
    MapLocation
    MashUp
    MasterTable
    Measure
    MemoAux
    Minutes
    MonthDate
    MultiLine
    MultipleKeyLookUpEdit
    NONE
    Name
    No
    NonEditableMemo
    Non_Editable
    Non_Editableview
    Note
    Notes
    Number
    Numeric
    OIDList
    ObjectClass
    OpenFileField
    OpenFolder
    OpenImageFile
    OpenLayoutFile
    OpenReportFile
    OpenUriRole
    OpenVoiceFileRole
    PHONE
    PICTURE
    POSITION
    Path
    Pattern
    Payments
    PercentDecimal
    Percentage
    Photo
    Pieces
    Price
    PriceDecimal
    ProductName
    Properties
    RATING
    Ratings
    RawData
    RelationEditor
    RemAmount
    RichMemo
    RingTone
    Route
    ST_CMP_FLTR
    SaveReportFile
    SaveUriRole
    Scale
    Search
    SearchArea
    SearchBox
    SecureFilePath
    [Select]
    SpinEdit
    Status
    [String]
    Style
    SubForm
    Summary
    System
    TableName
    TaggedLookUp
    TargetFolder
    Tel
    Telephone
    Telephone1
    Text
    TextBox
    TimeOnly
    Timer
    Toggle
    Total
    Track
    Trackbar
    Twitter
    Type
    URL
    UpdateTime
    Updated
    ValueEdit
    Voice
    Volume
    WebPage
    XML
    XmlCode
    YesNo
    YesNoEmpty
    Zip
    aLayout
    aReport
    boolFinalized
    dLatLng
    dNumber
    eXCode
    pCustomer
    pQuery
    pYear
    samplebutton
    sys
    vAddress
    vCode
    vColor
    vHtmlBody
    vImage
    vPrice
    vQuantity
    vSmsBody
    vTable
    vTime
    ΑΡΧΕΙΟ_ΔΕΔΟΜΕΝΩΝ
    ΔΙΕΥΘΥΝΣΗ_TCP_IP
    ΕΚΤΥΠΩΤΕΣ
    ΟΝΟΜΑ_XPOBJECT_TYPE
    ΧΡΟΝΙΑ_ΜΑΚΡΙΝΑ
    GoogleMapLongitude
End Enum

''' <summary>
''' basic is 0 and the default, while None is 7, so an unset mode reads as basic.
''' </summary>
Public Enum LogMode As Short
    basic
    moderate
    detailed

    Full
    KeepIdentical
    None
    Trace
    TraceAndAudit
End Enum
''' <summary>
''' None is 0. AllUnits continues at 11 after Day (10), up to Volume at 24.
''' </summary>
Public Enum Units As Short
    None
    Meter
    RunningMeter
    SquareMeter
    Kilogram
    Piece
    Liter
    CubicMeter
    Year
    Month
    Day

    AllUnits
    Area
    CarpetCharge
    Cm
    Hours
    Item
    ItemCount
    Length
    OneOfAKind
    Part
    Square
    Times
    UnitType
    Volume
    Κομ
    Τετραγωνικό
End Enum
<System.Flags>
Public Enum MapTilerTilesKind As Integer
    basic
    bright
    streets

End Enum
''' <summary>
''' positron (3) has the bits of bright Or dark, and basic, at 0, matches any HasFlag test.
''' MapTilerTilesKind above numbers its members the same way from 0.
''' </summary>
<System.Flags>
Public Enum OpenMapTilesKind As Integer
    basic
    bright
    dark
    positron

End Enum
Public Enum ReportType As Integer
    General
    Document
    Attachment
    Labels

End Enum
Public Enum TypeOfLayout As Short
    Unknown
    ContentContainer
    Form
    Grid
    Report
End Enum
Public Enum MapProvider As Short
    OpenStreet
    Bing
    OpenMapTiles
    MapTiler
    LocalFile
End Enum
Public Enum DayTileSchema As Short
    Horizontal
    Vertical
    AppointmentsPerStatus
    ApppointmentsPerType
End Enum
''' <summary>
''' Values fall in groups: 101 to 103 and 110, then 201 and 202, then 301 to 303. Implicit members
''' count on from the explicit one before them, so ReliXeiros is 202.
''' </summary>
Public Enum Services As Short
    Unknown
    Katharismos = 101
    Tinagma
    Stegno
    XorisErgasia = 110
    ReliAplo = 201
    ReliXeiros
    KrosiAplo = 301
    KrosiTypouXeiros
    KrosiXeiros
End Enum
Public Enum PriceCalculationType As Short
    Document
    Customer
End Enum
''' <summary>
''' Declared As Long because the values exceed the Integer range. Row_Select is set to the same
''' number as Row_Prev, so the two compare equal and ToString returns one name for both. pay_off is
''' declared before pay_000 but is the largest pay value, and NewOrder, being implicit, is days_07
''' plus one, 299900002008.
''' </summary>
Public Enum SystemCodes As Long
    Unknown = 299900000000
    New_Receipt = 299900000001
    New_Delivery = 299900000002
    New_Sale = 299900000003
    Doc_Save = 299900000100
    Doc_Cancel = 299900000101
    Doc_Print = 299900000102
    Doc_Labels = 299900000103
    Row_Delete = 299900000200
    Row_Next = 299900000201
    Row_Prev = 299900000202
    Row_Select = 299900000202
    pay_off = 299900001999
    pay_000 = 299900001000
    pay_005 = 299900001005
    pay_010 = 299900001010
    pay_015 = 299900001015
    pay_020 = 299900001020
    pay_025 = 299900001025
    pay_030 = 299900001030
    pay_035 = 299900001035
    pay_040 = 299900001040
    pay_045 = 299900001045
    pay_050 = 299900001050
    pay_055 = 299900001055
    pay_060 = 299900001060
    pay_065 = 299900001065
    pay_070 = 299900001070
    pay_075 = 299900001075
    pay_080 = 299900001080
    pay_085 = 299900001085
    pay_090 = 299900001090
    pay_095 = 299900001095
    pay_100 = 299900001100
    days_00 = 299900002000
    days_01 = 299900002001
    days_02 = 299900002002
    days_03 = 299900002003
    days_04 = 299900002004
    days_05 = 299900002005
    days_06 = 299900002006
    days_07 = 299900002007
    NewOrder
End Enum
''' <summary>
''' Starts at 1, so the 19 members run from 1 to 19 and a default 0 has no name.
''' </summary>
Public Enum ypahes As Short
    SoftOne = 1
    Entersoft
    IMPACT
    EPSILONDIGITAL
    timologisi_online
    Oxygen
    Primer
    Meg
    PROSVASISGO
    MATRapidSign
    SIMPLY
    eskap
    EMDI
    ONESIGN
    Orian
    Pegasus
    CloudCRM
    CloudT
    Parochos

End Enum
Public Enum TaxStatuses As Integer
    None
    Exemption
    Normal
    Redused
    Active
    All
    Customer
    Employee
    OutOfTerritory
    VatInvoice
    Withheld
    ΕΕ
    ΕΛΛΑΣ
    ΕΝΔΟ
    ΕΞΩΤΕΡΙΚΟ
End Enum
Public Enum TaxScales As Integer
    Zero
    VeryLow
    Low
    Normal
    A
    Charges_Z_23_PostProcessing
    ΕΔΩ
    ΕΛΛΑΣ
End Enum
''' <summary>
''' Unknown is -99 and TryToRegister is -1, and -1 has all bits set, so HasFlag with any member is
''' True for it. Busy (3) has the bits of Registered Or Idle, and NotRegistered, at 0, is the
''' default.
''' </summary>
<System.Flags>
Public Enum VaxStatus As Integer
    Unknown = -99
    TryToRegister = -1
    FailToRegister = -2
    NotRegistered = 0
    Registered = 1
    Idle = 2
    Busy = 3
    DoNotDisturb = 4
    InDeviation = 5

End Enum
Public Enum TableCategorie As Integer
    none
    Companies
    Employees
    Contacts
    Materials
    Storage
    Routes
    Documents
    Appointments
    Communications
    Parametric
    System
    Taxes
    Production
    Support
    Invoices
    Logs
    Etc
    Layouts
    Accounting
    Accounts
    Alerts
    Ancillary
    AppTasks
    AssignmentTypes
    Auxiliar
    Auxiliary
    Banks
    Branches
    CRM
    Cad
    Categorie
    Categories
    Cities
    Configuration
    Construct
    Credit
    Customer
    Customers
    Definition
    Delivery
    Device
    DocuTypes
    DueDate
    Financial
    FlowSheets
    HourGroups
    IssuesTypes
    Item
    LocalTables
    Logs2
    MailAccountLogs
    Municipalities
    NoteTemplates
    PaymentMethods
    Permanenties
    PersoneelsBeheer
    PickingList
    Prices
    Pricing
    ProductsAndServices
    ProductsAndServicesGroups
    Qualities
    Queries
    RecentItems
    Root
    Sales
    SecondaryEntry
    SecondaryOptEntry
    Settings
    Shelf
    Supplies
    Tabela
    TableBase
    Tracking
    Transactional
    Truck
    User
    VAT
    Version
    View
    eMailAccounts
End Enum

''' <summary>
''' Millimeters (3) has the bits of Meters Or Centimeters, and Packed (7) contains every bit of the
''' values 1 to 6.
''' </summary>
<System.Flags>
Public Enum InputUnit As Short
    Unknown
    Meters
    Centimeters
    Millimeters
    FEET
    Fractions
    INCHES
    Packed
End Enum

''' <summary>
''' Accountant is 70 and Developer is 99, then the block from Administration runs from 100 to 119. A
''' test such as role &gt;= Accountant therefore matches every member declared after Accountant.
''' </summary>
Public Enum UserRole As Short
    Unknown
    Admin
    User
    PowerUser
    BranchUser
    Accountant = 70
    Developer = 99
    Administration
    Administrator
    DeliveryExtern
    Dev
    Distribution
    Executor
    God
    Manager
    Master
    [Operator]
    Ordinary
    QuaneviaViewer
    SA
    Salesman
    Simple
    SuperAdmin
    SuperUser
    Supervisor
    Warehouse
    collaborator
End Enum

''' <summary>
''' PLC (3) has the bits of Keyboard Or CMForm, and CSV (7) those of Keyboard, CMForm and Mobile.
''' </summary>
<System.Flags>
Public Enum InputMethod As Short
    Unknown
    Keyboard
    CMForm
    PLC
    Mobile
    UltraMess
    Delivery
    CSV
    File
    UltraMobile
    siore
End Enum

Public Enum oTileType As Short
    Empty
    Item
    More
End Enum
''' <summary>
''' The part of a table's caption (Tables resource: "editor caption;list caption") a page shows.
''' </summary>
Public Enum IndexPageOptions As Short
    ''' <summary>
    ''' List is 1 and the only member, so the default 0 has no name.
    ''' </summary>
    List = 1
End Enum
