' Builds payment-signature requests from sales documents, and sends a document as JSON to a remote
' signing service, returning a SignResult. Each Payment overload reads the document's VAT number,
' publish time, branch code, type code, series and number into MakeUID, then copies the money
' fields scaled by 100. Send chooses an Invoice builder by the document's runtime type name and
' posts the serialized JSON with an API key header. It then maps the service reply onto the
' SignResult, using the fiscal printer record for the address and test flag.
Imports System.Net.Http
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.DXperience.Demos
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports System.Text.Unicode
Imports System.Text.Encodings.Web
Imports DevExpress.CodeParser
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraPdfViewer.Commands
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native.Crossword
Imports System.ComponentModel.DataAnnotations
Imports NortaVan.Utils.MyData.Simply.Schema.Invoice.Enums
Imports NortaVan.Utils.MyData.Simply.Schema.Results
Imports NortaVan.Utils.MyData.Simply.Schema.Responses
Imports NortaVan.Utils.MyData.Simply.Schema.Corrections
Imports NortaVan.Utils.MyData.Simply.Schema.Requests
Imports NortaVan.Utils.MyData.Simply.Schema.Requests.Payments
Imports NortaVan.Utils.MyData.Simply.Schema.Invoice.Structure
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Xml.Serialization
Imports System.IO

Namespace Simply
    Partial Public Module Helper
