' Wraps a VaxVoIP SIP user agent for one call-center account. The constructor adds the account's
' buttons to the parent panel, initializes the SIP object from the parent's settings, opens the
' configured number of lines and, if asked, registers to the proxy. Registration events from the
' control all pass through the Status property, which keeps the parent's connect button image and
' caption in step. Call events find a VoipLine either by line number or by the Call-ID stored on
' it when an incoming call arrives. They then update that line's status and raise
' OnLineStatusChanged for listeners, and missed calls are written back to the line's last call
' record.
Imports VAXSIPUSERAGENTCOMLib
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraGrid

Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors.ButtonPanel

Imports NortaVan.Data
Imports System.Linq

Public Class VoipAccount
    ''' <summary>
    ''' Each Insert goes at index 0, so the panel ends up reading ConnectButton, CallHistoryButton,
    ''' separator, CustomerPhonesButton, followed by whatever buttons were already there.
    ''' InitializeVax must run before RegisterToProxy, because registration needs the initialized
    ''' SIP object.
    ''' </summary>
    Public Sub New(ByVal Parent As CallCenter)
        _Parent = Parent
        Dim _Buttons As DevExpress.XtraEditors.ButtonPanel.BaseButtonCollection = Parent.Panel.Buttons
        _Buttons.Insert(0, Parent.CustomerPhonesButton)
        _Buttons.Insert(0, New WindowsUISeparator With {.IsLeft = True})
        _Buttons.Insert(0, Parent.CallHistoryButton)
        _Buttons.Insert(0, Parent.ConnectButton)
        _Buttons = Nothing
        InitializeVax()
        ' Setting Status first makes the connect button show the connecting image and caption
        ' before the control reports anything back.
        If Parent.AutoRegister Then
            Status = VaxStatus.TryToRegister
            Dim result As Integer = VaxControl.RegisterToProxy(1800)
        End If
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Because the field is declared WithEvents, every Handles clause below binds to whatever
    ''' object is assigned here; the assignment happens lazily inside VaxControl.
    ''' </summary>
    Protected WithEvents _VaxControl As VaxVoIPSIP
    Protected _Parent As CallCenter
    Private _btn As WindowsUIButton
    ''' <summary>
    ''' A line is added only when OpenLine succeeds, and a failed number is retried, so Lines(n) is
    ''' the line the control calls n. The event handlers index by LineNo on that basis.
    ''' </summary>
    Protected Friend Lines As New List(Of VoipLine)
    Private _Status As VaxStatus = VaxStatus.NotRegistered
    Public m_bPlayingRingTone As Boolean

#End Region

