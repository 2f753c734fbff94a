' Stand-in for the SMS providers NortaVan sends through (Yuboto's smsc.asp and Omni API, SmsCanal, Smart, SMSAPI): keeps the messages it is sent and reports their delivery.
Imports System.Text
Imports System.Security.Cryptography

''' <summary>
''' Serves each provider under /sms/&lt;its host&gt;&lt;its path&gt;, the form the SMS client takes when its
''' NORTAVAN_SMS_SERVER setting is http://localhost:port/sms. A number that is not 10 to 15 digits
''' is refused; a message is Pending until its send time, then Delivered to a mobile number and
''' NotDelivered to a Greek landline (2…).
''' </summary>
Public Class SmsService
    Inherits LocalService

    Public Class Message
        Public Property Id As String
        ''' <summary>The provider's host, as services.yuboto.com.</summary>
        Public Property Provider As String
        Public Property Sender As String
        Public Property Phone As String
        Public Property Text As String
        ''' <summary>sms or viber.</summary>
        Public Property Channel As String = "sms"
        Public Property Flash As Boolean
        Public Property SendAt As Date
        Public Property Received As Date

        ''' <summary>The pages the text takes: 160 (153 each when longer) GSM 7-bit characters, else 70 (67).</summary>
        Public ReadOnly Property Parts As Integer
            Get
                ' Characters of the GSM 7-bit extension table, such as €, [ or {, are not in
                ' GsmCharacters, so a text with one of them is counted by the 70/67 rule here. A
                ' real network sends such a text in 7-bit and counts each of those characters
                ' twice. For example, 100 letters and one € give ceil(101 / 67) = 2 parts here,
                ' but 102 septets, one part, on a real network.
                Dim gsm = Text.All(Function(c) GsmCharacters.IndexOf(c) >= 0)
                Dim one = If(gsm, 160, 70), many = If(gsm, 153, 67)
                Return If(Text.Length <= one, 1, CInt(Math.Ceiling(Text.Length / many)))
            End Get
        End Property

        Public ReadOnly Property Status As String
            Get
                If SendAt > Date.Now Then Return "Pending"
                ' Delivery is judged from the number alone, and again at each read. 302101234567
                ' reads as NotDelivered, and so does any number written with a country code that
                ' starts with 2, such as 20… or 27…, even when it is a mobile that a real network
                ' would reach.
                Dim digits = Phone.TrimStart("+"c)
                Return If(digits.StartsWith("2") OrElse digits.StartsWith("302"), "NotDelivered", "Delivered")
            End Get
        End Property
    End Class

    Private Const GsmCharacters As String = "@£$¥èéùìòÇ" & vbLf & "Øø" & vbCr & "ÅåΔ_ΦΓΛΩΠΨΣΘΞÆæßÉ !""#¤%&'()*+,-./0123456789:;<=>?¡ABCDEFGHIJKLMNOPQRSTUVWXYZÄÖÑÜ§¿abcdefghijklmnopqrstuvwxyzäöñüà"

    ''' <summary>
    ''' Every message received, one per number and channel, in the order they came.
    ''' </summary>
    Public Shared ReadOnly Messages As New List(Of Message)

    Public Overrides ReadOnly Property Prefix As String = "/sms"

    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        Dim form = Fields(context.Request.Url.Query.TrimStart("?"c))
        Dim body = If(context.Request.HttpMethod = "POST", ReadBody(context), "")
        If Not body.TrimStart.StartsWith("{") Then
            For Each pair In Fields(body)
                form(pair.Key) = pair.Value
            Next
        End If
        Dim host = path.TrimStart("/"c).Split("/"c)(0)
        Select Case True
            Case path.EndsWith("/smsc.asp")
                Waffi(context, host, form)
            Case path.EndsWith("/sendsms.jsp"), path.EndsWith("/getdlr.jsp")
                SmsCanal(context, host, path.EndsWith("/getdlr.jsp"), form)
            Case path.EndsWith("/accept.php")
                Smart(context, host, form)
            Case path.EndsWith("/sms.do")
                SmsApi(context, host, form)
            Case path.Contains("/omni/v1/")
                Omni(context, host, path.Substring(path.LastIndexOf("/"c) + 1), body)
            Case Else
                Reply(context, 404, "text/plain", "No provider at " & path)
        End Select
    End Sub