#Region "Payments"

        ''' <summary>
        ''' Takes its amounts from the parent document rather than from the payment itself. Only
        ''' parents whose runtime type name is exactly Delivery or Sale are read, so any other
        ''' parent leaves the net, tax and payable values at zero.
        ''' </summary>
        Public Function Payment(i As Payment, TerminalID As Int64, Amount As Decimal) As PaymentSignatureRequest
            Dim sr As New PaymentSignatureRequest
            Dim n As Decimal = 0.0
            Dim t As Decimal = 0.0
            Dim p As Decimal = 0.0

            Select Case i.Parent.GetType.Name
                Case "Delivery"
                    Dim d As Delivery = CType(i.Parent, Delivery)
                    n = d.NetAmount
                    t = d.Tax
                    p = d.PayableAmount
                Case "Sale"
                    Dim s As Sale = CType(i.Parent, Sale)
                    n = s.NetAmount
                    t = s.Tax
                    p = s.PayableAmount
            End Select


            With sr
                ' The type code is cleaned before use: a code whose text is inv_1_1 loses the
                ' prefix and has its underscores replaced, giving 1.1.
                .uid = MakeUID(i.Branch.Company.Vat, i.PUBLISHED, i.Branch.MyDataCode, i.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", "."), i.SERIE.CODE, i.NUMBER)
                .mark = Nothing
                ' Local time as 14 digits, year first, down to the second.
                .timeStamp = DateTime.Now.ToString("yyyyMMddHHmmss")
                ' Amounts are sent multiplied by 100, so an Amount of 12.34 becomes 1234.
                .amount = Amount * 100
                .netAmount = n * 100
                .vatAmount = t * 100
                .totalAmount = p * 100
                .terminalId = TerminalID.ToString
                .paymentGateway = PaymentGateway.ISO_HTTP
            End With
            Return sr
        End Function

        ''' <summary>
        ''' Same as the Payment overload above, but reads net, tax and payable straight from the
        ''' sale.
        ''' </summary>
        Public Function Payment(i As Sale, TerminalID As Int64, Amount As Decimal) As PaymentSignatureRequest
            Dim sr As New PaymentSignatureRequest
            With sr
                .uid = MakeUID(i.Branch.Company.Vat, i.PUBLISHED, i.Branch.MyDataCode, i.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", "."), i.SERIE.CODE, i.NUMBER)
                .mark = Nothing
                .timeStamp = DateTime.Now.ToString("yyyyMMddHHmmss")
                .amount = Amount * 100
                .netAmount = i.NetAmount * 100
                .vatAmount = i.Tax * 100
                .totalAmount = i.PayableAmount * 100
                .terminalId = TerminalID.ToString
                .paymentGateway = PaymentGateway.ISO_HTTP
            End With
            Return sr
        End Function

        ''' <summary>
        ''' Sets only the paid amount; net, VAT and total are left at their defaults.
        ''' </summary>
        Public Function Payment(i As Receipt, TerminalID As Int64, Amount As Decimal) As PaymentSignatureRequest
            Dim sr As New PaymentSignatureRequest
            With sr
                .uid = MakeUID(i.Branch.Company.Vat, i.PUBLISHED, i.Branch.MyDataCode, i.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", "."), i.SERIE.CODE, i.NUMBER)
                .mark = Nothing
                .timeStamp = DateTime.Now.ToString("yyyyMMddHHmmss")
                .amount = Amount * 100
                .terminalId = TerminalID.ToString
                .paymentGateway = PaymentGateway.ISO_HTTP
            End With
            Return sr
        End Function

        ''' <summary>
        ''' Sets VAT and total but leaves netAmount unset, unlike the Delivery branch of the Payment
        ''' overload that reads a parent.
        ''' </summary>
        Public Function Payment(i As Delivery, TerminalID As Int64, Amount As Decimal) As PaymentSignatureRequest
            Dim sr As New PaymentSignatureRequest
            With sr
                .uid = MakeUID(i.Branch.Company.Vat, i.PUBLISHED, i.Branch.MyDataCode, i.TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", "."), i.SERIE.CODE, i.NUMBER)
                .mark = Nothing
                .timeStamp = DateTime.Now.ToString("yyyyMMddHHmmss")
                .amount = Amount * 100
                .vatAmount = i.Tax * 100
                .totalAmount = i.PayableAmount * 100
                .terminalId = TerminalID.ToString
                .paymentGateway = PaymentGateway.ISO_HTTP
            End With
            Return sr
        End Function

#End Region
#Region "JSON"
        Public Async Function CreateAuthorizationSignature() As Threading.Tasks.Task


        End Function

        Public Async Function Send(inv As Invoice) As Task(Of SignResult)
            ' The fiscal printer record supplies both the test-mode flag and the document URI used
            ' for the post.
            Dim fp As NortaVan.Data.PersistentObjects.Model.FiscalPrinter = GetFiscalPrinter(inv)
            Dim myRequest As Schema.Invoice.invoice = Nothing
            ' Filled in advance so the OID, provider, test flag and schema are present whichever
            ' branch runs later.
            Dim result As New SignResult With {.OID = inv.OID, .Provider = NortaVan.Core.General.FiscalPrinter.fp_MyData_Simply, .Test = fp.TestMode, .Schema = "json"}
            Dim T As String = inv.GetType.Name
            ' Matches on the exact type name; any other type leaves myRequest as Nothing, which is
            ' then serialized as it stands.
            Select Case T
                Case "Delivery"
                    myRequest = Invoice(CType(inv, Delivery))
                Case "Sale"
                    myRequest = Invoice(CType(inv, Sale))
                Case "Payment"
                    myRequest = Invoice(CType(inv, Payment))
                Case "Receipt"
                    myRequest = Invoice(CType(inv, Receipt))
            End Select


            Dim response As sendResults = Nothing

            Dim _JSonOptions As JsonSerializerOptions = New JsonSerializerOptions

            With _JSonOptions
                .Encoder = JavaScriptEncoder.Create(UnicodeRanges.GreekExtended)
                .DefaultIgnoreCondition = JsonIgnoreCondition.WhenWritingDefault
                .WriteIndented = True
            End With
            ' The bytes actually posted use default serializer options, so their formatting and
            ' escaping can differ from the copy kept in result.Request.
            Dim jsonUtf8Bytes As Byte() = JsonSerializer.SerializeToUtf8Bytes(myRequest)
            ' An indented copy for the result; allowing all Unicode ranges keeps non-Latin text
            ' readable instead of escaped.
            result.Request = JsonSerializer.Serialize(myRequest, New JsonSerializerOptions With {.WriteIndented = True,
                                                            .Encoder = JavaScriptEncoder.Create(UnicodeRanges.All)})
            Dim client As New HttpClient
            ' Every request carries the key for this document in an APIKey header.
            client.DefaultRequestHeaders.Add("APIKey", GetApiKey(inv))
            Using content = New ByteArrayContent(jsonUtf8Bytes)
                Dim httpResponseMessage As HttpResponseMessage
                Dim ResponseJson As String
                Try

                    content.Headers.ContentType = New System.Net.Http.Headers.MediaTypeHeaderValue("application/json")
                    ' The relative URI from the fiscal printer is resolved to a full address by
                    ' Tools.ServiceAddress.
                    httpResponseMessage = Await client.PostAsync(Tools.ServiceAddress(fp.SendDocumentUri), content)

                    If httpResponseMessage.IsSuccessStatusCode Then
                        ResponseJson = Await httpResponseMessage.Content.ReadAsStringAsync
                        httpResponseMessage.EnsureSuccessStatusCode()
                        ' The reply is parsed into sendResults and then re-serialized, indented
                        ' and unescaped, for storage in result.Response.
                        response = JsonSerializer.Deserialize(ResponseJson, GetType(sendResults), New JsonSerializerOptions With {.WriteIndented = True})
                        result.Response = JsonSerializer.Serialize(response, New JsonSerializerOptions With {.WriteIndented = True, .Encoder = JavaScriptEncoder.Create(UnicodeRanges.All)})
                    Else
                        ' A non-success status becomes an exception whose message carries the
                        ' status code.
                        Throw New Exception(httpResponseMessage.StatusCode)
                    End If
                Catch ex As Exception
                    ' Every failure, HTTP or parsing, propagates to the caller, so no SignResult
                    ' is returned in that case.
                    Throw ex
                End Try


            End Using

            ' Whether payload.data is present decides between the error and success mappings
            ' below.
            Dim hasPayload As Boolean = Not Object.Equals(response.payload.data, Nothing)
            Select Case hasPayload
                Case False 'no payload
                    With result
                        ' Response is normally already set from the re-serialized reply, so the
                        ' message is used only when that left it Nothing.
                        If Object.Equals(result.Response, Nothing) Then .Response = response.message
                        .Status = response.status
                        .Mark = Nothing
                        .UID = Nothing
                        .url = Nothing
                        ' A missing payload is counted as exactly one error, whatever the reply
                        ' holds.
                        .ErrorsCount = 1
                        .ErrorMessage = response.message
                        .Test = fp.TestMode
                    End With
                Case True 'has payload
                    With result
                        .Status = response.status
                        ' Mark, UID and URL come from the payload data the service returned.
                        .Mark = response.payload.data.invoiceMark
                        .UID = response.payload.data.invoiceUid
                        .url = response.payload.data.invoiceURL
                        .Test = fp.TestMode
                    End With
            End Select
            Return result


        End Function


#End Region
    End Module
End Namespace
