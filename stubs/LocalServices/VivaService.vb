' Stand-in for the Viva payments API: client-credential tokens, card sales sent to a terminal and the results of their sessions.
Imports System.Collections.Concurrent
Imports System.Text

Public Class VivaService
    Inherits LocalService

    ''' <summary>
    ''' Client ID and secret of each acquirer account; the start or a test fills them.
    ''' </summary>
    Public Shared ReadOnly Clients As New ConcurrentDictionary(Of String, String)
    Private Shared ReadOnly Tokens As New ConcurrentDictionary(Of String, Date)
    Private Shared ReadOnly Sessions As New ConcurrentDictionary(Of String, JObject)
    Private Shared _transactions As Integer

    Public Overrides ReadOnly Property Prefix As String = "/viva"

    ''' <summary>
    ''' POST /viva/token (Basic client credentials), POST /viva/sale (a sale as JSON),
    ''' GET /viva/sessions/{sessionId} (the sale's result).
    ''' </summary>
    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        Dim authorization = If(context.Request.Headers("Authorization"), "")
        If path = "/token" AndAlso context.Request.HttpMethod = "POST" Then
            Dim pair = If(authorization.StartsWith("Basic "), Encoding.UTF8.GetString(Convert.FromBase64String(authorization.Substring(6))), ":").Split(New Char() {":"c}, 2)
            Dim secret As String = Nothing
            If Not Clients.TryGetValue(pair(0), secret) OrElse secret <> pair(1) Then
                ReplyJson(context, 401, New JObject From {{"error", "invalid_client"}})
            ElseIf Not ReadBody(context).Split("&"c).Contains("grant_type=client_credentials") Then
                ReplyJson(context, 400, New JObject From {{"error", "unsupported_grant_type"}})
            Else
                Dim token = Convert.ToBase64String(Guid.NewGuid().ToByteArray())
                Tokens(token) = Date.Now.AddHours(1)
                ReplyJson(context, 200, New JObject From {{"access_token", token}, {"expires_in", 3600}, {"token_type", "Bearer"}, {"scope", "transactions"}})
            End If
            Return
        End If

        Dim expires As Date
        If Not authorization.StartsWith("Bearer ") OrElse Not Tokens.TryGetValue(authorization.Substring(7), expires) OrElse expires < Date.Now Then
            ReplyJson(context, 401, New JObject From {{"message", "Invalid or expired token"}})
        ElseIf path = "/sale" AndAlso context.Request.HttpMethod = "POST" Then
            Dim sale = JObject.Parse(ReadBody(context))
            Dim sessionId = CStr(sale("sessionId"))
            If String.IsNullOrEmpty(sessionId) OrElse If(CType(sale("amount"), Integer?), 0) <= 0 Then
                ReplyJson(context, 400, New JObject From {{"message", "sessionId and a positive amount are required"}})
            ElseIf Not Sessions.TryAdd(sessionId, sale) Then
                ReplyJson(context, 409, New JObject From {{"message", "Session " & sessionId & " already exists"}})
            Else
                Reply(context, 200, "application/json", "")
            End If
        ElseIf path.StartsWith("/sessions/") AndAlso context.Request.HttpMethod = "GET" Then
            Dim sale As JObject = Nothing
            If Not Sessions.TryGetValue(path.Substring(10), sale) Then
                ReplyJson(context, 404, New JObject From {{"message", "Session not found"}})
            Else
                ReplyJson(context, 200, Result(sale))
            End If
        Else
            Reply(context, 404, "text/plain", "Unknown call " & path)
        End If
    End Sub

    ''' <summary>
    ''' The terminal's answer to a sale: the sale's own fields and the transaction numbers given
    ''' to it the first time it is read.
    ''' </summary>
    Private Shared Function Result(sale As JObject) As JObject
        SyncLock sale
            If sale("transactionId") Is Nothing Then
                Dim number = Threading.Interlocked.Increment(_transactions)
                sale("transactionId") = Guid.NewGuid().ToString()
                sale("transactionDateTime") = Date.Now.ToString("yyyy-MM-ddTHH:mm:ss")
                sale("referenceNumber") = number
                sale("aadeTransactionId") = String.Format("{0}{1:yyyyMMdd}{2:D6}", sale("terminalId"), Date.Now, number)
            End If
        End SyncLock
        Dim answer As New JObject
        For Each name In {"sessionId", "terminalId", "cashRegisterId", "amount", "currencyCode", "merchantReference", "customerTrns",
                          "showReceipt", "showTransactionResult", "tipAmount", "preauth", "transactionId", "transactionDateTime", "referenceNumber", "aadeTransactionId"}
            answer(name) = sale(name)
        Next
        ' Every session read here reports a successful sale with eventId 0; a real terminal can
        ' also report a declined or cancelled card, which this stub never does.
        answer("success") = True
        answer("eventId") = 0
        answer("message") = "Transaction successful"
        Return answer
    End Function

End Class