#Region "What the providers share"

    Private Shared Function Fields(text As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each pair In text.Split({"&"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim parts = pair.Split({"="c}, 2)
            result(Uri.UnescapeDataString(parts(0).Replace("+", " "))) = Uri.UnescapeDataString(If(parts.Length > 1, parts(1), "").Replace("+", " "))
        Next
        Return result
    End Function

    Private Shared Function Field(form As Dictionary(Of String, String), name As String) As String
        Dim value As String = Nothing
        Return If(form.TryGetValue(name, value), value, "")
    End Function

    Private Shared Function IsValidNumber(phone As String) As Boolean
        Dim digits = phone.Trim.TrimStart("+"c)
        Return digits.Length >= 10 AndAlso digits.Length <= 15 AndAlso digits.All(Function(c) Char.IsDigit(c))
    End Function

    ''' <summary>
    ''' Why the request is refused, or Nothing: no credentials, no text, no number or an invalid one.
    ''' </summary>
    Private Shared Function Refusal(credentials As Boolean, phones As String(), text As String) As String
        If Not credentials Then Return "Wrong credentials"
        If String.IsNullOrEmpty(text) Then Return "Empty text"
        If phones.Length = 0 Then Return "No phone number"
        Dim invalid = phones.FirstOrDefault(Function(p) Not IsValidNumber(p))
        Return If(invalid Is Nothing, Nothing, "Invalid phone number " & invalid)
    End Function

    Private Shared Function Numbers(list As String) As String()
        Return list.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(p) p.Trim).ToArray
    End Function

    ''' <summary>
    ''' Keeps one message per number and channel; the ids, one per number, in the numbers' order.
    ''' </summary>
    Private Shared Function Keep(host As String, phones As String(), sendAt As Date, ParamArray channels As Message()) As List(Of Message)
        Dim kept As New List(Of Message)
        SyncLock Messages
            For Each phone In phones
                Dim id = Guid.NewGuid().ToString("N")
                For Each c In channels.Where(Function(x) x IsNot Nothing)
                    Dim m As New Message With {.Id = id, .Provider = host, .Sender = c.Sender, .Phone = phone, .Text = c.Text, .Channel = c.Channel,
                                               .Flash = c.Flash, .SendAt = sendAt, .Received = Date.Now}
                    Messages.Add(m)
                    kept.Add(m)
                Next
            Next
        End SyncLock
        Return kept
    End Function

    Private Shared Function Find(host As String, id As String) As List(Of Message)
        SyncLock Messages
            Return Messages.Where(Function(m) m.Provider = host AndAlso m.Id = id).ToList
        End SyncLock
    End Function

    Private Shared Function ParseDate(text As String, format As String) As Date
        Dim value As Date
        Return If(Date.TryParseExact(text, format, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, value), value, Date.Now)
    End Function

#End Region

#Region "The providers"

    ''' <summary>Yuboto smsc.asp: action=send or dlr, answered "OK …" or "ERROR reason".</summary>
    Private Shared Sub Waffi(context As HttpListenerContext, host As String, form As Dictionary(Of String, String))
        ' Any non-empty user and password are accepted here, and the providers below likewise
        ' accept any non-empty key or bearer token; a real provider refuses credentials that match
        ' no account.
        Dim credentials = Field(form, "user") <> "" AndAlso Field(form, "pass") <> ""
        If Field(form, "action") = "dlr" Then
            Dim found = Find(host, Field(form, "id"))
            Reply(context, 200, "text/plain", If(Not credentials, "ERROR Wrong credentials", If(found.Count = 0, "ERROR Unknown id", "OK " & found(0).Status)))
            Return
        End If
        Dim phones = Numbers(Field(form, "to"))
        Dim refused = Refusal(credentials, phones, Field(form, "text"))
        If refused IsNot Nothing Then
            Reply(context, 200, "text/plain", "ERROR " & refused)
            Return
        End If
        Dim sendAt = If(Field(form, "date") = "", Date.Now, ParseDate(Field(form, "date") & Field(form, "time"), "yyyyMMddHHmm"))
        Dim kept = Keep(host, phones, sendAt, New Message With {.Sender = Field(form, "from"), .Text = Field(form, "text"), .Flash = Field(form, "type") = "flash"})
        Reply(context, 200, "text/plain", "OK " & String.Join(",", kept.Select(Function(m) m.Id)))
    End Sub

    ''' <summary>SmsCanal sendsms.jsp and getdlr.jsp, answered in XML.</summary>
    Private Shared Sub SmsCanal(context As HttpListenerContext, host As String, dlr As Boolean, form As Dictionary(Of String, String))
        Dim credentials = Field(form, "user") <> "" AndAlso Field(form, "password") <> ""
        Dim refused As String
        If dlr Then
            Dim found = Find(host, Field(form, "messageid"))
            refused = If(Not credentials, "Wrong credentials", If(found.Count = 0, "Unknown message id", Nothing))
            If refused Is Nothing Then
                Reply(context, 200, "text/xml", New XElement("dlrlist", New XElement("dlr", New XElement("messageid", found(0).Id), New XElement("mobileno", found(0).Phone),
                                                                                     New XElement("status", found(0).Status))).ToString)
                Return
            End If
        Else
            Dim phones = Numbers(Field(form, "mobiles"))
            refused = Refusal(credentials, phones, Field(form, "sms"))
            If refused Is Nothing Then
                Dim sendAt = If(Field(form, "scheduletime") = "", Date.Now, ParseDate(Field(form, "scheduletime"), "yyyy-MM-dd HH:mm"))
                Dim kept = Keep(host, phones, sendAt, New Message With {.Sender = Field(form, "senderid"), .Text = Field(form, "sms"), .Flash = Field(form, "flash") = "1"})
                Reply(context, 200, "text/xml", New XElement("smslist", kept.Select(Function(m) New XElement("sms", New XElement("messageid", m.Id), New XElement("mobileno", m.Phone)))).ToString)
                Return
            End If
        End If
        Reply(context, 200, "text/xml", New XElement("smslist", New XElement("error", New XElement("error-code", -1), New XElement("error-description", refused))).ToString)
    End Sub

    ''' <summary>Smart accept.php: action=send or status, answered "OK:…" or "ERR:reason".</summary>
    Private Shared Sub Smart(context As HttpListenerContext, host As String, form As Dictionary(Of String, String))
        Dim credentials = Field(form, "username") <> "" AndAlso Field(form, "password") <> ""
        If Field(form, "action") = "status" Then
            Dim found = Find(host, Field(form, "id"))
            Reply(context, 200, "text/plain", If(Not credentials, "ERR:Wrong credentials", If(found.Count = 0, "ERR:Unknown id", "OK:" & found(0).Status)))
            Return
        End If
        Dim phones = Numbers(Field(form, "to"))
        Dim refused = Refusal(credentials, phones, Field(form, "text"))
        If refused IsNot Nothing Then
            Reply(context, 200, "text/plain", "ERR:" & refused)
            Return
        End If
        Dim sendAt = If(Field(form, "schedule") = "", Date.Now, ParseDate(Field(form, "schedule"), "yyyy-MM-dd HH:mm"))
        Dim kept = Keep(host, phones, sendAt, New Message With {.Sender = Field(form, "from"), .Text = Field(form, "text"), .Flash = Field(form, "flash") = "1"})
        Reply(context, 200, "text/plain", "OK:" & String.Join(",", kept.Select(Function(m) m.Id)))
    End Sub

    ''' <summary>SMSAPI sms.do: POST sends, GET ?status= reports; a bearer token is required; JSON answers.</summary>
    Private Shared Sub SmsApi(context As HttpListenerContext, host As String, form As Dictionary(Of String, String))
        Dim credentials = If(context.Request.Headers("Authorization"), "").StartsWith("Bearer ") AndAlso context.Request.Headers("Authorization").Length > 7
        Dim listOf = Function(kept As IEnumerable(Of Message)) New JObject From {{"count", kept.Count},
            {"list", New JArray(kept.Select(Function(m) New JObject From {{"id", m.Id}, {"number", m.Phone}, {"status", If(m.Status = "NotDelivered", "UNDELIVERED", If(m.Status = "Pending", "QUEUE", m.Status.ToUpperInvariant))}, {"parts", m.Parts}}))}}
        If context.Request.HttpMethod = "GET" Then
            Dim found = Find(host, Field(form, "status"))
            If credentials AndAlso found.Count > 0 Then
                ReplyJson(context, 200, listOf(found))
            Else
                ReplyJson(context, If(credentials, 404, 401), New JObject From {{"error", If(credentials, 301, 101)}, {"message", If(credentials, "Not found", "Authorization failed")}})
            End If
            Return
        End If
        Dim phones = Numbers(Field(form, "to"))
        Dim refused = Refusal(credentials, phones, Field(form, "message"))
        If refused IsNot Nothing Then
            ReplyJson(context, If(credentials, 400, 401), New JObject From {{"error", If(credentials, 13, 101)}, {"message", refused}})
            Return
        End If
        Dim sendAt = If(Field(form, "date") = "", Date.Now, New Date(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(CLng(Field(form, "date"))).ToLocalTime)
        ReplyJson(context, 200, listOf(Keep(host, phones, sendAt, New Message With {.Sender = Field(form, "from"), .Text = Field(form, "message"), .Flash = Field(form, "flash") = "1"})))
    End Sub

    ''' <summary>Yuboto Omni: JSON Send, Dlr and CreateApiKey under Basic authorization.</summary>
    Private Shared Sub Omni(context As HttpListenerContext, host As String, method As String, body As String)
        Dim request = JObject.Parse(body)
        Dim authorization = If(context.Request.Headers("Authorization"), "")
        Dim key = If(authorization.StartsWith("Basic "), Encoding.UTF8.GetString(Convert.FromBase64String(authorization.Substring(6))), "")
        Dim fail = Sub(code As Integer, text As String) ReplyJson(context, code, New JObject From {{"ErrorCode", code}, {"ErrorMessage", text}})
        Select Case method
            Case "Send"
                Dim sms = TryCast(request("sms"), JObject), viber = TryCast(request("viber"), JObject)
                Dim phones = If(request("phonenumbers"), New JArray).Select(Function(p) CStr(p)).ToArray
                Dim refused = Refusal(key <> "", phones, If(CStr(sms?("text")), CStr(viber?("text"))))
                If refused IsNot Nothing Then
                    fail(If(key = "", 401, 400), refused)
                    Return
                End If
                Dim sendAt = If(request("dateinToSend") Is Nothing, Date.Now, ParseDate(CStr(request("dateinToSend")) & CInt(request("timeinToSend")).ToString("0000"), "yyyyMMddHHmm"))
                ' The Viber message first, the SMS after it, as their priorities give.
                Dim kept = Keep(host, phones, sendAt,
                    If(viber Is Nothing, Nothing, New Message With {.Sender = CStr(viber("sender")), .Text = CStr(viber("text")), .Channel = "viber"}),
                    If(sms Is Nothing, Nothing, New Message With {.Sender = CStr(sms("sender")), .Text = CStr(sms("text")), .Flash = CStr(sms("typesms")) = "flash"}))
                ReplyJson(context, 200, New JObject From {{"ErrorCode", 0}, {"ErrorMessage", ""},
                    {"Message", New JArray(kept.Select(Function(m) New JObject From {{"id", m.Id}, {"channel", m.Channel}, {"phonenumber", m.Phone}, {"status", "Submitted"}}))}})
            Case "Dlr"
                Dim found = Find(host, CStr(request("id")))
                If key = "" OrElse found.Count = 0 Then
                    fail(If(key = "", 401, 404), If(key = "", "Wrong credentials", "Unknown id"))
                    Return
                End If
                ReplyJson(context, 200, New JObject From {{"ErrorCode", 0}, {"ErrorMessage", ""}, {"id", found(0).Id}, {"phonenumber", found(0).Phone},
                    {"dlr", New JArray(found.Select(Function(m, i) New JObject From {{"channel", m.Channel}, {"priority", i}, {"status", m.Status}, {"cost", 0.035D * m.Parts},
                                                                                      {"sender", m.Sender}, {"text", m.Text}, {"submitDate", m.Received}}))}})
            Case "CreateApiKey"
                Dim login = key.Split({":"c}, 2)
                If login.Length < 2 OrElse login(0) = "" OrElse login(1) = "" Then
                    fail(401, "Wrong credentials")
                    Return
                End If
                ' The key is worked out from the user name and the password that asked for it.
                Dim hash = Convert.ToBase64String(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(key & "|" & CStr(request("username")))))
                ReplyJson(context, 200, New JObject From {{"ErrorCode", 0}, {"ErrorMessage", ""}, {"username", CStr(request("username"))}, {"apiKey", hash}, {"channel", "sms"}})
            Case Else
                fail(404, "No method " & method)
        End Select
    End Sub

#End Region

End Class
