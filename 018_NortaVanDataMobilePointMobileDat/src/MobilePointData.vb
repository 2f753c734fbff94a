' Declares DevExpress XPO persistent classes, each mapping one table. TRNR rows carry amounts and
' links. MBNC and MBCR are keyed by composite values that the caller supplies (CarpetID and
' ServiceID). RTMG header rows have RTAG rows that point back to them through an indexed RTMG_ID
' Guid. Every property pairs a private backing field with a setter that goes through
' SetPropertyValue, so XPO tracks the change for the next save of the object's session. Rows
' mostly link to one another by plain Guid values rather than XPO associations, so none of these
' classes checks that a linked row exists. Every class can be built either on a given session or
' on XPO's default session.
Imports DevExpress.Xpo

''' <summary>
''' Row type whose identity is the generated TRNR_ID Guid. The ServiceID held in OID is stored with
''' the row but is not its key.
''' </summary>
Public Class TRNR
    Inherits XPLiteObject
    ''' <summary>
    ''' Constructor XPO uses when loading rows, and the one to call when creating a row inside a
    ''' chosen session or unit of work.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Binds the new object to XPO's shared default session, so saving it goes through that session
    ''' and not through any unit of work the caller holds.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    ''' <summary>
    ''' XPO calls this only for newly created objects, not for objects loaded from the store.
    ''' Defaults for new rows belong here, and it sets none at present.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
   
    Private fTRNM_ID As Guid
    Private fTRNR_ID As Guid
    Private fTRNR_ID_REL As Guid
    Private fMTRL_ID As Guid
    ''' <summary>
    ''' A plain field, not a property. XPO still reads and writes it as persistent, but assigning it
    ''' bypasses SetPropertyValue, so no change notification is raised.
    ''' </summary>
    <Persistent> Public OID As ServiceID
    Private fMTRU_ID As Guid
    Private fTRNR_QNT As Decimal
    Private fTRNR_QNT2 As Decimal
    Private fTRNR_VALUE As Decimal
    Private fTRNR_VALUE_PLUS As Decimal
    Private fTRNR_GVALUE As Decimal
    Private fTRNR_GVALUE_PLUS As Decimal
    Private fTRNR_DISCPRC As Decimal
    Private fTRNR_DISC As Decimal
    Private fTRNR_DISC_PLUS As Decimal
    Private fTRNR_NVALUE As Decimal
    Private fTRNR_NVALUE_PLUS As Decimal
    Private fTAXP_ID As Integer
    Private fTAXS_ID As Integer
    Private fTRNR_FPA As Decimal
    Private fTRNR_BC As String
    Private fTRNR_REMARKS As String

    ''' <summary>
    ''' Plain Guid link rather than an object reference. It stays the empty Guid until set, and
    ''' nothing here checks that a matching row exists.
    ''' </summary>
    Public Property TRNM_ID() As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal Value As Guid)
            ' The name string passed to SetPropertyValue must match the property name. If one is
            ' renamed without the other, change notifications are reported under the wrong name;
            ' the same holds for every setter below.
            SetPropertyValue("TRNM_ID", fTRNM_ID, Value)
        End Set
    End Property
    ''' <summary>
    ''' Key(True) makes XPO generate this Guid itself, so callers leave it empty on new objects.
    ''' This Guid, not OID, is how XPO finds the row.
    ''' </summary>
    <Key(True)>
    Public Property TRNR_ID() As Guid
        Get
            Return fTRNR_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("TRNR_ID", fTRNR_ID, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain Guid, with no check that it equals the TRNR_ID of any existing row.
    ''' </summary>
    Public Property TRNR_ID_REL() As Guid
        Get
            Return fTRNR_ID_REL
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("TRNR_ID_REL", fTRNR_ID_REL, Value)
        End Set
    End Property

    Public Property MTRL_ID() As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTRL_ID", fMTRL_ID, Value)
        End Set
    End Property


    Public Property MTRU_ID() As Guid
        Get
            Return fMTRU_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("MTRU_ID", fMTRU_ID, Value)
        End Set
    End Property
    Public Property TRNR_QNT() As Decimal
        Get
            Return fTRNR_QNT
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_QNT", fTRNR_QNT, Value)
        End Set
    End Property
    Public Property TRNR_QNT2() As Decimal
        Get
            Return fTRNR_QNT2
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_QNT2", fTRNR_QNT2, Value)
        End Set
    End Property
    ''' <summary>
    ''' The value, discount, net and tax amounts are stored independently and nothing in this class
    ''' derives one from another. Code that changes a quantity or a rate must recompute the
    ''' dependent amounts itself.
    ''' </summary>
    Public Property TRNR_VALUE() As Decimal
        Get
            Return fTRNR_VALUE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_VALUE", fTRNR_VALUE, Value)
        End Set
    End Property
    Public Property TRNR_VALUE_PLUS() As Decimal
        Get
            Return fTRNR_VALUE_PLUS
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_VALUE_PLUS", fTRNR_VALUE_PLUS, Value)
        End Set
    End Property
    Public Property TRNR_GVALUE() As Decimal
        Get
            Return fTRNR_GVALUE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_GVALUE", fTRNR_GVALUE, Value)
        End Set
    End Property
    Public Property TRNR_GVALUE_PLUS() As Decimal
        Get
            Return fTRNR_GVALUE_PLUS
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_GVALUE_PLUS", fTRNR_GVALUE_PLUS, Value)
        End Set
    End Property
    Public Property TRNR_DISCPRC() As Decimal
        Get
            Return fTRNR_DISCPRC
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_DISCPRC", fTRNR_DISCPRC, Value)
        End Set
    End Property
    Public Property TRNR_DISC() As Decimal
        Get
            Return fTRNR_DISC
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_DISC", fTRNR_DISC, Value)
        End Set
    End Property
    Public Property TRNR_DISC_PLUS() As Decimal
        Get
            Return fTRNR_DISC_PLUS
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_DISC_PLUS", fTRNR_DISC_PLUS, Value)
        End Set
    End Property
    Public Property TRNR_NVALUE() As Decimal
        Get
            Return fTRNR_NVALUE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_NVALUE", fTRNR_NVALUE, Value)
        End Set
    End Property
    Public Property TRNR_NVALUE_PLUS() As Decimal
        Get
            Return fTRNR_NVALUE_PLUS
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_NVALUE_PLUS", fTRNR_NVALUE_PLUS, Value)
        End Set
    End Property
    ''' <summary>
    ''' Integer codes, unlike the Guid links above; both stay 0 until assigned.
    ''' </summary>
    Public Property TAXP_ID() As Integer
        Get
            Return fTAXP_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("TAXP_ID", fTAXP_ID, Value)
        End Set
    End Property
    Public Property TAXS_ID() As Integer
        Get
            Return fTAXS_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("TAXS_ID", fTAXS_ID, Value)
        End Set
    End Property
    Public Property TRNR_FPA() As Decimal
        Get
            Return fTRNR_FPA
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("TRNR_FPA", fTRNR_FPA, Value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) asks XPO for an unlimited-length column. TRNR_REMARKS below has no Size, so it
    ''' keeps XPO's default string size of 100 characters and longer remarks exceed its column.
    ''' </summary>
    <Size(-1)>
    Public Property TRNR_BC() As String
        Get
            Return fTRNR_BC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("TRNR_BC", fTRNR_BC, Value)
        End Set
    End Property
    Public Property TRNR_REMARKS() As String
        Get
            Return fTRNR_REMARKS
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("TRNR_REMARKS", fTRNR_REMARKS, Value)
        End Set
    End Property

