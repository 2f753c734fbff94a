' Declares DevExpress XPO persistent classes that map to database tables, one class per table and
' one property per column, with class and property names used as table and column names. Each
' class derives from XPLiteObject and follows the same pattern. A private backing field sits
' behind a public property whose setter calls SetPropertyValue so the owning Session learns of
' each change, and two constructors take either a Session or fall back to Session.DefaultSession.
' No class holds a reference to another; rows are tied together only through Guid columns such as
' TRNM_ID, which XPO neither loads nor checks. Keys are either XPO-generated Guids (CRPX, TRNM,
' Appointments) or a public OID field the caller must fill (TRNC, TRCP, TRCR).
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel
''' <summary>
''' Persistent row with an XPO-generated Guid key, a second Guid column, a persisted OID value and
''' one Boolean; it has no behaviour beyond storing these values and reporting their changes.
''' </summary>
Public Class CRPX
    Inherits XPLiteObject
    Private fCRPX_ID As Guid
    ''' <summary>
    ''' Key(True) makes CRPX_ID the primary key and lets XPO generate a new Guid for a new object,
    ''' so code that creates a CRPX need not assign it.
    ''' </summary>
    <Key(True)> _
    Public Property CRPX_ID() As Guid
        Get
            Return fCRPX_ID
        End Get
        Set(ByVal value As Guid)
            ' SetPropertyValue stores the value in the backing field and raises a change
            ' notification under the given name, so the Session can track the object as modified.
            ' The string must match the property name exactly, or the notification reports a
            ' member that does not exist. Assigning the value the field already holds raises no
            ' change.
            SetPropertyValue("CRPX_ID", fCRPX_ID, value)
        End Set
    End Property
    Private fDataKey As Guid
    ''' <summary>
    ''' DataKey is an ordinary column here, not a key: no uniqueness or generation is applied to it,
    ''' unlike the DataKey of Appointments, which is that class's generated key.
    ''' </summary>
    Public Property DataKey() As Guid
        Get
            Return fDataKey
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("DataKey", fDataKey, value)
        End Set
    End Property
    ''' <summary>
    ''' OID is a public field rather than a property, marked Persistent so XPO stores it; assigning
    ''' it bypasses SetPropertyValue, so no change notification is raised. In this class it is not
    ''' the key, whereas TRNC uses a field of the same type as its key.
    ''' </summary>
    <Persistent()> Public OID As CarpetID
    Private fCRPX_OK As Boolean
    Public Property CRPX_OK() As Boolean
        Get
            Return fCRPX_OK
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("CRPX_OK", fCRPX_OK, value)
        End Set
    End Property
    ''' <summary>
    ''' XPO calls this constructor when it loads rows, and code should call it to create objects
    ''' inside a chosen Session or UnitOfWork.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        ' Binds the object to the shared Session.DefaultSession, so it is saved through that
        ' session rather than any unit of work the caller holds; pass a session explicitly when
        ' several objects must commit together.
        MyClass.New(Session.DefaultSession)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Here you can initialize persistent properties of new objects.
    End Sub
End Class
 
