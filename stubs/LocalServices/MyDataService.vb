' Stand-in for the myDATA REST API of the tax administration (AADE: SendInvoices, CancelInvoice, RequestTransmittedDocs, RequestMyIncome) and its public VAT registry (RgWsPublic2).
Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Plays both the myDATA invoice API and the public VAT registry from in-memory shared collections
''' that a test fills. Users and RegistryUsers decide who may call, Documents keeps every accepted
''' invoice and its later cancellation, and Registry answers the lookups. Handle takes the call name
''' from the last path segment and sends RgWsPublic2 to the SOAP 1.2 lookup. Every other call must
''' first present a known aade-user-id and its subscription key, and is then dispatched on its name
''' and HTTP method. SendInvoices checks each invoice with Check and refuses a uid that is already
''' accepted and not cancelled; marks come from one counter, shared with cancellations, and the
''' query calls read Documents back under the same lock. Nothing is written to disk, so all state
''' ends with the process.
''' </summary>
Public Class MyDataService
    Inherits LocalService

    ''' <summary>
    ''' A registered myDATA user: the aade-user-id, its subscription key and the VAT number it issues under.
    ''' </summary>
    Public Class User
        Public Property Id As String
        Public Property Key As String
        Public Property Vat As String
    End Class

    ''' <summary>
    ''' A document the service accepted, as it was sent, with what the service gave it.
    ''' </summary>
    Public Class Document
        Public Property Mark As Long
        Public Property Uid As String
        Public Property IssuerVat As String
        Public Property CounterpartVat As String
        Public Property InvoiceType As String
        Public Property IssueDate As Date
        Public Property NetValue As Decimal
        Public Property VatAmount As Decimal
        Public Property GrossValue As Decimal
        Public Property CancellationMark As Long?
        Public Property CancellationDate As Date?
        Public Property Xml As XElement
    End Class

    ''' <summary>
    ''' What the public registry holds on a VAT number.
    ''' </summary>
    Public Class Registrant
        Public Property Afm As String
        Public Property Name As String
        Public Property Title As String
        Public Property Kind As String = "ΕΠΙΤΗΔΕΥΜΑΤΙΑΣ"
        Public Property Active As Boolean = True
        Public Property Doy As String
        Public Property DoyDescr As String
        Public Property Street As String
        Public Property Number As String
        Public Property Zip As String
        Public Property Area As String
        Public Property ActivityCode As String
        Public Property ActivityDescr As String
    End Class

    Public Shared ReadOnly Users As New ConcurrentDictionary(Of String, User)
    Public Shared ReadOnly Documents As New List(Of Document)
    ''' <summary>
    ''' The registry's own users (user name to password) and what it holds, by VAT number.
    ''' </summary>
    Public Shared ReadOnly RegistryUsers As New ConcurrentDictionary(Of String, String)
    Public Shared ReadOnly Registry As New ConcurrentDictionary(Of String, Registrant)
    Private Shared _marks As Long = 400001000000000

    Private Shared ReadOnly Inv As XNamespace = "http://www.aade.gr/myDATA/invoice/v1.0"
    Private Shared ReadOnly Icls As XNamespace = "https://www.aade.gr/myDATA/incomeClassificaton/v1.0"
    Private Shared ReadOnly Soap12 As XNamespace = "http://www.w3.org/2003/05/soap-envelope"

    Public Overrides ReadOnly Property Prefix As String = "/mydata"

    ''' <summary>
    ''' POST …/SendInvoices, POST …/CancelInvoice?mark=, GET …/RequestTransmittedDocs?mark=…, GET …/RequestMyIncome?dateFrom=&amp;dateTo=
    ''' (the live paths carry /myDATA before the call), each with the headers aade-user-id and Ocp-Apim-Subscription-Key;
    ''' POST …/RgWsPublic2, the registry's SOAP 1.2 call with a WS-Security user name and password.
    ''' </summary>
    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        Dim method = path.Substring(path.LastIndexOf("/"c) + 1)
        If method = "RgWsPublic2" Then
            Lookup(context)
            Return
        End If
        Dim user As User = Nothing
        Dim id = context.Request.Headers("aade-user-id")
        If String.IsNullOrEmpty(id) OrElse Not Users.TryGetValue(id, user) OrElse user.Key <> context.Request.Headers("Ocp-Apim-Subscription-Key") Then
            ReplyJson(context, 401, New JObject From {{"statusCode", 401}, {"message", "Access denied due to invalid aade-user-id or subscription key."}})
            Return
        End If
        Dim query = context.Request.QueryString
        Select Case method & " " & context.Request.HttpMethod
            Case "SendInvoices POST"
                Send(context, user)
            Case "CancelInvoice POST"
                Cancel(context, user, query("mark"))
            Case "RequestTransmittedDocs GET"
                Transmitted(context, user, query)
            Case "RequestMyIncome GET"
                Income(context, user, query)
            Case Else
                Reply(context, 404, "text/plain", "Unknown call " & path)
        End Select
    End Sub

    Private Shared Sub Send(context As HttpListenerContext, user As User)
        Dim doc As XDocument
        Try
            doc = XDocument.Parse(ReadBody(context))
            If doc.Root.Name <> Inv + "InvoicesDoc" Then Throw New FormatException("The root element must be InvoicesDoc in " & Inv.NamespaceName)
        Catch ex As Exception
            ReplyXml(context, New XElement("ResponseDoc", Answer(1, "XMLSyntaxError", {"101", ex.Message})))
            Return
        End Try
        Dim responses As New XElement("ResponseDoc")
        Dim index = 0
        For Each invoice In doc.Root.Elements(Inv + "invoice")
            index += 1
            Dim errors = Check(invoice, user)
            If errors.Count > 0 Then
                responses.Add(Answer(index, "ValidationError", errors.ToArray))
                Continue For
            End If
            Dim header = invoice.Element(Inv + "invoiceHeader")
            Dim issuer = invoice.Element(Inv + "issuer")
            Dim uid = MakeUid(Text(issuer, "vatNumber"), Text(header, "issueDate"), Text(issuer, "branch"), Text(header, "invoiceType"), Text(header, "series"), Text(header, "aa"))
            Dim summary = invoice.Element(Inv + "invoiceSummary")
            Dim accepted As Document = Nothing
            SyncLock Documents
                If Documents.Any(Function(d) d.Uid = uid AndAlso d.CancellationMark Is Nothing) Then
                    responses.Add(Answer(index, "ValidationError", {"228", "A document with the uid " & uid & " has already been sent"}))
                    Continue For
                End If
                accepted = New Document With {.Mark = Threading.Interlocked.Increment(_marks), .Uid = uid, .IssuerVat = user.Vat,
                    .CounterpartVat = Text(invoice.Element(Inv + "counterpart"), "vatNumber"), .InvoiceType = Text(header, "invoiceType"),
                    .IssueDate = Date.ParseExact(Text(header, "issueDate"), "yyyy-MM-dd", CultureInfo.InvariantCulture),
                    .NetValue = Amount(summary, "totalNetValue"), .VatAmount = Amount(summary, "totalVatAmount"), .GrossValue = Amount(summary, "totalGrossValue"), .Xml = invoice}
                Documents.Add(accepted)
            End SyncLock
            ' The qrUrl points back at this host under /mydata, where no handler serves it, rather
            ' than at the tax administration's own page.
            responses.Add(New XElement("response", New XElement("index", index), New XElement("invoiceUid", uid), New XElement("invoiceMark", accepted.Mark),
                New XElement("qrUrl", String.Format("http://{0}/mydata/TimologioQR?mark={1}", context.Request.Url.Authority, accepted.Mark)),
                New XElement("statusCode", "Success"), New XElement("errors")))
        Next
        ReplyXml(context, responses)
    End Sub

    ''' <summary>
    ''' The service's checks of one invoice: the issuer is the user, the header, counterpart, lines and totals are
    ''' there and agree with each other. Each failure is a code and a message.
    ''' </summary>
    Private Shared Function Check(invoice As XElement, user As User) As List(Of String())
        Dim errors As New List(Of String())
        Dim issuer = invoice.Element(Inv + "issuer")
        Dim header = invoice.Element(Inv + "invoiceHeader")
        If issuer Is Nothing OrElse Text(issuer, "vatNumber") Is Nothing OrElse Text(issuer, "country") Is Nothing OrElse Text(issuer, "branch") Is Nothing Then
            errors.Add({"102", "issuer: vatNumber, country and branch are required"})
        ElseIf Text(issuer, "vatNumber") <> user.Vat Then
            errors.Add({"104", "The issuer's VAT number " & Text(issuer, "vatNumber") & " is not the user's"})
        End If
        For Each name In {"series", "aa", "issueDate", "invoiceType"}
            If Text(header, name) Is Nothing Then errors.Add({"103", "invoiceHeader: " & name & " is required"})
        Next
        Dim day As Date
        If Text(header, "issueDate") IsNot Nothing AndAlso Not Date.TryParseExact(Text(header, "issueDate"), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, day) Then errors.Add({"103", "invoiceHeader: issueDate is not a date"})
        Dim type = If(Text(header, "invoiceType"), "")
        Dim deliveryNote = (type = "9.3")
        Dim counterpart = invoice.Element(Inv + "counterpart")
        If (type.StartsWith("1.") OrElse type.StartsWith("2.") OrElse type = "5.1") AndAlso (counterpart Is Nothing OrElse Text(counterpart, "vatNumber") Is Nothing) Then
            errors.Add({"105", "A counterpart with a VAT number is required on a type " & type & " document"})
        End If
        If deliveryNote AndAlso (Text(header, "movePurpose") Is Nothing OrElse Text(header, "dispatchDate") Is Nothing) Then errors.Add({"106", "A delivery note needs movePurpose and dispatchDate"})
        Dim lines = invoice.Elements(Inv + "invoiceDetails").ToList
        If lines.Count = 0 Then errors.Add({"107", "An invoice needs at least one invoiceDetails line"})
        For Each line In lines
            Dim number = Text(line, "lineNumber")
            Dim category = CInt(If(Text(line, "vatCategory"), "0"))
            If category < 1 OrElse category > 8 Then
                errors.Add({"108", "Line " & number & ": vatCategory must be 1 to 8"})
            ElseIf Math.Abs(Math.Round(Amount(line, "netValue") * Rate(category), 2) - Amount(line, "vatAmount")) > 0.01D Then
                errors.Add({"109", "Line " & number & ": vatAmount does not match netValue at category " & category})
            End If
            If category = 7 AndAlso Text(line, "vatExemptionCategory") Is Nothing Then errors.Add({"110", "Line " & number & ": a 0% line needs vatExemptionCategory"})
            Dim classification = line.Element(Inv + "incomeClassification")
            If Not deliveryNote AndAlso (classification Is Nothing OrElse classification.Element(Icls + "classificationCategory") Is Nothing) Then
                errors.Add({"111", "Line " & number & ": incomeClassification is required"})
            End If
        Next
        Dim summary = invoice.Element(Inv + "invoiceSummary")
        If summary Is Nothing Then
            errors.Add({"112", "invoiceSummary is required"})
        Else
            If Amount(summary, "totalNetValue") <> lines.Sum(Function(l) Amount(l, "netValue")) Then errors.Add({"113", "totalNetValue is not the sum of the lines"})
            If Amount(summary, "totalVatAmount") <> lines.Sum(Function(l) Amount(l, "vatAmount")) Then errors.Add({"114", "totalVatAmount is not the sum of the lines"})
            Dim gross = Amount(summary, "totalNetValue") + Amount(summary, "totalVatAmount") - Amount(summary, "totalWithheldAmount") + Amount(summary, "totalFeesAmount") +
                        Amount(summary, "totalStampDutyAmount") + Amount(summary, "totalOtherTaxesAmount") - Amount(summary, "totalDeductionsAmount")
            If Amount(summary, "totalGrossValue") <> gross Then errors.Add({"115", "totalGrossValue does not add up"})
        End If
        Return errors
    End Function

    Private Shared Sub Cancel(context As HttpListenerContext, user As User, mark As String)
        Dim result As XElement
        SyncLock Documents
            Dim doc = Documents.FirstOrDefault(Function(d) d.Mark.ToString = mark AndAlso d.IssuerVat = user.Vat)
            If doc Is Nothing Then
                result = Answer(1, "ValidationError", {"301", "No document of the user has the mark " & mark})
            ElseIf doc.CancellationMark IsNot Nothing Then
                result = Answer(1, "ValidationError", {"302", "The document " & mark & " is already cancelled"})
            Else
                doc.CancellationMark = Threading.Interlocked.Increment(_marks)
                doc.CancellationDate = Date.Today
                result = New XElement("response", New XElement("index", 1), New XElement("cancellationMark", doc.CancellationMark), New XElement("statusCode", "Success"), New XElement("errors"))
            End If
        End SyncLock
        ReplyXml(context, New XElement("ResponseDoc", result))
    End Sub

    ''' <summary>
    ''' The user's documents with a mark above mark (up to maxMark), filtered by date, receiver and type, each in no
    ''' namespace as the answer carries them, and the cancellations among them.
    ''' </summary>
    Private Shared Sub Transmitted(context As HttpListenerContext, user As User, query As Specialized.NameValueCollection)
        Dim from As Long
        If Not Long.TryParse(query("mark"), from) Then
            ReplyXml(context, New XElement("ResponseDoc", Answer(1, "ValidationError", {"201", "mark is required"})))
            Return
        End If
        Dim found As List(Of Document)
        SyncLock Documents
            ' Every match comes back in one answer with no continuationToken, whereas the live
            ' service splits long results into pages that the caller must follow.
            found = Documents.Where(Function(d) d.IssuerVat = user.Vat AndAlso d.Mark > from AndAlso
                (query("maxMark") Is Nothing OrElse d.Mark <= CLng(query("maxMark"))) AndAlso
                (query("dateFrom") Is Nothing OrElse d.IssueDate >= Day(query("dateFrom"))) AndAlso
                (query("dateTo") Is Nothing OrElse d.IssueDate <= Day(query("dateTo"))) AndAlso
                (query("receiverVatNumber") Is Nothing OrElse d.CounterpartVat = query("receiverVatNumber")) AndAlso
                (query("invType") Is Nothing OrElse d.InvoiceType = query("invType"))).OrderBy(Function(d) d.Mark).ToList
        End SyncLock
        Dim reply As New XElement("RequestedDoc", New XElement("invoicesDoc", found.Select(Function(d) Unqualified(d))))
        For Each d In found.Where(Function(x) x.CancellationMark IsNot Nothing)
            reply.Add(New XElement("cancelledInvoicesDoc", New XElement("invoiceMark", d.Mark), New XElement("cancellationMark", d.CancellationMark),
                                    New XElement("cancellationDate", d.CancellationDate.Value.ToString("yyyy-MM-dd"))))
        Next
        ReplyXml(context, reply)
    End Sub

    ''' <summary>
    ''' The user's income between dateFrom and dateTo (dd/MM/yyyy): its documents still in force, summed per
    ''' counterpart, day and type.
    ''' </summary>
    Private Shared Sub Income(context As HttpListenerContext, user As User, query As Specialized.NameValueCollection)
        If query("dateFrom") Is Nothing OrElse query("dateTo") Is Nothing Then
            ReplyXml(context, New XElement("ResponseDoc", Answer(1, "ValidationError", {"201", "dateFrom and dateTo are required"})))
            Return
        End If
        Dim first = Day(query("dateFrom"))
        Dim last = Day(query("dateTo"))
        Dim books As List(Of XElement)
        SyncLock Documents
            books = Documents.Where(Function(d) d.IssuerVat = user.Vat AndAlso d.CancellationMark Is Nothing AndAlso d.IssueDate >= first AndAlso d.IssueDate <= last).
                GroupBy(Function(d) New With {Key d.CounterpartVat, Key d.IssueDate, Key d.InvoiceType}).
                Select(Function(g) New XElement("bookInfo", New XElement("counterVatNumber", g.Key.CounterpartVat), New XElement("issueDate", g.Key.IssueDate.ToString("yyyy-MM-dd")),
                    New XElement("invType", g.Key.InvoiceType), New XElement("netValue", g.Sum(Function(d) d.NetValue)), New XElement("vatAmount", g.Sum(Function(d) d.VatAmount)),
                    New XElement("grossValue", g.Sum(Function(d) d.GrossValue)), New XElement("count", g.Count),
                    New XElement("minMark", g.Min(Function(d) d.Mark)), New XElement("maxMark", g.Max(Function(d) d.Mark)))).ToList
        End SyncLock
        ReplyXml(context, New XElement("RequestedBookInfo", books))
    End Sub

    ''' <summary>
    ''' The registry's answer on afm_called_for to a user it knows, asking on behalf of a valid VAT number.
    ''' </summary>
    Private Shared Sub Lookup(context As HttpListenerContext)
        Dim request = XDocument.Parse(ReadBody(context))
        Dim field = Function(name As String) request.Descendants().Where(Function(e) e.Name.LocalName = name).Select(Function(e) e.Value.Trim).FirstOrDefault
        Dim password As String = Nothing
        Dim registrant As Registrant = Nothing
        Dim errorCode As String = Nothing
        Dim errorText As String = Nothing
        If field("Username") Is Nothing OrElse Not RegistryUsers.TryGetValue(field("Username"), password) OrElse password <> field("Password") Then
            errorCode = "RG_WS_PUBLIC_TOKEN_USERNAME_NOT_AUTHENTICATED" : errorText = "Ο συνδυασμός χρήστη/κωδικού πρόσβασης δεν είναι έγκυρος."
        ElseIf Not Registry.TryGetValue(If(field("afm_called_for"), ""), registrant) Then
            errorCode = "RG_WS_PUBLIC_AFM_CALLED_FOR_NOT_FOUND" : errorText = "Ο ΑΦΜ " & field("afm_called_for") & " δεν βρέθηκε."
        End If
        Dim result As New XElement("rg_ws_public2_result_rtType", New XElement("call_seq_id", Guid.NewGuid.ToString("N")),
            New XElement("error_rec", New XElement("error_code", errorCode), New XElement("error_descr", errorText)))
        If registrant IsNot Nothing Then
            result.Add(New XElement("basic_rec", New XElement("afm", registrant.Afm), New XElement("doy", registrant.Doy), New XElement("doy_descr", registrant.DoyDescr),
                New XElement("i_ni_flag_descr", registrant.Kind), New XElement("deactivation_flag", If(registrant.Active, "1", "2")),
                New XElement("deactivation_flag_descr", If(registrant.Active, "ΕΝΕΡΓΟΣ ΑΦΜ", "ΑΠΕΝΕΡΓΟΠΟΙΗΜΕΝΟΣ ΑΦΜ")), New XElement("onomasia", registrant.Name),
                New XElement("commer_title", registrant.Title), New XElement("postal_address", registrant.Street), New XElement("postal_address_no", registrant.Number),
                New XElement("postal_zip_code", registrant.Zip), New XElement("postal_area_description", registrant.Area)),
                New XElement("firm_act_tab", New XElement("item", New XElement("firm_act_code", registrant.ActivityCode), New XElement("firm_act_descr", registrant.ActivityDescr),
                    New XElement("firm_act_kind", "1"), New XElement("firm_act_kind_descr", "ΚΥΡΙΑ"))))
        End If
        Dim service As XNamespace = "http://rgwspublic2/RgWsPublic2Service"
        Dim envelope As New XElement(Soap12 + "Envelope", New XAttribute(XNamespace.Xmlns + "env", Soap12.NamespaceName),
            New XElement(Soap12 + "Body", New XElement(service + "rgWsPublic2AfmMethodResponse", New XElement(service + "result", result))))
        Reply(context, 200, "application/soap+xml", envelope.ToString(SaveOptions.DisableFormatting))
    End Sub

    ''' <summary>
    ''' The UID of a document as myDATA computes it: SHA-1 of VAT-date-branch-type-series-number in ISO-8859-7, in hex.
    ''' </summary>
    Public Shared Function MakeUid(vat As String, issueDate As String, branch As String, type As String, series As String, aa As String) As String
        Using sha As SHA1 = SHA1.Create()
            Dim bytes = sha.ComputeHash(Encoding.GetEncoding("ISO-8859-7").GetBytes(String.Join("-", vat, issueDate, branch, type, series, aa)))
            Return String.Concat(bytes.Select(Function(b) b.ToString("X2")))
        End Using
    End Function

    Private Shared Function Answer(index As Integer, status As String, ParamArray errors As String()()) As XElement
        Return New XElement("response", New XElement("index", index), New XElement("statusCode", status),
            New XElement("errors", errors.Select(Function(e) New XElement("error", New XElement("message", e(1)), New XElement("code", e(0))))))
    End Function

    Private Shared Function Unqualified(d As Document) As XElement
        Dim copy As New XElement(d.Xml)
        For Each e In copy.DescendantsAndSelf().Where(Function(x) x.Name.Namespace = Inv)
            e.Name = e.Name.LocalName
        Next
        copy.Attributes().Where(Function(a) a.IsNamespaceDeclaration).Remove()
        copy.AddFirst(New XElement("uid", d.Uid), New XElement("mark", d.Mark))
        Return copy
    End Function

    Private Shared Function Text(parent As XElement, name As String) As String
        If parent Is Nothing Then Return Nothing
        Dim e = parent.Element(Inv + name)
        Return If(e Is Nothing OrElse e.Value.Trim = "", Nothing, e.Value.Trim)
    End Function

    Private Shared Function Amount(parent As XElement, name As String) As Decimal
        Return Decimal.Parse(If(Text(parent, name), "0"), CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Rate(category As Integer) As Decimal
        Return {0D, 0.24D, 0.13D, 0.06D, 0.17D, 0.09D, 0.04D, 0D, 0D}(category)
    End Function

    Private Shared Function Day(text As String) As Date
        Return Date.ParseExact(text, "dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    Private Shared Sub ReplyXml(context As HttpListenerContext, content As XElement)
        Reply(context, 200, "application/xml", New XDeclaration("1.0", "utf-8", Nothing).ToString() & content.ToString(SaveOptions.DisableFormatting))
    End Sub

End Class