End Class

''' <summary>
''' Composite value whose four members each map to a named column. It is the stored OID of TRNR and
''' the key of MBCR, so no two MBCR rows may share all four parts.
''' </summary>
Public Structure ServiceID
    <Persistent("SZN_ID")> Public SZN_ID As Guid
    <Persistent("TRNC_CODE")> Public TRNC_CODE As Long
    <Persistent("TRNC_COUNTER")> Public TRNC_COUNTER As Short
    <Persistent("PRDT_ID")> Public PRDT_ID As Guid
End Structure

''' <summary>
''' Record keyed by a caller-supplied CarpetID rather than a generated value.
''' </summary>
Public Class MBNC
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' Key without auto-generation: all three parts must be filled before the first save, because
    ''' XPO locates the stored row by this value.
    ''' </summary>
    <Key> <Persistent> Public OID As CarpetID
    ''' <summary>
    ''' Typed as MTRC, CLRM, SZ and STGL rather than as Guids, so how each is stored follows those
    ''' types' own mapping.
    ''' </summary>
    Private fMTRC_ID As MTRC
    Private fCLRM_ID As CLRM
    Private fSZ_ID As SZ
    Private fMBNC_POSITION As STGL
    Private fMBNC_WIDTH As Decimal
    ''' <summary>
    ''' The spelling stays as it is because the same name is used in the SetPropertyValue string
    ''' below.
    ''' </summary>
    Private fMBNC_HEIGTH As Decimal
    ''' <summary>
    ''' These dates hold Date's default value until assigned, and nothing here enforces an order
    ''' between them.
    ''' </summary>
    Private fMBNC_WASHING As Date
    Private fMBNC_DRY As Date
    Private fMBNC_PACKING As Date
    Private fMBNC_DEPOSITION As Date
    Private fMBNC_FCN As Boolean
    Private fMBNC_UPD As Boolean
    Private fEntryUnit As Short

    ''' <summary>
    ''' NonPersistent, so no column is created. It returns the TRNC_CODE part of OID, for example
    ''' 1234567 when OID.TRNC_CODE is 1234567, and it changes only when OID changes.
    ''' </summary>
    <NonPersistent()>
    Public ReadOnly Property Ean8 As Long
        Get
            Return OID.TRNC_CODE
        End Get
    End Property
    Public Property MTRC_ID() As MTRC
        Get
            Return fMTRC_ID
        End Get
        Set(ByVal Value As MTRC)
            SetPropertyValue("MTRC_ID", fMTRC_ID, Value)
        End Set
    End Property
    Public Property CLRM_ID() As CLRM
        Get
            Return fCLRM_ID
        End Get
        Set(ByVal Value As CLRM)
            SetPropertyValue("CLRM_ID", fCLRM_ID, Value)
        End Set
    End Property
    Public Property SZ_ID() As SZ
        Get
            Return fSZ_ID
        End Get
        Set(ByVal Value As SZ)
            SetPropertyValue("SZ_ID", fSZ_ID, Value)
        End Set
    End Property
    Public Property MBNC_POSITION As STGL
        Get
            Return fMBNC_POSITION
        End Get
        Set(ByVal Value As STGL)
            SetPropertyValue("MBNC_POSITION", fMBNC_POSITION, Value)
        End Set
    End Property
    Public Property MBNC_WIDTH() As Decimal
        Get
            Return fMBNC_WIDTH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MBNC_WIDTH", fMBNC_WIDTH, Value)
        End Set
    End Property
    Public Property MBNC_HEIGTH() As Decimal
        Get
            Return fMBNC_HEIGTH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MBNC_HEIGTH", fMBNC_HEIGTH, Value)
        End Set
    End Property
    Public Property MBNC_WASHING() As Date
        Get
            Return fMBNC_WASHING
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBNC_WASHING", fMBNC_WASHING, Value)
        End Set
    End Property
    Public Property MBNC_DRY() As Date
        Get
            Return fMBNC_DRY
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBNC_DRY", fMBNC_DRY, Value)
        End Set
    End Property
    Public Property MBNC_PACKING() As Date
        Get
            Return fMBNC_PACKING
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBNC_PACKING", fMBNC_PACKING, Value)
        End Set
    End Property
    Public Property MBNC_DEPOSITION() As Date
        Get
            Return fMBNC_DEPOSITION
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBNC_DEPOSITION", fMBNC_DEPOSITION, Value)
        End Set
    End Property
    Public Property MBNC_FCN() As Boolean
        Get
            Return fMBNC_FCN
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MBNC_FCN", fMBNC_FCN, Value)
        End Set
    End Property
    Public Property MBNC_UPD() As Boolean
        Get
            Return fMBNC_UPD
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MBNC_UPD", fMBNC_UPD, Value)
        End Set
    End Property
    ''' <summary>
    ''' The Set block has no argument list, so it uses the implicit Value parameter, which is typed
    ''' as Short.
    ''' </summary>
    Public Property EntryUnit As Short
        Get
            Return fEntryUnit
        End Get
        Set
            SetPropertyValue("EntryUnit", fEntryUnit, Value)
        End Set
    End Property
End Class

''' <summary>
''' Keyed by a full four-part ServiceID supplied by the caller. Two MBCR objects for the same four
''' values refer to the same row.
''' </summary>
Public Class MBCR
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' Key and Persistent in one attribute block, which is the same as two separate blocks; no
    ''' auto-generation, so every part must be set before saving.
    ''' </summary>
    <Key, Persistent> Public OID As ServiceID

    Private fMBCR_QNT As Decimal
    Private fMBCR_CANCEL As Boolean
    Private fMBCR_ED As Date

    Public Property MBCR_QNT() As Decimal
        Get
            Return fMBCR_QNT
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("MBCR_QNT", fMBCR_QNT, Value)
        End Set
    End Property
    Public Property MBCR_CANCEL() As Boolean
        Get
            Return fMBCR_CANCEL
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("MBCR_CANCEL", fMBCR_CANCEL, Value)
        End Set
    End Property
    Public Property MBCR_ED() As Date
        Get
            Return fMBCR_ED
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("MBCR_ED", fMBCR_ED, Value)
        End Set
    End Property

End Class

''' <summary>
''' Same first three members and column names as ServiceID, but without PRDT_ID. As MBNC's key, the
''' three values together must be unique among MBNC rows.
''' </summary>
Public Structure CarpetID
    <Persistent("SZN_ID")> Public SZN_ID As Guid
    <Persistent("TRNC_CODE")> Public TRNC_CODE As Long
    <Persistent("TRNC_COUNTER")> Public TRNC_COUNTER As Short
End Structure

''' <summary>
''' Header row with a generated Guid key. RTAG rows refer to it by storing its RTMG_ID value.
''' </summary>
Public Class RTMG
    Inherits XPLiteObject

    Private fRTMG_ID As Guid
    Private fRTMG_DATE As Date
    Private fRTMG_REMARKS As String
    Private fSTORAGE_F As Guid
    Private fSTORAGE_T As Guid
    Private fTRCK_ID As Guid
    Private fRTMG_BCNF As Integer
    Private fRTMG_BCNT As Integer
    Private fRTMG_KM As Decimal
    Private fRTMG_COLOR As String
    Private fRTMG_SCHENARIO As Integer

    <Key(True)>
    Public Property RTMG_ID As Guid
        Get
            Return fRTMG_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("RTMG_ID", fRTMG_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' Named index IX_RTMG_DATE on the date column, so lookups and sorting of headers by date can
    ''' use it.
    ''' </summary>
    <Indexed(Name:="IX_RTMG_DATE")>
    Public Property RTMG_DATE() As Date
        Get
            Return fRTMG_DATE
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("RTMG_DATE", fRTMG_DATE, Value)
        End Set
    End Property
    Public Property RTMG_REMARKS() As String
        Get
            Return fRTMG_REMARKS
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("RTMG_REMARKS", fRTMG_REMARKS, Value)
        End Set
    End Property
    ''' <summary>
    ''' Plain Guid values stored as given. Nothing here requires them to differ from each other or
    ''' to match any other row.
    ''' </summary>
    Public Property STORAGE_F As Guid
        Get
            Return fSTORAGE_F
        End Get
        Set(value As Guid)
            SetPropertyValue("STORAGE_F", fSTORAGE_F, value)
        End Set
    End Property
    Public Property STORAGE_T As Guid
        Get
            Return fSTORAGE_T
        End Get
        Set(value As Guid)
            SetPropertyValue("STORAGE_T", fSTORAGE_T, value)
        End Set
    End Property
    Public Property TRCK_ID As Guid
        Get
            Return fTRCK_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("TRCK_ID", fTRCK_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' Integer values stored as entered, with no range or order between them enforced in this
    ''' class.
    ''' </summary>
    Public Property RTMG_BCNF() As Integer
        Get
            Return fRTMG_BCNF
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("RTMG_BCNF", fRTMG_BCNF, Value)
        End Set
    End Property
    Public Property RTMG_BCNT() As Integer
        Get
            Return fRTMG_BCNT
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("RTMG_BCNT", fRTMG_BCNT, Value)
        End Set
    End Property
    Public Property RTMG_KM() As Decimal
        Get
            Return fRTMG_KM
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("RTMG_KM", fRTMG_KM, Value)
        End Set
    End Property
    ''' <summary>
    ''' No Size attribute, so the column gets XPO's default string size of 100 characters.
    ''' </summary>
    Public Property RTMG_COLOR() As String
        Get
            Return fRTMG_COLOR
        End Get
        Set
            SetPropertyValue("RTMG_COLOR", fRTMG_COLOR, Value)
        End Set
    End Property

    Public Property RTMG_SCHENARIO() As Integer
        Get
            Return fRTMG_SCHENARIO
        End Get
        Set
            SetPropertyValue("RTMG_SCHENARIO", fRTMG_SCHENARIO, Value)
        End Set
    End Property

    ''' <summary>
    ''' Same constructor pair as the other classes, placed after the properties; the order has no
    ''' effect on behavior.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class


''' <summary>
''' Row tied to an RTMG header only by the Guid in RTMG_ID. With no XPO association, removing a
''' header leaves these rows untouched unless the calling code deletes them.
''' </summary>
Public Class RTAG

    Inherits XPLiteObject

    Private fRTAG_ID As Guid
    Private fRTMG_ID As Guid
    Private fDataKey As Guid
    Private fRTAG_COUNTER As Integer

    <Key(True)>
    Public Property RTAG_ID As Guid
        Get
            Return fRTAG_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("RTAG_ID", fRTAG_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' Named index IX_RTAG_RTMG_ID serves fetching all rows that belong to one header.
    ''' </summary>
    <Indexed(Name:="IX_RTAG_RTMG_ID")>
    Public Property RTMG_ID As Guid
        Get
            Return fRTMG_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("RTMG_ID", fRTMG_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' Another plain Guid link, stored without any check on what it points to.
    ''' </summary>
    Public Property DataKey As Guid
        Get
            Return fDataKey
        End Get
        Set(value As Guid)
            SetPropertyValue("DataKey", fDataKey, value)
        End Set
    End Property

    ''' <summary>
    ''' No uniqueness or ordering of this counter within a header is enforced here, so any sequence
    ''' must be kept by the caller.
    ''' </summary>
    Public Property RTAG_COUNTER As Integer
        Get
            Return fRTAG_COUNTER
        End Get
        Set(value As Integer)
            SetPropertyValue("RTAG_COUNTER", fRTAG_COUNTER, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    ''' <summary>
    ''' Runs only for newly created RTAG objects, and it assigns no defaults at present.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