''' <summary>
''' Largest row type: an XPO-generated Guid key plus many Guid, Integer, Long, Decimal, Date,
''' Boolean and String columns. Every column is a plain value, so setting a Guid such as CNT_ID
''' neither loads nor validates a related row.
''' </summary>
Public Class TRNM
    Inherits XPLiteObject
    Private fTRNM_ID As Guid
    ''' <summary>
    ''' TRNC, TRCR and Appointments each declare a Guid column named TRNM_ID, but no association is
    ''' declared, so saving or deleting a TRNM does not touch those rows.
    ''' </summary>
    <Key(True)> _
    Public Property TRNM_ID() As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' ENTP_ID and ENTS_ID are Guid columns here, while Appointments declares columns of the same
    ''' names as Integer, so values cannot be copied between the two classes without conversion.
    ''' </summary>
    Private fENTP_ID As Guid
    Public Property ENTP_ID() As Guid
        Get
            Return fENTP_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ENTP_ID", fENTP_ID, value)
        End Set
    End Property
    Private fENTS_ID As Guid
    Public Property ENTS_ID() As Guid
        Get
            Return fENTS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ENTS_ID", fENTS_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' ENTY_ID is Integer both here and in Appointments; an unset value reads as 0.
    ''' </summary>
    Private fENTY_ID As Integer
    Public Property ENTY_ID() As Integer
        Get
            Return fENTY_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ENTY_ID", fENTY_ID, value)
        End Set
    End Property
    Private fCNT_STORAGE_ID As Guid
    Public Property CNT_STORAGE_ID() As Guid
        Get
            Return fCNT_STORAGE_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNT_STORAGE_ID", fCNT_STORAGE_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' CNT_STORAGE_ID and CNT_STORAGE_ID_TO are independent columns; nothing here requires them to
    ''' differ or both to be set.
    ''' </summary>
    Private fCNT_STORAGE_ID_TO As Guid
    Public Property CNT_STORAGE_ID_TO() As Guid
        Get
            Return fCNT_STORAGE_ID_TO
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNT_STORAGE_ID_TO", fCNT_STORAGE_ID_TO, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNM_RELATED and TRNM_S_RELATED are Guid values with no declared association, so XPO does
    ''' not check that any row carries them.
    ''' </summary>
    Private fTRNM_RELATED As Guid
    Public Property TRNM_RELATED() As Guid
        Get
            Return fTRNM_RELATED
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_RELATED", fTRNM_RELATED, value)
        End Set
    End Property
    Private fTRNM_S_RELATED As Guid
    Public Property TRNM_S_RELATED() As Guid
        Get
            Return fTRNM_S_RELATED
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_S_RELATED", fTRNM_S_RELATED, value)
        End Set
    End Property
    Private fTRTD_ID As Guid
    Public Property TRTD_ID() As Guid
        Get
            Return fTRTD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRTD_ID", fTRTD_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNM_FLAG_Q and TRNM_FLAG_V are Decimal, not Boolean, so they can hold any numeric value; no
    ''' range is enforced here.
    ''' </summary>
    Private fTRNM_FLAG_Q As Decimal
    Public Property TRNM_FLAG_Q() As Decimal
        Get
            Return fTRNM_FLAG_Q
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_FLAG_Q", fTRNM_FLAG_Q, value)
        End Set
    End Property
    Private fTRNM_FLAG_V As Decimal
    Public Property TRNM_FLAG_V() As Decimal
        Get
            Return fTRNM_FLAG_V
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_FLAG_V", fTRNM_FLAG_V, value)
        End Set
    End Property
    ''' <summary>
    ''' Date is a non-nullable value type, so an unset TRNM_DATE reads as Date.MinValue rather than
    ''' Nothing; code testing for a missing date must compare against that value.
    ''' </summary>
    Private fTRNM_DATE As Date
    Public Property TRNM_DATE() As Date
        Get
            Return fTRNM_DATE
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNM_DATE", fTRNM_DATE, value)
        End Set
    End Property
    Private fTRNM_SERIE As Guid
    Public Property TRNM_SERIE() As Guid
        Get
            Return fTRNM_SERIE
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_SERIE", fTRNM_SERIE, value)
        End Set
    End Property
    ''' <summary>
    ''' Long maps to a 64-bit integer column; no numbering or uniqueness is generated for TRNM_DOCN
    ''' here, so the caller supplies each value.
    ''' </summary>
    Private fTRNM_DOCN As Long
    Public Property TRNM_DOCN() As Long
        Get
            Return fTRNM_DOCN
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("TRNM_DOCN", fTRNM_DOCN, value)
        End Set
    End Property
    Private fCNT_ID As Guid
    Public Property CNT_ID() As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    Private fCNAD_ID As Guid
    Public Property CNAD_ID() As Guid
        Get
            Return fCNAD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNAD_ID", fCNAD_ID, value)
        End Set
    End Property
    Private fPAYT_ID As Guid
    Public Property PAYT_ID() As Guid
        Get
            Return fPAYT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("PAYT_ID", fPAYT_ID, value)
        End Set
    End Property
    Private fDLVR_ID As Guid
    Public Property DLVR_ID() As Guid
        Get
            Return fDLVR_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("DLVR_ID", fDLVR_ID, value)
        End Set
    End Property
    Private fTRCK_ID As Guid
    Public Property TRCK_ID() As Guid
        Get
            Return fTRCK_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRCK_ID", fTRCK_ID, value)
        End Set
    End Property
    Private fTRRS_ID As Guid
    Public Property TRRS_ID() As Guid
        Get
            Return fTRRS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRRS_ID", fTRRS_ID, value)
        End Set
    End Property
    Private fCNTD_ID As Integer
    Public Property CNTD_ID() As Integer
        Get
            Return fCNTD_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("CNTD_ID", fCNTD_ID, value)
        End Set
    End Property
    Private fTAXC_ID As Integer
    Public Property TAXC_ID() As Integer
        Get
            Return fTAXC_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TAXC_ID", fTAXC_ID, value)
        End Set
    End Property
    Private fTRNM_MTFR As Integer
    Public Property TRNM_MTFR() As Integer
        Get
            Return fTRNM_MTFR
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRNM_MTFR", fTRNM_MTFR, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNM_STATE, TRNM_SOS and TRNM_PRN start as False for a new object because AfterConstruction
    ''' sets nothing.
    ''' </summary>
    Private fTRNM_STATE As Boolean
    Public Property TRNM_STATE() As Boolean
        Get
            Return fTRNM_STATE
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNM_STATE", fTRNM_STATE, value)
        End Set
    End Property
    Private fTRNM_SOS As Boolean
    Public Property TRNM_SOS() As Boolean
        Get
            Return fTRNM_SOS
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNM_SOS", fTRNM_SOS, value)
        End Set
    End Property
    Private fTRNM_PRN As Boolean
    Public Property TRNM_PRN() As Boolean
        Get
            Return fTRNM_PRN
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNM_PRN", fTRNM_PRN, value)
        End Set
    End Property
    Private fTRNM_REMARKS As String
    ''' <summary>
    ''' Size(120) sets the column length XPO uses when it creates the schema; longer strings are not
    ''' trimmed by this class, so the database decides what happens to them.
    ''' </summary>
    <Size(120)> _
    Public Property TRNM_REMARKS() As String
        Get
            Return fTRNM_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNM_REMARKS", fTRNM_REMARKS, value)
        End Set
    End Property
    Private fTRNM_REMARKS1 As String
    <Size(120)> _
    Public Property TRNM_REMARKS1() As String
        Get
            Return fTRNM_REMARKS1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNM_REMARKS1", fTRNM_REMARKS1, value)
        End Set
    End Property
    ''' <summary>
    ''' The amount columns are stored independently: nothing here computes TRNM_NAMOUNT or
    ''' TRNM_TAMOUNT from TRNM_GAMOUNT, TRNM_DISCPRC or TRNM_DISC. A caller that changes one must
    ''' set any dependent amounts itself. For example, setting TRNM_GAMOUNT to 100 and TRNM_DISCPRC
    ''' to 10 leaves TRNM_DISC and TRNM_NAMOUNT at whatever they held before.
    ''' </summary>
    Private fTRNM_GAMOUNT As Decimal
    Public Property TRNM_GAMOUNT() As Decimal
        Get
            Return fTRNM_GAMOUNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_GAMOUNT", fTRNM_GAMOUNT, value)
        End Set
    End Property
    Private fTRNM_DISCPRC As Decimal
    Public Property TRNM_DISCPRC() As Decimal
        Get
            Return fTRNM_DISCPRC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_DISCPRC", fTRNM_DISCPRC, value)
        End Set
    End Property
    Private fTRNM_DISC As Decimal
    Public Property TRNM_DISC() As Decimal
        Get
            Return fTRNM_DISC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_DISC", fTRNM_DISC, value)
        End Set
    End Property
    Private fTRNM_NAMOUNT As Decimal
    Public Property TRNM_NAMOUNT() As Decimal
        Get
            Return fTRNM_NAMOUNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_NAMOUNT", fTRNM_NAMOUNT, value)
        End Set
    End Property
    Private fTRNM_VAMOUNT As Decimal
    Public Property TRNM_VAMOUNT() As Decimal
        Get
            Return fTRNM_VAMOUNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_VAMOUNT", fTRNM_VAMOUNT, value)
        End Set
    End Property
    Private fTRNM_TAMOUNT As Decimal
    Public Property TRNM_TAMOUNT() As Decimal
        Get
            Return fTRNM_TAMOUNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_TAMOUNT", fTRNM_TAMOUNT, value)
        End Set
    End Property
    Private fTRNM_PRK As Decimal
    Public Property TRNM_PRK() As Decimal
        Get
            Return fTRNM_PRK
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_PRK", fTRNM_PRK, value)
        End Set
    End Property
    Private fTRNM_REMAIN As Decimal
    Public Property TRNM_REMAIN() As Decimal
        Get
            Return fTRNM_REMAIN
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_REMAIN", fTRNM_REMAIN, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNM_CASH, TRNM_CCARD, TRNM_CREDIT and TRNM_CHECK are separate Decimal columns with no check
    ''' that they add up to any total; values of 30, 20, 0 and 0 are accepted alongside a
    ''' TRNM_TAMOUNT of 100.
    ''' </summary>
    Private fTRNM_CASH As Decimal
    Public Property TRNM_CASH() As Decimal
        Get
            Return fTRNM_CASH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_CASH", fTRNM_CASH, value)
        End Set
    End Property
    Private fTRNM_CCARD As Decimal
    Public Property TRNM_CCARD() As Decimal
        Get
            Return fTRNM_CCARD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_CCARD", fTRNM_CCARD, value)
        End Set
    End Property
    Private fTRNM_CREDIT As Decimal
    Public Property TRNM_CREDIT() As Decimal
        Get
            Return fTRNM_CREDIT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_CREDIT", fTRNM_CREDIT, value)
        End Set
    End Property
    Private fTRNM_CHECK As Decimal
    Public Property TRNM_CHECK() As Decimal
        Get
            Return fTRNM_CHECK
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_CHECK", fTRNM_CHECK, value)
        End Set
    End Property
    Private fTRNM_BAD As Decimal
    Public Property TRNM_BAD() As Decimal
        Get
            Return fTRNM_BAD
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNM_BAD", fTRNM_BAD, value)
        End Set
    End Property
    Private fTRNM_CD As Date
    Public Property TRNM_CD() As Date
        Get
            Return fTRNM_CD
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNM_CD", fTRNM_CD, value)
        End Set
    End Property
    Private fTRNM_CU As String
    ''' <summary>
    ''' Size(50) limits the generated column for TRNM_CU, and for TRNM_UU below, to 50 characters.
    ''' </summary>
    <Size(50)> _
    Public Property TRNM_CU() As String
        Get
            Return fTRNM_CU
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNM_CU", fTRNM_CU, value)
        End Set
    End Property
    Private fTRNM_UD As Date
    Public Property TRNM_UD() As Date
        Get
            Return fTRNM_UD
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNM_UD", fTRNM_UD, value)
        End Set
    End Property
    Private fTRNM_UU As String
    <Size(50)> _
    Public Property TRNM_UU() As String
        Get
            Return fTRNM_UU
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNM_UU", fTRNM_UU, value)
        End Set
    End Property
    Private fTRNM_SALER_ID As Guid
    Public Property TRNM_SALER_ID() As Guid
        Get
            Return fTRNM_SALER_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_SALER_ID", fTRNM_SALER_ID, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyClass.New(Session.DefaultSession)
    End Sub
    ''' <summary>
    ''' AfterConstruction runs only when an object is created in code, not when XPO loads a stored
    ''' row. It sets nothing here, so a new TRNM starts with zero amounts, False flags,
    ''' Date.MinValue dates and Nothing strings.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