#Region "Public Readonly Properties"

    Public ReadOnly Property Parent As CallCenter
        Get
            Return _Parent
        End Get
    End Property

    ''' <summary>
    ''' Creates the control on first access, so every caller shares a single instance and event
    ''' wiring happens at that moment.
    ''' </summary>
    Protected Friend ReadOnly Property VaxControl As VaxVoIPSIP
        Get
            If Object.Equals(_VaxControl, Nothing) Then _VaxControl = New VaxVoIPSIP
            Return _VaxControl
        End Get
    End Property

    ''' <summary>
    ''' Maps the registration state to a button image. The unregister states, TryToUnRegister and
    ''' FailToUnRegister, are not listed and return Nothing.
    ''' </summary>
    Protected Friend ReadOnly Property Icon As System.Drawing.Image
        Get
            Dim o As System.Drawing.Image = Nothing
            Select Case Status
                Case VaxStatus.NotRegistered
                    Return My.Resources.Images.Disconnected
                Case VaxStatus.TryToRegister, VaxStatus.TryToReRegister
                    o = My.Resources.Images.Connecting
                Case VaxStatus.FailToRegister, VaxStatus.FailToReRegister
                    o = My.Resources.Images.Failed
                Case VaxStatus.Registered
                    o = My.Resources.Images.Connected
            End Select
            Return o
        End Get
    End Property

    ''' <summary>
    ''' Same mapping as Icon, but to a caption string; the unregister states likewise return
    ''' Nothing.
    ''' </summary>
    Protected Friend ReadOnly Property Caption As String
        Get
            Dim o As String = Nothing
            Select Case Status
                Case VaxStatus.NotRegistered
                    o = "Αποσυνδεμένο"
                Case VaxStatus.TryToRegister, VaxStatus.TryToReRegister
                    o = "Συνδέεται"
                Case VaxStatus.FailToRegister, VaxStatus.FailToReRegister
                    o = "Δεν συνδέθηκε"
                Case VaxStatus.Registered
                    o = "Συνδεμένο"
            End Select
            Return o
        End Get
    End Property
    Protected Friend ReadOnly Property MyIp As String
        Get
            Return Parent.SourceIP
        End Get
    End Property

    Protected Friend ReadOnly Property MyPort As Short
        Get
            Return Parent.SourcePort
        End Get
    End Property

    ''' <summary>
    ''' Picks the first opened line in Standby that is either not busy or not connected. It returns
    ''' Nothing when every line is in use, so callers must handle a missing line.
    ''' </summary>
    Protected Friend ReadOnly Property FreeLine As VoipLine
        Get
            Return Lines.Where(Function(l) (Not l.IsLineBusy Or Not l.IsLineConnected) AndAlso l.Status = VoipLineStatus.Standby).Select(Function(l) l).FirstOrDefault
        End Get
    End Property

    ''' <summary>
    ''' Finds the line whose CallID was set by the incoming-call handler, or returns Nothing when no
    ''' line holds that Call-ID.
    ''' </summary>
    Private ReadOnly Property CurrentLine(ByVal Callid As String) As VoipLine
        Get
            Return Lines.Where(Function(l) l.CallID = Callid).Select(Function(l) l).FirstOrDefault
        End Get
    End Property

    Public Event OnActiveCallerChanged(ByVal Sender As VoipAccount)

#End Region

