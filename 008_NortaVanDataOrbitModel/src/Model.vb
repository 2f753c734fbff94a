Imports DevExpress.Xpo
''' <summary>
''' Deferred deletion is turned off, so deleting a Pelates object removes its row outright instead
''' of marking it with a deletion column. A deleted record therefore cannot be restored, and queries
''' need no filter for deleted rows.
''' </summary>
<DeferredDeletion(False)> _
Public Class Pelates
    Inherits XPBaseObject
    ''' <summary>
    ''' XPO calls this constructor when it materializes rows, and code creating a new record must
    ''' pass the Session that will save it; the object stays bound to that session for loading and
    ''' committing.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO runs AfterConstruction only for newly created objects, not for rows loaded from the
    ''' database. It adds nothing here, so a new object starts with .NET defaults (Nothing strings,
    ''' 0, False) rather than the column defaults declared below; initial values belong here if they
    ''' are needed in memory.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' With autoGenerate the key is produced when the object is first saved, so PelCode stays 0 on
    ''' a new unsaved object; anything derived from it, such as the OID alias, reflects 0 until
    ''' commit.
    ''' </summary>
    <Key(autoGenerate:=True)> _
    Public Property PelCode() As Integer
        Get
            Return fPelCode
        End Get
        Set(ByVal Value As Integer)
            ' SetPropertyValue compares Value with the stored field, writes the field through its
            ' ByRef argument and raises a change notification only when they differ, which is how
            ' the Session learns the object is dirty. The string must match the property name
            ' exactly, since XPO uses it to identify the changed member.
            SetPropertyValue(Of Integer)("PelCode", fPelCode, Value)
        End Set
    End Property
    Dim fPelCode As Integer
    ''' <summary>
    ''' ColumnDbDefaultValue only shapes the column definition when XPO creates or updates the
    ''' schema; it never touches fPelName. A new PelName therefore stays Nothing until assigned, and
    ''' Size(35) fixes the column width used for the string.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")> _
    <Size(35)> _
    Public Property PelName() As String
        Get
            Return fPelName
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelName", fPelName, Value)
        End Set
    End Property
    Dim fPelName As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(35)> _
    Public Property PelEpag() As String
        Get
            Return fPelEpag
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelEpag", fPelEpag, Value)
        End Set
    End Property
    Dim fPelEpag As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(35)> _
    Public Property PelAddr() As String
        Get
            Return fPelAddr
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelAddr", fPelAddr, Value)
        End Set
    End Property
    Dim fPelAddr As String

    ''' <summary>
    ''' The database default of zero applies at column level only; in memory fPelTk is already 0
    ''' because Decimal is a value type.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property PelTk() As Decimal
        Get
            Return fPelTk
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelTk", fPelTk, Value)
        End Set
    End Property
    Dim fPelTk As Decimal

    <ColumnDbDefaultValue("(' ')")> _
    <Size(35)> _
    Public Property PelTown() As String
        Get
            Return fPelTown
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelTown", fPelTown, Value)
        End Set
    End Property
    Dim fPelTown As String

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelPlace() As Integer
        Get
            Return fPelPlace
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("PelPlace", fPelPlace, Value)
        End Set
    End Property
    Dim fPelPlace As Integer

    <ColumnDbDefaultValue("(' ')")> _
    <Size(11)> _
    Public Property PelMap() As String
        Get
            Return fPelMap
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelMap", fPelMap, Value)
        End Set
    End Property
    Dim fPelMap As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(20)> _
    Public Property PelAfm() As String
        Get
            Return fPelAfm
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelAfm", fPelAfm, Value)
        End Set
    End Property
    Dim fPelAfm As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(35)> _
    Public Property PelDoy() As String
        Get
            Return fPelDoy
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelDoy", fPelDoy, Value)
        End Set
    End Property
    Dim fPelDoy As String

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelFpa() As Decimal
        Get
            Return fPelFpa
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelFpa", fPelFpa, Value)
        End Set
    End Property
    Dim fPelFpa As Decimal

    <ColumnDbDefaultValue("(' ')")> _
    <Size(25)> _
    Public Property PelTel1() As String
        Get
            Return fPelTel1
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelTel1", fPelTel1, Value)
        End Set
    End Property
    Dim fPelTel1 As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(25)> _
    Public Property PelTel2() As String
        Get
            Return fPelTel2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelTel2", fPelTel2, Value)
        End Set
    End Property
    Dim fPelTel2 As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(25)> _
    Public Property PelTel3() As String
        Get
            Return fPelTel3
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelTel3", fPelTel3, Value)
        End Set
    End Property
    Dim fPelTel3 As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(25)> _
    Public Property PelFax() As String
        Get
            Return fPelFax
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelFax", fPelFax, Value)
        End Set
    End Property
    Dim fPelFax As String

    ''' <summary>
    ''' For Boolean columns the zero default corresponds to False, which also matches the in-memory
    ''' default of the field, so new objects and database-default rows agree.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property PelCutInv() As Boolean
        Get
            Return fPelCutInv
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PelCutInv", fPelCutInv, Value)
        End Set
    End Property
    Dim fPelCutInv As Boolean

    ''' <summary>
    ''' No Size attribute is given here, so the column takes XPO's default string length of 100
    ''' instead of the 35 used by the neighbouring text columns.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")> _
    Public Property PelDrSxol() As String
        Get
            Return fPelDrSxol
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelDrSxol", fPelDrSxol, Value)
        End Set
    End Property
    Dim fPelDrSxol As String

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelProkat() As Decimal
        Get
            Return fPelProkat
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelProkat", fPelProkat, Value)
        End Set
    End Property
    Dim fPelProkat As Decimal

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelEkptosi() As Decimal
        Get
            Return fPelEkptosi
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelEkptosi", fPelEkptosi, Value)
        End Set
    End Property
    Dim fPelEkptosi As Decimal

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelDromol() As Boolean
        Get
            Return fPelDromol
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PelDromol", fPelDromol, Value)
        End Set
    End Property
    Dim fPelDromol As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelSpread() As Boolean
        Get
            Return fPelSpread
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PelSpread", fPelSpread, Value)
        End Set
    End Property
    Dim fPelSpread As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelUSpread() As Boolean
        Get
            Return fPelUSpread
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PelUSpread", fPelUSpread, Value)
        End Set
    End Property
    Dim fPelUSpread As Boolean

    ''' <summary>
    ''' PelCoordX and PelCoordY are stored independently of Longitude and Latitude further down;
    ''' nothing in this class copies one pair into the other, so callers must update whichever pair
    ''' they rely on.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property PelCoordX() As Decimal
        Get
            Return fPelCoordX
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelCoordX", fPelCoordX, Value)
        End Set
    End Property
    Dim fPelCoordX As Decimal

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelCoordY() As Decimal
        Get
            Return fPelCoordY
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelCoordY", fPelCoordY, Value)
        End Set
    End Property
    Dim fPelCoordY As Decimal

    ''' <summary>
    ''' SizeAttribute.Unlimited leaves the column without a fixed length, so it maps to the
    ''' provider's large-text type; it is the only unbounded column in Pelates.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")> _
    <Size(SizeAttribute.Unlimited)> _
    Public Property PelSxolia() As String
        Get
            Return fPelSxolia
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelSxolia", fPelSxolia, Value)
        End Set
    End Property
    Dim fPelSxolia As String

    ''' <summary>
    ''' LastUser, LastUpdate and LastTime are ordinary properties with no logic attached; nothing in
    ''' this class fills them on save, so they reflect the last change only if every writer assigns
    ''' them before committing.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property LastUser() As Integer
        Get
            Return fLastUser
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("LastUser", fLastUser, Value)
        End Set
    End Property
    Dim fLastUser As Integer

    ''' <summary>
    ''' No column default is declared for LastUpdate, and an unassigned Date field holds
    ''' Date.MinValue, so a new object that never sets it saves that value.
    ''' </summary>
    Public Property LastUpdate() As Date
        Get
            Return fLastUpdate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("LastUpdate", fLastUpdate, Value)
        End Set
    End Property
    Dim fLastUpdate As Date

    ''' <summary>
    ''' The column is five characters wide, so a longer value does not fit it; the same width is
    ''' used by the Places copy of this field and by the four PelTime columns.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")> _
    <Size(5)> _
    Public Property LastTime() As String
        Get
            Return fLastTime
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("LastTime", fLastTime, Value)
        End Set
    End Property
    Dim fLastTime As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(20)> _
    Public Property PelLogar() As String
        Get
            Return fPelLogar
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelLogar", fPelLogar, Value)
        End Set
    End Property
    Dim fPelLogar As String

    ''' <summary>
    ''' DealerID is a bare integer column with no association, so XPO neither loads a related object
    ''' nor checks that the number exists elsewhere.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property DealerID() As Integer
        Get
            Return fDealerID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DealerID", fDealerID, Value)
        End Set
    End Property
    Dim fDealerID As Integer

    <ColumnDbDefaultValue("(' ')")> _
    <Size(200)> _
    Public Property PelEmail() As String
        Get
            Return fPelEmail
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelEmail", fPelEmail, Value)
        End Set
    End Property
    Dim fPelEmail As String

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelEkpEpis() As Decimal
        Get
            Return fPelEkpEpis
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelEkpEpis", fPelEkpEpis, Value)
        End Set
    End Property
    Dim fPelEkpEpis As Decimal

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelEkKaPrc() As Decimal
        Get
            Return fPelEkKaPrc
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelEkKaPrc", fPelEkKaPrc, Value)
        End Set
    End Property
    Dim fPelEkKaPrc As Decimal

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelEkEpPrc() As Decimal
        Get
            Return fPelEkEpPrc
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelEkEpPrc", fPelEkEpPrc, Value)
        End Set
    End Property
    Dim fPelEkEpPrc As Decimal

    <ColumnDbDefaultValue("((0))")> _
    Public Property UpdWithSMS() As Boolean
        Get
            Return fUpdWithSMS
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("UpdWithSMS", fUpdWithSMS, Value)
        End Set
    End Property

    Dim fUpdWithSMS As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property Longitude() As Decimal
        Get
            Return fLongitude
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("Longitude", fLongitude, Value)
        End Set
    End Property
    Dim fLongitude As Decimal

    <ColumnDbDefaultValue("((0))")> _
    Public Property Latitude() As Decimal
        Get
            Return fLatitude
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("Latitude", fLatitude, Value)
        End Set
    End Property
    Dim fLatitude As Decimal

    ''' <summary>
    ''' The alias builds a GUID-shaped string from the integer key. PadLeft pads the digits to eight
    ''' with zeros, and a fixed zero tail is appended. For PelCode 42 this gives
    ''' 00000042-0000-0000-0000-000000000000. PadLeft never truncates, so a nine-digit code such as
    ''' 123456789 yields a nine-character first group.
    ''' </summary>
    <PersistentAlias("Concat(PadLeft(ToStr([PelCode]), 8, '0'), '-0000-0000-0000-000000000000')")> _
    Public ReadOnly Property OID() As String
        Get
            ' EvaluateAlias computes the expression from the object's current PelCode, and no OID
            ' column is stored. Because the property is a PersistentAlias, XPO can also translate
            ' it into SQL when OID appears in a filter or sort.
            Return EvaluateAlias("OID")
        End Get
    End Property

    <ColumnDbDefaultValue("(' ')")> _
    <Size(12)> _
    Public Property PelZipCode() As String
        Get
            Return fPelZipCode
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelZipCode", fPelZipCode, Value)
        End Set
    End Property
    Dim fPelZipCode As String

    ''' <summary>
    ''' PelRegionID, PelCountryID and PelFpaExceptionID are plain integers defaulting to 0; as with
    ''' DealerID, no association or foreign key is declared, so lookups must be resolved by the
    ''' caller.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property PelRegionID() As Integer
        Get
            Return fPelRegionID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("PelRegionID", fPelRegionID, Value)
        End Set
    End Property
    Dim fPelRegionID As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelCountryID() As Integer
        Get
            Return fPelCountryID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("PelCountryID", fPelCountryID, Value)
        End Set
    End Property
    Dim fPelCountryID As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelFpaExceptionID() As Integer
        Get
            Return fPelFpaExceptionID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("PelFpaExceptionID", fPelFpaExceptionID, Value)
        End Set
    End Property
    Dim fPelFpaExceptionID As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property PelOrofos() As Decimal
        Get
            Return fPelOrofos
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelOrofos", fPelOrofos, Value)
        End Set
    End Property
    Dim fPelOrofos As Decimal

    ''' <summary>
    ''' The four time-window fields are five-character strings, not time values. Nothing here parses
    ''' them or checks that a From value comes before its UpTo value, so comparisons must handle
    ''' their text form.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")> _
    <Size(5)> _
    Public Property PelTime1From() As String
        Get
            Return fPelTime1From
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelTime1From", fPelTime1From, Value)
        End Set
    End Property
    Dim fPelTime1From As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(5)> _
    Public Property PelTime1UpTo() As String
        Get
            Return fPelTime1UpTo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelTime1UpTo", fPelTime1UpTo, Value)
        End Set
    End Property
    Dim fPelTime1UpTo As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(5)> _
    Public Property PelTime2From() As String
        Get
            Return fPelTime2From
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelTime2From", fPelTime2From, Value)
        End Set
    End Property
    Dim fPelTime2From As String

    <ColumnDbDefaultValue("(' ')")> _
    <Size(5)> _
    Public Property PelTime2UpTo() As String
        Get
            Return fPelTime2UpTo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PelTime2UpTo", fPelTime2UpTo, Value)
        End Set
    End Property
    Dim fPelTime2UpTo As String

    <ColumnDbDefaultValue("((0))")> _
    Public Property SourceID() As Integer
        Get
            Return fSourceID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("SourceID", fSourceID, Value)
        End Set
    End Property
    Dim fSourceID As Integer

    ''' <summary>
    ''' PelFasonNum is a Decimal like the other numeric settings, so fractional values are stored as
    ''' given; nothing in the class rounds or bounds it.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property PelFasonNum() As Decimal
        Get
            Return fPelFasonNum
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PelFasonNum", fPelFasonNum, Value)
        End Set
    End Property
    Dim fPelFasonNum As Decimal

    ''' <summary>
    ''' B2G_AuthorityID is a 20-character string; no format is checked on assignment.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")> _
    <Size(20)> _
    Public Property B2G_AuthorityID() As String
        Get
            Return fB2G_AuthorityID
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("B2G_AuthorityID", fB2G_AuthorityID, Value)
        End Set
    End Property
    Dim fB2G_AuthorityID As String
End Class

''' <summary>
''' As on Pelates, deferred deletion is off, so a deleted Places row is removed immediately; unlike
''' Pelates, this class derives from XPLiteObject.
''' </summary>
<DeferredDeletion(False)> _
Public Class Places
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' PlCode is generated on first save, following the same zero-until-commit rule as PelCode.
    ''' </summary>
    <Key(autoGenerate:=True)> _
    Public Property PlCode() As Integer
        Get
            Return fPlCode
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("PlCode", fPlCode, Value)
        End Set
    End Property
    Dim fPlCode As Integer

    <ColumnDbDefaultValue("(' ')")> _
    <Size(25)> _
    Public Property PlName() As String
        Get
            Return fPlName
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PlName", fPlName, Value)
        End Set
    End Property
    Dim fPlName As String

    ''' <summary>
    ''' PlSeira is a Decimal defaulting to zero; nothing in this class assigns or orders it, so any
    ''' sequence meaning depends on callers writing it.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property PlSeira() As Decimal
        Get
            Return fPlSeira
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PlSeira", fPlSeira, Value)
        End Set
    End Property
    Dim fPlSeira As Decimal

    ''' <summary>
    ''' The seven boolean flags PlSun through PlSat are independent columns each defaulting to
    ''' False; no rule requires any of them to be set, and a new object has all seven False.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property PlSun() As Boolean
        Get
            Return fPlSun
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PlSun", fPlSun, Value)
        End Set
    End Property
    Dim fPlSun As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property PlMon() As Boolean
        Get
            Return fPlMon
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PlMon", fPlMon, Value)
        End Set
    End Property
    Dim fPlMon As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property PlTue() As Boolean
        Get
            Return fPlTue
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PlTue", fPlTue, Value)
        End Set
    End Property
    Dim fPlTue As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property PlThe() As Boolean
        Get
            Return fPlThe
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PlThe", fPlThe, Value)
        End Set
    End Property
    Dim fPlThe As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property PlWed() As Boolean
        Get
            Return fPlWed
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PlWed", fPlWed, Value)
        End Set
    End Property
    Dim fPlWed As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property PlFri() As Boolean
        Get
            Return fPlFri
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PlFri", fPlFri, Value)
        End Set
    End Property
    Dim fPlFri As Boolean

    <ColumnDbDefaultValue("((0))")> _
    Public Property PlSat() As Boolean
        Get
            Return fPlSat
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PlSat", fPlSat, Value)
        End Set
    End Property
    Dim fPlSat As Boolean

    <ColumnDbDefaultValue("(' ')")> _
    <Size(50)> _
    Public Property PlSxolia() As String
        Get
            Return fPlSxolia
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("PlSxolia", fPlSxolia, Value)
        End Set
    End Property
    Dim fPlSxolia As String

    ''' <summary>
    ''' These audit columns repeat the Pelates trio with the same widths and defaults, and likewise
    ''' are filled only by callers.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property LastUser() As Integer
        Get
            Return fLastUser
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("LastUser", fLastUser, Value)
        End Set
    End Property
    Dim fLastUser As Integer

    Public Property LastUpdate() As Date
        Get
            Return fLastUpdate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("LastUpdate", fLastUpdate, Value)
        End Set
    End Property
    Dim fLastUpdate As Date

    <ColumnDbDefaultValue("(' ')")> _
    <Size(5)> _
    Public Property LastTime() As String
        Get
            Return fLastTime
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("LastTime", fLastTime, Value)
        End Set
    End Property
    Dim fLastTime As String

    ''' <summary>
    ''' PlDromolog is a plain integer with default 0 and no declared association, so any link it
    ''' represents is not enforced by XPO.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property PlDromolog() As Integer
        Get
            Return fPlDromolog
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("PlDromolog", fPlDromolog, Value)
        End Set
    End Property
    Dim fPlDromolog As Integer

    ''' <summary>
    ''' Same GUID-shaped alias as Pelates.OID, computed from PlCode: PlCode 7 gives
    ''' 00000007-0000-0000-0000-000000000000. Pelates and Places rows with equal codes therefore
    ''' yield identical OID strings.
    ''' </summary>
    <PersistentAlias("Concat(PadLeft(ToStr([PlCode]), 8, '0'), '-0000-0000-0000-000000000000')")> _
    Public ReadOnly Property OID() As String
        Get
            Return EvaluateAlias("OID")
        End Get
    End Property

End Class

''' <summary>
''' Plates and RoutingNames have the same BaID and BaName shape, but BaName is 25 characters here
''' and 15 there, so a name that fits Plates may not fit RoutingNames.
''' </summary>
Public Class Plates
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    <Key(autoGenerate:=True)> _
    Public Property BaID() As Integer
        Get
            Return fBaID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("BaID", fBaID, Value)
        End Set
    End Property
    Dim fBaID As Integer

    <ColumnDbDefaultValue("(' ')")> _
    <Size(25)> _
    Public Property BaName() As String
        Get
            Return fBaName
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("BaName", fBaName, Value)
        End Set
    End Property
    Dim fBaName As String

End Class
''' <summary>
''' PriceList pairs a generated integer ID with a 50-character description; both price-row classes
''' below hold a PriceListID integer but declare no association to this class.
''' </summary>
Public Class PriceList
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    <Key(autoGenerate:=True)> _
    Public Property ID() As Integer
        Get
            Return fID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("ID", fID, Value)
        End Set
    End Property
    Dim fID As Integer

    <ColumnDbDefaultValue("(' ')")> _
    <Size(50)> _
    Public Property Description() As String
        Get
            Return fDescription
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Description", fDescription, Value)
        End Set
    End Property
    Dim fDescription As String
End Class
''' <summary>
''' PriceListEpi has exactly the same members as PriceListSrv. MasterID and PriceListID are plain
''' integers defaulting to 0, so XPO loads no related objects and enforces no referential integrity.
''' A schema change made to one of the two classes is not applied to the other.
''' </summary>
Public Class PriceListEpi
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    <Key(autoGenerate:=True)> _
    Public Property ID() As Integer
        Get
            Return fID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("ID", fID, Value)
        End Set
    End Property
    Dim fID As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property MasterID() As Integer
        Get
            Return fMasterID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("MasterID", fMasterID, Value)
        End Set
    End Property
    Dim fMasterID As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property PriceListID() As Integer
        Get
            Return fPriceListID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("PriceListID", fPriceListID, Value)
        End Set
    End Property
    Dim fPriceListID As Integer

    ''' <summary>
    ''' Price is a Decimal with a zero column default; a new object also holds 0 in memory until
    ''' assigned.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property Price() As Decimal
        Get
            Return fPrice
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("Price", fPrice, Value)
        End Set
    End Property
    Dim fPrice As Decimal
End Class
''' <summary>
''' Mirrors PriceListEpi member for member in a separate table, with the same unenforced integer
''' references and zero defaults.
''' </summary>
Public Class PriceListSrv
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    <Key(autoGenerate:=True)> _
    Public Property ID() As Integer
        Get
            Return fID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("ID", fID, Value)
        End Set
    End Property
    Dim fID As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property MasterID() As Integer
        Get
            Return fMasterID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("MasterID", fMasterID, Value)
        End Set
    End Property
    Dim fMasterID As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property PriceListID() As Integer
        Get
            Return fPriceListID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("PriceListID", fPriceListID, Value)
        End Set
    End Property
    Dim fPriceListID As Integer

    <ColumnDbDefaultValue("((0))")> _
    Public Property Price() As Decimal
        Get
            Return fPrice
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("Price", fPrice, Value)
        End Set
    End Property
    Dim fPrice As Decimal
End Class
''' <summary>
''' Rafia declares no column defaults at all, unlike the other classes, so rows inserted outside XPO
''' must supply every column or rely on the database schema alone.
''' </summary>
Public Class Rafia
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' The key has no autoGenerate, so the caller must assign a unique OID before committing; an
    ''' unassigned key stays 0, and two new objects saved with the same value collide on insert.
    ''' </summary>
    <Key()> _
    Public Property OID() As Long
        Get
            Return fOID
        End Get
        Set(ByVal Value As Long)
            SetPropertyValue(Of Long)("OID", fOID, Value)
        End Set
    End Property
    Dim fOID As Long

    ''' <summary>
    ''' Size(8000) gives Code a fixed large width rather than the unlimited size used by
    ''' Pelates.PelSxolia.
    ''' </summary>
    <Size(8000)> _
    Public Property Code() As String
        Get
            Return fCode
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Code", fCode, Value)
        End Set
    End Property
    Dim fCode As String

    ''' <summary>
    ''' ORDNRAFI has no declared default, so it is written as whatever Decimal value the object
    ''' holds, 0 if never set.
    ''' </summary>
    Public Property ORDNRAFI() As Decimal
        Get
            Return fORDNRAFI
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("ORDNRAFI", fORDNRAFI, Value)
        End Set
    End Property
    Dim fORDNRAFI As Decimal

    ''' <summary>
    ''' ORDCRAFI holds at most one character.
    ''' </summary>
    <Size(1)> _
    Public Property ORDCRAFI() As String
        Get
            Return fORDCRAFI
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("ORDCRAFI", fORDCRAFI, Value)
        End Set
    End Property
    Dim fORDCRAFI As String
End Class
''' <summary>
''' RoutingNames uses BaID as a generated integer key with a 15-character name column.
''' </summary>
Public Class RoutingNames
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    <Key(autoGenerate:=True)> _
    Public Property BaID() As Integer
        Get
            Return fBaID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("BaID", fBaID, Value)
        End Set
    End Property
    Dim fBaID As Integer

    <ColumnDbDefaultValue("(' ')")> _
    <Size(15)> _
    Public Property BaName() As String
        Get
            Return fBaName
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("BaName", fBaName, Value)
        End Set
    End Property
    Dim fBaName As String

End Class

''' <summary>
''' Routings stores a dated record whose name and status are plain integer references defaulting to
''' 0, with no associations declared.
''' </summary>
Public Class Routings
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    <Key(autoGenerate:=True)> _
    Public Property ID() As Integer
        Get
            Return fID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("ID", fID, Value)
        End Set
    End Property
    Dim fID As Integer

    ''' <summary>
    ''' RoutingDate has no column default, so an unassigned value is saved as Date.MinValue.
    ''' </summary>
    Public Property RoutingDate() As Date
        Get
            Return fRoutingDate
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("RoutingDate", fRoutingDate, Value)
        End Set
    End Property
    Dim fRoutingDate As Date

    <ColumnDbDefaultValue("((0))")> _
    Public Property RoutingNameID() As Integer
        Get
            Return fRoutingNameID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("RoutingNameID", fRoutingNameID, Value)
        End Set
    End Property
    Dim fRoutingNameID As Integer

    ''' <summary>
    ''' RoutingUUID is an ordinary 50-character string; nothing in this class generates or checks
    ''' it, so callers must supply any unique identifier they need.
    ''' </summary>
    <ColumnDbDefaultValue("(' ')")> _
    <Size(50)> _
    Public Property RoutingUUID() As String
        Get
            Return fRoutingUUID
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("RoutingUUID", fRoutingUUID, Value)
        End Set
    End Property
    Dim fRoutingUUID As String

    ''' <summary>
    ''' RoutingStatusID defaults to 0 in both the column and the field; no list of allowed values is
    ''' defined here.
    ''' </summary>
    <ColumnDbDefaultValue("((0))")> _
    Public Property RoutingStatusID() As Integer
        Get
            Return fRoutingStatusID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("RoutingStatusID", fRoutingStatusID, Value)
        End Set
    End Property
    Dim fRoutingStatusID As Integer
End Class