''' <summary>
''' Row keyed by the public OID field instead of a Guid property; it stores a quantity, dimensions,
''' three remarks, several Boolean flags and four Date columns, with TRNM_ID and the other Guid
''' columns as plain values.
''' </summary>
Public Class TRNC
    Inherits XPLiteObject
    Private fTRNM_ID As Guid
    ''' <summary>
    ''' This Key attribute and the Persistent attribute on the next line both apply to OID, not to
    ''' fTRNM_ID declared above, so OID is the primary key and TRNM_ID is an ordinary column. Key
    ''' without True means XPO generates nothing, so OID must be assigned before the object is
    ''' saved.
    ''' </summary>
    <Key()> _
    <Persistent()> Public OID As CarpetID
    Public Property TRNM_ID() As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property
    Private fMTRC_ID As Guid
    Public Property MTRC_ID() As Guid
        Get
            Return fMTRC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("MTRC_ID", fMTRC_ID, value)
        End Set
    End Property
    Private fCLRM_ID As Guid
    Public Property CLRM_ID() As Guid
        Get
            Return fCLRM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CLRM_ID", fCLRM_ID, value)
        End Set
    End Property
    Private fSZ_ID As Guid
    Public Property SZ_ID() As Guid
        Get
            Return fSZ_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("SZ_ID", fSZ_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNC_QNT is Integer, while TRCR_QNT is Decimal, so a fractional quantity cannot be stored
    ''' here.
    ''' </summary>
    Private fTRNC_QNT As Integer
    Public Property TRNC_QNT() As Integer
        Get
            Return fTRNC_QNT
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TRNC_QNT", fTRNC_QNT, value)
        End Set
    End Property
    Private fTRNC_DATE As Date
    Public Property TRNC_DATE() As Date
        Get
            Return fTRNC_DATE
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_DATE", fTRNC_DATE, value)
        End Set
    End Property
    Private fTRNC_POSITION As Guid
    Public Property TRNC_POSITION() As Guid
        Get
            Return fTRNC_POSITION
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNC_POSITION", fTRNC_POSITION, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNC_WIDTH and TRNC_HEIGTH are stored exactly as given, with no area or other value derived
    ''' from them. The property name, spelling included, is also the column name, so renaming it
    ''' would map to a different column.
    ''' </summary>
    Private fTRNC_WIDTH As Decimal
    Public Property TRNC_WIDTH() As Decimal
        Get
            Return fTRNC_WIDTH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNC_WIDTH", fTRNC_WIDTH, value)
        End Set
    End Property
    Private fTRNC_HEIGTH As Decimal
    Public Property TRNC_HEIGTH() As Decimal
        Get
            Return fTRNC_HEIGTH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNC_HEIGTH", fTRNC_HEIGTH, value)
        End Set
    End Property
    ''' <summary>
    ''' Strings without a Size attribute get XPO's default string column length of 100 characters;
    ''' this holds for all three TRNC remarks.
    ''' </summary>
    Private fTRNC_REMARKS As String
    Public Property TRNC_REMARKS() As String
        Get
            Return fTRNC_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNC_REMARKS", fTRNC_REMARKS, value)
        End Set
    End Property
    Private fTRNC_REMARKS1 As String
    Public Property TRNC_REMARKS1() As String
        Get
            Return fTRNC_REMARKS1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNC_REMARKS1", fTRNC_REMARKS1, value)
        End Set
    End Property
    Private fTRNC_REMARKS2 As String
    Public Property TRNC_REMARKS2() As String
        Get
            Return fTRNC_REMARKS2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRNC_REMARKS2", fTRNC_REMARKS2, value)
        End Set
    End Property
    Private fTRNC_SOS As Boolean
    Public Property TRNC_SOS() As Boolean
        Get
            Return fTRNC_SOS
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_SOS", fTRNC_SOS, value)
        End Set
    End Property
    Private fTRNC_FINALIZED As Boolean
    Public Property TRNC_FINALIZED() As Boolean
        Get
            Return fTRNC_FINALIZED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_FINALIZED", fTRNC_FINALIZED, value)
        End Set
    End Property
    Private fTRNC_MFF As Boolean
    Public Property TRNC_MFF() As Boolean
        Get
            Return fTRNC_MFF
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_MFF", fTRNC_MFF, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNC_PRE_VALUE is stored as set; nothing here derives it from width, height or quantity.
    ''' </summary>
    Private fTRNC_PRE_VALUE As Decimal
    Public Property TRNC_PRE_VALUE() As Decimal
        Get
            Return fTRNC_PRE_VALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNC_PRE_VALUE", fTRNC_PRE_VALUE, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNC_WASHING, TRNC_DRY, TRNC_PACKING and TRNC_DEPOSITION are non-nullable Date columns. An
    ''' unset one reads as Date.MinValue, and no order among them is checked, so a later column may
    ''' hold an earlier value.
    ''' </summary>
    Private fTRNC_WASHING As Date
    Public Property TRNC_WASHING() As Date
        Get
            Return fTRNC_WASHING
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_WASHING", fTRNC_WASHING, value)
        End Set
    End Property
    Private fTRNC_DRY As Date
    Public Property TRNC_DRY() As Date
        Get
            Return fTRNC_DRY
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_DRY", fTRNC_DRY, value)
        End Set
    End Property
    Private fTRNC_PACKING As Date
    Public Property TRNC_PACKING() As Date
        Get
            Return fTRNC_PACKING
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_PACKING", fTRNC_PACKING, value)
        End Set
    End Property
    Private fTRNC_DEPOSITION As Date
    Public Property TRNC_DEPOSITION() As Date
        Get
            Return fTRNC_DEPOSITION
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRNC_DEPOSITION", fTRNC_DEPOSITION, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNC_LOADING is Boolean while the neighbouring columns are Date, so it holds only True or
    ''' False, with no time attached.
    ''' </summary>
    Private fTRNC_LOADING As Boolean
    Public Property TRNC_LOADING() As Boolean
        Get
            Return fTRNC_LOADING
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_LOADING", fTRNC_LOADING, value)
        End Set
    End Property
    ''' <summary>
    ''' TRNC_DISCPRC is stored per row independently of TRNM_DISCPRC; nothing here copies one to the
    ''' other.
    ''' </summary>
    Private fTRNC_DISCPRC As Decimal
    Public Property TRNC_DISCPRC() As Decimal
        Get
            Return fTRNC_DISCPRC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRNC_DISCPRC", fTRNC_DISCPRC, value)
        End Set
    End Property
    Private fTRNC_FCN As Boolean
    Public Property TRNC_FCN() As Boolean
        Get
            Return fTRNC_FCN
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRNC_FCN", fTRNC_FCN, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyClass.New(Session.DefaultSession)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
''' <summary>
''' Row keyed by a public OID field of a different type from TRNC's, holding three remark strings, a
''' date, two Booleans and two Decimal values; unlike TRCR it declares no TRNM_ID column.
''' </summary>
Public Class TRCP
    Inherits XPLiteObject
    ''' <summary>
    ''' Key without True: XPO does not generate OID, so the caller assigns it before saving, and as
    ''' a field it raises no change notification when set.
    ''' </summary>
    <Key()> _
    <Persistent()> Public OID As ServiceID
    Private fTRCP_REMARKS As String
    Public Property TRCP_REMARKS() As String
        Get
            Return fTRCP_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCP_REMARKS", fTRCP_REMARKS, value)
        End Set
    End Property
    Private fTRCP_REMARKS1 As String
    Public Property TRCP_REMARKS1() As String
        Get
            Return fTRCP_REMARKS1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCP_REMARKS1", fTRCP_REMARKS1, value)
        End Set
    End Property
    Private fTRCP_REMARKS2 As String
    Public Property TRCP_REMARKS2() As String
        Get
            Return fTRCP_REMARKS2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCP_REMARKS2", fTRCP_REMARKS2, value)
        End Set
    End Property
    Private fTRCP_PR_DATE As Date
    Public Property TRCP_PR_DATE() As Date
        Get
            Return fTRCP_PR_DATE
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRCP_PR_DATE", fTRCP_PR_DATE, value)
        End Set
    End Property
    ''' <summary>
    ''' TRCP_OK and TRCP_CANCEL are independent flags; nothing stops both from being True.
    ''' </summary>
    Private fTRCP_OK As Boolean
    Public Property TRCP_OK() As Boolean
        Get
            Return fTRCP_OK
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRCP_OK", fTRCP_OK, value)
        End Set
    End Property
    ''' <summary>
    ''' TRCP_PRE_VALUE and TRCP_PRE_PRICE are stored separately; neither is computed from the other.
    ''' </summary>
    Private fTRCP_PRE_VALUE As Decimal
    Public Property TRCP_PRE_VALUE() As Decimal
        Get
            Return fTRCP_PRE_VALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCP_PRE_VALUE", fTRCP_PRE_VALUE, value)
        End Set
    End Property
    Private fTRCP_PRE_PRICE As Decimal
    Public Property TRCP_PRE_PRICE() As Decimal
        Get
            Return fTRCP_PRE_PRICE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCP_PRE_PRICE", fTRCP_PRE_PRICE, value)
        End Set
    End Property
    Private fTRCP_CANCEL As Boolean
    Public Property TRCP_CANCEL() As Boolean
        Get
            Return fTRCP_CANCEL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRCP_CANCEL", fTRCP_CANCEL, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyClass.New(Session.DefaultSession)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
