''' <summary>
''' Maps rows with an XPO-generated Guid key. Each row holds an LSNS_ID Guid, a 12-character
''' LSPC_MAC, activation and deactivation days, a 50-character LSPC_KEY and an enabled flag. As an
''' XPLiteObject it has no lock or deferred-deletion columns, and every setter calls
''' SetPropertyValue so the Session notices changes. No rule links the fields; each is stored
''' exactly as assigned.
''' </summary>
Public Class LSPC
    Inherits DevExpress.Xpo.XPLiteObject

    Public Sub New(ByVal Session As DevExpress.Xpo.Session)
        MyBase.New(Session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '-----------------------------
    Private fLSPC_ID As Guid
    ''' <summary>
    ''' Key(True) lets XPO create the Guid on the first save, so callers leave LSPC_ID unset. The
    ''' newid() default belongs to the column in a schema XPO builds.
    ''' </summary>
    <DevExpress.Xpo.Key(True), DevExpress.Xpo.ColumnDbDefaultValue("(newid())")>
    Public Property LSPC_ID() As Guid
        Get
            Return fLSPC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("LSPC_ID", fLSPC_ID, value)
        End Set
    End Property
    '-----------------------------
    Private fLSNS_ID As Guid
    ''' <summary>
    ''' Stored as a plain Guid, not an XPO association, so nothing loads or checks a related object
    ''' from it.
    ''' </summary>
    Public Property LSNS_ID() As Guid
        Get
            Return fLSNS_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("LSNS_ID", fLSNS_ID, value)
        End Set
    End Property
    '-----------------------------
    Private fLSPC_MAC As String
    ''' <summary>
    ''' Twelve characters wide, the same as MACS.MAC_ID; no format or length check happens in this
    ''' class.
    ''' </summary>
    <DevExpress.Xpo.Size(12)>
    Public Property LSPC_MAC() As String
        Get
            Return fLSPC_MAC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("LSPC_MAC", fLSPC_MAC, value)
        End Set
    End Property
    '-----------------------------
    Private fLSPC_ACTIVATION_DAY As Date
    ''' <summary>
    ''' The activation and deactivation days are independent Date columns; nothing orders them or
    ''' clears one when the other changes.
    ''' </summary>
    Public Property LSPC_ACTIVATION_DAY() As Date
        Get
            Return fLSPC_ACTIVATION_DAY
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("LSPC_ACTIVATION_DAY", fLSPC_ACTIVATION_DAY, value)
        End Set
    End Property
    '-----------------------------
    Private fLSPC_DEACTIVATION_DAY As Date
    Public Property LSPC_DEACTIVATION_DAY() As Date
        Get
            Return fLSPC_DEACTIVATION_DAY
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("LSPC_DEACTIVATION_DAY", fLSPC_DEACTIVATION_DAY, value)
        End Set
    End Property
    '-----------------------------
    Private fLSPC_KEY As String
    <DevExpress.Xpo.Size(50)>
    Public Property LSPC_KEY() As String
        Get
            Return fLSPC_KEY
        End Get
        Set(ByVal value As String)
            SetPropertyValue("LSPC_KEY", fLSPC_KEY, value)
        End Set
    End Property
    '-----------------------------
    Private fLSPC_ENABLED As Boolean
    ''' <summary>
    ''' Starts False on a new object; LSPC_ENABLED is set only by callers.
    ''' </summary>
    Public Property LSPC_ENABLED() As Boolean
        Get
            Return fLSPC_ENABLED
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("LSPC_ENABLED", fLSPC_ENABLED, value)
        End Set
    End Property

End Class
