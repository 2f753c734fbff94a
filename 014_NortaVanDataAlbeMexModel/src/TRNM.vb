' Maps the TRNM table to objects through XPO. Each property reads its private backing field and
' writes through SetPropertyValue, so the owning session sees every change and saves it when it
' commits. Links to other records are kept only as raw Guid or Integer columns, with no declared
' associations, so fetching a related record is always a separate query made by the caller.
' TRNM_ID is the key, and a few columns carry named indexes. No property computes or checks
' another, so amounts, flags and the paired storage and related-row columns stay consistent only
' if callers set them together.
Option Explicit On
Option Infer Off
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata


''' <summary>
''' Turning optimistic locking off removes XPO's lock-version column. If two sessions edit the same
''' TRNM, both commits succeed without a conflict error and the later one's values win.
''' XPCustomObject still keeps deferred deletion, so deleting a TRNM marks the row instead of
''' removing it at once.
''' </summary>
<OptimisticLocking(False)>
Public Class TRNM
    Inherits XPCustomObject

    ''' <summary>
    ''' XPO needs this session constructor both for objects created in code and for rows it loads.
    ''' The session passed in owns the object, tracks its changes, and is the one whose commit
    ''' writes them.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO calls this only for objects created in code, never for rows loaded from the database, so
    ''' defaults for new rows belong here. As written, a new TRNM starts with .NET defaults: zero
    ''' amounts, False flags, Guid.Empty links, Nothing strings and DateTime.MinValue dates.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' These backing fields hold the values XPO loads and saves. Change them only through the
    ''' properties: assigning a field directly skips SetPropertyValue, so the session never learns
    ''' that the object changed.
    ''' </summary>
    Dim fENTP_ID As Integer

    Dim fENTS_ID As Integer

    Dim fENTY_ID As Integer

    Dim fCNT_STORAGE_ID As Guid

    Dim fCNT_STORAGE_ID_TO As Guid

    Dim fTRNM_ID As Guid

    Dim fTRNM_RELATED As Guid

    Dim fTRNM_S_RELATED As Guid

    Dim fTRTD_ID As Guid

    Dim fTRNM_FLAG_Q As Decimal

    Dim fTRNM_FLAG_V As Decimal

    Dim fTRNM_DATE As DateTime

    Dim fTRNM_SERIE As Guid

    Dim fTRNM_DOCN As Long

    Dim fCNT_ID As Guid

    Dim fPAYT_ID As Guid

    Dim fDLVR_ID As Guid

    Dim fTRCK_ID As Guid

    Dim fTRRS_ID As Guid

    Dim fCNTD_ID As Integer

    Dim fTAXC_ID As Integer

    Dim fTRNM_MTFR As Integer

    Dim fTRNM_STATE As Boolean

    Dim fTRNM_SOS As Boolean

    Dim fTRNM_PRN As Boolean

    Dim fTRNM_REMARKS As String

    Dim fTRNM_REMARKS1 As String

    Dim fTRNM_GAMOUNT As Decimal

    Dim fTRNM_DISCPRC As Decimal

    Dim fTRNM_DISC As Decimal

    Dim fTRNM_NAMOUNT As Decimal

    Dim fTRNM_VAMOUNT As Decimal

    Dim fTRNM_TAMOUNT As Decimal

    Dim fTRNM_PRK As Decimal

    Dim fTRNM_REMAIN As Decimal

    Dim fTRNM_CASH As Decimal

    Dim fTRNM_CCARD As Decimal

    Dim fTRNM_CREDIT As Decimal

    Dim fTRNM_CHECK As Decimal

    Dim fTRNM_BAD As Decimal

    Dim fTRNM_CD As DateTime

    Dim fTRNM_CU As String

    Dim fTRNM_UD As DateTime

    Dim fTRNM_UU As String

    Dim fTRNM_SALER_ID As Guid

    Dim fTRNM_SAM1 As Decimal

    Dim fTRNM_SAM2 As Decimal

    Dim fTRNM_SAM3 As Decimal

    Dim fCNAD_ID As Guid

    Dim fCNT_ID_STORAGE_FROM As Guid

    Dim fCNT_ID_STORAGE_TO As Guid

    Dim fTRNM_ID_RELATED As Guid

    Dim fTRNM_ID_S_RELATED As Guid

    Dim fTRSR_ID As Guid

    Dim fCNT_ID_SALER As Guid

    Dim fCPNS_ID As Guid

    ''' <summary>
    ''' Indexed creates a named, non-unique index on this column when XPO builds or updates the
    ''' schema. Despite the PK_ prefix it is not the key, so many TRNM rows can share one ENTP_ID;
    ''' queries that filter on it can use the index.
    ''' </summary>
    <Indexed(Name:="PK_TRNM_ENTP_ID")>
    Public Property ENTP_ID As Integer
        Get
            Return fENTP_ID
        End Get
        Set(value As Integer)
            ' SetPropertyValue compares the new value with the field and, only when they differ,
            ' stores it, raises the change notification and marks the object modified. Setting
            ' ENTP_ID from 5 to 5 leaves the object unchanged, while 5 to 6 queues the column for
            ' the next save. Every setter below follows the same pattern.
            SetPropertyValue(Of Integer)("ENTP_ID", fENTP_ID, value)
        End Set
    End Property

    <Indexed(Name:="PK_TRNM_ENTS_ID")>
    Public Property ENTS_ID As Integer
        Get
            Return fENTS_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("ENTS_ID", fENTS_ID, value)
        End Set
    End Property

    <Indexed(Name:="PK_TRNM_ENTY_ID")>
    Public Property ENTY_ID As Integer
        Get
            Return fENTY_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("ENTY_ID", fENTY_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' CNT_STORAGE_ID and CNT_STORAGE_ID_TO are separate columns from CNT_ID_STORAGE_FROM and
    ''' CNT_ID_STORAGE_TO further down. Nothing here copies one pair into the other, so writing one
    ''' pair leaves the other pair as it was.
    ''' </summary>
    Public Property CNT_STORAGE_ID As Guid
        Get
            Return fCNT_STORAGE_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_STORAGE_ID", fCNT_STORAGE_ID, value)
        End Set
    End Property

    Public Property CNT_STORAGE_ID_TO As Guid
        Get
            Return fCNT_STORAGE_ID_TO
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_STORAGE_ID_TO", fCNT_STORAGE_ID_TO, value)
        End Set
    End Property

    ''' <summary>
    ''' Key(True) makes TRNM_ID the primary key. When the object is saved while the key is still
    ''' Guid.Empty, XPO generates a new Guid for it. Other classes here store this value in their
    ''' own TRNM_ID columns without an association, so they match a TRNM by Guid value alone.
    ''' </summary>
    <Key(True)>
    <ColumnDefaultValue("")>
    Public Property TRNM_ID As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNM_RELATED and TRNM_S_RELATED are stored independently of TRNM_ID_RELATED and
    ''' TRNM_ID_S_RELATED. Only the latter two have indexes, so lookups by the former have no index
    ''' declared here.
    ''' </summary>
    Public Property TRNM_RELATED As Guid
        Get
            Return fTRNM_RELATED
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_RELATED", fTRNM_RELATED, value)
        End Set
    End Property

    Public Property TRNM_S_RELATED As Guid
        Get
            Return fTRNM_S_RELATED
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_S_RELATED", fTRNM_S_RELATED, value)
        End Set
    End Property

    <Indexed(Name:="PK_TRNM_TRTD_ID")>
    Public Property TRTD_ID As Guid
        Get
            Return fTRTD_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRTD_ID", fTRTD_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNM_FLAG_Q and TRNM_FLAG_V are Decimal, not Boolean, so they can hold any number, including
    ''' fractions and negatives. Nothing here restricts their values.
    ''' </summary>
    Public Property TRNM_FLAG_Q As Decimal
        Get
            Return fTRNM_FLAG_Q
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_FLAG_Q", fTRNM_FLAG_Q, value)
        End Set
    End Property

    Public Property TRNM_FLAG_V As Decimal
        Get
            Return fTRNM_FLAG_V
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_FLAG_V", fTRNM_FLAG_V, value)
        End Set
    End Property

    ''' <summary>
    ''' The full DateTime, time part included, is stored as given. To filter by day, use a range
    ''' from midnight to the next midnight instead of an equality test.
    ''' </summary>
    Public Property TRNM_DATE As DateTime
        Get
            Return fTRNM_DATE
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("TRNM_DATE", fTRNM_DATE, value)
        End Set
    End Property

    Public Property TRNM_SERIE As Guid
        Get
            Return fTRNM_SERIE
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_SERIE", fTRNM_SERIE, value)
        End Set
    End Property

    ''' <summary>
    ''' Callers set TRNM_DOCN. The class assigns no number and checks no uniqueness, either on its
    ''' own or combined with TRNM_SERIE.
    ''' </summary>
    Public Property TRNM_DOCN As Long
        Get
            Return fTRNM_DOCN
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("TRNM_DOCN", fTRNM_DOCN, value)
        End Set
    End Property

    <Indexed(Name:="PK_TRNM_CNT_ID")>
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID", fCNT_ID, value)
        End Set
    End Property

    Public Property PAYT_ID As Guid
        Get
            Return fPAYT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("PAYT_ID", fPAYT_ID, value)
        End Set
    End Property

    Public Property DLVR_ID As Guid
        Get
            Return fDLVR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("DLVR_ID", fDLVR_ID, value)
        End Set
    End Property

    Public Property TRCK_ID As Guid
        Get
            Return fTRCK_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRCK_ID", fTRCK_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' TRRS_ID has the same name and type as the key of the TRRS class, but it is a plain Guid with
    ''' no association. Deleting a TRRS leaves this value unchanged here.
    ''' </summary>
    Public Property TRRS_ID As Guid
        Get
            Return fTRRS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRRS_ID", fTRRS_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' CNTD_ID and TAXC_ID are Integer, unlike most link columns here, which are Guid. An unset
    ''' value is therefore 0, not Guid.Empty.
    ''' </summary>
    Public Property CNTD_ID As Integer
        Get
            Return fCNTD_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("CNTD_ID", fCNTD_ID, value)
        End Set
    End Property

    Public Property TAXC_ID As Integer
        Get
            Return fTAXC_ID
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("TAXC_ID", fTAXC_ID, value)
        End Set
    End Property

    Public Property TRNM_MTFR As Integer
        Get
            Return fTRNM_MTFR
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("TRNM_MTFR", fTRNM_MTFR, value)
        End Set
    End Property

    Public Property TRNM_STATE As Boolean
        Get
            Return fTRNM_STATE
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TRNM_STATE", fTRNM_STATE, value)
        End Set
    End Property

    Public Property TRNM_SOS As Boolean
        Get
            Return fTRNM_SOS
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TRNM_SOS", fTRNM_SOS, value)
        End Set
    End Property

    Public Property TRNM_PRN As Boolean
        Get
            Return fTRNM_PRN
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TRNM_PRN", fTRNM_PRN, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(120) sets the column length XPO uses when it creates the column. A string column with
    ''' no Size attribute gets XPO's default of 100 characters, and TRNM_CU and TRNM_UU below are
    ''' limited to 50.
    ''' </summary>
    <Size(120)>
    Public Property TRNM_REMARKS As String
        Get
            Return fTRNM_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRNM_REMARKS", fTRNM_REMARKS, value)
        End Set
    End Property

    <Size(120)>
    Public Property TRNM_REMARKS1 As String
        Get
            Return fTRNM_REMARKS1
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRNM_REMARKS1", fTRNM_REMARKS1, value)
        End Set
    End Property

    ''' <summary>
    ''' The amount columns from TRNM_GAMOUNT to TRNM_BAD are independent Decimals. The class neither
    ''' derives TRNM_NAMOUNT or TRNM_TAMOUNT from the others nor checks any sum, so code that
    ''' changes a discount or an amount must recompute and set every dependent column itself.
    ''' </summary>
    Public Property TRNM_GAMOUNT As Decimal
        Get
            Return fTRNM_GAMOUNT
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_GAMOUNT", fTRNM_GAMOUNT, value)
        End Set
    End Property

    Public Property TRNM_DISCPRC As Decimal
        Get
            Return fTRNM_DISCPRC
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_DISCPRC", fTRNM_DISCPRC, value)
        End Set
    End Property

    Public Property TRNM_DISC As Decimal
        Get
            Return fTRNM_DISC
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_DISC", fTRNM_DISC, value)
        End Set
    End Property

    Public Property TRNM_NAMOUNT As Decimal
        Get
            Return fTRNM_NAMOUNT
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_NAMOUNT", fTRNM_NAMOUNT, value)
        End Set
    End Property

    Public Property TRNM_VAMOUNT As Decimal
        Get
            Return fTRNM_VAMOUNT
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_VAMOUNT", fTRNM_VAMOUNT, value)
        End Set
    End Property

    Public Property TRNM_TAMOUNT As Decimal
        Get
            Return fTRNM_TAMOUNT
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_TAMOUNT", fTRNM_TAMOUNT, value)
        End Set
    End Property

    Public Property TRNM_PRK As Decimal
        Get
            Return fTRNM_PRK
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_PRK", fTRNM_PRK, value)
        End Set
    End Property

    Public Property TRNM_REMAIN As Decimal
        Get
            Return fTRNM_REMAIN
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_REMAIN", fTRNM_REMAIN, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNM_CASH, TRNM_CCARD, TRNM_CREDIT and TRNM_CHECK are stored separately from TRNM_REMAIN.
    ''' For example, with cash 30 and check 20 against a TRNM_TAMOUNT of 60, TRNM_REMAIN keeps
    ''' whatever the caller set rather than becoming 10.
    ''' </summary>
    Public Property TRNM_CASH As Decimal
        Get
            Return fTRNM_CASH
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_CASH", fTRNM_CASH, value)
        End Set
    End Property

    Public Property TRNM_CCARD As Decimal
        Get
            Return fTRNM_CCARD
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_CCARD", fTRNM_CCARD, value)
        End Set
    End Property

    Public Property TRNM_CREDIT As Decimal
        Get
            Return fTRNM_CREDIT
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_CREDIT", fTRNM_CREDIT, value)
        End Set
    End Property

    Public Property TRNM_CHECK As Decimal
        Get
            Return fTRNM_CHECK
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_CHECK", fTRNM_CHECK, value)
        End Set
    End Property

    Public Property TRNM_BAD As Decimal
        Get
            Return fTRNM_BAD
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_BAD", fTRNM_BAD, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNM_CD, TRNM_CU, TRNM_UD and TRNM_UU are plain columns, and no override here fills them on
    ''' save. Callers must set them whenever a row is created or changed.
    ''' </summary>
    Public Property TRNM_CD As DateTime
        Get
            Return fTRNM_CD
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("TRNM_CD", fTRNM_CD, value)
        End Set
    End Property

    <Size(50)>
    Public Property TRNM_CU As String
        Get
            Return fTRNM_CU
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRNM_CU", fTRNM_CU, value)
        End Set
    End Property

    Public Property TRNM_UD As DateTime
        Get
            Return fTRNM_UD
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("TRNM_UD", fTRNM_UD, value)
        End Set
    End Property

    <Size(50)>
    Public Property TRNM_UU As String
        Get
            Return fTRNM_UU
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TRNM_UU", fTRNM_UU, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNM_SALER_ID and CNT_ID_SALER are two separate Guid columns. Setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Property TRNM_SALER_ID As Guid
        Get
            Return fTRNM_SALER_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_SALER_ID", fTRNM_SALER_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' TRNM_SAM1 to TRNM_SAM3 are stored as given and take part in no computation in this class.
    ''' </summary>
    Public Property TRNM_SAM1 As Decimal
        Get
            Return fTRNM_SAM1
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_SAM1", fTRNM_SAM1, value)
        End Set
    End Property

    Public Property TRNM_SAM2 As Decimal
        Get
            Return fTRNM_SAM2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_SAM2", fTRNM_SAM2, value)
        End Set
    End Property

    Public Property TRNM_SAM3 As Decimal
        Get
            Return fTRNM_SAM3
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("TRNM_SAM3", fTRNM_SAM3, value)
        End Set
    End Property

    Public Property CNAD_ID As Guid
        Get
            Return fCNAD_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNAD_ID", fCNAD_ID, value)
        End Set
    End Property

    Public Property CNT_ID_STORAGE_FROM As Guid
        Get
            Return fCNT_ID_STORAGE_FROM
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID_STORAGE_FROM", fCNT_ID_STORAGE_FROM, value)
        End Set
    End Property

    Public Property CNT_ID_STORAGE_TO As Guid
        Get
            Return fCNT_ID_STORAGE_TO
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID_STORAGE_TO", fCNT_ID_STORAGE_TO, value)
        End Set
    End Property

    <Indexed(Name:="PK_TRNM_TRNM_ID_RELATED")>
    Public Property TRNM_ID_RELATED As Guid
        Get
            Return fTRNM_ID_RELATED
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_ID_RELATED", fTRNM_ID_RELATED, value)
        End Set
    End Property

    <Indexed(Name:="PK_TRNM_TRNM_ID_S_RELATED")>
    Public Property TRNM_ID_S_RELATED As Guid
        Get
            Return fTRNM_ID_S_RELATED
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRNM_ID_S_RELATED", fTRNM_ID_S_RELATED, value)
        End Set
    End Property

    <Indexed(Name:="PK_TRNM_TRSR_ID")>
    Public Property TRSR_ID As Guid
        Get
            Return fTRSR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("TRSR_ID", fTRSR_ID, value)
        End Set
    End Property

    Public Property CNT_ID_SALER As Guid
        Get
            Return fCNT_ID_SALER
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID_SALER", fCNT_ID_SALER, value)
        End Set
    End Property

    Public Property CPNS_ID As Guid
        Get
            Return fCPNS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("CPNS_ID", fCPNS_ID, value)
        End Set
    End Property

End Class
