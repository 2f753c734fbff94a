Imports System.IO
Imports System.Net
Imports System.Text
Imports NortaVan.Core.General

''' <summary>
''' The HTTP API of one provider: sends a message to one or many numbers and reads its delivery
''' report. Each provider has its own class; For picks it and its address from Providers.Address.
''' </summary>
Public MustInherit Class ProviderClient

    Public Property Address As String
    Public Property UserName As String
    Public Property Password As String
    Public Property ApiKey As String

    ''' <summary>
    ''' The last request and answer as they went over the wire, for the SmsLog.
    ''' </summary>
    Public Property LastRequest As String
    Public Property LastResponse As String

    Public Shared Function [For](Provider As SmsProvider, UserName As String, Password As String, ApiKey As String) As ProviderClient
        Dim client As ProviderClient
        Select Case Provider
            Case SmsProvider.Waffi
                client = New WaffiClient
            Case SmsProvider.Omni
                client = New OmniClient
            Case SmsProvider.SmsCanal
                client = New SmsCanalClient
            Case SmsProvider.Smart
                client = New SmartClient
            Case SmsProvider.SmsApi
                client = New SmsApiClient
            Case Else
                Throw New SendSmsException(String.Format("Ο πάροχος {0} δεν υποστηρίζεται", Provider))
        End Select
        client.Address = Providers.Address(Provider)
        client.UserName = UserName
        client.Password = Password
        client.ApiKey = ApiKey
        Return client
    End Function

    ''' <summary>
    ''' Sends Text by SMS and, where ViberText is given and the provider has the channel, by Viber.
    ''' SendAt in the past (Date.MinValue, today's midnight) sends at once. Returns the provider's
    ''' message ids, one per number, joined by commas; a refusal throws SendSmsException.
    ''' </summary>
    Public MustOverride Function Send(Sender As String, Phones As String(), Text As String, ViberSender As String, ViberText As String, Flash As Boolean, SendAt As Date) As String

    ''' <summary>
    ''' The delivery report of one message id; a refusal throws CheckSmsException.
    ''' </summary>
    Public MustOverride Function Check(ID As String) As iSmsAccount.CheckResults

    Protected Shared Function IsScheduled(SendAt As Date) As Boolean
        Return SendAt > Date.Now
    End Function

    ''' <summary>
    ''' Reads a provider's status word ("Delivered", "UNDELIVERED", "QUEUE"…) as an SmsMsgStatus.
    ''' </summary>
    Protected Shared Function ToStatus(Text As String) As SmsMsgStatus
        Dim word = If(Text, "").Replace("_", "").Replace(" ", "").Trim
        Select Case word.ToUpperInvariant
            Case "UNDELIVERED"
                Return SmsMsgStatus.NotDelivered
            Case "QUEUE", "ACCEPTED"
                Return SmsMsgStatus.Pending
        End Select
        Dim status As SmsMsgStatus
        If [Enum].TryParse(word, True, status) Then Return status
        Return SmsMsgStatus.Unknown
    End Function

    ''' <summary>
    ''' A query string of the pairs (name, value, name, value…); pairs whose value is Nothing are left out.
    ''' </summary>
    Protected Shared Function Query(ParamArray Pairs As String()) As String
        Dim parts As New List(Of String)
        For i = 0 To Pairs.Length - 2 Step 2
            If Pairs(i + 1) IsNot Nothing Then parts.Add(Pairs(i) & "=" & Uri.EscapeDataString(Pairs(i + 1)))
        Next
        Return String.Join("&", parts)
    End Function

    ''' <summary>
    ''' One HTTP exchange. The answer's body is returned whatever its status code, since the
    ''' providers tell their refusals in it.
    ''' </summary>
    Protected Function Exchange(Method As String, Url As String, Optional ContentType As String = Nothing, Optional Body As String = Nothing, Optional Authorization As String = Nothing) As String
        LastRequest = Method & " " & Url & If(Body Is Nothing, "", vbCrLf & Body)
        LastResponse = Nothing
        Dim web = CType(WebRequest.Create(Url), HttpWebRequest)
        web.Method = Method
        If Authorization IsNot Nothing Then web.Headers(HttpRequestHeader.Authorization) = Authorization
        If Body IsNot Nothing Then
            web.ContentType = ContentType
            Dim bytes = Encoding.UTF8.GetBytes(Body)
            Using stream = web.GetRequestStream()
                stream.Write(bytes, 0, bytes.Length)
            End Using
        End If
        Dim response As WebResponse
        Try
            response = web.GetResponse()
        Catch ex As WebException When ex.Response IsNot Nothing
            response = ex.Response
        End Try
        Using reader As New StreamReader(response.GetResponseStream(), Encoding.UTF8)
            LastResponse = reader.ReadToEnd()
        End Using
        response.Close()
        Return LastResponse
    End Function

End Class