#Region "Subs"

    Public Event OnLineStatusChanged(ByVal Sender As VoipLine, e As LineStatusChangedEventArgs)
    Public Event OnIncomingCall(ByVal Sender As Object, ByVal e As CallEventArgs)
    Public Event OnAccountStatusChanged(Sender As Object, e As EventArgs)
    Public Event OnFailToConnect(ex As Exception)

    ''' <summary>
    ''' Every state change, whether from code or from a VAX event, goes through this setter, so the
    ''' connect button always reflects the latest state.
    ''' </summary>
    Public Property Status As VaxStatus
        Get
            Return _Status
        End Get
        Set(ByVal value As VaxStatus)
            _Status = value
            Parent.ConnectButton.Image = Me.Icon
            Parent.ConnectButton.Caption = Me.Caption
        End Set
    End Property

    Private Sub InitializeVax()
        Dim b As Boolean = True

        VaxControl.SetLicenceKey("YOUR-VAXVOIP-LICENCE-KEY")
        ' For example, an AuthorizationName of 101 and an OutBoundProxy of pbx give "101
        ' <sip:101@pbx>".
        Dim FromURI As String = String.Format("{0} <sip:{0}@{1}>", Parent.AuthorizationName, Parent.OutBoundProxy)

        ' All audio settings and line opening are skipped when initialization fails, which leaves
        ' Lines empty.
        If InitVaxVoIPObject(MyIp, FromURI) Then
            With VaxControl
                .EnableKeepAlive(10)

                ' b is True, so each Select is a plain on/off switch that calls the matching
                ' Enable or Disable method.
                Select Case Parent.MicBoost
                    Case False
                        .DisableMicBoost()
                    Case b
                        .EnableMicBoost()
                End Select

                Select Case Parent.EchoCancel
                    Case False
                        .DisableEchoNoiseCancellation()
                    Case b
                        .EnableEchoNoiseCancellation()
                End Select

                Select Case Parent.AGC
                    Case False
                        .DisableAGC()
                    Case b
                        .EnableAGC(8000)
                End Select

                ' Each enabled flag calls SelectVoiceCodec with its own index, 0 to 4, in the
                ' order listed, so several flags can each make a call.
                If Parent.GSM610 Then .SelectVoiceCodec(0)
                If Parent.iLBC Then .SelectVoiceCodec(1)
                If Parent.G711A Then .SelectVoiceCodec(2)
                If Parent.G711U Then .SelectVoiceCodec(3)
                If Parent.G729 Then .SelectVoiceCodec(4)

                .SetMicVolume(Parent.MicVol)
                .SetSpkVolume(Parent.SpkVol)
                .SetUserAgentSIP("NortaVan")
            End With
            ' Lines are opened on the address the control reports for itself, not on MyIp.
            OpenLines(VaxControl.GetMyIP, Parent.Lines)
        End If

    End Sub

    ''' <summary>
    ''' Repeats InitializeEx up to once per value from Parent.Port to RTPxPort - 1, retrying only on
    ''' error 11, which ShowErrorMsg reports as a port already in use. It stops at the first
    ''' success, and any other error returns False at once.
    ''' </summary>
    Private Function InitVaxVoIPObject(ByVal MyIP As String, ByVal FromURI As String) As Boolean

        Dim bResult As Boolean = False
        Dim Port As Integer
        For Port = Parent.Port To Parent.RTPxPort - 1
            bResult = Convert.ToBoolean(VaxControl.InitializeEx(0, MyIP, MyPort, Parent.AuthorizationName, Parent.AuthorizationName.ToString, Parent.Password, Parent.AuthorizationName.ToString, Parent.OutBoundProxy, String.Format("{0}:{1}", Parent.SipProxy, Parent.Port), String.Format("{0}:{1}", Parent.OutBoundProxy, Parent.Port), 1, Parent.Lines))
            If bResult = False Then
                If VaxControl.GetVaxObjectError() <> 11 Then
                    Return False
                End If
            Else
                Exit For
            End If
        Next
        ' After Next completes without Exit For, Port equals RTPxPort. For example, with Port 5060
        ' and RTPxPort 5062, two error-11 failures leave Port at 5062 and the result False. If
        ' Parent.Port is already at or above RTPxPort, the loop never runs and the result is
        ' False.
        If Port >= Parent.RTPxPort Then bResult = False
        Return bResult

    End Function

    ''' <summary>
    ''' Opens the lines one by one, starting at RTPxPort and giving each attempt its own port pair.
    ''' It returns the result of the last attempt.
    ''' </summary>
    Private Function OpenLines(ByVal MyIP As String, ByVal TotalNoOfLine As Short) As Boolean

        Dim LineNo As Integer
        Dim RTPPort As Short = Parent.RTPxPort
        Dim bResult As Boolean = False
        Dim ErrNo As Integer = 0

        For LineNo = 0 To TotalNoOfLine - 1
            Dim l As VoipLine = Nothing
            bResult = Convert.ToBoolean(VaxControl.OpenLine(LineNo, 0, MyIP, RTPPort))
            If bResult = False Then
                ' Any error other than a busy port ends the loop, leaving only the lines opened so
                ' far.
                If VaxControl.GetVaxObjectError() <> 11 Then
                    Exit For
                Else
                    ErrNo += 1
                    LineNo -= 1
                End If
            Else
                l = New VoipLine(Me)
                Lines.Add(l)
            End If
            ' The port moves on by two after every attempt, whether it succeeded or failed, so
            ' each line gets a distinct even-aligned pair.
            RTPPort = RTPPort + 2
            ' Caps busy-port retries, for example at 1004 for four lines, so the loop cannot run
            ' forever when no ports are free.
            If ErrNo >= TotalNoOfLine + 1000 Then
                MsgBox("Unable to open RTP communication port.")
                bResult = False
                Exit For
            End If
        Next
        Return bResult

    End Function

#End Region

#Region "VAX Event Subroutine"

    ''' <summary>
    ''' The registration handlers below only translate control events into Status values. Both
    ''' re-register failure events set FailToRegister rather than FailToReRegister.
    ''' </summary>
    Private Sub VaxControl_OnTryingToRegister() Handles _VaxControl.OnTryingToRegister
        Status = VaxStatus.TryToRegister
    End Sub

    Private Sub VaxControl_OnSuccessToRegister() Handles _VaxControl.OnSuccessToRegister
        Status = VaxStatus.Registered
    End Sub

    Private Sub VaxControl_OnFailToRegister() Handles _VaxControl.OnFailToRegister
        Status = VaxStatus.FailToRegister
    End Sub

    Private Sub VaxControl_OnFailToRegisterEx(ByVal StatusCode As Integer, ByVal ReasonPhrase As String) Handles _VaxControl.OnFailToRegisterEx
        Status = VaxStatus.FailToRegister
    End Sub

    Private Sub VaxControl_OnTryingToReRegister() Handles _VaxControl.OnTryingToReRegister
        Status = VaxStatus.TryToReRegister
    End Sub

    Private Sub VaxControl_OnSuccessToReRegister() Handles _VaxControl.OnSuccessToReRegister
        Status = VaxStatus.Registered
    End Sub

    Private Sub VaxControl_OnFailToReRegister() Handles _VaxControl.OnFailToReRegister
        Status = VaxStatus.FailToRegister
    End Sub

    Private Sub i_VaxControl_OnFailToReRegisterEx(ByVal StatusCode As Integer, ByVal ReasonPhrase As String) Handles _VaxControl.OnFailToReRegisterEx
        Status = VaxStatus.FailToRegister
    End Sub

    Private Sub VaxControl_OnTryingToUnRegister() Handles _VaxControl.OnTryingToUnRegister
        Status = VaxStatus.TryToUnRegister
    End Sub

    Private Sub VaxControl_OnSuccessToUnRegister() Handles _VaxControl.OnSuccessToUnRegister
        Status = VaxStatus.NotRegistered
    End Sub

    Private Sub VaxControl_OnFailToUnRegister() Handles _VaxControl.OnFailToUnRegister
        Status = VaxStatus.FailToUnRegister
    End Sub

    ''' <summary>
    ''' When no line is free, the call is ignored: no line changes and no event is raised.
    ''' </summary>
    Private Sub i_VaxControl_OnIncomingCall(ByVal CallId As String, ByVal DisplayName As String, ByVal UserName As String, ByVal FromURI As String, ByVal ToURI As String) Handles _VaxControl.OnIncomingCall
        ' determine a free line then put the line in the ringing mode
        Dim l As VoipLine = FreeLine
        If Not Object.Equals(l, Nothing) Then
            With l
                .CallID = CallId
                .DisplayName = DisplayName
                .UserName = UserName
                .FromURI = FromURI
                .ToURI = ToURI
                .Status = VoipLineStatus.Ringing
            End With
            ' The line is set to Ringing, but the event argument passes Connecting.
            RaiseEvent OnLineStatusChanged(l, New LineStatusChangedEventArgs(VoipLineStatus.Connecting))
        End If
    End Sub

    ''' <summary>
    ''' Only lines whose CallID matches the one stored by the incoming-call handler react; unknown
    ''' Call-IDs are ignored.
    ''' </summary>
    Private Sub i_VaxControl_OnIncomingCallRingingStart(ByVal CallId As String) Handles _VaxControl.OnIncomingCallRingingStart
        Dim l As VoipLine = CurrentLine(CallId)
        If Not Object.Equals(l, Nothing) Then
            If Parent.PlayRingTone Then Helper.StartRingTone(l.Parent)
            l.Status = VoipLineStatus.Ringing
            RaiseEvent OnLineStatusChanged(l, New LineStatusChangedEventArgs(VoipLineStatus.Ringing))
        End If
    End Sub

    ''' <summary>
    ''' Ringing stopping without an answer is treated as a missed call. It updates the line's last
    ''' call record and resets the line for reuse.
    ''' </summary>
    Private Sub i_VaxControl_OnIncomingCallRingingStop(ByVal CallId As String) Handles _VaxControl.OnIncomingCallRingingStop
        Dim l As VoipLine = CurrentLine(CallId)
        If Parent.PlayRingTone AndAlso Not Object.Equals(l, Nothing) Then Helper.StopRingTone(l.Parent)
        If Not Object.Equals(l, Nothing) Then
            With l
                Try
                    ' The ring time runs from the record's DoDate to now. It is stored as a Date
                    ' built from a fixed base date plus that span, so 12 seconds of ringing
                    ' becomes the base date plus 12 seconds.
                    Dim DoDate As Date = CDate(.LastCallRow.GetMemberValue("DoDate"))
                    Dim ringtime As TimeSpan = Date.Now - DoDate
                    Dim _ringtime As Date = New Date(1970, 1, 1).Add(ringtime)
                    .LastCallRow.SetMemberValue("CallState", CallState.Missed)
                    .LastCallRow.SetMemberValue("RingTime", _ringtime)
                    .LastCallRow.Save()

                    ' Clearing CallID stops CurrentLine from matching this line later, and Standby
                    ' makes it eligible for FreeLine again.
                    .CallID = Nothing
                    .DisplayName = Nothing
                    .UserName = Nothing
                    .FromURI = Nothing
                    .ToURI = Nothing
                    .Status = VoipLineStatus.Standby
                    If Not Object.Equals(Parent.Grid, Nothing) Then Parent.Grid.RefreshDataSource()
                Catch ex As Exception
                    ' If reading or saving the record fails, the line is still returned to
                    ' Standby, so it does not stay stuck in Ringing.
                    .Status = VoipLineStatus.Standby
                    RaiseEvent OnLineStatusChanged(l, New LineStatusChangedEventArgs(VoipLineStatus.Standby))
                End Try
            End With
        End If
        ' This runs on every path, so after the Catch branch listeners receive the Standby event
        ' twice.
        RaiseEvent OnLineStatusChanged(l, New LineStatusChangedEventArgs(VoipLineStatus.Standby))
    End Sub

    Private Sub i_VaxControl_OnSuccessToConnect(ByVal LineNo As Integer, ByVal ToRTPIP As String, ByVal ToRTPPort As Integer) Handles _VaxControl.OnSuccessToConnect
        ' LineNo indexes Lines directly; this relies on OpenLines keeping list positions equal to
        ' control line numbers.
        With Lines(LineNo)
            .Status = VoipLineStatus.Connected
        End With
        Helper.StopRingTone(Me)


        RaiseEvent OnLineStatusChanged(Lines(LineNo), New LineStatusChangedEventArgs(VoipLineStatus.Connected))
    End Sub

    ''' <summary>
    ''' The line keeps FailToConnect, so FreeLine will not select it, yet listeners are told
    ''' Standby.
    ''' </summary>
    Private Sub i_VaxControl_OnFailToConnect(ByVal LineNo As Integer) Handles _VaxControl.OnFailToConnect
        With Lines(LineNo)
            .Status = VoipLineStatus.FailToConnect
        End With

        RaiseEvent OnLineStatusChanged(Lines(LineNo), New LineStatusChangedEventArgs(VoipLineStatus.Standby))
    End Sub

    ''' <summary>
    ''' Returns the line to Standby, which makes it available to FreeLine again, and stops any ring
    ''' tone still playing.
    ''' </summary>
    Private Sub i_VaxControl_OnDisconnectCall(ByVal LineNo As Integer) Handles _VaxControl.OnDisconnectCall
        With Lines(LineNo)
            .Status = VoipLineStatus.Standby
        End With
        RaiseEvent OnLineStatusChanged(Lines(LineNo), New LineStatusChangedEventArgs(VoipLineStatus.Standby))
        Helper.StopRingTone(Me)
    End Sub

    Private Sub i_VaxControl_OnConnecting(ByVal LineNo As Integer) Handles _VaxControl.OnConnecting
        With Lines(LineNo)
            .Status = VoipLineStatus.Connecting
        End With
        RaiseEvent OnLineStatusChanged(Lines(LineNo), New LineStatusChangedEventArgs(VoipLineStatus.Connecting))
    End Sub

    Private Sub _VaxControl_OnIncomingDiagnostic(MsgSIP As String, FromIP As String, FromPort As Integer) Handles _VaxControl.OnIncomingDiagnostic
        Debug.WriteLine("Incomming")
        Debug.WriteLine(MsgSIP)
        Debug.WriteLine(FromIP)
        Debug.WriteLine(FromPort)

        ' Removing carriage returns before splitting on line feeds turns CRLF-separated SIP text
        ' into one string per line without leftover CR characters.
        Dim sipLines() As String = MsgSIP.Replace(vbCr, Nothing).Split(vbLf)

        ' Each query takes the first line with the given header prefix and yields Nothing when the
        ' header is absent.
        Dim callid As String = (From l In sipLines Where l.StartsWith("Call-ID") Select l).FirstOrDefault
        Dim from As String = (From l In sipLines Where l.StartsWith("From") Select l).FirstOrDefault
        Dim useragent As String = (From l In sipLines Where l.StartsWith("User-Agent") Select l).FirstOrDefault

        Dim callerid As String = Nothing
        Dim callername As String = Nothing
        Dim phone As String = Nothing

        If Not Object.Equals(useragent, Nothing) Then
        End If

        If Not Object.Equals(callid, Nothing) Then
        End If

    End Sub

    Private Sub _VaxControl_OnOutgoingDiagnostic(MsgSIP As String, ToIP As String, ToPort As Integer) Handles _VaxControl.OnOutgoingDiagnostic
        Debug.WriteLine("Outgoing")
        Debug.WriteLine(MsgSIP)
        Debug.WriteLine(ToIP)
        Debug.WriteLine(ToPort)
    End Sub