''' <summary>
''' Row keyed like TRCP by a public OID field, storing TRNM_ID and MTRU_ID Guids, a quantity, price
''' and value, a remark, a cancel flag and a date.
''' </summary>
Public Class TRCR
    Inherits XPLiteObject
    Private fTRNM_ID As Guid
    ''' <summary>
    ''' As in TRNC, these attributes bind to OID, not to fTRNM_ID above, and the key is not
    ''' generated.
    ''' </summary>
    <Key()> _
    <Persistent()> Public OID As ServiceID
    Public Property TRNM_ID() As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property
    Private fMTRU_ID As Guid
    Public Property MTRU_ID() As Guid
        Get
            Return fMTRU_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("MTRU_ID", fMTRU_ID, value)
        End Set
    End Property
    Private fTRCR_QNT As Decimal
    Public Property TRCR_QNT() As Decimal
        Get
            Return fTRCR_QNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCR_QNT", fTRCR_QNT, value)
        End Set
    End Property
    Private fTRCR_PRICE As Decimal
    Public Property TRCR_PRICE() As Decimal
        Get
            Return fTRCR_PRICE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCR_PRICE", fTRCR_PRICE, value)
        End Set
    End Property
    ''' <summary>
    ''' TRCR_VALUE is not computed from TRCR_QNT and TRCR_PRICE. With a quantity of 2.5 and a price
    ''' of 4, the stored value stays at whatever was last assigned (0 for a new object) until the
    ''' caller sets 10 itself.
    ''' </summary>
    Private fTRCR_VALUE As Decimal
    Public Property TRCR_VALUE() As Decimal
        Get
            Return fTRCR_VALUE
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("TRCR_VALUE", fTRCR_VALUE, value)
        End Set
    End Property
    Private fTRCR_REMARKS As String
    Public Property TRCR_REMARKS() As String
        Get
            Return fTRCR_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TRCR_REMARKS", fTRCR_REMARKS, value)
        End Set
    End Property
    ''' <summary>
    ''' Setting TRCR_CANCEL changes only this column; the row stays in the table and nothing else is
    ''' updated.
    ''' </summary>
    Private fTRCR_CANCEL As Boolean
    Public Property TRCR_CANCEL() As Boolean
        Get
            Return fTRCR_CANCEL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TRCR_CANCEL", fTRCR_CANCEL, value)
        End Set
    End Property
    Private fTRCR_ED As Date
    Public Property TRCR_ED() As Date
        Get
            Return fTRCR_ED
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TRCR_ED", fTRCR_ED, value)
        End Set
    End Property
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyClass.New(Session.DefaultSession)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

''' <summary>
''' Appointment row with an XPO-generated Guid key, subject and description text, start and end
''' times, several Guid and Integer columns and delivery remarks. Property names are written in
''' square brackets, which in Visual Basic only escape the identifier and do not change the name XPO
''' maps.
''' </summary>
Public Class Appointments
    Inherits XPLiteObject
    Private fDataKey As Guid
    ''' <summary>
    ''' The attribute needs no trailing underscore because Visual Basic continues the line
    ''' implicitly after an attribute; XPO generates DataKey for a new object.
    ''' </summary>
    <Key(True)>
    Public Property [DataKey]() As Guid
        Get
            Return fDataKey
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("DataKey", fDataKey, value)
        End Set
    End Property
    ''' <summary>
    ''' ENTP_ID and ENTS_ID are Integer here but Guid in TRNM, so these columns cannot hold TRNM's
    ''' values of the same names.
    ''' </summary>
    Private fENTP_ID As Integer
    Public Property [ENTP_ID]() As Integer
        Get
            Return fENTP_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ENTP_ID", fENTP_ID, value)
        End Set
    End Property
    Private fENTS_ID As Integer
    Public Property [ENTS_ID]() As Integer
        Get
            Return fENTS_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ENTS_ID", fENTS_ID, value)
        End Set
    End Property
    Private fENTY_ID As Integer
    Public Property [ENTY_ID]() As Integer
        Get
            Return fENTY_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ENTY_ID", fENTY_ID, value)
        End Set
    End Property
    Private fSubject As String
    ''' <summary>
    ''' Size(200) for Subject and Size(500) for Description set the generated column lengths; values
    ''' are not trimmed here.
    ''' </summary>
    <Size(200)>
    Public Property [Subject]() As String
        Get
            Return fSubject
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Subject", fSubject, value)
        End Set
    End Property
    Private fDescription As String
    <Size(500)>
    Public Property [Description]() As String
        Get
            Return fDescription
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Description", fDescription, value)
        End Set
    End Property
    ''' <summary>
    ''' StartDateTime and EndDateTime are set independently with no check that the end follows the
    ''' start, so an appointment from 10:00 to 09:00 is accepted.
    ''' </summary>
    Private fStartDateTime As DateTime
    Public Property [StartDateTime]() As DateTime
        Get
            Return fStartDateTime
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("StartDateTime", fStartDateTime, value)
        End Set
    End Property
    Private fEndDateTime As DateTime
    Public Property [EndDateTime]() As DateTime
        Get
            Return fEndDateTime
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("EndDateTime", fEndDateTime, value)
        End Set
    End Property
    Private fDROM_ID As Guid
    Public Property [DROM_ID]() As Guid
        Get
            Return fDROM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("DROM_ID", fDROM_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' The lowercase name appears both in the property and in the SetPropertyValue string and
    ''' becomes the column name; changing its case in one place but not the other makes the
    ''' notification name differ from the property.
    ''' </summary>
    Private fquantity As Integer
    Public Property [quantity]() As Integer
        Get
            Return fquantity
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("quantity", fquantity, value)
        End Set
    End Property
    Private fCustomerId As Guid
    Public Property [CustomerId]() As Guid
        Get
            Return fCustomerId
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CustomerId", fCustomerId, value)
        End Set
    End Property
    Private fAppointmentType As Guid
    Public Property [AppointmentType]() As Guid
        Get
            Return fAppointmentType
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("AppointmentType", fAppointmentType, value)
        End Set
    End Property
    ''' <summary>
    ''' APPS_ID is Integer while AppointmentType is Guid; nothing here ties the two together.
    ''' </summary>
    Private fAPPS_ID As Integer
    Public Property [APPS_ID]() As Integer
        Get
            Return fAPPS_ID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("APPS_ID", fAPPS_ID, value)
        End Set
    End Property
    Private fTRNM_ID As Guid
    Public Property [TRNM_ID]() As Guid
        Get
            Return fTRNM_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRNM_ID", fTRNM_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' App_RD is a non-nullable DateTime that reads as Date.MinValue when unset. App_RU below has
    ''' no Size attribute, so it uses the default string length of 100.
    ''' </summary>
    Private fApp_RD As DateTime
    Public Property [App_RD]() As DateTime
        Get
            Return fApp_RD
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("App_RD", fApp_RD, value)
        End Set
    End Property
    Private fApp_RU As String
    Public Property [App_RU]() As String
        Get
            Return fApp_RU
        End Get
        Set(ByVal value As String)
            SetPropertyValue("App_RU", fApp_RU, value)
        End Set
    End Property
    Private fDRHG_ID As Guid
    Public Property [DRHG_ID]() As Guid
        Get
            Return fDRHG_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("DRHG_ID", fDRHG_ID, value)
        End Set
    End Property
    Private fREMARKS_DELIVERY As String
    ''' <summary>
    ''' REMARKS_DELIVERY and REMARKS_ETC each allow 250 characters in the generated schema.
    ''' </summary>
    <Size(250)>
    Public Property [REMARKS_DELIVERY]() As String
        Get
            Return fREMARKS_DELIVERY
        End Get
        Set(ByVal value As String)
            SetPropertyValue("REMARKS_DELIVERY", fREMARKS_DELIVERY, value)
        End Set
    End Property
    Private fREMARKS_ETC As String
    <Size(250)>
    Public Property [REMARKS_ETC]() As String
        Get
            Return fREMARKS_ETC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("REMARKS_ETC", fREMARKS_ETC, value)
        End Set
    End Property
    Private fCNAD_ID As Guid
    Public Property [CNAD_ID]() As Guid
        Get
            Return fCNAD_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNAD_ID", fCNAD_ID, value)
        End Set
    End Property
    Private fDROG_ID As Guid
    Public Property [DROG_ID]() As Guid
        Get
            Return fDROG_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("DROG_ID", fDROG_ID, value)
        End Set
    End Property
    Private fTRCK_ID As Guid
    Public Property [TRCK_ID]() As Guid
        Get
            Return fTRCK_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TRCK_ID", fTRCK_ID, value)
        End Set
    End Property
    Private fPRRT_ID As Guid
    Public Property [PRRT_ID]() As Guid
        Get
            Return fPRRT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("PRRT_ID", fPRRT_ID, value)
        End Set
    End Property
    Private fCPNS_ID As Guid
    Public Property [CPNS_ID]() As Guid
        Get
            Return fCPNS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CPNS_ID", fCPNS_ID, value)
        End Set
    End Property
    ''' <summary>
    ''' As in the other classes, loading and session-bound creation go through this overload, while
    ''' the parameterless constructor falls back to Session.DefaultSession.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Sub New()
        MyClass.New(Session.DefaultSession)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
