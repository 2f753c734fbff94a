' Stand-in for the VaxVoIP SIP user agent (COM, not to be had): no SIP stack and no sound devices. Its own licence key is
' checked as the SDK does and no key is valid here, so InitializeEx fails with error 12 (invalid licence key); every
' line call then fails with error 10 (not online) and no SIP event is ever raised.
Namespace VAXSIPUSERAGENTCOMLib

    Public Class VaxVoIPSIP
        Private Const ErrorNotOnline As Integer = 10
        Private Const ErrorInvalidLicence As Integer = 12

        Private _LicenceKey As String
        Private _Error As Integer
        Private _Online As Boolean

        Public Event OnTryingToRegister()
        Public Event OnSuccessToRegister()
        Public Event OnFailToRegister()
        Public Event OnFailToRegisterEx(StatusCode As Integer, ReasonPhrase As String)
        Public Event OnTryingToReRegister()
        Public Event OnSuccessToReRegister()
        Public Event OnFailToReRegister()
        Public Event OnFailToReRegisterEx(StatusCode As Integer, ReasonPhrase As String)
        Public Event OnTryingToUnRegister()
        Public Event OnSuccessToUnRegister()
        Public Event OnFailToUnRegister()
        Public Event OnIncomingCall(CallId As String, DisplayName As String, UserName As String, FromURI As String, ToURI As String)
        Public Event OnIncomingCallRingingStart(CallId As String)
        Public Event OnIncomingCallRingingStop(CallId As String)
        Public Event OnSuccessToConnect(LineNo As Integer, ToRTPIP As String, ToRTPPort As Integer)
        Public Event OnFailToConnect(LineNo As Integer)
        Public Event OnDisconnectCall(LineNo As Integer)
        Public Event OnConnecting(LineNo As Integer)
        Public Event OnIncomingDiagnostic(MsgSIP As String, FromIP As String, FromPort As Integer)
        Public Event OnOutgoingDiagnostic(MsgSIP As String, ToIP As String, ToPort As Integer)
        Public Event OnSuccessToHold(LineNo As Integer)
        Public Event OnSuccessToUnHold(LineNo As Integer)
        Public Event OnDTMFDigit(LineNo As Integer, Digit As String)
        Public Event OnGeneralFailureResponse(LineNo As Integer, StatusCode As Integer, ReasonPhrase As String)
        Public Event OnVoiceStreamPCM(LineNo As Integer, DataPCM As Integer, SizePCM As Integer)
        Public Event OnServerFailureResponse(LineNo As Integer, StatusCode As Integer, ReasonPhrase As String)
        Public Event OnRequestFailureResponse(LineNo As Integer, StatusCode As Integer, ReasonPhrase As String)

        Public Sub SetLicenceKey(Key As String)
            _LicenceKey = Key
        End Sub

        Public Function InitializeEx(BindToListenIP As Integer, ListenIP As String, ListenPort As Integer, LoginId As String, DisplayName As String,
                                     LoginPwd As String, UserName As String, DomainRealm As String, SIPProxy As String, SIPOutBoundProxy As String,
                                     UseSoundDevice As Integer, TotalLine As Integer) As Boolean
            ' The SDK checks its key before anything else; no key is valid here.
            _Error = ErrorInvalidLicence
            _Online = False
            Return False
        End Function

        Public Function GetVaxObjectError() As Integer
            Return _Error
        End Function

        ''' <summary>
        ''' Always the loopback address in this stub, where the SDK reports the local IP address of
        ''' the machine it runs on.
        ''' </summary>
        Public Function GetMyIP() As String
            Return "127.0.0.1"
        End Function

        Private Function Fail() As Boolean
            If Not _Online Then _Error = ErrorNotOnline
            Return False
        End Function

        Public Function RegisterToProxy(Expire As Integer) As Boolean
            Return Fail()
        End Function

        Public Function UnRegisterToProxy() As Boolean
            Return Fail()
        End Function

        Public Function OpenLine(LineNo As Integer, BindToRTPIP As Integer, ListenIP As String, ListenPort As Integer) As Boolean
            Return Fail()
        End Function

        Public Function DialCall(LineNo As Integer, DialNo As String, InputDeviceId As Integer, OutputDeviceId As Integer) As Boolean
            Return Fail()
        End Function

        Public Function AcceptCall(LineNo As Integer, CallId As String, InputDeviceId As Integer, OutputDeviceId As Integer) As Boolean
            Return Fail()
        End Function

        Public Function RejectCall(CallId As String) As Boolean
            Return Fail()
        End Function

        Public Function Disconnect(LineNo As Integer) As Boolean
            Return Fail()
        End Function

        Public Function HoldLine(LineNo As Integer) As Boolean
            Return Fail()
        End Function

        Public Function UnHoldLine(LineNo As Integer) As Boolean
            Return Fail()
        End Function

        Public Function IsLineOpen(LineNo As Integer) As Boolean
            Return False
        End Function

        Public Function IsLineBusy(LineNo As Integer) As Boolean
            Return False
        End Function

        Public Function IsLineConnected(LineNo As Integer) As Boolean
            Return False
        End Function

        Public Function IsLineHold(LineNo As Integer) As Boolean
            Return False
        End Function

        ' No sound devices: the settings screen lists none.
        Public Function GetAudioInDevTotal() As Integer
            Return 0
        End Function

        Public Function GetAudioOutDevTotal() As Integer
            Return 0
        End Function

        Public Function GetAudioInDevId(Index As Integer) As Integer
            Return -1
        End Function

        Public Function GetAudioOutDevId(Index As Integer) As Integer
            Return -1
        End Function

        Public Function GetAudioInDevName(Index As Integer) As String
            Return ""
        End Function

        Public Function GetAudioOutDevName(Index As Integer) As String
            Return ""
        End Function

        ' Settings kept by the SDK; nothing here uses them.
        Public Function SelectVoiceCodec(Codec As Integer) As Boolean
            Return True
        End Function

        Public Function DeselectVoiceCodec(Codec As Integer) As Boolean
            Return True
        End Function

        Public Function SetMicVolume(Volume As Integer) As Boolean
            Return True
        End Function

        Public Function SetSpkVolume(Volume As Integer) As Boolean
            Return True
        End Function

        Public Function DigitDTMF(LineNo As Integer, Digit As String) As Boolean
            Return Fail()
        End Function

        Public Sub EnableForceInbandDTMF(LineNo As Integer)
        End Sub

        Public Sub DisableForceInbandDTMF(LineNo As Integer)
        End Sub

        Public Sub SetUserAgentSIP(UserAgent As String)
        End Sub

        Public Sub EnableKeepAlive(Seconds As Integer)
        End Sub

        Public Sub EnableMicBoost()
        End Sub

        Public Sub DisableMicBoost()
        End Sub

        Public Sub EnableEchoNoiseCancellation()
        End Sub

        Public Sub DisableEchoNoiseCancellation()
        End Sub

        Public Sub EnableAGC(Level As Integer)
        End Sub

        Public Sub DisableAGC()
        End Sub
    End Class

End Namespace
