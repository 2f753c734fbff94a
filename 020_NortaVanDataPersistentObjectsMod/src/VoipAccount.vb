' Maps a VoIP account onto the VoipAccounts table as an XPO persistent class derived from Account.
' It holds proxy addresses, line and audio device settings, one Boolean per codec name, port
' numbers and a ring tone blob. Every property follows the same pattern: the getter returns the
' private field, and the setter goes through SetPropertyValue so XPO records the change and the
' session knows the object must be saved. No property validates or derives anything, so ranges
' rest only on the Short, Boolean and String types. Objects must be built with a Session, because
' no parameterless constructor exists.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' PersistentAttribute fixes the table name at VoipAccounts, so renaming the class does not move
''' the data to another table.
''' </summary>
<oTableCategorie(TableCategorie.PersoneelsBeheer),
 PersistentAttribute("VoipAccounts")>
Public Class VoipAccount
    Inherits Account

    ''' <summary>
    ''' These fields back the properties; write them only through the setters, because a direct
    ''' field write skips SetPropertyValue and XPO may not see the object as changed.
    ''' </summary>
    Private fAccountType As PhoneAccountType
    Private fAuthorizationName As String
    Private fSipProxy As String
    Private fOutBoundProxy As String
    Private fLines As Short
    Private fRegisterToProxy As Boolean
    Private fAutoRegister As Boolean
    Private fCaptureSoundDevice As Boolean
    Private fPlayDialTone As Boolean
    Private fPlayRingTone As Boolean
    ''' <summary>
    ''' Holds the raw ring tone bytes; it is Nothing when no tone has been assigned or stored.
    ''' </summary>
    Private fRingTone() as byte
    Private fEchoCancel As Boolean
    Private fAGC As Boolean
    Private fMicBoost As Boolean
    Private fForceInbandDTMF As Boolean
    Private fGSM610 As Boolean
    Private fiLBC As Boolean
    Private fG729 As Boolean
    Private fG711A As Boolean
    Private fG711U As Boolean
    Private fSpkVol As Short
    Private fMicVol As Short
    Private fAudioIn As Short
    Private fAudioOut As Short
    Private fRights As String
    Private fUsePrefix As Boolean
    Private fPrefix As Short
    Private fPort As Short
    Private fDebugMode As Boolean
    Private fSourceIP As String
    Private fSourcePort As Short
    Private fRTPxPort As Short

    Public Property AccountType As PhoneAccountType
        Get
            Return fAccountType
        End Get
        Set(Value As PhoneAccountType)
            SetPropertyValue(NameOf(AccountType), fAccountType, Value)
        End Set
    End Property

    Public Property AuthorizationName As String
        Get
            Return fAuthorizationName
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(AuthorizationName), fAuthorizationName, Value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class checks the format: the value is a plain String, so any text or Nothing
    ''' is accepted.
    ''' </summary>
    <oColumnRole(FieldRole.IPAddress)>
    Public Property SipProxy As String
        Get
            Return fSipProxy
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(SipProxy), fSipProxy, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.IPAddress)>
    Public Property OutBoundProxy As String
        Get
            Return fOutBoundProxy
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(OutBoundProxy), fOutBoundProxy, Value)
        End Set
    End Property

    ''' <summary>
    ''' Lines is a Short, so zero and negative values are accepted; nothing here limits it to a
    ''' positive count.
    ''' </summary>
    Public Property Lines As Short
        Get
            Return fLines
        End Get
        Set(Value As Short)
            SetPropertyValue(NameOf(Lines), fLines, Value)
        End Set
    End Property

    Public Property RegisterToProxy As Boolean
        Get
            Return fRegisterToProxy
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(RegisterToProxy), fRegisterToProxy, Value)
        End Set
    End Property

    Public Property AutoRegister As Boolean
        Get
            Return fAutoRegister
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(AutoRegister), fAutoRegister, Value)
        End Set
    End Property

    Public Property CaptureSoundDevice As Boolean
        Get
            Return fCaptureSoundDevice
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(CaptureSoundDevice), fCaptureSoundDevice, Value)
        End Set
    End Property

    Public Property PlayDialTone As Boolean
        Get
            Return fPlayDialTone
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(PlayDialTone), fPlayDialTone, Value)
        End Set
    End Property

    Public Property PlayRingTone As Boolean
        Get
            Return fPlayRingTone
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(PlayRingTone), fPlayRingTone, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) is the value of SizeAttribute.Unlimited, so XPO maps the array to an unbounded
    ''' binary column rather than a fixed-length one; MemberDesignTimeVisibility(True) keeps the
    ''' property visible at design time.
    ''' </summary>
    <MemberDesignTimeVisibility(True),
     Size(-1),
     oColumnRole(FieldRole.RingTone)>
    Public Property RingTone As Byte()
        Get
            ' Returns the stored array itself, so changing its bytes in place bypasses
            ' SetPropertyValue and is not registered as a change. Assigning the same array again
            ' is also seen as no change; assign a new array instead.
            Return fRingTone
        End Get
        Set(Value As Byte())
            SetPropertyValue(NameOf(RingTone), fRingTone, Value)
        End Set
    End Property

    Public Property EchoCancel As Boolean
        Get
            Return fEchoCancel
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(EchoCancel), fEchoCancel, Value)
        End Set
    End Property

    Public Property AGC As Boolean
        Get
            Return fAGC
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(AGC), fAGC, Value)
        End Set
    End Property

    Public Property MicBoost As Boolean
        Get
            Return fMicBoost
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(MicBoost), fMicBoost, Value)
        End Set
    End Property

    Public Property ForceInbandDTMF As Boolean
        Get
            Return fForceInbandDTMF
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(ForceInbandDTMF), fForceInbandDTMF, Value)
        End Set
    End Property

    ''' <summary>
    ''' GSM610, iLBC, G729, G711A and G711U are independent Booleans; nothing here requires any one
    ''' of them to be True.
    ''' </summary>
    Public Property GSM610 As Boolean
        Get
            Return fGSM610
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(GSM610), fGSM610, Value)
        End Set
    End Property

    Public Property iLBC As Boolean
        Get
            Return fiLBC
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(iLBC), fiLBC, Value)
        End Set
    End Property

    Public Property G729 As Boolean
        Get
            Return fG729
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(G729), fG729, Value)
        End Set
    End Property

    Public Property G711A As Boolean
        Get
            Return fG711A
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(G711A), fG711A, Value)
        End Set
    End Property

    Public Property G711U As Boolean
        Get
            Return fG711U
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(G711U), fG711U, Value)
        End Set
    End Property

    ''' <summary>
    ''' No clamping happens in this class: any value from -32768 to 32767 is kept exactly as given.
    ''' </summary>
    <oColumnRole(FieldRole.Volume)>
    Public Property SpkVol As Short
        Get
            Return fSpkVol
        End Get
        Set(Value As Short)
            SetPropertyValue(NameOf(SpkVol), fSpkVol, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.Volume)>
    Public Property MicVol As Short
        Get
            Return fMicVol
        End Get
        Set(Value As Short)
            SetPropertyValue(NameOf(MicVol), fMicVol, Value)
        End Set
    End Property

    ''' <summary>
    ''' Int16 and Short are the same type in Visual Basic, so AudioIn and AudioOut are stored
    ''' identically despite their differing declarations.
    ''' </summary>
    <oColumnRole(FieldRole.DeviceNumber)>
    Public Property AudioIn As Int16
        Get
            Return fAudioIn
        End Get
        Set(Value As Int16)
            SetPropertyValue(NameOf(AudioIn), fAudioIn, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.DeviceNumber)>
    Public Property AudioOut As Short
        Get
            Return fAudioOut
        End Get
        Set(Value As Short)
            SetPropertyValue(NameOf(AudioOut), fAudioOut, Value)
        End Set
    End Property

    ''' <summary>
    ''' The Flags role receives the VoipRights type, but the value itself is kept as a String; this
    ''' class does no conversion between that text and VoipRights.
    ''' </summary>
    <oColumnRole(FieldRole.Flags, GetType(VoipRights), Nothing, Nothing, Nothing, False, True)>
    Public Property Rights As String
        Get
            Return fRights
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Rights), fRights, Value)
        End Set
    End Property

    ''' <summary>
    ''' UsePrefix and Prefix are stored separately, and a Prefix value is kept even while UsePrefix
    ''' is False.
    ''' </summary>
    Public Property UsePrefix As Boolean
        Get
            Return fUsePrefix
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(UsePrefix), fUsePrefix, Value)
        End Set
    End Property

    ''' <summary>
    ''' Prefix is an Int16, so it holds a number rather than digit text: entering 09 stores 9, and
    ''' the leading zero is lost.
    ''' </summary>
    Public Property Prefix As Int16
        Get
            Return fPrefix
        End Get
        Set(Value As Int16)
            SetPropertyValue(NameOf(Prefix), fPrefix, Value)
        End Set
    End Property

    ''' <summary>
    ''' ColumnDefaultValue sets the database column default, not the field, so a new object created
    ''' in code starts with Port 0 until it is assigned. 5060 fits in Short, whose maximum is 32767;
    ''' a port such as 40000 cannot be represented.
    ''' </summary>
    <ColumnDefaultValue(5060)>
    Public Property Port As Short
        Get
            Return fPort
        End Get
        Set(Value As Short)
            SetPropertyValue(NameOf(Port), fPort, Value)
        End Set
    End Property

    Public Property DebugMode As Boolean
        Get
            Return fDebugMode
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(DebugMode), fDebugMode, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.LocalIPAddress)>
    Public Property SourceIP As String
        Get
            Return fSourceIP
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(SourceIP), fSourceIP, Value)
        End Set
    End Property
    ''' <summary>
    ''' Uses the same mechanism as Port: 5060 applies only where the database supplies the value,
    ''' while a newly constructed object keeps 0 until it is set.
    ''' </summary>
    <ColumnDefaultValue(5060)>
    Public Property SourcePort As Short
        Get
            Return fSourcePort
        End Get
        Set(Value As Short)
            SetPropertyValue(NameOf(SourcePort), fSourcePort, Value)
        End Set
    End Property
    ''' <summary>
    ''' 7000 is well inside the Short range; like the other defaults, it reaches only the database
    ''' column and not a freshly constructed object.
    ''' </summary>
    <ColumnDefaultValue(7000)>
    Public Property RTPxPort As Short
        Get
            Return fRTPxPort
        End Get
        Set(Value As Short)
            SetPropertyValue(NameOf(RTPxPort), fRTPxPort, Value)
        End Set
    End Property


    ''' <summary>
    ''' This is the only constructor and it needs a Session, so a VoipAccount cannot be created
    ''' without one; it does not fall back to Session.DefaultSession.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, never for loaded ones, so values
    ''' set here would not overwrite stored data.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    ''' <summary>
    ''' The field is declared after the constructors but is persisted like the others; its position
    ''' in the class does not affect mapping.
    ''' </summary>
    Private fNewOnUnknown As Boolean
    ''' <summary>A call from an unknown number creates a new customer with that number.</summary>
    Public Property NewOnUnknown As Boolean
        Get
            Return fNewOnUnknown
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NewOnUnknown), fNewOnUnknown, value)
        End Set
    End Property
End Class