#End Region

#Region "Custom Functions"

    ''' <summary>
    ''' Dials *62 on the index of the first free line and returns the control's dial result as a
    ''' Boolean.
    ''' </summary>
    Public Function ConnectInQueue() As Boolean
        Dim RetStatus As Boolean
        Dim FreeLine As VoipLine = Me.FreeLine
        RetStatus = Convert.ToBoolean(VaxControl.DialCall(Lines.IndexOf(FreeLine), "*62", Parent.AudioIn, Parent.AudioOut))
        Return RetStatus
    End Function

    ''' <summary>
    ''' Same as ConnectInQueue, but dials *63.
    ''' </summary>
    Public Function DisconnectFromQueue() As Boolean
        Dim RetStatus As Boolean
        Dim FreeLine As VoipLine = Me.FreeLine
        RetStatus = Convert.ToBoolean(VaxControl.DialCall(Lines.IndexOf(FreeLine), "*63", Parent.AudioIn, Parent.AudioOut))
        Return RetStatus
    End Function


#End Region

#Region "HoldRetrieve"

    ''' <summary>
    ''' The hold and unhold handlers change the line status without raising OnLineStatusChanged, so
    ''' listeners are not told about these changes.
    ''' </summary>
    Private Sub _VaxControl_OnSuccessToHold(ByVal LineNo As Integer) Handles _VaxControl.OnSuccessToHold
        With Lines(LineNo)
            .Status = VoipLineStatus.Paused
        End With
    End Sub

    Private Sub _VaxControl_OnSuccessToUnHold(ByVal LineNo As Integer) Handles _VaxControl.OnSuccessToUnHold
        With Lines(LineNo)
            .Status = VoipLineStatus.Connected
        End With
    End Sub

#End Region

#Region "ShowErrorMessage"

    ''' <summary>
    ''' Reads the control's last error code and shows the message for that code. Codes outside 10 to
    ''' 43 fall through to Unknown Error.
    ''' </summary>
    Protected Friend Sub ShowErrorMsg()
        Dim ErrNo As Object = VaxControl.GetVaxObjectError()

        Select Case ErrNo
            Case Is = 10
                MsgBox("You are not Online, please click the 'Online' button first.")
            Case Is = 11
                MsgBox("Unable to open communication port. The communication port is in use by another softphone.")
            Case Is = 12
                MsgBox("InValid License Key")
            Case Is = 13
                MsgBox("Fail to initialize VaxVoIP task window.")
            Case Is = 14
                MsgBox("Unable to access Input/Mic device or device is already in use.")
            Case Is = 15
                MsgBox("Unable to access Output/Speaker device or device is already in use.")
            Case Is = 16
                MsgBox("Microphone/Input device is not ready to use.")
            Case Is = 17
                MsgBox("Speaker/Output device is not ready to use.")
            Case Is = 18
                MsgBox("Unable to set the Microhone/Input device volume OR Sound device does not support volume feature.")
            Case Is = 19
                MsgBox("Unable to set Speaker/Output device volume OR Sound device does not support speaker volume feature.")
            Case Is = 20
                MsgBox("Failed to initialize Recording media.")
            Case Is = 21
                MsgBox("Unable to open wave file")
            Case Is = 22
                MsgBox("Provided SIP URI invalid.")
            Case Is = 23
                MsgBox("Codec is not supported.")
            Case Is = 24
                MsgBox("Error to create SDP (Session Description Protocol) request.")
            Case Is = 25
                MsgBox("Error to create CONNECTION request. Please check the provided SIP URI is valid.")
            Case Is = 26
                MsgBox("Error to create REGISTER request. Please check the provided SIP URI is valid.")
            Case Is = 27
                MsgBox("Error to create UN-REGISTER request. Please check the provided SIP URI is valid.")
            Case Is = 28
                MsgBox("Error to create DISCONNECT request.")
            Case Is = 29
                MsgBox("Invalid Line number.")
            Case Is = 30
                MsgBox("Line is already busy.")
            Case Is = 31
                MsgBox("Line is not open for connection.")
            Case Is = 32
                MsgBox("Invalid Call-Id.")
            Case Is = 33
                MsgBox("Provided value invalid.")
            Case Is = 34
                MsgBox("Selected line is not in voice session.")
            Case Is = 35
                MsgBox("Failed to read wave file.")
            Case Is = 36
                MsgBox("Failed to write wave file.")
            Case Is = 37
                MsgBox("Unsupported file format.")
            Case Is = 38
                MsgBox("Error to create CANCEL request. Please check the provided SIP URI is valid.")
            Case Is = 39
                MsgBox("License expired.")
            Case Is = 40
                MsgBox("Unable to find contact or contact is not added.")
            Case Is = 41
                MsgBox("Remote user is not online or remote user is failed to subscribe to the SIP SERVER")
            Case Is = 42
                MsgBox("Error to create chat status message.")
            Case Is = 43
                MsgBox("Error to create add contact message.")
            Case Else
                MsgBox("Unknown Error")
        End Select
    End Sub

#End Region

    Private Sub _VaxControl_OnDTMFDigit(ByVal LineNo As Integer, ByVal Digit As String) Handles _VaxControl.OnDTMFDigit

    End Sub

    Private Sub _VaxControl_OnGeneralFailureResponse(ByVal LineNo As Integer, ByVal StatusCode As Integer, ByVal ReasonPhrase As String) Handles _VaxControl.OnGeneralFailureResponse

    End Sub

    Private Sub _VaxControl_OnVoiceStreamPCM(ByVal LineNo As Integer, ByVal DataPCM As Integer, ByVal SizePCM As Integer) Handles _VaxControl.OnVoiceStreamPCM
    End Sub

    Private Sub _VaxControl_OnServerFailureResponse(ByVal LineNo As Integer, ByVal StatusCode As Integer, ByVal ReasonPhrase As String) Handles _VaxControl.OnServerFailureResponse

    End Sub

    Private Sub _VaxControl_OnRequestFailureResponse(ByVal LineNo As Integer, ByVal StatusCode As Integer, ByVal ReasonPhrase As String) Handles _VaxControl.OnRequestFailureResponse

    End Sub
End Class
