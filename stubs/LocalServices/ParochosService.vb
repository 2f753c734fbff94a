' Stand-in for the Parochos e-invoicing provider: a login to a subscription that gives a token, documents sent with it, and their processing read back.
Imports System.Collections.Concurrent
Imports System.Globalization

Public Class ParochosService
    Inherits LocalService

    ''' <summary>
    ''' A subscription: its key, and the e-mail and password of its user, who issues under Vat.
    ''' </summary>
    Public Class Subscription
        Public Property Key As String
        Public Property Email As String
        Public Property Password As String
        Public Property Vat As String
    End Class

    Public Shared ReadOnly Subscriptions As New ConcurrentDictionary(Of String, Subscription)
    Private Shared ReadOnly Tokens As New ConcurrentDictionary(Of String, Tuple(Of Subscription, Date))
    ''' <summary>
    ''' The documents received, by the sender's externalSystemId: the answer as it stands.
    ''' </summary>
    Private Shared ReadOnly Processes As New ConcurrentDictionary(Of String, JObject)
    Private Shared _marks As Long = 600001000000000

    Public Overrides ReadOnly Property Prefix As String = "/parochos"

    ''' <summary>
    ''' POST /parochos/api/account/loginToSubscription, then with the token as Bearer: POST /parochos/api/send (a
    ''' document, answered as pending) and POST /parochos/api/get (how its processing ended).
    ''' </summary>
    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        If context.Request.HttpMethod <> "POST" Then
            Reply(context, 405, "text/plain", "POST only")
            Return
        End If
        Dim body As JObject
        Try
            body = JObject.Parse(ReadBody(context))
        Catch ex As Exception
            ReplyJson(context, 400, New JObject From {{"message", "The body is not a JSON object"}})
            Return
        End Try
        If path = "/api/account/loginToSubscription" Then
            Login(context, body)
            Return
        End If
        Dim authorization = If(context.Request.Headers("Authorization"), "")
        Dim token As Tuple(Of Subscription, Date) = Nothing
        If Not authorization.StartsWith("Bearer ") OrElse Not Tokens.TryGetValue(authorization.Substring(7), token) OrElse token.Item2 < Date.Now Then
            ReplyJson(context, 401, New JObject From {{"message", "Invalid or expired token"}})
        ElseIf path = "/api/send" Then
            Send(context, body, token.Item1)
        ElseIf path = "/api/get" Then
            [Get](context, body)
        Else
            Reply(context, 404, "text/plain", "Unknown call " & path)
        End If
    End Sub

    Private Shared Sub Login(context As HttpListenerContext, request As JObject)
        Dim subscription As Subscription = Nothing
        If Not Subscriptions.TryGetValue(If(CStr(request("subscriptionKey")), ""), subscription) OrElse subscription.Email <> CStr(request("Email")) OrElse subscription.Password <> CStr(request("password")) Then
            ReplyJson(context, 401, New JObject From {{"message", "Unknown subscription, e-mail or password"}})
            Return
        End If
        ' The token is two Base64 GUIDs joined together, not a JSON Web Token with header, payload
        ' and signature, so a client that decodes the jwt field as one fails against this stub.
        Dim jwt = Convert.ToBase64String(Guid.NewGuid.ToByteArray) & Convert.ToBase64String(Guid.NewGuid.ToByteArray)
        Dim expires = Date.Now.AddHours(1)
        Tokens(jwt) = Tuple.Create(subscription, expires)
        ReplyJson(context, 200, New JObject From {{"jwt", jwt}, {"jwtExpiration", expires}, {"jwtRefreshToken", Guid.NewGuid.ToString("N")},
            {"jwtRefreshTokenExpiration", expires.AddDays(1)}, {"url1", String.Format("http://{0}/parochos/", context.Request.Url.Authority)}})
    End Sub

    ''' <summary>
    ''' Takes a document in as pending (status 0). The checks run as it is processed: the answer read by get is then
    ''' signed (status 1, with mark and UID) or failed (status 2, with the error).
    ''' </summary>
    Private Shared Sub Send(context As HttpListenerContext, request As JObject, subscription As Subscription)
        Dim id = CStr(request("externalSystemId"))
        Dim invoice = TryCast(request.SelectToken("source.invoice"), JObject)
        If String.IsNullOrEmpty(id) OrElse invoice Is Nothing Then
            ReplyJson(context, 400, New JObject From {{"message", "externalSystemId and source.invoice are required"}})
            Return
        End If
        If Processes.ContainsKey(id) Then
            ReplyJson(context, 409, New JObject From {{"message", "externalSystemId " & id & " was already sent"}})
            Return
        End If
        Dim answer As New JObject From {{"externalSystemId", id}, {"processId", Guid.NewGuid}, {"timeStamp", Date.Now}, {"status", 0}}
        Dim errors = Check(invoice, subscription)
        Dim final = CType(answer.DeepClone(), JObject)
        If errors.Count > 0 Then
            final("status") = 2
            final("errorSeverity") = 2
            final("errorCode") = "VALIDATION"
            final("errorCategory") = "invoice"
            final("errorMessage") = String.Join("; ", errors)
        Else
            Dim header = invoice("invoiceHeader")
            Dim uid = MyDataService.MakeUid(CStr(invoice.SelectToken("issuer.vatNumber")), CStr(header("issueDate")), If(invoice.SelectToken("issuer.branch"), JToken.FromObject(0)).ToString,
                                            CStr(header("invoiceType")), CStr(header("series")), CStr(header("aa")))
            Dim mark = Threading.Interlocked.Increment(_marks)
            final("status") = 1
            final("signing") = New JObject From {{"uid", uid}, {"mark", mark}, {"authenticationCode", uid.Substring(0, 20)},
                {"qrCode", String.Format("http://{0}/parochos/qr/{1}", context.Request.Url.Authority, mark)}, {"pdfUploaded", False}}
        End If
        ' The send is answered as pending; the next get finds the processing done.
        Processes(id) = final
        ReplyJson(context, 200, answer)
    End Sub

    Private Shared Sub [Get](context As HttpListenerContext, request As JObject)
        Dim answer As JObject = Nothing
        If Not Processes.TryGetValue(If(CStr(request("externalSystemId")), ""), answer) Then
            ReplyJson(context, 404, New JObject From {{"message", "No document was sent as " & CStr(request("externalSystemId"))}})
            Return
        End If
        ReplyJson(context, 200, answer)
    End Sub

    Private Shared Function Check(invoice As JObject, subscription As Subscription) As List(Of String)
        Dim errors As New List(Of String)
        If CStr(invoice.SelectToken("issuer.vatNumber")) <> subscription.Vat Then errors.Add("issuer.vatNumber is not the subscription's VAT number")
        For Each name In {"series", "aa", "issueDate", "invoiceType"}
            If String.IsNullOrEmpty(CStr(invoice.SelectToken("invoiceHeader." & name))) Then errors.Add("invoiceHeader." & name & " is required")
        Next
        Dim day As Date
        If Not Date.TryParseExact(CStr(invoice.SelectToken("invoiceHeader.issueDate")), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, day) Then errors.Add("invoiceHeader.issueDate must be yyyy-MM-dd")
        Dim lines = If(TryCast(invoice("invoiceDetails"), JArray), New JArray)
        If lines.Count = 0 Then errors.Add("invoiceDetails needs at least one line")
        Dim summary = invoice("invoiceSummary")
        If summary IsNot Nothing AndAlso lines.Count > 0 AndAlso Math.Abs(CDec(summary("totalNetValue")) - lines.Sum(Function(l) CDec(l("netValue")))) > 0.01D Then
            errors.Add("invoiceSummary.totalNetValue is not the sum of the lines")
        End If
        Return errors
    End Function

End Class
