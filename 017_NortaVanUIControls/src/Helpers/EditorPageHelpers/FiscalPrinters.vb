' Supports the editor page for fiscal printer records and groups shared functions that call a
' remote invoicing web API. Each function builds a fresh HTTP request with Basic authentication
' from the user name and password it is given, sends either a GET or a JSON POST, and returns the
' raw response body as text. On any failure it returns the exception message instead. The company
' activation body is filled from the current branch's company record, while product activation
' sends only a key. The nested request and result classes define the JSON shapes, and no state is
' kept between calls.
#If CLIENTAPP Then
Imports NortaVan.Data.Controler
#Else
Imports NortaVan.Data.Controler
#End If
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General.Localization
Imports NortaVan.Data.Tables


Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports DevExpress.Printing.Preview
Imports NortaVan.Utils.Viva
Imports System.Text
Imports Newtonsoft.Json

Imports System.ComponentModel
Imports NortaVan.Utils.Tracking
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Weblogs
Imports OsrmClient

Namespace Helpers.EditorPageHelpers

    ''' <summary>
    ''' The attribute ties this helper to the FiscalPrinter model type.
    ''' </summary>
    <oHelperInfos(GetType(Data.PersistentObjects.Model.FiscalPrinter))>
    Public Class FiscalPrinters
        Inherits EditorPageHelper

        Public Sub New(ByVal Page As EditorPage)
            MyBase.New(Page)
        End Sub

        ''' <summary>
        ''' On every read, this narrows the editor control's current datasource to the FiscalPrinter
        ''' model. The helper holds no copy of its own.
        ''' </summary>
        Private ReadOnly Property Datasource As Data.PersistentObjects.Model.FiscalPrinter
            Get
                Return Page.EditorControl.Datasource
            End Get
        End Property


        ''' <summary>
        ''' Holds only shared functions and the payload classes they use. Credentials are passed on
        ''' each call and nothing is cached, so the calls are independent of one another.
        ''' </summary>
        Public Class Primer
            ''' <summary>
            ''' Returns the response body as a String inside Object on success, or the exception
            ''' message on failure. Callers get text in both cases and must inspect its content to
            ''' tell them apart.
            ''' </summary>
            Public Shared Function FirstTimeActivation(UserName As String, Password As String) As Object
                Dim _result As Object = Nothing
                Try
                    ' Basic authentication encodes "user:password" as ASCII and then Base64. For
                    ' example, "a:b" becomes "YTpi". Non-ASCII characters in either value become
                    ' "?" under ASCII encoding.
                    Dim authHeader As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(UserName & ":" & Password))
                    Dim request As HttpWebRequest = CType(WebRequest.Create("https://invoicing-api.example/v2/invoice/firstTimeActivation"), HttpWebRequest)
                    request.Method = "GET"

                    request.ContentType = "application/json; charset=utf-8"
                    request.Headers.Add("Authorization", "Basic " & authHeader)

                    ' GetResponse throws a WebException for non-success HTTP status codes. Such
                    ' responses therefore land in the Catch block, and the caller receives the
                    ' exception message rather than the server's error body.
                    Dim resp As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                    Dim reader As StreamReader
                    reader = New StreamReader(resp.GetResponseStream())
                    _result = reader.ReadToEnd()
                Catch ex As Exception
                    _result = ex.Message
                End Try
                Return _result
            End Function

            ''' <summary>
            ''' Returns the response body, or the exception message, in the same way as
            ''' FirstTimeActivation.
            ''' </summary>
            Public Shared Function ActivateCompay(UserName As String, Password As String) As Object
                Dim _result As Object = Nothing
                Try
                    Dim _requestPayload As New CompanyActivationRequest
                    With _requestPayload
                        ' Every value comes from dbHelper.Defaults.CurrentBranch.Company. If City,
                        ' Profession or TaxOffice is Nothing, a NullReferenceException is raised
                        ' here. The Catch block then returns its message, and no request is sent.
                        .companyName = dbHelper.Defaults.CurrentBranch.Company.DESCRIPTION
                        .smallName = dbHelper.Defaults.CurrentBranch.Company.Title
                        .email = dbHelper.Defaults.CurrentBranch.Company.MainMail
                        .address = dbHelper.Defaults.CurrentBranch.Company.Address
                        .city = dbHelper.Defaults.CurrentBranch.Company.City.DESCRIPTION
                        .tk = dbHelper.Defaults.CurrentBranch.Company.AreaCode
                        .activity = dbHelper.Defaults.CurrentBranch.Company.Profession.DESCRIPTION
                        .vatNumber = dbHelper.Defaults.CurrentBranch.Company.Vat
                        .doy = dbHelper.Defaults.CurrentBranch.Company.TaxOffice.DESCRIPTION
                        .phoneNumber = dbHelper.Defaults.CurrentBranch.Company.Phone
                        .gemhNumber = dbHelper.Defaults.CurrentBranch.Company.GCR
                        .representativeName = dbHelper.Defaults.CurrentBranch.Company.RepresentativeName
                        .representativeSurname = dbHelper.Defaults.CurrentBranch.Company.RepresentativeSurname
                        .representativeVatNumber = dbHelper.Defaults.CurrentBranch.Company.RepresentativeVatNumber
                    End With
                    Dim authHeader As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(UserName & ":" & Password))
                    Dim request As HttpWebRequest = CType(WebRequest.Create("https://invoicing-api.example/v2/invoice/companyActivation"), HttpWebRequest)
                    request.Method = "POST"

                    request.ContentType = "application/json; charset=utf-8"
                    request.Headers.Add("Authorization", "Basic " & authHeader)
                    ' Newtonsoft uses the property names exactly as declared, since no attributes
                    ' rename them. Names such as tk, doy and gemhNumber are therefore the JSON
                    ' field names. Indented formatting changes only whitespace.
                    Dim json As String = JsonConvert.SerializeObject(_requestPayload, Newtonsoft.Json.Formatting.Indented)
                    ' The count passed is the UTF-8 byte length, not the character length. Greek
                    ' or other non-ASCII company data therefore produces more bytes than
                    ' characters, and all of them are written. The body has to be written before
                    ' GetResponse is called.
                    request.GetRequestStream().Write(Encoding.UTF8.GetBytes(json), 0, Encoding.UTF8.GetBytes(json).Count)
                    Dim resp As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                    Dim reader As StreamReader
                    reader = New StreamReader(resp.GetResponseStream())
                    _result = reader.ReadToEnd()
                Catch ex As Exception
                    _result = ex.Message
                End Try
                Return _result
            End Function

            ''' <summary>
            ''' Sends the supplied key as the only field of the POST body. Like the other calls, it
            ''' returns the response text or the exception message.
            ''' </summary>
            Public Shared Function ActivateProduct(UserName As String, Password As String, Key As String) As Object
                Dim _result As Object = Nothing
                Try
                    Dim _requestPayload As New ProductActivationRequest
                    With _requestPayload
                        .serialNumber = Key
                    End With
                    Dim authHeader As String = Convert.ToBase64String(Encoding.ASCII.GetBytes(UserName & ":" & Password))
                    Dim request As HttpWebRequest = CType(WebRequest.Create("https://invoicing-api.example/v2/invoice/productActivation"), HttpWebRequest)
                    request.Method = "POST"

                    request.ContentType = "application/json; charset=utf-8"
                    request.Headers.Add("Authorization", "Basic " & authHeader)
                    Dim json As String = JsonConvert.SerializeObject(_requestPayload, Newtonsoft.Json.Formatting.Indented)
                    request.GetRequestStream().Write(Encoding.UTF8.GetBytes(json), 0, Encoding.UTF8.GetBytes(json).Count)
                    Dim resp As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                    Dim reader As StreamReader
                    reader = New StreamReader(resp.GetResponseStream())
                    _result = reader.ReadToEnd()
                Catch ex As Exception
                    _result = ex.Message
                End Try
                Return _result
            End Function
            ''' <summary>
            ''' The request body for company activation. Its property names match the field names
            ''' expected by the JSON API.
            ''' </summary>
            Public Class CompanyActivationRequest
                Public Property companyName As String
                Public Property smallName As String
                Public Property email As String
                Public Property address As String
                Public Property city As String
                Public Property tk As String
                Public Property activity As String
                Public Property vatNumber As String
                Public Property doy As String
                Public Property phoneNumber As String
                Public Property gemhNumber As String
                Public Property representativeName As String
                Public Property representativeSurname As String
                Public Property representativeVatNumber As String
            End Class

            ''' <summary>
            ''' Describes branch-level address data, using the same tk and doy field names as the
            ''' company request.
            ''' </summary>
            Public Class subsidiaries
                Public Property branchId As String
                Public Property phoneNumber As String
                Public Property street As String
                Public Property number As String
                Public Property tk As String
                Public Property doy As String
                Public Property city As String
            End Class

            ''' <summary>
            ''' Serializes to a single-field object of the form {"serialNumber": key}.
            ''' </summary>
            Public Class ProductActivationRequest
                Public Property serialNumber As String
            End Class
            ''' <summary>
            ''' A shape for a product activation response. The Short fields accept values only up to
            ''' 32767, and deserializing a larger JSON number into them makes Newtonsoft throw.
            ''' </summary>
            Public Class ProductActivationResult
                Public Property wpEdition As String
                Public Property myDataDuration As Short
                Public Property serialNumber As String
                ''' <summary>
                ''' The brackets allow the reserved word Option as a property name. The serialized
                ''' JSON field name stays "option".
                ''' </summary>
                Public Property [option] As String
                Public Property monthRemainingInvoices As Short
                Public Property startMonth As Short
                Public Property endMonth As Short
                Public Property startYear As Short
                Public Property endYear As Short
                Public Property monthlyInvoices As Short
                Public Property invoicesConsumed As Short
                Public Property companyName As String
                Public Property smallName As String
                Public Property vatNumber As String
                Public Property companyAddress As String
                Public Property companyPhoneNumber As String
                Public Property companyActivity As String
                Public Property gemh As String
                Public Property saleDate As Date
                Public Property activationDate As Date
                Public Property productName As String
                Public Property productOption As String
                ''' <summary>
                ''' If the JSON omits this field or sets it to null, the list stays Nothing after
                ''' deserialization, so readers must check it before iterating.
                ''' </summary>
                Public Property wpModules As List(Of String)
            End Class
        End Class
    End Class
End Namespace
