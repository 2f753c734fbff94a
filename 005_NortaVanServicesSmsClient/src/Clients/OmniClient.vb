Imports System.Text
Imports Newtonsoft.Json
Imports NortaVan.Services.SmsClient.Yuboto

''' <summary>
''' Yuboto's Omni API: JSON requests (the Yuboto classes) posted to Address/Send and Address/Dlr,
''' authorized by the account's API key. One request carries the SMS and the Viber block.
''' </summary>
Public Class OmniClient
    Inherits ProviderClient

    Private Shared ReadOnly Settings As New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore}

    Private Function Post(Of T)(Method As String, Request As Object) As T
        Return JsonConvert.DeserializeObject(Of T)(Exchange("POST", Address & "/" & Method, "application/json", JsonConvert.SerializeObject(Request, Settings),
                                                            "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(If(ApiKey, "")))))
    End Function

    Public Overrides Function Send(Sender As String, Phones() As String, Text As String, ViberSender As String, ViberText As String, Flash As Boolean, SendAt As Date) As String
        Dim request As New SendRequest With {.phonenumbers = Phones, .dlr = True}
        If IsScheduled(SendAt) Then
            request.dateinToSend = CInt(SendAt.ToString("yyyyMMdd"))
            request.timeinToSend = CInt(SendAt.ToString("HHmm"))
        End If
        If Not String.IsNullOrEmpty(ViberText) Then
            request.viber = New ViberObj With {.sender = If(ViberSender, Sender), .text = ViberText, .validity = 1440, .priority = 0}
        End If
        If Not String.IsNullOrEmpty(Text) Then
            ' The SMS follows the Viber message when both are given.
            request.sms = New SmsObj With {.sender = Sender, .text = Text, .validity = 1440,
                .typesms = If(SmsCost.GSMChar(Text), If(Flash, "flash", "sms"), "unicode"),
                .longsms = SmsCost.CalculatePagePerSms(Text) > 1, .priority = If(request.viber Is Nothing, 0, 1)}
        End If
        Dim response = Post(Of SendResponse)("Send", request)
        If response Is Nothing OrElse response.ErrorCode <> 0 Then Throw New SendSmsException(If(response?.ErrorMessage, LastResponse))
        Return String.Join(",", response.Message.Select(Function(m) m.id).Distinct)
    End Function

    Public Overrides Function Check(ID As String) As iSmsAccount.CheckResults
        Dim response = Post(Of DlrResponse)("Dlr", New DlrRequest With {.id = ID})
        If response Is Nothing OrElse response.ErrorCode <> 0 Then Throw New CheckSmsException(If(response?.ErrorMessage, LastResponse))
        ' One entry per channel tried: the message is delivered when any channel delivered it.
        Dim channel = If(response.dlr.FirstOrDefault(Function(d) ToStatus(d.status) = Core.General.SmsMsgStatus.Delivered), response.dlr.LastOrDefault)
        Return New iSmsAccount.CheckResults(ID, ToStatus(channel?.status), channel?.status)
    End Function

    ''' <summary>
    ''' Asks the service for the API key of UserName, signing in with the account's user name and password.
    ''' </summary>
    Public Function CreateApiKey(UserName As String) As String
        Dim response = JsonConvert.DeserializeObject(Of CreateKeyResponse)(Exchange("POST", Address & "/CreateApiKey", "application/json",
            JsonConvert.SerializeObject(New CreateKeyRequest With {.username = UserName}),
            "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(Me.UserName & ":" & Password))))
        If response Is Nothing OrElse response.ErrorCode <> 0 Then Return Nothing
        Return response.apiKey
    End Function

End Class
