' Stand-in for the Simply e-invoicing provider: documents sent as JSON and signed into myDATA, and the signatures of card payments.
Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text

Public Class SimplyService
    Inherits LocalService

    ''' <summary>
    ''' The API key of each provider account and the VAT number it issues under.
    ''' </summary>
    Public Shared ReadOnly Accounts As New ConcurrentDictionary(Of String, String)
    ''' <summary>
    ''' The UIDs of the documents signed so far, with their marks.
    ''' </summary>
    Public Shared ReadOnly Signed As New ConcurrentDictionary(Of String, Long)
    Private Shared _marks As Long = 500001000000000

    Public Overrides ReadOnly Property Prefix As String = "/simply"

    ''' <summary>
    ''' POST /simply/v1/provider/Send (an invoice) and POST /simply/v1/Payment/CreateAuthorizationSignature (a payment to
    ''' sign), each with the header APIKey.
    ''' </summary>
    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        Dim vat As String = Nothing
        Dim key = context.Request.Headers("APIKey")
        If String.IsNullOrEmpty(key) OrElse Not Accounts.TryGetValue(key, vat) Then
            ReplyJson(context, 401, New JObject From {{"status", 401}, {"message", "Invalid APIKey"}})
            Return
        End If
        If context.Request.HttpMethod <> "POST" Then
            Reply(context, 405, "text/plain", "POST only")
            Return
        End If
        Dim body As JObject
        Try
            body = JObject.Parse(ReadBody(context))
        Catch ex As Exception
            ReplyJson(context, 400, New JObject From {{"status", 400}, {"message", "The body is not a JSON object: " & ex.Message}})
            Return
        End Try
        Select Case path
            Case "/v1/provider/Send"
                Send(context, body, vat)
            Case "/v1/Payment/CreateAuthorizationSignature"
                Sign(context, body, key)
            Case Else
                Reply(context, 404, "text/plain", "Unknown call " & path)
        End Select
    End Sub

    ''' <summary>
    ''' Checks the invoice as the provider does before it passes it on, and gives it a mark and its UID, or answers
    ''' with no data and the reasons in message.
    ''' </summary>
    Private Shared Sub Send(context As HttpListenerContext, invoice As JObject, vat As String)
        Dim errors As New List(Of String)
        For Each name In {"InvoiceDate", "InvoiceTypeCode", "InvoiceTypeSeries", "InvoiceTypeNumber"}
            If String.IsNullOrEmpty(CStr(invoice(name))) Then errors.Add(name & " is required")
        Next
        Dim issuer = TryCast(invoice("Issuer"), JObject)
        Dim issuerVat = If(issuer Is Nothing, Nothing, CStr(issuer("CompanyVatNumber")))
        If issuerVat <> vat Then errors.Add("Issuer.CompanyVatNumber " & issuerVat & " is not the account's VAT number")
        Dim type = If(CStr(invoice("InvoiceTypeCode")), "")
        Dim customer = TryCast(invoice("Customer"), JObject)
        If (type.StartsWith("1.") OrElse type.StartsWith("2.")) AndAlso (customer Is Nothing OrElse String.IsNullOrEmpty(CStr(customer("CustomerVatNumber")))) Then
            errors.Add("Customer.CustomerVatNumber is required on a type " & type & " document")
        End If
        Dim lines = If(TryCast(invoice("lstLineItem"), JArray), New JArray)
        If lines.Count = 0 AndAlso type <> "9.3" Then errors.Add("lstLineItem needs at least one line")
        Dim summary = TryCast(invoice("Summary"), JObject)
        If summary IsNot Nothing AndAlso lines.Count > 0 AndAlso Math.Abs(CDec(summary("totalNetValue")) - lines.Sum(Function(l) CDec(l("Total")))) > 0.01D Then
            errors.Add("Summary.totalNetValue is not the sum of the lines")
        End If
        If errors.Count > 0 Then
            ReplyJson(context, 200, New JObject From {{"status", 400}, {"message", String.Join("; ", errors)},
                {"payload", New JObject From {{"data", Nothing}, {"errors", New JArray(errors.Select(Function(e) New JObject From {{"code", "400"}, {"error", e}}))}}}})
            Return
        End If
        Dim day = CDate(invoice("InvoiceDate")).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        Dim branch = If(issuer("CompanyBranch"), JToken.FromObject(0)).ToString()
        ' The builders put the series code in InvoiceTypeNumber and the zero-padded number in InvoiceTypeSeries.
        Dim number As Long
        Long.TryParse(CStr(invoice("InvoiceTypeSeries")), number)
        Dim uid = MyDataService.MakeUid(vat, day, branch, type, CStr(invoice("InvoiceTypeNumber")), number.ToString)
        Dim mark As Long
        If Signed.ContainsKey(uid) Then
            ReplyJson(context, 200, New JObject From {{"status", 409}, {"message", "The document " & uid & " is already signed"}, {"payload", New JObject From {{"data", Nothing}}}})
            Return
        End If
        mark = Threading.Interlocked.Increment(_marks)
        Signed(uid) = mark
        Dim data As New JObject From {{"statusCode", "Success"}, {"invoiceUid", uid}, {"invoiceMark", mark.ToString}, {"authenticationCode", Hash(uid & mark).Substring(0, 32)},
            {"invoiceURL", String.Format("http://{0}/simply/invoice/{1}", context.Request.Url.Authority, uid)}, {"isRetailInvoice", CBool(invoice("IsRetailInvoice"))}}
        ReplyJson(context, 200, New JObject From {{"status", 200}, {"message", "OK"}, {"payload", New JObject From {{"data", data}}}})
    End Sub

    ''' <summary>
    ''' The signature of a card payment: the fields joined by ";" (uid;mark;timeStamp;amount;netAmount;vatAmount;
    ''' totalAmount;terminalId), their SHA-256, and its HMAC under the account's key.
    ''' </summary>
    Private Shared Sub Sign(context As HttpListenerContext, request As JObject, key As String)
        Dim uid = CStr(request("uid"))
        Dim amount = If(CType(request("amount"), Integer?), 0)
        Dim timeStamp = CStr(request("timeStamp"))
        If uid Is Nothing OrElse uid.Length <> 40 OrElse amount <= 0 OrElse String.IsNullOrEmpty(CStr(request("terminalId"))) OrElse timeStamp Is Nothing OrElse timeStamp.Length <> 14 Then
            ReplyJson(context, 400, New JObject From {{"status", 400}, {"message", "uid (40 hex digits), a positive amount, terminalId and a 14 digit timeStamp are required"}})
            Return
        End If
        Dim input = String.Join(";", uid, CStr(request("mark")), timeStamp, amount, request("netAmount"), request("vatAmount"), request("totalAmount"), request("terminalId"))
        Dim signature As Byte()
        Using hmac As New HMACSHA256(Encoding.UTF8.GetBytes(key))
            signature = hmac.ComputeHash(Encoding.UTF8.GetBytes(input))
        End Using
        Dim answer As New JObject From {{"signature", Convert.ToBase64String(signature)}, {"signatureHex", String.Concat(signature.Select(Function(b) b.ToString("x2")))},
            {"hash", Hash(input)}, {"inputFormatted", input}, {"uid", uid}}
        ReplyJson(context, 200, New JObject From {{"status", 200}, {"message", "OK"}, {"payload", New JObject From {{"authorizationSignature", answer}}}})
    End Sub

    Private Shared Function Hash(text As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return String.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(text)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

End Class
