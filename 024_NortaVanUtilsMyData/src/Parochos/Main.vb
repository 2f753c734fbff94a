' Turns a sale record into a tax-data invoice document and signs in to a subscription account
' service. The Invoice constructor reads the sale, treated as a Model.Invoice, and fills the
' issuer, counterpart, header, line, payment and summary parts of the inherited schema. The
' Parochos class keeps the credentials it is given. Its loginToSubscription posts them as JSON and
' hands back the parsed reply. The two classes share no state.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Text.Json
Imports System.Web
Imports NortaVan.Core.General.MyData
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports Model = NortaVan.Data.PersistentObjects.Model
Imports MyDataTools = NortaVan.Utils.MyData.Tools


Namespace Parochos

    ''' <summary>
    ''' All fields are filled in the constructor, and Row must also be a Model.Invoice, otherwise
    ''' each CType cast throws InvalidCastException.
    ''' </summary>
    Public Class Invoice
        Inherits Schema.Invoice.invoice


        Public Sub New(ByVal Row As Sale)

            ' Since this is True, the Case cIngent branch below is the one that runs when
            ' IsWholesale returns True.
            Dim cIngent As Boolean = True

            Me.issuer = New Schema.Invoice.issuer()
            Me.counterpart = New Schema.Invoice.counterpart()
            Me.invoiceHeader = New Schema.Invoice.invoiceHeader()
            Me.invoiceDetails = New List(Of Schema.Invoice.invoiceDetails)
            Me.paymentMethods = New List(Of Schema.Invoice.paymentMethods)

            With Me.issuer
                ' The issuer branch number is the Counter of the sale's Branch, viewed as a
                ' GuidBase.
                .branch = CType(CType(Row, Model.Invoice).Branch, GuidBase).Counter
                .vatNumber = "000000000"
                .country = "GR"
            End With

            With Me.counterpart
                ' TrimStart then TrimEnd removes whitespace at both ends of the VAT number.
                .vatNumber = CType(Row, Model.Invoice).ACCEPTER.Vat.TrimStart.TrimEnd
                .branch = 0
                .name = CType(Row, Model.Invoice).ACCEPTER.FullName
                .country = "GR"
                .city = CType(Row, Model.Invoice).ACCEPTER.Region.City.DESCRIPTION
                .street = CType(Row, Model.Invoice).ACCEPTER.Address
                .postalCode = CType(Row, Model.Invoice).ACCEPTER.AreaCode
                .email = CType(Row, Model.Invoice).ACCEPTER.eMail
            End With

            With Me.invoiceHeader
                .series = CType(CType(Row, Model.Invoice).SERIE, Auxiliary).CODE
                .aa = CType(CType(Row, Model.Invoice).NUMBER, Integer)
                .issueDate = CType(Row, Model.Invoice).PUBLISHED.ToString("yyyy-MM-dd")
                ' Reading .Value means a sale with no shipment start time throws here instead of
                ' leaving the field empty.
                .dispatchDate = CType(Row, Model.Invoice).ShipmentStartTime.Value.ToString("yyyy-MM-dd HH:mm")
                ' The enum name is reshaped into the schema code, so a MyDataCode named inv_1_1
                ' gives "1.1".
                .invoiceType = CType(Row, Model.Invoice).TYPE.MyDataCode.ToString.Replace("inv_", "").Replace("_", ".")
                .currency = "EUR"
                .movePurpose = CType(Row, Model.Invoice).ShippingPurpose.MyDataCode
                .fuelInvoice = False
            End With

            For Each oItem As SaleItem In Row.SaleItems
                Dim oDetail As New Schema.Invoice.invoiceDetails
                With oDetail
                    ' Line numbers are one-based, so the third item in SaleItems gets lineNumber
                    ' 3.
                    .lineNumber = Row.SaleItems.IndexOf(oItem) + 1
                    .entityName = oItem.Item.DESCRIPTION
                    .measurementUnit = MyDataTools.GetUnit(oItem.Unit)
                    .measurementUnitUbl = "E48"
                    .quantity = oItem.Quantity
                    .netValue = oItem.NetValue
                    .vatCategory = CType(MyDataTools.GetVatCategory(CType(Row, Model.Invoice).ACCEPTER.TaxStatus, oItem.Item.TaxScale, oItem.vatExemptionCategory), Integer)
                    ' A non-zero exemption category counts as True here, so vatExemption is set
                    ' only for such items and otherwise keeps its default.
                    If CType(oItem.vatExemptionCategory, Integer) Then .vatExemption = CType(oItem.vatExemptionCategory, Integer)
                    ' The helper's value is multiplied by 100, and that product is stored as the
                    ' VAT percent, for example 24 for a 24 percent rate.
                    .vatPercent = CType(MyDataTools.GetVatPercent(CType(.vatCategory, VatCategories), CType(.vatExemption, vatExemptionCategory)), Decimal) * 100
                    ' Net value 10.00 at 24 percent gives 10.00 × 0.24 = 2.40 of VAT and a line
                    ' total of 12.40.
                    .vatAmount = Math.Round(.netValue * (.vatPercent / 100), 2)
                    .totalValue = .netValue + .vatAmount
                    ' The income classification code used for a line depends on whether the
                    ' document type is wholesale.
                    Select Case MyDataTools.IsWholesale(CType(Row, Model.Invoice).TYPE.MyDataCode)
                        Case False
                            .classificationType = oItem.Item.incomeClassificationCode1.ToString
                        Case cIngent
                            .classificationType = oItem.Item.incomeClassificationCode.ToString
                    End Select
                    .classificationCategory = oItem.Item.incomeClassification.ToString
                End With
                Me.invoiceDetails.Add(oDetail)
            Next

            Dim oPayment As New Schema.Invoice.paymentMethods
            With oPayment
                ' One payment entry carries the whole sale total. Its method type is not set here.
                .amount = Row.Total
            End With
            paymentMethods.Add(oPayment)

            ' The summary takes the totals stored on the sale, not sums of the line values, so
            ' per-line rounding is not carried into it.
            Me.invoiceSummary = New Schema.Invoice.invoiceSummary With {
                .totalNetValue = Row.NetAmount,
                .totalVatAmount = Row.Tax,
                .totalValue = Row.Total
            }

        End Sub

    End Class

    Public Class Tools


    End Class

    ''' <summary>
    ''' Keeps the subscription key, email and password, which every login call sends.
    ''' </summary>
    Public Class Parochos

        Private identityServer As String = "https://account.parochos.gr"
        Private subscriptionKey As String
        Private email As String
        Private password As String

        Private login As Schema.Responses.loginResponse = Nothing

        ''' <summary>
        ''' The credentials are stored exactly as given, with no checks.
        ''' </summary>
        Sub New(ByVal subscriptionKey As String, ByVal email As String, ByVal password As String)

            Me.subscriptionKey = subscriptionKey
            Me.email = email
            Me.password = password

        End Sub

        ''' <summary>
        ''' Login to the myData subscriptions in order to obtain the token for the next requests
        ''' </summary>
        Public Async Function loginToSubscription() As Task(Of Schema.Responses.loginResponse)

            ' The endpoint is built from the identity server plus "/api/" plus this name, then
            ' passed through ServiceAddress.
            Const apiName = "account/loginToSubscription"
            Dim sResponse As String
            Dim oResponse As Schema.Responses.loginResponse

            oResponse = Nothing
            Dim u As New Schema.Requests.loginRequest With {
                .subscriptionKey = Me.subscriptionKey,
                .Email = Me.email,
                .password = Me.password
            }

            ' These UTF-8 bytes form the request body that is posted.
            Dim jsonString As [Byte]() = JsonSerializer.SerializeToUtf8Bytes(u)
            Dim data As String = Encoding.ASCII.GetString(jsonString, 0, jsonString.Length)

            Dim client As New HttpClient()
            Dim queryString = HttpUtility.ParseQueryString(String.Empty)

            Dim uriString As String = MyDataTools.ServiceAddress(String.Format("{0}/api/" & apiName, Me.identityServer))

            ' The Using block disposes the content once the request finishes, whether it succeeds
            ' or fails.
            Using httpContent As New ByteArrayContent(jsonString)
                Try

                    httpContent.Headers.ContentType = New MediaTypeHeaderValue("application/json")
                    Dim response As HttpResponseMessage = Await client.PostAsync(uriString, httpContent)
                    ' If the status is not a success, the call returns a reply whose jwt, refresh
                    ' token and url1 are Nothing and whose expirations are placeholder dates,
                    ' rather than throwing.
                    If response.IsSuccessStatusCode Then
                        sResponse = Await response.Content.ReadAsStringAsync()
                        response.EnsureSuccessStatusCode()
                        oResponse = CType(JsonSerializer.Deserialize(sResponse, GetType(Schema.Responses.loginResponse)), Schema.Responses.loginResponse)
                    Else
                        oResponse = New Schema.Responses.loginResponse With {
                            .jwt = Nothing,
                            .jwtExpiration = #1/1/1900#,
                            .jwtRefreshToken = Nothing,
                            .jwtRefreshTokenExpiration = #1/1/1900#,
                            .url1 = Nothing
                        }
                    End If

                Catch ex As Exception
                    ' An exception is only written to debug output, so oResponse stays Nothing and
                    ' the caller receives Nothing.
                    System.Diagnostics.Debug.WriteLine(ex.Message)
                End Try
            End Using

            Return oResponse

        End Function


    End Class



End Namespace
