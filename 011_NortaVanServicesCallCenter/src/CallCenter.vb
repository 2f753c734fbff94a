' Runs a softphone for a call-center screen. CallCenter keeps the button panel, settings object
' and history grid it is given, and creates a VoipAccount that points back to it. Its settings are
' read from that persisted object by member name, and the setters write each change straight back.
' Buttons, panels, rights and XPO metadata are built on first read and then cached for the life of
' the instance. MakeCall brings these together: it takes a free line, holds the other active
' lines, dials through the account's VaxControl and records a history row. Helper starts and stops
' a looping ring tone through winmm, and a flag on each account stops it from being started twice.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraBars.Docking2010
Imports System.Runtime.InteropServices

Public Class Helper

    Private Const SND_FILENAME As Integer = &H20000
    Private Const SND_LOOP As Short = 8
    Private Const SND_ASYNC As Short = 1
    Private Const SND_NODEFAULT As Short = 2


    ''' <summary>
    ''' ByRef string overload of the winmm PlaySound entry point; StopRingTone passes Nothing
    ''' through it, which the Windows API treats as a request to stop the sound that is playing.
    ''' </summary>
    <DllImport("winmm.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
Public Shared Function PlaySound(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszSound As String, ByVal hmod As IntPtr, ByVal fdwSound As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Byte-array overload, used with SND_MEMORY so the buffer holds a whole wave image rather than
    ''' a file name.
    ''' </summary>
    <DllImport("winmm.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
Public Shared Function PlaySound(ByVal pszSound() As Byte, ByVal hmod As IntPtr, ByVal fdwSound As SoundFlags) As Boolean
    End Function
    ''' <summary>
    ''' Cached copy of the embedded ring resource, filled by the RingTone property on first use.
    ''' </summary>
    Private Shared _ringtone() As Byte
    ''' <summary>
    ''' Does nothing when the account's settings turn ring tones off, or when the account's flag
    ''' says a tone is already looping. This keeps repeated incoming-call events from restarting the
    ''' sound.
    ''' </summary>
    Public Shared Sub StartRingTone(ByVal Account As VoipAccount)
        If Not Account.Parent.PlayRingTone Then Exit Sub
        If Account.m_bPlayingRingTone Then Exit Sub
        Try
            ' The tone is asynchronous and looping, so it keeps playing after this returns until
            ' StopRingTone is called.
            PlaySound(RingTone, System.IntPtr.Zero, SoundFlags.SND_ASYNC Or SoundFlags.SND_MEMORY Or SoundFlags.SND_LOOP)
        Catch ex As DllNotFoundException
            ' Where winmm.dll is absent (not Windows) the ring tone plays nothing.
        End Try
        ' Set even when winmm is missing, so a later StopRingTone still runs and clears the flag.
        Account.m_bPlayingRingTone = True
    End Sub
    ''' <summary>
    ''' Reads the embedded resource stream into memory once and returns the same array on later
    ''' calls; this is separate from CallCenter.RingTone, which reads the settings object.
    ''' </summary>
    Public Shared ReadOnly Property RingTone() As Byte()
        Get
            If Equals(_ringtone, Nothing) Then
                Dim m As New IO.MemoryStream
                My.Resources.ring.CopyTo(m)
                _ringtone = m.ToArray
            End If
            Return _ringtone
        End Get
    End Property


    ''' <summary>
    ''' Only acts when StartRingTone has marked the account as playing, so calling it on an idle
    ''' account is harmless.
    ''' </summary>
    Public Shared Sub StopRingTone(ByVal Account As VoipAccount)
        If Not Account.m_bPlayingRingTone Then Exit Sub
        Dim l As String = Nothing
        Try
            ' A Nothing sound name with no flags stops any PlaySound output that is playing in the
            ' process.
            PlaySound(l, IntPtr.Zero, 0)
        Catch ex As DllNotFoundException
        End Try
        Account.m_bPlayingRingTone = False
    End Sub
End Class

''' <summary>
''' Carries the identifiers of one call (its id, caller display and user name, and both SIP URIs) to
''' event handlers; the fields are public and can be changed after construction.
''' </summary>
Public Class CallEventArgs
    Inherits EventArgs

    Public CallId As String
    Public DisplayName As String
    Public UserName As String
    Public FromURI As String
    Public ToURI As String

    Public Sub New(ByVal CallId As String, ByVal DisplayName As String, ByVal UserName As String, ByVal FromURI As String, ByVal ToURI As String)

        Me.CallId = CallId
        Me.DisplayName = DisplayName
        Me.UserName = UserName
        Me.FromURI = FromURI
        Me.ToURI = ToURI


    End Sub

End Class

''' <summary>
''' Event data holding the new status of a VoIP line.
''' </summary>
Public Class LineStatusChangedEventArgs
    Inherits EventArgs

    Public Status As VoipLineStatus
    Public Sub New(ByVal Status As VoipLineStatus)
        Me.Status = Status
    End Sub
End Class


''' <summary>
''' Central object of the call-center panel. Other controls receive it (VoipAccount, uc_VoipClient,
''' uc_VoipSettings) and read its settings and UI pieces back through it.
''' </summary>
Public Class CallCenter

    ''' <summary>
    ''' Button panel whose peek form MakeCall shows and hides.
    ''' </summary>
    Protected Friend Panel As WindowsUIButtonPanel
    ''' <summary>
    ''' Persisted settings object; all setting properties below go through
    ''' GetMemberValue/SetMemberValue on it, using the property name as the member name.
    ''' </summary>
    Protected Friend infos As DevExpress.Xpo.XPCustomObject
    ''' <summary>
    ''' Grid whose DataSource serves as the call history list.
    ''' </summary>
    Protected Friend Grid As DevExpress.XtraGrid.GridControl
    Protected Friend pc As Guid
    ''' <summary>
    ''' Checked when buttons are created; without a license the call, history and connect buttons
    ''' start disabled.
    ''' </summary>
    Protected Friend IsLicensed As Boolean
    ''' <summary>
    ''' The account is created here, after all fields are set, because VoipAccount receives Me and
    ''' can reach the settings through its parent.
    ''' </summary>
    Public Sub New(ByVal Panel As WindowsUIButtonPanel, ByVal Infos As DevExpress.Xpo.XPCustomObject, ByVal Grid As DevExpress.XtraGrid.GridControl, ByVal pc As Guid, ByVal IsLicensed As Boolean)
        Me.Panel = Panel
        Me.infos = Infos
        Me.Grid = Grid
        Me.pc = pc
        Me.IsLicensed = IsLicensed
        _Account = New VoipAccount(Me)
    End Sub

    Private _Account As VoipAccount
    Public ReadOnly Property Account() As VoipAccount
        Get
            ' Only reached if _Account has been cleared after construction; the rebuilt account
            ' starts as not registered.
            If Equals(_Account, Nothing) Then
                _Account = New VoipAccount(Me)
                _Account.Status = VaxStatus.NotRegistered
            End If
            Return _Account
        End Get
    End Property

    Private _CustomerPhonesButton As WindowsUIButton
    Public ReadOnly Property CustomerPhonesButton() As WindowsUIButton
        Get
            If Equals(_CustomerPhonesButton, Nothing) Then
                ' Enabled is worked out once, when the button is first built, from the license
                ' flag and the parsed rights. Later changes to Rights do not update it.
                _CustomerPhonesButton = New WindowsUIButton With {.Caption = "Κλήση", .Image = My.Resources.Images.AddCall,
                                                                  .Style = ButtonStyle.PushButton, .IsLeft = True, .Enabled = (IsLicensed) AndAlso (UserRights.Contains(VoipRights.MakeCall))}
            End If
            Return _CustomerPhonesButton
        End Get
    End Property

    Private _CustomerPhonesBar As WindowsUIButtonPanel
    Public ReadOnly Property CustomerPhonesBar() As WindowsUIButtonPanel
        Get
            If Equals(_CustomerPhonesBar, Nothing) Then
                ' Stacks the six phone buttons vertically in a fixed 150×230 panel in Tag order
                ' 0–5; WrapButtons lets them flow into another column if they do not fit.
                _CustomerPhonesBar = New WindowsUIButtonPanel
                _CustomerPhonesBar.Buttons.AddRange({Button_HomePhone, Button_WorkPhone, Button_MobilePhone, Button_OtherPhone, Button_ExtraPhone1, Button_ExtraPhone2})
                With _CustomerPhonesBar
                    .Orientation = System.Windows.Forms.Orientation.Vertical
                    .Size = New System.Drawing.Size(150, 230)
                    .WrapButtons = True

                End With
            End If
            Return _CustomerPhonesBar
        End Get
    End Property

    Private _Button_HomePhone As WindowsUIButton
    Public ReadOnly Property Button_HomePhone() As WindowsUIButton
        Get
            If Equals(_Button_HomePhone, Nothing) Then
                _Button_HomePhone = New WindowsUIButton
                With _Button_HomePhone
                    .Caption = "Οικείας"
                    .Image = My.Resources.Images.House
                    ' Tag values 0–5 tell the six phone-type buttons apart when a click handler
                    ' receives one of them.
                    .Tag = 0
                End With
            End If
            Return _Button_HomePhone
        End Get
    End Property

    Private _Button_WorkPhone As WindowsUIButton
    Public ReadOnly Property Button_WorkPhone() As WindowsUIButton
        Get
            If Equals(_Button_WorkPhone, Nothing) Then
                _Button_WorkPhone = New WindowsUIButton
                With _Button_WorkPhone
                    .Caption = "Εργασίας"
                    .Image = My.Resources.Images.Industry
                    .Tag = 1
                End With
            End If
            Return _Button_WorkPhone
        End Get
    End Property

    Private _Button_MobilePhone As WindowsUIButton
    Public ReadOnly Property Button_MobilePhone() As WindowsUIButton
        Get
            If Equals(_Button_MobilePhone, Nothing) Then
                _Button_MobilePhone = New WindowsUIButton
                With _Button_MobilePhone
                    .Caption = "Κινητό"
                    .Image = My.Resources.Images.Mobile
                    .Tag = 2
                End With
            End If
            Return _Button_MobilePhone
        End Get
    End Property

    Private _Button_OtherPhone As WindowsUIButton
    Public ReadOnly Property Button_OtherPhone() As WindowsUIButton
        Get
            If Equals(_Button_OtherPhone, Nothing) Then
                _Button_OtherPhone = New WindowsUIButton
                With _Button_OtherPhone
                    .Caption = "Αλλο"
                    .Image = My.Resources.Images.AcceptCall
                    .Tag = 3
                End With
            End If
            Return _Button_OtherPhone
        End Get
    End Property

    Private _Button_ExtraPhone1 As WindowsUIButton
    Public ReadOnly Property Button_ExtraPhone1() As WindowsUIButton
        Get
            If Equals(_Button_ExtraPhone1, Nothing) Then
                _Button_ExtraPhone1 = New WindowsUIButton
                With _Button_ExtraPhone1
                    .Caption = "Κινητό 2"
                    .Image = My.Resources.Images.Mobile
                    .Tag = 4
                End With
            End If
            Return _Button_ExtraPhone1
        End Get
    End Property

    Private _Button_ExtraPhone2 As WindowsUIButton
    Public ReadOnly Property Button_ExtraPhone2() As WindowsUIButton
        Get
            If Equals(_Button_ExtraPhone2, Nothing) Then
                _Button_ExtraPhone2 = New WindowsUIButton
                With _Button_ExtraPhone2
                    .Caption = "Κινητό 3"
                    .Image = My.Resources.Images.Mobile
                    .Tag = 5
                End With
            End If
            Return _Button_ExtraPhone2
        End Get
    End Property


    Private _CallHistoryButton As WindowsUIButton
    Public ReadOnly Property CallHistoryButton() As WindowsUIButton
        Get
            If Equals(_CallHistoryButton, Nothing) Then
                ' Check button in group 0, so it can stay pressed to mark the history view as
                ' selected.
                _CallHistoryButton = New WindowsUIButton With {.Caption = "Κλήσεις", .Image = My.Resources.Images.Mobile,
                                                                  .Style = ButtonStyle.CheckButton, .IsLeft = True, .GroupIndex = 0, .Tag = 4, .Enabled = (IsLicensed)}

            End If
            Return _CallHistoryButton
        End Get
    End Property

    Private _ConnectButton As WindowsUIButton
    Public ReadOnly Property ConnectButton() As WindowsUIButton
        Get
            If Equals(_ConnectButton, Nothing) Then
                ' Starts with the disconnected caption and image.
                _ConnectButton = New WindowsUIButton With {.Caption = "Αποσυνδεμένο", .Image = My.Resources.Images.Disconnected,
                                                                  .Style = ButtonStyle.PushButton, .IsLeft = True, .Enabled = (IsLicensed)}
            End If
            Return _ConnectButton
        End Get
    End Property


    Public ReadOnly Property SourceIP() As String
        Get
            ' GetMemberValue returns Object; each getter relies on late-bound conversion to its
            ' declared type, so a missing or wrongly typed member fails at read time.
            Return infos.GetMemberValue("SourceIP")
        End Get
    End Property

    Public ReadOnly Property SourcePort() As String
        Get
            Return infos.GetMemberValue("SourcePort")
        End Get
    End Property

    Public ReadOnly Property RTPxPort() As Integer
        Get
            Return infos.GetMemberValue("RTPxPort")
        End Get
    End Property

    Protected Friend Property MicBoost() As Boolean
        Get
            Return infos.GetMemberValue("MicBoost")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("MicBoost", value)
            infos.Save()
        End Set
    End Property

    Protected Friend ReadOnly Property AuthorizationName() As String
        Get
            Return infos.GetMemberValue("AuthorizationName")
        End Get
    End Property

    Protected Friend ReadOnly Property OutBoundProxy() As String
        Get
            Return infos.GetMemberValue("OutBoundProxy")
        End Get
    End Property

    Protected Friend Property EchoCancel() As Boolean
        Get
            Return infos.GetMemberValue("EchoCancel")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("EchoCancel", value)
            infos.Save()
        End Set
    End Property

    Protected Friend ReadOnly Property AGC() As Boolean
        Get
            Return infos.GetMemberValue("AGC")
        End Get

    End Property

    Protected Friend ReadOnly Property Password() As String
        Get
            Return infos.GetMemberValue("Password")
        End Get
    End Property

    Protected Friend ReadOnly Property SipProxy() As String
        Get
            Return infos.GetMemberValue("SipProxy")
        End Get
    End Property

    Protected Friend ReadOnly Property Lines() As Short
        Get
            Return infos.GetMemberValue("Lines")
        End Get
    End Property

    Protected Friend ReadOnly Property RegisterToProxy() As Boolean
        Get
            Return infos.GetMemberValue("RegisterToProxy")
        End Get
    End Property

    Protected Friend ReadOnly Property AutoRegister() As Boolean
        Get
            Return infos.GetMemberValue("AutoRegister")
        End Get
    End Property

    Protected Friend Property PlayRingTone() As Boolean
        Get
            Return infos.GetMemberValue("PlayRingTone")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("PlayRingTone", value)
            infos.Save()
        End Set
    End Property
    ''' <summary>
    ''' Ring tone bytes stored in settings; Helper.StartRingTone plays the embedded resource
    ''' instead.
    ''' </summary>
    Protected Friend ReadOnly Property RingTone() As Byte()
        Get
            Return infos.GetMemberValue("RingTone")
        End Get
    End Property
    Protected Friend ReadOnly Property Rights() As String
        Get
            Return infos.GetMemberValue("Rights")
        End Get
    End Property

    ''' <summary>
    ''' Setting the volume sends it to the live VaxControl first and then persists it, so the call
    ''' takes effect even before Save finishes.
    ''' </summary>
    Public Property SpkVol() As Short
        Get
            Return infos.GetMemberValue("SpkVol")
        End Get
        Set(ByVal value As Short)
            Account.VaxControl.SetSpkVolume(value)
            infos.SetMemberValue("SpkVol", value)
            infos.Save()
        End Set
    End Property

    Public Property MicVol() As Short
        Get
            Return infos.GetMemberValue("MicVol")
        End Get
        Set(ByVal value As Short)
            Account.VaxControl.SetMicVolume(value)
            infos.SetMemberValue("MicVol", value)
            infos.Save()
        End Set
    End Property

    ''' <summary>
    ''' AudioIn and AudioOut are passed to DialCall as the device choices for each outgoing call.
    ''' </summary>
    Public Property AudioIn() As Short
        Get
            Return infos.GetMemberValue("AudioIn")
        End Get
        Set(ByVal value As Short)
            infos.SetMemberValue("AudioIn", value)
            infos.Save()
        End Set
    End Property

    Public Property AudioOut() As Short
        Get
            Return infos.GetMemberValue("AudioOut")
        End Get
        Set(ByVal value As Short)
            infos.SetMemberValue("AudioOut", value)
            infos.Save()
        End Set
    End Property

    Public ReadOnly Property UsePrefix() As Boolean
        Get
            Return infos.GetMemberValue("UsePrefix")
        End Get
    End Property
    ''' <summary>
    ''' Inserted in front of the dialed number by MakeCall when UsePrefix is set. Being a Short, a
    ''' stored prefix such as "09" becomes 9.
    ''' </summary>
    Public ReadOnly Property Prefix() As Short
        Get
            Return infos.GetMemberValue("Prefix")
        End Get
    End Property

    Public ReadOnly Property Port() As Short
        Get
            Return infos.GetMemberValue("Port")
        End Get
    End Property

    Private _UserRights As List(Of VoipRights)
    ''' <summary>
    ''' Parses the comma-separated Rights text into VoipRights values once and caches the list. For
    ''' example "1, 3" splits into "1" and " 3", and each trimmed number is looked up among the enum
    ''' values. Non-numeric parts are skipped, and null or blank text gives an empty list. A number
    ''' with no matching member gets index -1, and indexing the values array with it throws.
    ''' </summary>
    Public ReadOnly Property UserRights() As List(Of VoipRights)
        Get
            If Equals(_UserRights, Nothing) Then
                _UserRights = New List(Of VoipRights)
                If Not Equals(Rights, Nothing) Then
                    If Rights.Trim({" "c}).Length > 0 Then
                        Dim lstRights() As String = Rights.Split(",")
                        For Each strRight As String In lstRights
                            If IsNumeric(strRight.Trim) Then
                                Dim iRight As Short = CShort(strRight.Trim)
                                Dim idx As Integer = Array.IndexOf([Enum].GetValues(GetType(VoipRights)), CType(iRight, VoipRights))
                                _UserRights.Add(CType([Enum].GetValues(GetType(VoipRights))(idx), VoipRights))
                            End If
                        Next
                    End If
                End If

            End If
            Return _UserRights
        End Get

    End Property

    Protected Friend Property NewOnUnknown() As Boolean
        Get
            Return infos.GetMemberValue("NewOnUnknown")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("NewOnUnknown", value)
            infos.Save()
        End Set
    End Property

    ''' <summary>
    ''' The five codec properties map to codec indices 0 to 4 in this order: GSM610, iLBC, G711A,
    ''' G711U, G729. Each setter persists the flag and then selects or deselects that codec index on
    ''' VaxControl.
    ''' </summary>
    Protected Friend Property GSM610() As Boolean
        Get
            Return infos.GetMemberValue("GSM610")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("GSM610", value)
            infos.Save()
            Select Case value
                Case True
                    Account.VaxControl.SelectVoiceCodec(0)
                Case False
                    Account.VaxControl.DeselectVoiceCodec(0)
            End Select
        End Set
    End Property

    Protected Friend Property iLBC() As Boolean
        Get
            Return infos.GetMemberValue("iLBC")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("iLBC", value)
            infos.Save()
            Select Case value
                Case True
                    Account.VaxControl.SelectVoiceCodec(1)
                Case False
                    Account.VaxControl.DeselectVoiceCodec(1)
            End Select
        End Set
    End Property

    Protected Friend Property G711A() As Boolean
        Get
            Return infos.GetMemberValue("G711A")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("G711A", value)
            infos.Save()
            Select Case value
                Case True
                    Account.VaxControl.SelectVoiceCodec(2)
                Case False
                    Account.VaxControl.DeselectVoiceCodec(2)
            End Select
        End Set
    End Property

    Protected Friend Property G711U() As Boolean
        Get
            Return infos.GetMemberValue("G711U")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("G711U", value)
            infos.Save()
            Select Case value
                Case True
                    Account.VaxControl.SelectVoiceCodec(3)
                Case False
                    Account.VaxControl.DeselectVoiceCodec(3)
            End Select
        End Set
    End Property

    Protected Friend Property G729() As Boolean
        Get
            Return infos.GetMemberValue("G729")
        End Get
        Set(ByVal value As Boolean)
            infos.SetMemberValue("G729", value)
            infos.Save()
            Select Case value
                Case True
                    Account.VaxControl.SelectVoiceCodec(4)
                Case False
                    Account.VaxControl.DeselectVoiceCodec(4)
            End Select
        End Set
    End Property


    ''' <summary>
    ''' Returns the grid's bound data as an IList. When nothing is bound, it returns a new empty
    ''' list on every call, so items added to that list are not kept.
    ''' </summary>
    Public ReadOnly Property CallHistory() As IList
        Get
            If Not Equals(Grid.DataSource, Nothing) Then
                Return Grid.DataSource
            Else
                Return New List(Of DevExpress.Xpo.XPCustomObject)
            End If
        End Get
    End Property

    Protected Friend ReadOnly Property Session() As DevExpress.Xpo.Session
        Get
            Return infos.Session
        End Get
    End Property

    Private _DataAssemply As Reflection.Assembly
    ''' <summary>
    ''' Loads the persistent-objects assembly by name once, so CallInfo and CustomerInfo can look up
    ''' model types without a compile-time reference.
    ''' </summary>
    Protected Friend ReadOnly Property DataAssemply As Reflection.Assembly
        Get
            If Equals(_DataAssemply, Nothing) Then _DataAssemply = System.AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
            Return _DataAssemply
        End Get
    End Property

    Private _CallInfo As DevExpress.Xpo.Metadata.XPClassInfo
    Protected Friend ReadOnly Property CallInfo As DevExpress.Xpo.Metadata.XPClassInfo
        Get
            ' XPO metadata for the CallLog type, resolved through the session by its full type
            ' name.
            If Equals(_CallInfo, Nothing) Then _CallInfo = Session.GetClassInfo(DataAssemply.GetType("NortaVan.Data.PersistentObjects.Model.CallLog"))
            Return _CallInfo
        End Get
    End Property

    Private _CustomerInfo As DevExpress.Xpo.Metadata.XPClassInfo
    Protected Friend ReadOnly Property CustomerInfo As DevExpress.Xpo.Metadata.XPClassInfo
        Get
            ' XPO metadata for Customer; MakeCall uses it to fetch the customer by its Guid key.
            If Equals(_CustomerInfo, Nothing) Then _CustomerInfo = Session.GetClassInfo(DataAssemply.GetType("NortaVan.Data.PersistentObjects.Model.Customer"))
            Return _CustomerInfo
        End Get
    End Property


    Private _VoipClient As uc_VoipClient
    ''' <summary>
    ''' The client control is created on first use and given Me so it can reach the account and
    ''' settings.
    ''' </summary>
    Public ReadOnly Property VoipClient As uc_VoipClient
        Get
            If Equals(_VoipClient, Nothing) Then _VoipClient = New uc_VoipClient(Me)
            Return _VoipClient
        End Get
    End Property

    Private _VoipSettings As uc_VoipSettings
    Public ReadOnly Property VoipSettings As uc_VoipSettings
        Get
            If Equals(_VoipSettings, Nothing) Then _VoipSettings = New uc_VoipSettings(Me)
            Return _VoipSettings
        End Get
    End Property

    Public ReadOnly Property CurrentLine As VoipLine
        Get
            ' The first connected line in list order, or Nothing when no line is connected.
            Return Account.Lines.Where(Function(l) l.IsLineConnected).FirstOrDefault
        End Get
    End Property

    ''' <summary>
    ''' Dials Phone on a free line and, if the dial succeeds, marks that line as an outgoing call
    ''' for the customer with key CustomerID.
    ''' </summary>
    Public Sub MakeCall(ByVal Phone As String, ByVal CustomerID As Guid)
        Try

            Dim l As VoipLine = Account.FreeLine
            ' Every other line that is busy or connected and not already held is put on hold,
            ' using its index in the parent's Lines list, so only the new call stays active.
            For Each ol As VoipLine In Account.Lines
                If Not Equals(ol, l) AndAlso (ol.IsLineBusy Or ol.IsLineConnected) Then
                    If Not ol.IsLineHold Then ol.Parent.VaxControl.HoldLine(ol.Parent.Lines.IndexOf(ol))
                End If
            Next
            Dim Nr As String = Phone
            ' For example, with UsePrefix on, Prefix 9 and Phone "2101234567", the number dialed
            ' is "92101234567".
            If Account.Parent.UsePrefix Then Nr = String.Format("{0}{1}", Account.Parent.Prefix, Phone)

            Dim li As Short = Account.Lines.IndexOf(l)

            ' DialCall's return value is converted to Boolean; any non-zero result counts as
            ' success.
            If Convert.ToBoolean(Account.VaxControl.DialCall(li, Nr, Me.AudioIn, Me.AudioOut)) = True Then
                With l
                    ' A new Guid becomes the call id. Display and user name keep the number
                    ' without the prefix, as the user entered it.
                    .CallID = Guid.NewGuid.ToString
                    .Direction = CallDirection.Outgoing
                    .DisplayName = Phone
                    .UserName = Phone
                    ' The customer is fetched with alwaysGetFromStore set to True, so the history
                    ' row links to a freshly loaded object.
                    .LastCallRow = .NewHistoryRow(CallDirection.Outgoing, Phone, infos.Session.GetObjectByKey(CustomerInfo, CustomerID, True))
                End With
                ' Hands the dialed line to the client control and brings up the peek form for that
                ' line's button.
                VoipClient.Assign(l, Nothing)
                Panel.ShowPeekForm(l.Button)
            Else
                Account.ShowErrorMsg()
            End If
            Panel.HidePeekForm()
        Catch ex As Exception
            ' Exceptions are passed on to the caller; no line state is rolled back.
            Throw ex

        End Try
    End Sub

End Class
