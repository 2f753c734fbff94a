' Maps one scanned carpet to the ScannedCarpets table through XPO, plus a Color lookup class.
' ScannedCarpet stores references to lookup rows and six service slots, raw dimensions with their
' input unit, workflow timestamps, and many numeric codes and flags. Derived values are
' PersistentAlias expressions read through EvaluateAlias, so each formula runs in memory and can
' also be used inside database criteria. Three of them split the OID, padded to 12 digits, into
' Seazon, Collaborator and Code parts. RemToHuman turns the UltraRemark bit mask into 1-based bit
' numbers, which HumanRemsTranlated replaces with PlcRemark descriptions.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General
''' <summary>
''' Persisted to ScannedCarpets. The OID that the Seazon, Collaborator and Code aliases read is
''' inherited from IntBase, since this class does not declare one.
''' </summary>
<DevExpress.Xpo.Persistent("ScannedCarpets")> _
Public Class ScannedCarpet
    Inherits IntBase
    ''' <summary>
    ''' These are the backing fields for the properties below. Each setter passes its field by
    ''' reference to SetPropertyValue, and that call is what records the change with the session.
    ''' </summary>
    Private fCategorie As Categorie
    Private fQuality As Quality
    Private fColor As Color
    Private fSize As Size
    Private fInputMethod As InputMethod
    Private fInputUnit As InputUnit
    Private fLength As Decimal
    Private fWidth As Decimal
    Private fKeep As Boolean
    Private fPacked As DateTime
    Private fShelf As Shelf
    Private fPlaced As DateTime
    Private fTopBorderService As Service
    Private fBottomBorderService As Service
    Private fLeftBorderService As Service
    Private fRightBorderService As Service
    Private fMainService As Service
    Private fOtherServices As Service
    Private fRemark As String
    Private fCheckIn As DateTime
    Private fCheckOut As DateTime

    Private fDocuIn As Integer

    Private fRepairOut As DateTime
    Private fRepairIn As DateTime

    ''' <summary>
    ''' The Ultra fields and the Short fields that follow hold numeric codes stored as they are. Of
    ''' these, only UltraRemark is interpreted in this class, as a 16-bit mask in RemToHuman.
    ''' </summary>
    Private fUltraCategory As Short
    Private fUltraUser As String
    Private fUltraRemark As Short
    Private fUltraCustomer As String
    Private fEm As String

    Private fSecXaliou As Short
    Private fSecFast As Short
    Private fSecLeke As Short
    Private fArithmosLeke As Short
    Private fSecEpexergasias As Short
    Private fSecNaylon As Short
    Private fMetraKrosi As Decimal
    Private fEidosKrosi As Short
    Private fMetraReli As Decimal
    Private fEidosReli As Short
    Private fErgasia As Short
    Private fFilaksi As Boolean
    Private fShaked As DateTime
    Private fWashed As DateTime
    Private fSpreaded As DateTime
    Private fChannel As Short
    Private fArchived As Boolean


    ''' <summary>
    ''' Takes the first 4 of 12 digits: ToStr(OID) is left-padded with '0' to 12 characters, then
    ''' the slice is converted back to an integer. For OID 1023045678 the padded text is
    ''' 001023045678, so Seazon reads 0010, which gives 10. An OID longer than 12 digits is not
    ''' padded, so every slice shifts.
    ''' </summary>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)> _
    <DevExpress.Xpo.PersistentAlias("ToInt(Substring(PadLeft(ToStr([OID]), 12, '0'), 0, 4))"), DevExpress.Xpo.DelayedAttribute()>
    Public ReadOnly Property Seazon() As Short
        Get
            Return EvaluateAlias("Seazon")
        End Get
    End Property

    ''' <summary>
    ''' Takes digits 5 to 7 of the padded OID; for 001023045678 that is 230. ToInt drops leading
    ''' zeros, so 005 comes back as the string 5, which HRCollaborator pads again before matching.
    ''' </summary>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)> _
    <DevExpress.Xpo.PersistentAlias("ToInt(Substring(PadLeft(ToStr([OID]), 12, '0'), 4, 3))"), DevExpress.Xpo.DelayedAttribute()>
    Public ReadOnly Property Collaborator() As String
        Get
            Return EvaluateAlias("Collaborator")
        End Get
    End Property
    ''' <summary>
    ''' Takes the last 5 digits of the padded OID; for 001023045678 that is 45678.
    ''' </summary>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)> _
    <DevExpress.Xpo.PersistentAlias("ToInt(Substring(PadLeft(ToStr([OID]), 12, '0'), 7, 5))"), DevExpress.Xpo.DelayedAttribute()>
    Public ReadOnly Property Code() As Integer
        Get
            Return EvaluateAlias("Code")
        End Get
    End Property
    ''' <summary>
    ''' NoForeignKey on these lookup references keeps the key column but adds no database
    ''' constraint, so the database accepts a key with no matching lookup row.
    ''' </summary>
    <NoForeignKey()>
    Public Property Categorie() As Categorie
        Get
            Return fCategorie
        End Get
        Set(ByVal value As Categorie)
            SetPropertyValue(NameOf(Categorie), fCategorie, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property Quality() As Quality
        Get
            Return fQuality
        End Get
        Set(ByVal value As Quality)
            SetPropertyValue(NameOf(Quality), fQuality, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property Color() As Color
        Get
            Return fColor
        End Get
        Set(ByVal value As Color)
            SetPropertyValue("Color", fColor, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property Size() As Size
        Get
            Return fSize
        End Get
        Set(ByVal value As Size)
            SetPropertyValue("Size", fSize, value)
        End Set
    End Property

    ''' <summary>
    ''' InputMethod and InputUnit both carry the ProductName column role. InputUnit's stored value
    ''' also chooses the divisor in ActualLength and ActualWidth.
    ''' </summary>
    <oColumnRole(FieldRole.ProductName)>
    Public Property InputMethod() As InputMethod
        Get
            Return fInputMethod
        End Get
        Set(ByVal value As InputMethod)
            SetPropertyValue(NameOf(InputMethod), fInputMethod, value)
        End Set
    End Property


    <oColumnRole(FieldRole.ProductName)>
    Public Property InputUnit() As InputUnit
        Get
            Return fInputUnit
        End Get
        Set(ByVal value As InputUnit)
            SetPropertyValue(NameOf(InputUnit), fInputUnit, value)
        End Set
    End Property

    ''' <summary>
    ''' The Validation custom attribute carries a rule expression and a message separated by '|',
    ''' for code that reads XPO custom attributes. The setter itself accepts any value, including
    ''' zero or a negative number.
    ''' </summary>
    <oColumnRole(FieldRole.Amount)>
    <DevExpress.Xpo.CustomAttribute("Validation", "Length >0)|Το μήκος πρέπει να είναι μεγαλύτερο του μηδενός")>
    Public Property Length() As Decimal
        Get
            Return fLength
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Length), fLength, value)
        End Set
    End Property
    ''' <summary>
    ''' Converts Length by InputUnit. A stored value of 2 divides by 100 and 3 divides by 1000, both
    ''' rounded to 2 decimals; any other value keeps Length unchanged. Example: Length 250 with
    ''' InputUnit 2 gives 2.50.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("Iif([InputUnit] = 2, Round([Length] / 100, 2), Iif([InputUnit] = 3, Round([Length] / 1000, 2), [Length]))")> _
    Public ReadOnly Property ActualLength() As Decimal
        Get
            Return EvaluateAlias("ActualLength")
        End Get
    End Property
    <oColumnRole(FieldRole.Amount)>
    <DevExpress.Xpo.CustomAttribute("Validation", "Width >0)|Το πλάτος πρέπει να είναι μεγαλύτερο του μηδενός")>
    Public Property Width() As Decimal
        Get
            Return fWidth
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Width), fWidth, value)
        End Set
    End Property

    ''' <summary>
    ''' Applies the same unit rule as ActualLength to Width; Width 1800 with InputUnit 3 gives 1.80.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("Iif([InputUnit] = 2, Round([Width] / 100, 2), Iif([InputUnit] = 3, Round([Width] / 1000, 2), [Width]))")> _
    Public ReadOnly Property ActualWidth() As Decimal
        Get
            Return EvaluateAlias("ActualWidth")
        End Get
    End Property

    ''' <summary>
    ''' Multiplies the two converted sides and rounds to 2 decimals, so 2.50 by 1.80 gives 4.50.
    ''' Because it is built on the other aliases, it follows InputUnit, unlike Area below.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("Round([ActualLength] * [ActualWidth], 2)")> _
    Public ReadOnly Property ActualMeters() As Decimal
        Get
            Return EvaluateAlias("ActualMeters")
        End Get
    End Property

    ''' <summary>
    ''' ColumnDefaultValue puts False into the column definition, so rows that existed before the
    ''' column was added get False rather than NULL.
    ''' </summary>
    <DevExpress.Xpo.ColumnDefaultValue(False)>
    Public Property Keep() As Boolean
        Get
            Return fKeep
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Keep), fKeep, value)
        End Set
    End Property

    ''' <summary>
    ''' UtcDateTimeConverter stores Packed converted to UTC and converts it back to local time on
    ''' load. CheckIn, CheckOut, Shaked, Washed and Spreaded have no converter and are stored as
    ''' assigned. The named index serves queries that filter on this date.
    ''' </summary>
    <DevExpress.Xpo.Indexed(Name:="ix_sc_Packed"), DevExpress.Xpo.ValueConverter(GetType(DevExpress.Xpo.Metadata.UtcDateTimeConverter))>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property Packed() As DateTime
        Get
            Return fPacked
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(Packed), fPacked, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property Shelf() As Shelf
        Get
            Return fShelf
        End Get
        Set(ByVal value As Shelf)
            SetPropertyValue(NameOf(Shelf), fShelf, value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the same UTC conversion and named index as Packed.
    ''' </summary>
    <DevExpress.Xpo.Indexed(Name:="ix_sc_Placed"), DevExpress.Xpo.ValueConverter(GetType(DevExpress.Xpo.Metadata.UtcDateTimeConverter))>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property Placed() As DateTime
        Get
            Return fPlaced
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(Placed), fPlaced, value)
        End Set
    End Property
    ''' <summary>
    ''' The four border services feed the Repaired alias; MainService and OtherServices do not.
    ''' </summary>
    <NoForeignKey()>
    Public Property TopBorderService() As Service
        Get
            Return fTopBorderService
        End Get
        Set(ByVal value As Service)
            SetPropertyValue("TopBorderService", fTopBorderService, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property BottomBorderService() As Service
        Get
            Return fBottomBorderService
        End Get
        Set(ByVal value As Service)
            SetPropertyValue("BottomBorderService", fBottomBorderService, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property LeftBorderService() As Service
        Get
            Return fLeftBorderService
        End Get
        Set(ByVal value As Service)
            SetPropertyValue("LeftBorderService", fLeftBorderService, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property RightBorderService() As Service
        Get
            Return fRightBorderService
        End Get
        Set(ByVal value As Service)
            SetPropertyValue("RightBorderService", fRightBorderService, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property MainService() As Service
        Get
            Return fMainService
        End Get
        Set(ByVal value As Service)
            SetPropertyValue("MainService", fMainService, value)
        End Set
    End Property
    <NoForeignKey()>
    Public Property OtherServices() As Service
        Get
            Return fOtherServices
        End Get
        Set(ByVal value As Service)
            SetPropertyValue("OtherServices", fOtherServices, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) declares an unlimited-length text column, so Remark is not held to XPO's default
    ''' string size.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Descriptor)>
    Public Property Remark() As String
        Get
            Return fRemark
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Remark", fRemark, value)
        End Set
    End Property
    ''' <summary>
    ''' Indexed but with no converter, so CheckIn and CheckOut are written to the database exactly
    ''' as assigned.
    ''' </summary>
    <DevExpress.Xpo.Indexed(Name:="ix_sc_CheckIn")>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property CheckIn() As DateTime
        Get
            Return fCheckIn
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("CheckIn", fCheckIn, value)
        End Set
    End Property
    <DevExpress.Xpo.Indexed(Name:="ix_sc_CheckOut")>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property CheckOut() As DateTime
        Get
            Return fCheckOut
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("CheckOut", fCheckOut, value)
        End Set
    End Property


    ''' <summary>
    ''' DocuIn is an Integer, not a DateTime, though it carries the same Updated column role as the
    ''' timestamps around it.
    ''' </summary>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property DocuIn() As Integer
        Get
            Return fDocuIn
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("DocuIn", fDocuIn, value)
        End Set
    End Property

    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property RepairOut() As DateTime
        Get
            Return fRepairOut
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("RepairOut", fRepairOut, value)
        End Set
    End Property

    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property RepairIn() As DateTime
        Get
            Return fRepairIn
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("RepairIn", fRepairIn, value)
        End Set
    End Property

    ''' <summary>
    ''' UltraCategory carries the ProductName role; the other Ultra properties have no column role.
    ''' </summary>
    <oColumnRole(FieldRole.ProductName)>
    Public Property UltraCategory() As Short
        Get
            Return fUltraCategory
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(UltraCategory), fUltraCategory, value)
        End Set
    End Property

    Public Property UltraUser() As String
        Get
            Return fUltraUser
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UltraUser), fUltraUser, value)
        End Set
    End Property

    ''' <summary>
    ''' RemToHuman reads UltraRemark as a 16-bit mask. Its result is cached, so a change made here
    ''' after the first read is not reflected on the same instance.
    ''' </summary>
    Public Property UltraRemark() As Short
        Get
            Return fUltraRemark
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(UltraRemark), fUltraRemark, value)
        End Set
    End Property

    Public Property UltraCustomer() As String
        Get
            Return fUltraCustomer
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UltraCustomer), fUltraCustomer, value)
        End Set
    End Property
    Public Property Em() As String
        Get
            Return fEm
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Em), fEm, value)
        End Set
    End Property
    Public Property SecXaliou() As Short
        Get
            Return fSecXaliou
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecXaliou), fSecXaliou, value)
        End Set
    End Property
    Public Property SecFast() As Short
        Get
            Return fSecFast
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecFast), fSecFast, value)
        End Set
    End Property
    Public Property SecLeke() As Short
        Get
            Return fSecLeke
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecLeke), fSecLeke, value)
        End Set
    End Property
    Public Property ArithmosLeke() As Short
        Get
            Return fArithmosLeke
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(ArithmosLeke), fArithmosLeke, value)
        End Set
    End Property
    Public Property SecEpexergasias() As Short
        Get
            Return fSecEpexergasias
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecEpexergasias), fSecEpexergasias, value)
        End Set
    End Property
    Public Property SecNaylon() As Short
        Get
            Return fSecNaylon
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(SecNaylon), fSecNaylon, value)
        End Set
    End Property
    Public Property MetraKrosi() As Decimal
        Get
            Return fMetraKrosi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MetraKrosi), fMetraKrosi, value)
        End Set
    End Property
    ''' <summary>
    ''' EidosKrosi, EidosReli and Ergasia default to 0 at column level; the Sec and Metra fields
    ''' have no such default.
    ''' </summary>
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Public Property EidosKrosi() As Short
        Get
            Return fEidosKrosi
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(EidosKrosi), fEidosKrosi, value)
        End Set
    End Property

    Public Property MetraReli() As Decimal
        Get
            Return fMetraReli
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(MetraReli), fMetraReli, value)
        End Set
    End Property
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Public Property EidosReli() As Short
        Get
            Return fEidosReli
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(EidosReli), fEidosReli, value)
        End Set
    End Property
    <DevExpress.Xpo.ColumnDefaultValue(0)>
    Public Property Ergasia() As Short
        Get
            Return fErgasia
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(Ergasia), fErgasia, value)
        End Set
    End Property
    <DevExpress.Xpo.ColumnDefaultValue(False)>
    Public Property Filaksi() As Boolean
        Get
            Return fFilaksi
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Filaksi), fFilaksi, value)
        End Set
    End Property


    ''' <summary>
    ''' Shaked, Washed and Spreaded are indexed by name for date filtering and stored without UTC
    ''' conversion.
    ''' </summary>
    <DevExpress.Xpo.Indexed(Name:="ix_sc_Shaked")>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property Shaked() As DateTime
        Get
            Return fShaked
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(Shaked), fShaked, value)
        End Set
    End Property

    <DevExpress.Xpo.Indexed(Name:="ix_sc_Washed")>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property Washed() As DateTime
        Get
            Return fWashed
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(Washed), fWashed, value)
        End Set
    End Property

    <DevExpress.Xpo.Indexed(Name:="ix_sc_Spreaded")>
    <NortaVan.Core.General.oColumnRole(NortaVan.Core.General.FieldRole.Updated)>
    Public Property Spreaded() As DateTime
        Get
            Return fSpreaded
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(Spreaded), fSpreaded, value)
        End Set
    End Property
    Public Property Channel() As Short
        Get
            Return fChannel
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(NameOf(Channel), fChannel, value)
        End Set
    End Property

    <DevExpress.Xpo.ColumnDefaultValue(False)>
    Public Property Archived() As Boolean
        Get
            Return fArchived
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Archived), fArchived, value)
        End Set
    End Property

    ''' <summary>
    ''' Only a session constructor is declared, so every instance belongs to an explicit XPO
    ''' session.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub
    <DevExpress.Xpo.PersistentAlias("LeftBorderService.OID<>'00000000-0000-0000-0000-000000000000' OR
                          RightBorderService.OID<>'00000000-0000-0000-0000-000000000000' OR
                          TopBorderService.OID<>'00000000-0000-0000-0000-000000000000' OR
                          BottomBorderService.OID<>'00000000-0000-0000-0000-000000000000'")> _
    Public ReadOnly Property Repaired() As Boolean
        Get
            ' True when any of the four border-service references has an OID that differs from the
            ' GUID literal written in the alias; MainService and OtherServices play no part.
            Return EvaluateAlias("Repaired")
        End Get
    End Property
    ''' <summary>
    ''' Always divides by 100, whatever InputUnit holds: Length 250 and Width 180 give 2.50 times
    ''' 1.80, which is 4.50.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("Round((Length/100)*(Width/100),2)")> _
    Public ReadOnly Property Area() As Decimal
        Get
            Return EvaluateAlias("Area")
        End Get
    End Property
    ''' <summary>
    ''' Uses the same fixed divisor of 100, so it matches ActualLength only when InputUnit is 2.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("Round(Length/100,2)")> _
    Public ReadOnly Property LengthInMeters() As Decimal
        Get
            Return EvaluateAlias("LengthInMeters")
        End Get
    End Property
    <DevExpress.Xpo.PersistentAlias("Round(Width/100,2)")> _
    Public ReadOnly Property WidthInMeters() As Decimal
        Get
            Return EvaluateAlias("WidthInMeters")
        End Get
    End Property

    ''' <summary>
    ''' MetraKrosi and MetraReli are divided by 100 and rounded to 2 decimals, so 1250 becomes
    ''' 12.50.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("Round(MetraKrosi/100,2)")> _
    Public ReadOnly Property MetraKrosiCalc() As Decimal
        Get
            Return EvaluateAlias("MetraKrosiCalc")
        End Get
    End Property
    <DevExpress.Xpo.PersistentAlias("Round(MetraReli/100,2)")> _
    Public ReadOnly Property MetraReliCalc() As Decimal
        Get
            Return EvaluateAlias("MetraReliCalc")
        End Get
    End Property
    ''' <summary>
    ''' GetDate strips the time part of Updated, so rows updated on the same calendar day share one
    ''' Day value for grouping or filtering.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("GetDate(Updated)")>
    Public ReadOnly Property Day() As DateTime
        Get
            Return EvaluateAlias("Day")
        End Get
    End Property

    ''' <summary>
    ''' Cache for RemToHuman, where Nothing means not yet computed. It is never reset, so it keeps
    ''' the first result for this instance.
    ''' </summary>
    Dim fRemToHuman As String = Nothing
    Private Function RemToHuman() As String
        ' Only the first call computes; later calls return the cached text.
        If Object.Equals(fRemToHuman, Nothing) Then
            Dim dlm As String = ","
            ' Writes UltraRemark in binary, pads it to 16 characters, and reverses it so bit 0
            ' comes first. It then joins the characters with commas, which leaves the digits at
            ' even indexes. For UltraRemark 5: 101, padded to 0000000000000101, reversed to
            ' 1010000000000000, joined as 1,0,1,0 and so on. A negative Short yields its 16-bit
            ' two's complement form, so -1 sets all 16 positions.
            Dim strng As String = String.Join(",", Convert.ToString(UltraRemark, 2).ToString().PadLeft(16, "0"c).ToCharArray().Reverse())
            ' Keeps the indexes of '1' characters and maps each even index to a 1-based bit number
            ' with index / 2 + 1. In the example, indexes 0 and 4 give 1 and 3, in ascending bit
            ' order; these whole Double values print without decimals.
            Dim sel = strng.Select(Function(s, index) New With {.s = s, .index = index}).Where(Function(x) x.s = "1").Select(Function(x) x.index / 2 + 1)
            Dim res As String = String.Join(dlm, sel.ToList())
            ' With no set bits the join is empty, so 0 is stored and callers always get text;
            ' UltraRemark 5 yields 1,3.
            If Not String.IsNullOrEmpty(res) Then
                fRemToHuman = res
            Else
                fRemToHuman = "0"
            End If

        End If
        Return fRemToHuman
    End Function

    <DevExpress.Xpo.NonPersistentAttribute(), DevExpress.Xpo.Delayed(True)> _
    Public ReadOnly Property HumanRems() As String
        Get
            Return RemToHuman()
        End Get
    End Property

    <DevExpress.Xpo.NonPersistentAttribute(), DevExpress.Xpo.Delayed(True)> _
    Public ReadOnly Property HumanRemsTranlated() As String
        Get
            ' Splits the cached bit list. For UltraRemark 0 the list holds the single entry 0,
            ' which is looked up like any other code.
            Dim hr = HumanRems.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries).ToList()
            For index As Integer = hr.Count - 1 To 0 Step -1
                ' Runs one query per entry, up to 16, for the first PlcRemark whose PLC_CODE
                ' equals the entry as Int16. A code with no match keeps its number in the output.
                Dim prc = Session.Query(Of PlcRemark).FirstOrDefault(Function(x) x.PLC_CODE = Convert.ToInt16(hr(index)))
                If Not Object.Equals(prc, Nothing) Then
                    hr(index) = prc.DESCRIPTION
                End If
            Next
            ' Rejoins with commas in the original ascending bit order, so descriptions and
            ' unmatched numbers can appear side by side.
            Dim ret = String.Join(",", hr.ToArray)
            Return ret

        End Get
    End Property

    ''' <summary>
    ''' Free join over Collaborator rows whose CODE equals this record's Collaborator text
    ''' left-padded to 3 characters with '0', so 5 becomes 005. Single() returns that one matching
    ''' object.
    ''' </summary>
    <DevExpress.Xpo.Delayed(True)>
    <oColumnRole(FieldRole.Summary)>
    <DevExpress.Xpo.PersistentAlias("[<Collaborator>][PadLeft(^.Collaborator,3,'0')=CODE].Single()")>
    Public ReadOnly Property HRCollaborator() As Collaborator
        Get
            Return EvaluateAlias("HRCollaborator")
        End Get
    End Property
End Class

''' <summary>
''' XPO maps Color to the Colors table, and XmlSerializer writes it under a Color root element. It
''' adds nothing to Auxiliary beyond these attributes and the Alerts category tag.
''' </summary>
<DevExpress.Xpo.Persistent("Colors")> _
<System.Xml.Serialization.XmlRoot(ElementName:="Color")> _
<oTableCategorie(TableCategorie.Alerts, False, False)> _
Public Class Color
    Inherits Auxiliary

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
