' Maps one wide row to XPO through an XPLiteObject subclass. Each private field backs one public
' property, and each setter goes through SetPropertyValue so the session records the change and
' listeners are notified. The key is a Guid that XPO assigns when a new object is saved, and the
' schema also gives the column a newid() default. Links such as MTRT_ID, MTRU_ID, MTRL_ID_REL,
' TAXS_ID or CMSN_ID are plain Guid or Integer columns rather than XPO references, so nothing here
' loads the related row or checks that it exists. The constructor only hands the Session to the
' base class.
Imports DevExpress.Xpo

''' <summary>
''' Because it derives from XPLiteObject, the table has no optimistic-lock column and no deferred
''' deletion. Saves carry no version check, and Delete removes the row instead of marking it.
''' </summary>
Public Class MTRL
    Inherits XPLiteObject

    ''' <summary>
    ''' An Integer field starts at 0, so an object whose ENTS_ID is never set is saved with 0 rather
    ''' than NULL.
    ''' </summary>
    Private fENTS_ID As Integer  'Int
    Public Property ENTS_ID As Integer
        Get
            Return fENTS_ID
        End Get
        Set(value As Integer)
            ' The string passed to SetPropertyValue must match the property name exactly. It is
            ' the name raised in the change notification and the member XPO marks as modified, so
            ' a mismatch would report a different or unknown property. The value is assigned and
            ' the change raised only when it differs from the current one.
            SetPropertyValue(Of Integer)("ENTS_ID", fENTS_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' Holds a value of the same type as the key of the MTRT class, but as a bare Guid. Guid.Empty,
    ''' the default, is stored when nothing is set.
    ''' </summary>
    Private fMTRT_ID As Guid
    Public Property MTRT_ID As Guid
        Get
            Return fMTRT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("MTRT_ID", fMTRT_ID, value)
        End Set
    End Property

    Private fMTRL_ID As Guid
    ''' <summary>
    ''' Key(True) makes XPO create a new Guid for this key when a new object with an empty key is
    ''' first saved. XPO therefore sends its own value, and the newid() default written into the
    ''' column definition matters only for rows inserted by other means.
    ''' </summary>
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property MTRL_ID() As Guid
        Get
            Return fMTRL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRL_ID", fMTRL_ID, Value)
        End Set
    End Property

    Private fMTRL_ID_REL As Guid
    ''' <summary>
    ''' Has the same Guid type as MTRL_ID, so it can hold the key of another row of this class.
    ''' MTRL_RELATED further down is a separate column of the same type. Neither is checked against
    ''' an existing row here.
    ''' </summary>
    Public Property MTRL_ID_REL() As Guid
        Get
            Return fMTRL_ID_REL
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRL_ID_REL", fMTRL_ID_REL, Value)
        End Set
    End Property

    Private fMTRL_CODE As String
    ''' <summary>
    ''' Size sets the column length XPO uses when it creates the schema: 50 here, 150 for the two
    ''' descriptions, 200 for remarks and -1 for MTRL_3OF9. The setters do not shorten longer
    ''' values.
    ''' </summary>
    <Size(50)>
    Public Property MTRL_CODE() As String
        Get
            Return fMTRL_CODE
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_CODE", fMTRL_CODE, Value)
        End Set
    End Property

    Private fMTRL_CODE2 As String
    <Size(50)>
    Public Property MTRL_CODE2() As String
        Get
            Return fMTRL_CODE2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_CODE2", fMTRL_CODE2, Value)
        End Set
    End Property

    Private fMTRL_GRDESC As String
    <Size(150)>
    Public Property MTRL_GRDESC() As String
        Get
            Return fMTRL_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_GRDESC", fMTRL_GRDESC, Value)
        End Set
    End Property

    Private fMTRL_ENDESC As String
    <Size(150)>
    Public Property MTRL_ENDESC() As String
        Get
            Return fMTRL_ENDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_ENDESC", fMTRL_ENDESC, Value)
        End Set
    End Property

    Private fFCAT_ID As Guid
    Public Property FCAT_ID() As Guid
        Get
            Return fFCAT_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("FCAT_ID", fFCAT_ID, Value)
        End Set
    End Property

    Private fGCAT_ID As Guid
    Public Property GCAT_ID() As Guid
        Get
            Return fGCAT_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("GCAT_ID", fGCAT_ID, Value)
        End Set
    End Property

    Private fSCAT_ID As Guid
    Public Property SCAT_ID() As Guid
        Get
            Return fSCAT_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("SCAT_ID", fSCAT_ID, Value)
        End Set
    End Property

    Private fCOL_ID As Guid
    Public Property COL_ID() As Guid
        Get
            Return fCOL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("COL_ID", fCOL_ID, Value)
        End Set
    End Property

    Private fSZN_ID As Guid
    Public Property SZN_ID() As Guid
        Get
            Return fSZN_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("SZN_ID", fSZN_ID, Value)
        End Set
    End Property

    Private fCNT_ID As Guid
    Public Property CNT_ID() As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("CNT_ID", fCNT_ID, Value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal fields start at 0, so an amount that is never set is saved as 0. The setters accept
    ''' any value, including negatives, because no check sits between the property and
    ''' SetPropertyValue.
    ''' </summary>
    Private fMTRL_RPRICE As Decimal
    Public Property MTRL_RPRICE() As Decimal
        Get
            Return fMTRL_RPRICE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRL_RPRICE", fMTRL_RPRICE, Value)
        End Set
    End Property

    Private fMTRL_RPMIN As Decimal
    Public Property MTRL_RPMIN() As Decimal
        Get
            Return fMTRL_RPMIN
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRL_RPMIN", fMTRL_RPMIN, Value)
        End Set
    End Property


    Private fMTRL_XPRICE As Decimal
    Public Property MTRL_XPRICE() As Decimal
        Get
            Return fMTRL_XPRICE
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRL_XPRICE", fMTRL_XPRICE, Value)
        End Set
    End Property

    Private fMTRL_XBUY As Decimal
    Public Property MTRL_XBUY() As Decimal
        Get
            Return fMTRL_XBUY
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRL_XBUY", fMTRL_XBUY, Value)
        End Set
    End Property

    Private fMTRL_REMARKS As String
    <Size(200)>
    Public Property MTRL_REMARKS() As String
        Get
            Return fMTRL_REMARKS
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_REMARKS", fMTRL_REMARKS, Value)
        End Set
    End Property

    Private fMTRL_SDISC As Decimal
    Public Property MTRL_SDISC() As Decimal
        Get
            Return fMTRL_SDISC
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRL_SDISC", fMTRL_SDISC, Value)
        End Set
    End Property


    ''' <summary>
    ''' Like ENTS_ID and CMSN_ID, this is an Integer link: 0 is stored when it is unset, and no
    ''' referenced object is loaded for it.
    ''' </summary>
    Private fTAXS_ID As Integer
    Public Property TAXS_ID() As Integer
        Get
            Return fTAXS_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("TAXS_ID", fTAXS_ID, Value)
        End Set
    End Property


    ''' <summary>
    ''' Booleans start False, so a new object has this and every other flag below off until they are
    ''' set. AfterConstruction does not change that.
    ''' </summary>
    Private fMTRL_ACTIVE As Boolean
    Public Property MTRL_ACTIVE() As Boolean
        Get
            Return fMTRL_ACTIVE
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRL_ACTIVE", fMTRL_ACTIVE, Value)
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 0, so rows that never set it all share position 0.
    ''' </summary>
    Private fMTRL_GRID_POSITION As Integer
    Public Property MTRL_GRID_POSITION() As Integer
        Get
            Return fMTRL_GRID_POSITION
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("MTRL_GRID_POSITION", fMTRL_GRID_POSITION, Value)
        End Set
    End Property

    Private fMTRL_RELATED As Guid
    Public Property MTRL_RELATED() As Guid
        Get
            Return fMTRL_RELATED
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRL_RELATED", fMTRL_RELATED, Value)
        End Set
    End Property

    Private fMTRU_ID As Guid
    ''' <summary>
    ''' Has the same Guid type as the key of the MTRU class. MTRU_ID_S below is a second column of
    ''' that type, and both default to Guid.Empty.
    ''' </summary>
    Public Property MTRU_ID() As Guid
        Get
            Return fMTRU_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRU_ID", fMTRU_ID, Value)
        End Set
    End Property

    Private fMTRU_ID_S As Guid
    Public Property MTRU_ID_S() As Guid
        Get
            Return fMTRU_ID_S
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRU_ID_S", fMTRU_ID_S, Value)
        End Set
    End Property

    Private fMTPL_ID As Guid
    Public Property MTPL_ID() As Guid
        Get
            Return fMTPL_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTPL_ID", fMTPL_ID, Value)
        End Set
    End Property

    Private fMTRL_EXCLUSIVE As Boolean
    Public Property MTRL_EXCLUSIVE() As Boolean
        Get
            Return fMTRL_EXCLUSIVE
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRL_EXCLUSIVE", fMTRL_EXCLUSIVE, Value)
        End Set
    End Property

    Private fCMSN_ID As Integer
    Public Property CMSN_ID() As Integer
        Get
            Return fCMSN_ID
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("CMSN_ID", fCMSN_ID, Value)
        End Set
    End Property

    Private fMTRL_HCS As Boolean
    Public Property MTRL_HCS() As Boolean
        Get
            Return fMTRL_HCS
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRL_HCS", fMTRL_HCS, Value)
        End Set
    End Property

    Private fMTRL_HSN As Boolean
    Public Property MTRL_HSN() As Boolean
        Get
            Return fMTRL_HSN
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRL_HSN", fMTRL_HSN, Value)
        End Set
    End Property

    Private fMTRL_HPN As Boolean
    Public Property MTRL_HPN() As Boolean
        Get
            Return fMTRL_HPN
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRL_HPN", fMTRL_HPN, Value)
        End Set
    End Property

    Private fMTRL_ACP As Boolean
    Public Property MTRL_ACP() As Boolean
        Get
            Return fMTRL_ACP
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRL_ACP", fMTRL_ACP, Value)
        End Set
    End Property

    Private fACNT_CODE_BUY As String
    <Size(50)>
    Public Property ACNT_CODE_BUY() As String
        Get
            Return fACNT_CODE_BUY
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("ACNT_CODE_BUY", fACNT_CODE_BUY, Value)
        End Set
    End Property

    Private fACNT_CODE_SALE As String
    <Size(50)>
    Public Property ACNT_CODE_SALE() As String
        Get
            Return fACNT_CODE_SALE
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("ACNT_CODE_SALE", fACNT_CODE_SALE, Value)
        End Set
    End Property

    Private fMTRL_OIL_TAX As Decimal
    Public Property MTRL_OIL_TAX() As Decimal
        Get
            Return fMTRL_OIL_TAX
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("MTRL_OIL_TAX", fMTRL_OIL_TAX, Value)
        End Set
    End Property

    ''' <summary>
    ''' A Long holds up to 18 digits in full, so a 13-digit value fits. Being a number, it keeps no
    ''' leading zeros, and 0 is stored when it is unset.
    ''' </summary>
    Private fMTRL_EAN As Long
    Public Property MTRL_EAN() As Long
        Get
            Return fMTRL_EAN
        End Get
        Set(ByVal Value As Long)
            SetPropertyValue(Of Long)("MTRL_EAN", fMTRL_EAN, Value)
        End Set
    End Property

    Private fMTRL_3OF9 As String
    ''' <summary>
    ''' Size(-1) asks XPO for a text column of unlimited length, unlike the fixed sizes on the other
    ''' strings in this class.
    ''' </summary>
    <Size(-1)>
    Public Property MTRL_3OF9() As String
        Get
            Return fMTRL_3OF9
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_3OF9", fMTRL_3OF9, Value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset MTRL_CD or MTRL_UD reads back as Date.MinValue rather than
    ''' Nothing. Nothing in this class fills either of them in on save.
    ''' </summary>
    Private fMTRL_CD As Date
    Public Property MTRL_CD() As Date
        Get
            Return fMTRL_CD
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("MTRL_CD", fMTRL_CD, Value)
        End Set
    End Property

    Private fMTRL_CU As String
    <Size(50)>
    Public Property MTRL_CU() As String
        Get
            Return fMTRL_CU
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_CU", fMTRL_CU, Value)
        End Set
    End Property

    Private fMTRL_UD As Date
    Public Property MTRL_UD() As Date
        Get
            Return fMTRL_UD
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("MTRL_UD", fMTRL_UD, Value)
        End Set
    End Property

    Private fMTRL_UU As String
    <Size(50)>
    Public Property MTRL_UU() As String
        Get
            Return fMTRL_UU
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_UU", fMTRL_UU, Value)
        End Set
    End Property

    Private fMTRL_SOFTWARE As Boolean
    Public Property MTRL_SOFTWARE() As Boolean
        Get
            Return fMTRL_SOFTWARE
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRL_SOFTWARE", fMTRL_SOFTWARE, Value)
        End Set
    End Property

    Private fMTRL_SUPPORT As Boolean
    Public Property MTRL_SUPPORT() As Boolean
        Get
            Return fMTRL_SUPPORT
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRL_SUPPORT", fMTRL_SUPPORT, Value)
        End Set
    End Property
    Private fMTRL_KAD As String
    <Size(50)>
    Public Property MTRL_KAD() As String
        Get
            Return fMTRL_KAD
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRL_KAD", fMTRL_KAD, Value)
        End Set
    End Property
    ''' <summary>
    ''' Every instance needs a Session. The object belongs to that session, and its saving,
    ''' reloading and change tracking go through it.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here. Place this code in the AfterConstruction method instead.
    End Sub

    ''' <summary>
    ''' Adds nothing beyond the base call, so a new object keeps the type defaults described above:
    ''' Guid.Empty, 0, False, Nothing and Date.MinValue.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place your initialization code here instead of the constructor.
    End Sub

End Class
