' Sends invoices to a fiscal signing service and returns what it reports. Send turns a stored
' Delivery or Sale invoice into the service's JSON invoice schema and posts it to the fiscal
' printer's send-document address. It then reduces the reply to a SignResult carrying the mark,
' UID and URL, or an error message. PaymentSign does the same for Delivery, Sale, Payment and
' Receipt documents against the payments address, returning the deserialized reply as is. Both
' methods use Tools to find the invoice's fiscal printer, its API key and the full service
' address, and both send the key in an APIKey header.
Imports System.Net.Http
Imports System.Text.Encodings.Web
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports System.Text.Unicode
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model

Namespace Simply

Partial Public Module Helper

#Region "Syncornization"
    ''' <summary>
    ''' Loads the invoice by OID in a fresh unit of work, so the caller's unsaved changes to it are
    ''' not seen here.
    ''' </summary>
    Public Async Function Send(OID As Guid) As Task(Of SignResult)
        Dim Inv = dbHelper.NewUnitOfWork.GetObjectByKey(Of Invoice)(OID)
        Dim FiscalPrinter = Tools.GetFiscalPrinter(Inv)

        Dim r As SignResult
        r = New SignResult With {.OID = Inv.OID, .Provider = Core.General.FiscalPrinter.MyData, .Test = FiscalPrinter.TestMode, .Schema = "json"}

        Dim Jinvoice As Schema.Invoice.invoice
        ' Dispatch compares the exact runtime class name, so a subclass of Delivery or Sale falls
        ' to Case Else and a null invoice schema is posted.
        Dim tt = Inv.GetType.Name
        Select Case tt
            Case "Delivery"
                Jinvoice = Invoice(CType(Inv, Delivery))
            Case "Sale"
                Jinvoice = Invoice(CType(Inv, Sale))
            Case Else
                Jinvoice = Nothing
        End Select

        Dim JResp As Schema.Results.sendResults = Nothing

        Dim options As New JsonSerializerOptions With {
        .Encoder = JavaScriptEncoder.Create(UnicodeRanges.GreekExtended),
        .DefaultIgnoreCondition = JsonIgnoreCondition.WhenWritingNull,
        .WriteIndented = True}


        ' The bytes actually posted use default serializer settings; the indented, all-Unicode
        ' text below is only a readable copy kept in r.Request.
        Dim b = JsonSerializer.SerializeToUtf8Bytes(Jinvoice)
        r.Request = JsonSerializer.Serialize(Jinvoice, New JsonSerializerOptions With {.WriteIndented = True, .Encoder = JavaScriptEncoder.Create(UnicodeRanges.All)})

        Dim client = New HttpClient()
        ' The key comes from Tools.GetApiKey for this invoice, so invoices whose fiscal printers
        ' differ may post with different keys.
        client.DefaultRequestHeaders.Add("APIKey", Tools.GetApiKey(Inv))
        Using content = New ByteArrayContent(b)
            Try
                content.Headers.ContentType = New Net.Http.Headers.MediaTypeHeaderValue("application/json")
                Dim response = Await client.PostAsync(Tools.ServiceAddress(FiscalPrinter.SendDocumentUri), content)

                If response.IsSuccessStatusCode Then
                    Dim responseContent = Await response.Content.ReadAsStringAsync()
                    response.EnsureSuccessStatusCode()
                    JResp = CType(JsonSerializer.Deserialize(responseContent, GetType(Schema.Results.sendResults), New JsonSerializerOptions With {.WriteIndented = True}), Schema.Results.sendResults)
                    r.Response = JsonSerializer.Serialize(JResp, New JsonSerializerOptions With {.WriteIndented = True, .Encoder = JavaScriptEncoder.Create(UnicodeRanges.All)})
                Else
                    ' A non-success status raises here, so the code after Using only runs once
                    ' JResp has been deserialized from a success reply.
                    Throw New Exception(response.StatusCode)
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End Using

        ' A reply without payload.data counts as a rejection; one with data counts as signed and
        ' supplies the mark, UID and URL.
        Dim dr = Not Object.Equals(JResp.payload.data, Nothing)
        Select Case dr
            Case False
                With r
                    ' r.Response was already set from the serialized reply, so the message is only
                    ' a fallback when that serialization gave Nothing.
                    If Object.Equals(r.Response, Nothing) Then .Response = JResp.message
                    .Status = JResp.status
                    .Mark = Nothing
                    .UID = Nothing
                    .url = Nothing
                    ' A rejection always reports exactly one error, whatever the reply's message
                    ' contains.
                    .ErrorsCount = 1
                    .ErrorMessage = JResp.message
                    .Test = FiscalPrinter.TestMode
                End With
            Case True
                With r
                    .Status = JResp.status
                    .Mark = JResp.payload.data.invoiceMark
                    .UID = JResp.payload.data.invoiceUid
                    .url = JResp.payload.data.invoiceURL
                    .Test = FiscalPrinter.TestMode
                End With
        End Select

        Return r
    End Function

    ''' <summary>
    ''' Posts a payment signature request for inv and returns the service reply. Unlike Send, an
    ''' HTTP failure status does not raise.
    ''' </summary>
    Public Async Function PaymentSign(inv As Invoice, TerminalID As Long, Amount As Decimal) As Task(Of Schema.Responses.Payments.PaymentSignatureResponse)
        Dim fp = Tools.GetFiscalPrinter(inv)

        Dim pr = New Schema.Responses.Payments.PaymentSignatureResponse With {
            .payload = New Schema.Responses.Payments.payload,
            .status = Nothing,
            .header = Nothing,
            .message = Nothing
        }
        Dim data As Schema.Requests.Payments.PaymentSignatureRequest = Nothing
        ' Any type other than the four listed leaves data as Nothing, so a JSON null is posted.
        Dim tt = inv.GetType.Name
        Select Case tt
            Case "Delivery"
                data = Payment(CType(inv, Delivery), TerminalID, Amount)
            Case "Sale"
                data = Payment(CType(inv, Sale), TerminalID, Amount)
            Case "Payment"
                data = Payment(CType(inv, Payment), TerminalID, Amount)
            Case "Receipt"
                data = Payment(CType(inv, Receipt), TerminalID, Amount)
        End Select

        Dim JResp As Schema.Responses.Payments.PaymentSignatureResponse = Nothing

        Dim options As New JsonSerializerOptions With {
        .Encoder = JavaScriptEncoder.Create(UnicodeRanges.GreekExtended),
        .DefaultIgnoreCondition = JsonIgnoreCondition.WhenWritingNull,
        .WriteIndented = True}

        Dim b = JsonSerializer.SerializeToUtf8Bytes(data)

        Dim client = New HttpClient()
        client.DefaultRequestHeaders.Add("APIKey", Tools.GetApiKey(inv))
        Using content = New ByteArrayContent(b)
            Try
                content.Headers.ContentType = New Net.Http.Headers.MediaTypeHeaderValue("application/json")
                Dim response = Await client.PostAsync(Tools.ServiceAddress(fp.SendPaymentsUri), content)

                ' On a non-success status JResp stays Nothing and the method returns Nothing, so
                ' callers must check for it.
                If response.IsSuccessStatusCode Then
                    Dim responseContent = Await response.Content.ReadAsStringAsync()
                    response.EnsureSuccessStatusCode()
                    JResp = CType(JsonSerializer.Deserialize(responseContent, GetType(Schema.Responses.Payments.PaymentSignatureResponse), New JsonSerializerOptions With {.WriteIndented = True}), Schema.Responses.Payments.PaymentSignatureResponse)
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End Using

        Return JResp
    End Function

#End Region

End Module

End Namespace
