Imports System
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.Data


<OptimisticLockingAttribute(False)> _
Public Class VPUI
    Inherits XPCustomObject
	''' <summary>
	''' XPO calls this with the Session that loads the object. Code creating a new one passes the
	''' Session that will track and save it.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	''' <summary>
	''' Runs only for objects created in code, not for ones loaded from the database, so any value
	''' assigned here after the base call would apply to new settings rows alone.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
    Private fVPUI_ID As Guid
    ''' <summary>
    ''' Key(True) lets XPO produce the Guid. The newid() default is added to the column only when
    ''' XPO builds the schema.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")> _
    Public Property VPUI_ID As Guid
        Get
            Return fVPUI_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("VPUI_ID", fVPUI_ID, value)
        End Set
    End Property

    Private fVPIN_ID As Guid
    ''' <summary>
    ''' The column is neither unique nor indexed, so several VPUI rows may carry the same VPIN_ID. A
    ''' lookup by this value can therefore return more than one row, and it holds Guid.Empty until
    ''' set.
    ''' </summary>
    Public Property VPIN_ID As Guid
        Get
            Return fVPIN_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("VPIN_ID", fVPIN_ID, value)
        End Set
    End Property

    Private fVPUI_VP As Short
    Public Property VPUI_VP As Short
        Get
            Return fVPUI_VP
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPUI_VP", fVPUI_VP, value)
        End Set
    End Property

    Private fENPC_ID As Guid
    ''' <summary>
    ''' Another unlinked Guid column; it holds Guid.Empty for a new object, and nothing checks it
    ''' against another table.
    ''' </summary>
    Public Property ENPC_ID As Guid
        Get
            Return fENPC_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("ENPC_ID", fENPC_ID, value)
        End Set
    End Property

    Private fVPUI_RegisterToProxy As Boolean
    ''' <summary>
    ''' Each Boolean switch is stored independently, and no setter changes another, so any
    ''' combination of True and False can be saved.
    ''' </summary>
    Public Property VPUI_RegisterToProxy As Boolean
        Get
            Return fVPUI_RegisterToProxy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_RegisterToProxy", fVPUI_RegisterToProxy, value)
        End Set
    End Property

    Private fVPUI_AutoRegister As Boolean
    Public Property VPUI_AutoRegister As Boolean
        Get
            Return fVPUI_AutoRegister
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_AutoRegister", fVPUI_AutoRegister, value)
        End Set
    End Property

    Private fVPUI_CaptureSoundDevice As Boolean
    Public Property VPUI_CaptureSoundDevice As Boolean
        Get
            Return fVPUI_CaptureSoundDevice
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_CaptureSoundDevice", fVPUI_CaptureSoundDevice, value)
        End Set
    End Property

    Private fVPUI_PlayDialTone As Boolean
    Public Property VPUI_PlayDialTone As Boolean
        Get
            Return fVPUI_PlayDialTone
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_PlayDialTone", fVPUI_PlayDialTone, value)
        End Set
    End Property

    Private fVPUI_PlayRingTone As Boolean
    Public Property VPUI_PlayRingTone As Boolean
        Get
            Return fVPUI_PlayRingTone
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_PlayRingTone", fVPUI_PlayRingTone, value)
        End Set
    End Property

    Private fVPUI_RingTone As String
    ''' <summary>
    ''' Unlimited text, holding Nothing for a new object until it is assigned.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    Public Property VPUI_RingTone As String
        Get
            Return fVPUI_RingTone
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VPUI_RingTone", fVPUI_RingTone, value)
        End Set
    End Property

    Private fVPUI_EchoCancel As Boolean
    Public Property VPUI_EchoCancel As Boolean
        Get
            Return fVPUI_EchoCancel
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_EchoCancel", fVPUI_EchoCancel, value)
        End Set
    End Property

    Private fVPUI_AGC As Boolean
    Public Property VPUI_AGC As Boolean
        Get
            Return fVPUI_AGC
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_AGC", fVPUI_AGC, value)
        End Set
    End Property

    Private fVPUI_MicBoost As Boolean
    Public Property VPUI_MicBoost As Boolean
        Get
            Return fVPUI_MicBoost
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_MicBoost", fVPUI_MicBoost, value)
        End Set
    End Property

    Private fVPUI_ForceInbandDTMF As Boolean
    Public Property VPUI_ForceInbandDTMF As Boolean
        Get
            Return fVPUI_ForceInbandDTMF
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_ForceInbandDTMF", fVPUI_ForceInbandDTMF, value)
        End Set
    End Property

    Private fVPUI_GSM610 As Boolean
    ''' <summary>
    ''' The five codec flags are independent Booleans. The class does not require at least one to be
    ''' True, so all five can be saved as False.
    ''' </summary>
    Public Property VPUI_GSM610 As Boolean
        Get
            Return fVPUI_GSM610
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_GSM610", fVPUI_GSM610, value)
        End Set
    End Property

    Private fVPUI_iLBC As Boolean
    Public Property VPUI_iLBC As Boolean
        Get
            Return fVPUI_iLBC
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_iLBC", fVPUI_iLBC, value)
        End Set
    End Property

    Private fVPUI_G729 As Boolean
    Public Property VPUI_G729 As Boolean
        Get
            Return fVPUI_G729
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_G729", fVPUI_G729, value)
        End Set
    End Property

    Private fVPUI_G711A As Boolean
    Public Property VPUI_G711A As Boolean
        Get
            Return fVPUI_G711A
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_G711A", fVPUI_G711A, value)
        End Set
    End Property

    Private fVPUI_G711U As Boolean
    Public Property VPUI_G711U As Boolean
        Get
            Return fVPUI_G711U
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VPUI_G711U", fVPUI_G711U, value)
        End Set
    End Property

    Private fVPUI_SpkVol As Short
    ''' <summary>
    ''' The only bound is the Short range of -32768 to 32767. No range is checked here, so the scale
    ''' of the volume levels is left to the code that reads them.
    ''' </summary>
    Public Property VPUI_SpkVol As Short
        Get
            Return fVPUI_SpkVol
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPUI_SpkVol", fVPUI_SpkVol, value)
        End Set
    End Property

    Private fVPUI_MicVol As Short
    Public Property VPUI_MicVol As Short
        Get
            Return fVPUI_MicVol
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPUI_MicVol", fVPUI_MicVol, value)
        End Set
    End Property

    Private fVPUI_AudioIn As Short
    ''' <summary>
    ''' AudioIn and AudioOut are plain Short values. A new object holds 0 in both, and the stored
    ''' value does not show whether 0 was chosen or never set.
    ''' </summary>
    Public Property VPUI_AudioIn As Short
        Get
            Return fVPUI_AudioIn
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPUI_AudioIn", fVPUI_AudioIn, value)
        End Set
    End Property

    Private fVPUI_AudioOut As Short
    Public Property VPUI_AudioOut As Short
        Get
            Return fVPUI_AudioOut
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("VPUI_AudioOut", fVPUI_AudioOut, value)
        End Set
    End Property

End Class
