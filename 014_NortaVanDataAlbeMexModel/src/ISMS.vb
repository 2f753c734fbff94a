' Keeps one XPO row per stored message. Subject and remarks are unlimited text, ISMS_MIME is
' unlimited binary, and the row also holds address strings, dates, machine and version strings,
' and three Short codes. Every setter goes through SetPropertyValue so the owning Session tracks
' edits. Nothing here computes or validates a value: callers fill the object and commit it through
' its Session.
Imports DevExpress
Imports DevExpress.Xpo

''' <summary>
''' Ο πίνακας αποθήκευσης των email.
''' </summary>
Public Class ISMS
    Inherits XPLiteObject

    ''' <summary>
    ''' XPO builds objects through this Session constructor when reading rows back, so the signature
    ''' must be kept.
    ''' </summary>
    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    ''' <summary>
    ''' Runs only for objects created in code, never for rows loaded from the database; it adds
    ''' nothing beyond the base call.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '---------------------------
    Private fISMS_ID As Guid
    ''' <summary>
    ''' XPO generates this Guid key when a new object is first saved. The newid() default belongs to
    ''' the column in a schema XPO creates and fills the key for rows inserted outside XPO.
    ''' </summary>
    <Xpo.Key(True), Xpo.ColumnDbDefaultValue("(newid())")>
    Public Property ISMS_ID() As Guid
        Get
            Return fISMS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ISMS_ID", fISMS_ID, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_SUBJECT As String
    ''' <summary>
    ''' Size(-1) maps the column to unlimited text, so the subject is not capped the way the 50- to
    ''' 200-character columns below are.
    ''' </summary>
    <Xpo.Size(-1)>
    Public Property ISMS_SUBJECT() As String
        Get
            Return fISMS_SUBJECT
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISMS_SUBJECT", fISMS_SUBJECT, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_REMARKS As String
    <Xpo.Size(-1)>
    Public Property ISMS_REMARKS() As String
        Get
            Return fISMS_REMARKS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISMS_REMARKS", fISMS_REMARKS, value)
        End Set
    End Property
    '---------------------------
    Private fCNT_ID As Guid
    ''' <summary>
    ''' Plain Guid column with no XPO association, so setting it neither loads nor checks a related
    ''' object.
    ''' </summary>
    Public Property CNT_ID() As Guid
        Get
            Return fCNT_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("CNT_ID", fCNT_ID, value)
        End Set
    End Property
    '---------------------------
    Private fISTP_ID As Short
    ''' <summary>
    ''' The value has the same type as ISTP's key, and ISST_ID and ISPR_ID below likewise match ISST
    ''' and ISPR. They are plain Short columns, so a code with no matching row is not caught here.
    ''' </summary>
    Public Property ISTP_ID() As Short
        Get
            Return fISTP_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("ISTP_ID", fISTP_ID, value)
        End Set
    End Property
    '---------------------------
    Private fISST_ID As Short
    Public Property ISST_ID() As Short
        Get
            Return fISST_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("ISST_ID", fISST_ID, value)
        End Set
    End Property
    '---------------------------
    Private fISPR_ID As Short
    Public Property ISPR_ID() As Short
        Get
            Return fISPR_ID
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("ISPR_ID", fISPR_ID, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_CD As Date
    Public Property ISMS_CD() As Date
        Get
            Return fISMS_CD
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("ISMS_CD", fISMS_CD, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_CU As String
    ''' <summary>
    ''' Columns without a Size attribute would take XPO's default string width; this one is pinned
    ''' to 50 characters, and the length is not checked in this class.
    ''' </summary>
    <Xpo.Size(50)>
    Public Property ISMS_CU() As String
        Get
            Return fISMS_CU
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISMS_CU", fISMS_CU, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_MACHINE_ID As String
    <Xpo.Size(150)>
    Public Property ISMS_MACHINE_ID() As String
        Get
            Return fISMS_MACHINE_ID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISMS_MACHINE_ID", fISMS_MACHINE_ID, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_EMAIL_ID As String
    <Xpo.Size(150)>
    Public Property ISMS_EMAIL_ID() As String
        Get
            Return fISMS_EMAIL_ID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISMS_EMAIL_ID", fISMS_EMAIL_ID, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_VERSION As String
    <Xpo.Size(150)>
    Public Property ISMS_VERSION() As String
        Get
            Return fISMS_VERSION
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISMS_VERSION", fISMS_VERSION, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_FROM As String
    <Xpo.Size(200)>
    Public Property ISMS_FROM() As String
        Get
            Return fISMS_FROM
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISMS_FROM", fISMS_FROM, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_TO As String
    <Xpo.Size(200)>
    Public Property ISMS_TO() As String
        Get
            Return fISMS_TO
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ISMS_TO", fISMS_TO, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_SDATE As Date
    ''' <summary>
    ''' XPO creates the named non-unique index IX_ISMS_SDATE with the schema, so filtering or
    ''' sorting by this date can use it.
    ''' </summary>
    <Xpo.Indexed(Name:="IX_ISMS_SDATE")>
    Public Property ISMS_SDATE() As Date
        Get
            Return fISMS_SDATE
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("ISMS_SDATE", fISMS_SDATE, value)
        End Set
    End Property
    '---------------------------
    Private fISMS_MIME As Byte()
    ''' <summary>
    ''' Size(-1) makes an unlimited binary column. To record a change, assign a new array, because
    ''' editing the returned array in place never reaches SetPropertyValue and the object stays
    ''' unmarked.
    ''' </summary>
    <DevExpress.Xpo.Size(-1), MemberDesignTimeVisibility(True)>
    Public Property ISMS_MIME As Byte()
        Get
            Return fISMS_MIME
        End Get
        Set(value As Byte())
            SetPropertyValue("ISMS_MIME", fISMS_MIME, value)
        End Set
    End Property

End Class
