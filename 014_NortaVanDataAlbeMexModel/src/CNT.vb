' Maps one CNT row onto an XPO persistent object. Every column is a read/write property over a
' private field: reads return the field, and writes go through SetPropertyValue so the owning
' Session records the change and saves it on its next commit. XPO generates the Guid key. Every
' *_ID property, including those whose values name CNTC or CNTM rows, is a plain Integer or Guid
' column rather than an XPO association, so nothing related is loaded, checked or cleared through
' this class. Optimistic locking is off, so two sessions saving the same row are not detected and
' the later commit wins.
Imports System
Imports DevExpress.Xpo

<OptimisticLocking(False)> _
Partial Public Class CNT
    Inherits XPCustomObject

    ''' <summary>
    ''' XPO uses this Session constructor both for objects it loads from the database and for new
    ''' objects created in code; the Session passed in is the one that tracks the object and later
    ''' saves it.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO calls AfterConstruction only for objects created in code, not for rows it loads, so
    ''' defaults for new rows belong after the base call. None are set here, so every field starts
    ''' at its type default, for example False for CNT_ACTIVE.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    ''' <summary>
    ''' ENTP_ID and ENTS_ID are Integer columns, unlike the Guid identifiers below; CNTF has an
    ''' ENTP_ID of the same type, so the two can be matched without conversion.
    ''' </summary>
    Private fENTP_ID As Integer
    Public Property ENTP_ID As Integer
        Get
            Return fENTP_ID
        End Get
        Set(value As Integer)
            ' The string passed to SetPropertyValue has to equal the property name. XPO stores the
            ' new value into the field by reference and raises its change notification under that
            ' name only when the value actually changes, so a mistyped name reports the change
            ' against the wrong member.
            SetPropertyValue("ENTP_ID", fENTP_ID, value)
        End Set
    End Property


    Private fENTS_ID As Integer
    Public Property ENTS_ID As Integer
        Get
            Return fENTS_ID
        End Get
        Set(value As Integer)
            SetPropertyValue("ENTS_ID", fENTS_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' CNTC also has a CNTT_ID column, so a CNT and the CNTC named by its CNTC_ID can be compared
    ''' on this value, but nothing in either class keeps the two equal.
    ''' </summary>
    Private fCNTT_ID As Guid
    Public Property CNTT_ID As Guid
        Get
            Return fCNTT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTT_ID", fCNTT_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' Holds the CNTC_ID key of a CNTC row as a bare Guid, and XPO leaves it unchanged when that
    ''' CNTC row is deleted, so callers must look the row up themselves and handle a missing one.
    ''' </summary>
    Private fCNTC_ID As Guid
    Public Property CNTC_ID As Guid
        Get
            Return fCNTC_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTC_ID", fCNTC_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' This is a separate column from CNTS_ID_NEW further down; writing either one never updates
    ''' the other.
    ''' </summary>
    Private fCNTS_ID As Guid
    Public Property CNTS_ID As Guid
        Get
            Return fCNTS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTS_ID", fCNTS_ID, value)
        End Set
    End Property


    Private fCNT_ID As Guid
    ''' <summary>
    ''' Key(True) makes XPO assign a fresh Guid to a CNT created in code, so callers need not set
    ''' CNT_ID before saving. The newid() default only becomes part of the column definition when
    ''' XPO creates the table, and it matters for rows inserted by other means.
    ''' </summary>
    <ColumnDbDefaultValue("(newid())")>
    <Key(True)> _
    Public Property CNT_ID As Guid
        Get
            Return fCNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property


    Private fCNT_CODE As String
    ''' <summary>
    ''' Size gives the column length XPO uses when it creates the table, here 20 characters. The
    ''' setter does not check length, so a 25-character code reaches the database unchanged and the
    ''' database decides what happens to it.
    ''' </summary>
    <Size(20)> _
    Public Property CNT_CODE As String
        Get
            Return fCNT_CODE
        End Get
        Set(value As String)
            SetPropertyValue("CNT_CODE", fCNT_CODE, value)
        End Set
    End Property


    Private fCNT_CODE2 As String
    <Size(10)> _
    Public Property CNT_CODE2 As String
        Get
            Return fCNT_CODE2
        End Get
        Set(value As String)
            SetPropertyValue("CNT_CODE2", fCNT_CODE2, value)
        End Set
    End Property


    Private fCNT_GRNAME As String
    <Size(50)> _
    Public Property CNT_GRNAME As String
        Get
            Return fCNT_GRNAME
        End Get
        Set(value As String)
            SetPropertyValue("CNT_GRNAME", fCNT_GRNAME, value)
        End Set
    End Property


    Private fCNT_ENNAME As String
    <Size(50)> _
    Public Property CNT_ENNAME As String
        Get
            Return fCNT_ENNAME
        End Get
        Set(value As String)
            SetPropertyValue("CNT_ENNAME", fCNT_ENNAME, value)
        End Set
    End Property


    Private fCNT_ACTIVE As Boolean
    ''' <summary>
    ''' A Boolean column is never Nothing in the object; a new CNT holds False here until a caller
    ''' sets it.
    ''' </summary>
    Public Property CNT_ACTIVE As Boolean
        Get
            Return fCNT_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNT_ACTIVE", fCNT_ACTIVE, value)
        End Set
    End Property


    Private fCNT_VAT As String
    <Size(20)> _
    Public Property CNT_VAT As String
        Get
            Return fCNT_VAT
        End Get
        Set(value As String)
            SetPropertyValue("CNT_VAT", fCNT_VAT, value)
        End Set
    End Property


    ''' <summary>
    ''' Another Guid stored only as a value; the row it names is neither loaded nor validated here.
    ''' </summary>
    Private fPAYT_ID As Guid
    Public Property PAYT_ID As Guid
        Get
            Return fPAYT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("PAYT_ID", fPAYT_ID, value)
        End Set
    End Property


    Private fCNT_REMARKS As String
    <Size(300)> _
    Public Property CNT_REMARKS As String
        Get
            Return fCNT_REMARKS
        End Get
        Set(value As String)
            SetPropertyValue("CNT_REMARKS", fCNT_REMARKS, value)
        End Set
    End Property


    Private fCNT_REMARKS2 As String
    ''' <summary>
    ''' With no Size attribute, this column and CNT_REMARKS3 get XPO's default string length of 100
    ''' characters, shorter than the 300 allowed for CNT_REMARKS above.
    ''' </summary>
    Public Property CNT_REMARKS2 As String
        Get
            Return fCNT_REMARKS2
        End Get
        Set(value As String)
            SetPropertyValue("CNT_REMARKS2", fCNT_REMARKS2, value)
        End Set
    End Property


    Private fCNT_REMARKS3 As String
    Public Property CNT_REMARKS3 As String
        Get
            Return fCNT_REMARKS3
        End Get
        Set(value As String)
            SetPropertyValue("CNT_REMARKS3", fCNT_REMARKS3, value)
        End Set
    End Property


    ''' <summary>
    ''' The phone, fax and address strings from here to CNT_NUMBER are each limited to 50 characters
    ''' in the schema, and none of their setters checks format or digits.
    ''' </summary>
    Private fCNT_TEL1 As String
    <Size(50)> _
    Public Property CNT_TEL1 As String
        Get
            Return fCNT_TEL1
        End Get
        Set(value As String)
            SetPropertyValue("CNT_TEL1", fCNT_TEL1, value)
        End Set
    End Property


    Private fCNT_TEL2 As String
    <Size(50)> _
    Public Property CNT_TEL2 As String
        Get
            Return fCNT_TEL2
        End Get
        Set(value As String)
            SetPropertyValue("CNT_TEL2", fCNT_TEL2, value)
        End Set
    End Property


    Private fCNT_FAX As String
    <Size(50)> _
    Public Property CNT_FAX As String
        Get
            Return fCNT_FAX
        End Get
        Set(value As String)
            SetPropertyValue("CNT_FAX", fCNT_FAX, value)
        End Set
    End Property


    Private fCNT_TEL_LOCAL As String
    <Size(50)> _
    Public Property CNT_TEL_LOCAL As String
        Get
            Return fCNT_TEL_LOCAL
        End Get
        Set(value As String)
            SetPropertyValue("CNT_TEL_LOCAL", fCNT_TEL_LOCAL, value)
        End Set
    End Property


    Private fCNT_AREACODE As String
    <Size(50)> _
    Public Property CNT_AREACODE As String
        Get
            Return fCNT_AREACODE
        End Get
        Set(value As String)
            SetPropertyValue("CNT_AREACODE", fCNT_AREACODE, value)
        End Set
    End Property


    Private fCNT_STREET As String
    <Size(50)> _
    Public Property CNT_STREET As String
        Get
            Return fCNT_STREET
        End Get
        Set(value As String)
            SetPropertyValue("CNT_STREET", fCNT_STREET, value)
        End Set
    End Property


    Private fCNT_AREA As String
    <Size(50)> _
    Public Property CNT_AREA As String
        Get
            Return fCNT_AREA
        End Get
        Set(value As String)
            SetPropertyValue("CNT_AREA", fCNT_AREA, value)
        End Set
    End Property


    Private fCNT_CITY As String
    <Size(50)> _
    Public Property CNT_CITY As String
        Get
            Return fCNT_CITY
        End Get
        Set(value As String)
            SetPropertyValue("CNT_CITY", fCNT_CITY, value)
        End Set
    End Property


    Private fCNT_NUMBER As String
    <Size(50)> _
    Public Property CNT_NUMBER As String
        Get
            Return fCNT_NUMBER
        End Get
        Set(value As String)
            SetPropertyValue("CNT_NUMBER", fCNT_NUMBER, value)
        End Set
    End Property


    ''' <summary>
    ''' The Decimal value is stored exactly as assigned; the setter applies no range or rounding.
    ''' </summary>
    Private fCNT_DISCPRC As Decimal
    Public Property CNT_DISCPRC As Decimal
        Get
            Return fCNT_DISCPRC
        End Get
        Set(value As Decimal)
            SetPropertyValue("CNT_DISCPRC", fCNT_DISCPRC, value)
        End Set
    End Property


    Private fCNT_KEPYO As Boolean
    Public Property CNT_KEPYO As Boolean
        Get
            Return fCNT_KEPYO
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNT_KEPYO", fCNT_KEPYO, value)
        End Set
    End Property


    ''' <summary>
    ''' TAXC_ID is an Integer, like ENTP_ID and ENTS_ID, while the neighbouring identifiers are
    ''' Guids.
    ''' </summary>
    Private fTAXC_ID As Integer
    Public Property TAXC_ID As Integer
        Get
            Return fTAXC_ID
        End Get
        Set(value As Integer)
            SetPropertyValue("TAXC_ID", fTAXC_ID, value)
        End Set
    End Property


    Private fTXOF_ID As Guid
    Public Property TXOF_ID As Guid
        Get
            Return fTXOF_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("TXOF_ID", fTXOF_ID, value)
        End Set
    End Property


    Private fPRFS_ID As Guid
    Public Property PRFS_ID As Guid
        Get
            Return fPRFS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("PRFS_ID", fPRFS_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' This is distinct from CNT_ID_SALER further down and from the CNT_IS_SALER flag; each is its
    ''' own column, and setting one leaves the others as they were.
    ''' </summary>
    Private fCNT_SALER_ID As Guid
    Public Property CNT_SALER_ID As Guid
        Get
            Return fCNT_SALER_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_SALER_ID", fCNT_SALER_ID, value)
        End Set
    End Property


    Private fCNT_IS_SALER As Boolean
    Public Property CNT_IS_SALER As Boolean
        Get
            Return fCNT_IS_SALER
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNT_IS_SALER", fCNT_IS_SALER, value)
        End Set
    End Property


    Private fCNT_MET_ARAD As String
    <Size(50)> _
    Public Property CNT_MET_ARAD As String
        Get
            Return fCNT_MET_ARAD
        End Get
        Set(value As String)
            SetPropertyValue("CNT_MET_ARAD", fCNT_MET_ARAD, value)
        End Set
    End Property


    Private fDROM_ID As Guid
    Public Property DROM_ID As Guid
        Get
            Return fDROM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("DROM_ID", fDROM_ID, value)
        End Set
    End Property


    Private fMTPL_ID As Guid
    Public Property MTPL_ID As Guid
        Get
            Return fMTPL_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("MTPL_ID", fMTPL_ID, value)
        End Set
    End Property


    Private fCNT_OST_ACTIVE As Boolean
    Public Property CNT_OST_ACTIVE As Boolean
        Get
            Return fCNT_OST_ACTIVE
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNT_OST_ACTIVE", fCNT_OST_ACTIVE, value)
        End Set
    End Property


    Private fFLOOR_ID As Guid
    Public Property FLOOR_ID As Guid
        Get
            Return fFLOOR_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("FLOOR_ID", fFLOOR_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' PointX and PointY are separate columns from CNT_PointX and CNT_PointY near the end. Decimal
    ''' keeps the assigned digits exactly, and the class keeps no link between the two pairs.
    ''' </summary>
    Private fPointX As Decimal
    Public Property PointX As Decimal
        Get
            Return fPointX
        End Get
        Set(value As Decimal)
            SetPropertyValue("PointX", fPointX, value)
        End Set
    End Property


    Private fPointY As Decimal
    Public Property PointY As Decimal
        Get
            Return fPointY
        End Get
        Set(value As Decimal)
            SetPropertyValue("PointY", fPointY, value)
        End Set
    End Property


    Private fCNTS_ID_NEW As Guid
    Public Property CNTS_ID_NEW As Guid
        Get
            Return fCNTS_ID_NEW
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTS_ID_NEW", fCNTS_ID_NEW, value)
        End Set
    End Property


    Private fCNT_MUNICIPALITY As String
    <Size(150)> _
    Public Property CNT_MUNICIPALITY As String
        Get
            Return fCNT_MUNICIPALITY
        End Get
        Set(value As String)
            SetPropertyValue("CNT_MUNICIPALITY", fCNT_MUNICIPALITY, value)
        End Set
    End Property


    ''' <summary>
    ''' CNT_CD, CNT_CU, CNT_UD and CNT_UU are set only by code that assigns them. The shown class
    ''' fills none of them on creation or save, so a new CNT keeps the default Date and Nothing
    ''' until then.
    ''' </summary>
    Private fCNT_CD As Date
    Public Property CNT_CD As Date
        Get
            Return fCNT_CD
        End Get
        Set(value As Date)
            SetPropertyValue("CNT_CD", fCNT_CD, value)
        End Set
    End Property


    Private fCNT_CU As String
    <Size(50)> _
    Public Property CNT_CU As String
        Get
            Return fCNT_CU
        End Get
        Set(value As String)
            SetPropertyValue("CNT_CU", fCNT_CU, value)
        End Set
    End Property


    Private fCNT_UD As Date
    Public Property CNT_UD As Date
        Get
            Return fCNT_UD
        End Get
        Set(value As Date)
            SetPropertyValue("CNT_UD", fCNT_UD, value)
        End Set
    End Property


    Private fCNT_UU As String
    <Size(50)> _
    Public Property CNT_UU As String
        Get
            Return fCNT_UU
        End Get
        Set(value As String)
            SetPropertyValue("CNT_UU", fCNT_UU, value)
        End Set
    End Property


    ''' <summary>
    ''' Holds a CNTM key value. CNTM_CNT_ID below and CNT_ID_CNTM near the end are further Guid
    ''' columns with no link to this one or to each other.
    ''' </summary>
    Private fCNTM_ID As Guid
    Public Property CNTM_ID As Guid
        Get
            Return fCNTM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTM_ID", fCNTM_ID, value)
        End Set
    End Property


    Private fCNTM_CNT_ID As Guid
    Public Property CNTM_CNT_ID As Guid
        Get
            Return fCNTM_CNT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTM_CNT_ID", fCNTM_CNT_ID, value)
        End Set
    End Property


    ''' <summary>
    ''' This column allows up to 50 characters, while CNTB.CNT_SC allows only 2, so a value copied
    ''' into CNTB must fit that shorter column.
    ''' </summary>
    Private fCNT_SC As String
    <Size(50)> _
    Public Property CNT_SC As String
        Get
            Return fCNT_SC
        End Get
        Set(value As String)
            SetPropertyValue("CNT_SC", fCNT_SC, value)
        End Set
    End Property


    Private fCNT_GL As String
    <Size(200)> _
    Public Property CNT_GL As String
        Get
            Return fCNT_GL
        End Get
        Set(value As String)
            SetPropertyValue("CNT_GL", fCNT_GL, value)
        End Set
    End Property


    Private fCNT_EMAD As String
    <Size(200)> _
    Public Property CNT_EMAD As String
        Get
            Return fCNT_EMAD
        End Get
        Set(value As String)
            SetPropertyValue("CNT_EMAD", fCNT_EMAD, value)
        End Set
    End Property


    ''' <summary>
    ''' At 10 characters, this and CNT_CODE2 are the shortest string columns in the class.
    ''' </summary>
    Private fCNT_TITLE As String
    <Size(10)> _
    Public Property CNT_TITLE As String
        Get
            Return fCNT_TITLE
        End Get
        Set(value As String)
            SetPropertyValue("CNT_TITLE", fCNT_TITLE, value)
        End Set
    End Property


    Private fCNT_LAST_NAME As String
    <Size(50)> _
    Public Property CNT_LAST_NAME As String
        Get
            Return fCNT_LAST_NAME
        End Get
        Set(value As String)
            SetPropertyValue("CNT_LAST_NAME", fCNT_LAST_NAME, value)
        End Set
    End Property


    Private fCNT_FIRST_NAME As String
    <Size(50)> _
    Public Property CNT_FIRST_NAME As String
        Get
            Return fCNT_FIRST_NAME
        End Get
        Set(value As String)
            SetPropertyValue("CNT_FIRST_NAME", fCNT_FIRST_NAME, value)
        End Set
    End Property


    Private fCNT_MIDDLE_NAME As String
    <Size(50)> _
    Public Property CNT_MIDDLE_NAME As String
        Get
            Return fCNT_MIDDLE_NAME
        End Get
        Set(value As String)
            SetPropertyValue("CNT_MIDDLE_NAME", fCNT_MIDDLE_NAME, value)
        End Set
    End Property


    Private fCNT_FATHER_NAME As String
    <Size(50)> _
    Public Property CNT_FATHER_NAME As String
        Get
            Return fCNT_FATHER_NAME
        End Get
        Set(value As String)
            SetPropertyValue("CNT_FATHER_NAME", fCNT_FATHER_NAME, value)
        End Set
    End Property


    Private fCNT_MOTHER_NAME As String
    <Size(50)> _
    Public Property CNT_MOTHER_NAME As String
        Get
            Return fCNT_MOTHER_NAME
        End Get
        Set(value As String)
            SetPropertyValue("CNT_MOTHER_NAME", fCNT_MOTHER_NAME, value)
        End Set
    End Property


    Private fCNT_HW_NAME As String
    <Size(50)> _
    Public Property CNT_HW_NAME As String
        Get
            Return fCNT_HW_NAME
        End Get
        Set(value As String)
            SetPropertyValue("CNT_HW_NAME", fCNT_HW_NAME, value)
        End Set
    End Property


    ''' <summary>
    ''' Date is a value type, so an unset value is the default Date rather than Nothing; code that
    ''' must tell a missing value apart has to test for that default.
    ''' </summary>
    Private fCNT_BIRTHDAY As Date
    Public Property CNT_BIRTHDAY As Date
        Get
            Return fCNT_BIRTHDAY
        End Get
        Set(value As Date)
            SetPropertyValue("CNT_BIRTHDAY", fCNT_BIRTHDAY, value)
        End Set
    End Property


    ''' <summary>
    ''' This flag and the three that follow are independent Booleans, each False on a new CNT;
    ''' setting one does not affect the others.
    ''' </summary>
    Private fCNT_ALLOW_SMS As Boolean
    Public Property CNT_ALLOW_SMS As Boolean
        Get
            Return fCNT_ALLOW_SMS
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNT_ALLOW_SMS", fCNT_ALLOW_SMS, value)
        End Set
    End Property


    Private fCNT_ALLOW_EMAILS As Boolean
    Public Property CNT_ALLOW_EMAILS As Boolean
        Get
            Return fCNT_ALLOW_EMAILS
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNT_ALLOW_EMAILS", fCNT_ALLOW_EMAILS, value)
        End Set
    End Property


    Private fCNT_ALLOW_PHONE_CALLS As Boolean
    Public Property CNT_ALLOW_PHONE_CALLS As Boolean
        Get
            Return fCNT_ALLOW_PHONE_CALLS
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNT_ALLOW_PHONE_CALLS", fCNT_ALLOW_PHONE_CALLS, value)
        End Set
    End Property


    Private fCNT_ALLOW_SHARING As Boolean
    Public Property CNT_ALLOW_SHARING As Boolean
        Get
            Return fCNT_ALLOW_SHARING
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNT_ALLOW_SHARING", fCNT_ALLOW_SHARING, value)
        End Set
    End Property


    ''' <summary>
    ''' Both mobile number columns are 50-character strings with no format check, like the other
    ''' phone columns.
    ''' </summary>
    Private fCNT_TEL_MOBILE_1 As String
    <Size(50)> _
    Public Property CNT_TEL_MOBILE_1 As String
        Get
            Return fCNT_TEL_MOBILE_1
        End Get
        Set(value As String)
            SetPropertyValue("CNT_TEL_MOBILE_1", fCNT_TEL_MOBILE_1, value)
        End Set
    End Property


    Private fCNT_TEL_MOBILE_2 As String
    <Size(50)> _
    Public Property CNT_TEL_MOBILE_2 As String
        Get
            Return fCNT_TEL_MOBILE_2
        End Get
        Set(value As String)
            SetPropertyValue("CNT_TEL_MOBILE_2", fCNT_TEL_MOBILE_2, value)
        End Set
    End Property


    ''' <summary>
    ''' A plain Guid column; no related object is loaded through it.
    ''' </summary>
    Private fCRNS_ID As Guid
    Public Property CRNS_ID As Guid
        Get
            Return fCRNS_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CRNS_ID", fCRNS_ID, value)
        End Set
    End Property

    ''' <summary>
    ''' This is separate from CNT_SALER_ID above, and the two can hold different values.
    ''' </summary>
    Private fCNT_ID_SALER As Guid
    Public Property CNT_ID_SALER As Guid
        Get
            Return fCNT_ID_SALER
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID_SALER", fCNT_ID_SALER, value)
        End Set
    End Property

    Private fCNT_PointX As Decimal
    Public Property CNT_PointX As Decimal
        Get
            Return fCNT_PointX
        End Get
        Set(value As Decimal)
            SetPropertyValue("CNT_PointX", fCNT_PointX, value)
        End Set
    End Property

    Private fCNT_PointY As Decimal
    Public Property CNT_PointY As Decimal
        Get
            Return fCNT_PointY
        End Get
        Set(value As Decimal)
            SetPropertyValue("CNT_PointY", fCNT_PointY, value)
        End Set
    End Property


    ''' <summary>
    ''' Another Guid column, independent of CNTM_ID and CNTM_CNT_ID; setting it changes neither.
    ''' </summary>
    Private fCNT_ID_CNTM As Guid
    Public Property CNT_ID_CNTM As Guid
        Get
            Return fCNT_ID_CNTM
        End Get
        Set(value As Guid)
            SetPropertyValue("CNT_ID_CNTM", fCNT_ID_CNTM, value)
        End Set
    End Property


    Private fCNT_ADDRESS_GOOGLE As String
    ''' <summary>
    ''' Size(-1) requests unlimited length, so XPO creates this as a text column without the length
    ''' cap that every other string in the class has.
    ''' </summary>
    <Size(-1)> _
    Public Property CNT_ADDRESS_GOOGLE As String
        Get
            Return fCNT_ADDRESS_GOOGLE
        End Get
        Set(value As String)
            SetPropertyValue("CNT_ADDRESS_GOOGLE", fCNT_ADDRESS_GOOGLE, value)
        End Set
    End Property

End Class
