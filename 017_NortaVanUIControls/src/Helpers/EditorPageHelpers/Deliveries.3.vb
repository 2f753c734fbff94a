' Handles the delivery editor's print button. It checks the current document, gives it the next
' number of its series, marks it printed and commits. If the document has POS payments, it can
' push each card charge to the acquirer's terminal and later read back each transaction id.
' Finally it either prints at once or first submits the document for digital signing, stores the
' returned mark, UID and QR link, and then prints. A DevExpress overlay splash covers the editor
' form during the work and is closed before each message box and at each exit. Saves go through
' the editor's binding context and its unit of work, so EndCurrentEdit must run before each commit
' check.
Imports DevExpress.Map.ServerExtensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports Microsoft.SqlServer.Server
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Core.General.MyData
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.MyData.Extension
Imports NortaVan.Utils.MyData.Schema
Imports NortaVan.Utils.MyData.Simply.Schema.Responses.Payments
Imports NortaVan.Utils.Viva
Imports NortaVan.Utils.WebLogs
Imports NortaVan.Data

Namespace Helpers.EditorPageHelpers

    Partial Public Class Deliveries
        Inherits EditorPageHelper

#Region "Delivery Printing"

        ''' <summary>
        ''' An Async Sub event handler returns control to the form at its first Await and resumes on
        ''' the UI thread afterwards. Every early exit first closes the current splash and then
        ''' shows a message, so the overlay never sits over a message box.
        ''' </summary>
        Private Async Sub PrintButton_Click(sender As Object, e As EventArgs)
            ' The editor helper must be a RecordEditors.Delivery; any other helper makes this cast
            ' throw before the splash is shown.
            Dim deliveryRecordEditor = CType(Page.EditorControl.EditorHelper, RecordEditors.Delivery)
            Dim myEditor = deliveryRecordEditor.Editor
            Dim title = "Εκτύπωση παραστατικού"
            ' The splash handle is reassigned further down when the overlay is reopened, so each
            ' close always targets the current overlay.
            Dim splash = SplashScreenManager.ShowOverlayForm(Editor.FindForm())

            Dim delivery = CType(Editor.Datasource, Delivery)
            ' A null data source means no document is selected, so nothing else can be checked.
            If Object.Equals(delivery, Nothing) Then
                SplashScreenManager.CloseOverlayForm(splash)
                ShowMessageBox(title, "Επιλέξτε πρώτα παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                With delivery
                    ' A reprint is refused only when both conditions hold. A document flagged
                    ' PRINTED but still numbered 0 passes on and is numbered below.
                    If CBool(CType(delivery, Invoice).PRINTED) AndAlso CType(delivery, Invoice).NUMBER > 0 Then
                        SplashScreenManager.CloseOverlayForm(splash)
                        ShowMessageBox(title, "Το παραστατικό έχει ήδη εκτυπωθεί . Πατήστε το κουμπί προεπισκόπηση για να εκτυπώσετε ένα αντίγραφο", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    ' A TYPE whose Oid is Guid.Empty counts as having no type, the same as a null
                    ' TYPE.
                    If Object.Equals(CType(delivery, Invoice).TYPE, Nothing) OrElse CType(delivery, Invoice).TYPE.Oid = Guid.Empty Then
                        SplashScreenManager.CloseOverlayForm(splash)
                        Dim warning = "Επιλέξτε τύπο παραστατικού"
                        ShowMessageBox(title, warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    If Object.Equals(CType(delivery, Invoice).SERIE, Nothing) Then
                        SplashScreenManager.CloseOverlayForm(splash)
                        ShowMessageBox(title, "Παρακαλώ επιλέξτε σειρά παραστατικού .", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    ' The series mapping must exist here, because it is fetched again below and
                    ' its last date and number are updated.
                    If Object.Equals(InvoiceHelper.DocumentPerSerie(Datasource), Nothing) Then
                        SplashScreenManager.CloseOverlayForm(splash)
                        ShowMessageBox(title, "Δεν βρέθηκε αντιστοίχιση παραστατικού")
                        Exit Sub
                    End If

                    ' A document with no item lines cannot be printed.
                    If .Outgoings.Count = 0 Then
                        SplashScreenManager.CloseOverlayForm(splash)
                        ShowMessageBox(title, "Το παραστατικό δεν έχει είδη", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    ' Asking for confirmation is a setting of the document type. Answering No ends
                    ' the click before any validation or numbering.
                    If DirectCast(delivery, Invoice).TYPE.AskBeforePrint Then
                        If ShowMessageBox(title, "Θέλετε να εκτυπωθεί το παραστατικό", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                            SplashScreenManager.CloseOverlayForm(splash)
                            Exit Sub
                        End If
                    End If

                    Dim validationErrors = InvoiceHelper.Errors.GetErrors(delivery, False)

                    If validationErrors.Count > 0 Then
                        Dim errorString = InvoiceHelper.Errors.ErrorsToString(validationErrors)

                        ' The severity of the errors decides the outcome. Any Critical error stops
                        ' printing. Otherwise any Warning lets the user choose to go on, but only
                        ' when the type's ShowWarnings is set. Any other kind of error stops
                        ' printing. For example, one Warning plus one Critical error takes the
                        ' first branch and printing stops.
                        If validationErrors.Where(Function(x) x.EventType = TraceEventType.Critical).Count > 0 Then
                            SplashScreenManager.CloseOverlayForm(splash)
                            ShowMessageBox(PrintDocumentMsgTitle, errorString.TrimStart)
                            Exit Sub
                        ElseIf validationErrors.Where(Function(x) x.EventType = TraceEventType.Warning).Count > 0 Then
                            SplashScreenManager.CloseOverlayForm(splash)
                            ' When ShowWarnings is off, the warnings are not shown and printing
                            ' continues with the splash already closed.
                            If DirectCast(myEditor.Datasource, Delivery).TYPE.ShowWarnings Then
                                errorString = $"Τα παρακάτω απαιτούν την προσοχή σας . Θέλετε να συνεχίσετε ?{vbNewLine}{errorString}"
                                If ShowMessageBox(PrintDocumentMsgTitle, errorString.TrimStart, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                                    Exit Sub
                                End If

                            End If
                        Else
                            SplashScreenManager.CloseOverlayForm(splash)
                            ShowMessageBox(PrintDocumentMsgTitle, errorString.TrimStart)
                            Exit Sub
                        End If
                    End If

                    ' The tax-data checks run when the document must be digitally signed or when
                    ' its type has FiscalCode set. Either condition alone is enough.
                    If InvoiceHelper.ItMustBeDigitallySigned(Datasource) OrElse CType(Datasource, Invoice).Type.FiscalCode Then
                        Dim myDataErrors = InvoiceHelper.Errors.GetMyDataErrors(delivery)

                        If myDataErrors.Count > 0 Then
                            Dim errorString = InvoiceHelper.Errors.ErrorsToString(myDataErrors)
                            SplashScreenManager.CloseOverlayForm(splash)
                            ShowMessageBox(SendDocumentMsgTitle, errorString.TrimStart)
                            Exit Sub
                        End If
                    End If

                    Dim prevSerie As DocsPerSerie
                    Dim invNumber As Long = 0
                    ' Numbering, the duplicate check and the first commit all sit in one Try. Any
                    ' exception shows the error and ends the click before the POS or signing steps
                    ' run.
                    Try
                        prevSerie = InvoiceHelper.DocumentPerSerie(Datasource)
                        invNumber = InvoiceHelper.NextDocuNum(Datasource)

                        ' If another document already holds the computed number, the click stops
                        ' before anything on the document or series has been changed.
                        If InvoiceHelper.TheNextNumExists(Datasource, invNumber) Then
                            SplashScreenManager.CloseOverlayForm(splash)
                            ShowMessageBox("Εκτύπωση παραστατικού", Regex.Unescape("Βρέθηκε παραστατικό με ίδια αρίθμηση.\n
                                                                                         Παρακαλώ ελέγξτε την αρίθμηση στους πίνακες υποδομής"))
                            Exit Sub
                        End If

                        ' Stamps today's date, the new number, the printed flag and the exact
                        ' print time. From here on the earlier already-printed check would block a
                        ' second print.
                        With Datasource
                            .PUBLISHED = Date.Today
                            .NUMBER = invNumber
                            .PRINTED = True
                            .PrintTime = Date.Now()
                        End With

                        ' Keeps the series record's last date and number in step with the document
                        ' just numbered, so both are committed together.
                        With prevSerie
                            .LastDate = CType(Datasource, Invoice).PUBLISHED
                            .LastNumber = CType(Datasource, Invoice).NUMBER
                        End With

                        ' Pushes values still held in bound controls into the data object. Without
                        ' this they would be missing from the objects the unit of work saves.
                        myEditor.BindingContext(myEditor.Datasource).EndCurrentEdit()

                        ' Commits only when the unit of work reports pending objects.
                        If CType(myEditor.Datasource.session, oUnitOfWork).GetObjectsToSave.Count > 0 Then
                            CType(myEditor.Datasource.session, oUnitOfWork).CommitChanges()
                        End If

                        Editor.CurrencyManager.Refresh()
                    Catch ex As Exception
                        Dim exc = ex
                        SplashScreenManager.CloseOverlayForm(splash)

                        ShowMessageBox(PrintDocumentMsgTitle, exc)
                        Exit Sub
                    End Try
                End With

                ' This step runs after the numbering commit. Declining the POS prompt therefore
                ' leaves the document numbered and flagged printed, but it is neither signed nor
                ' printed.
                If CType(Datasource, Invoice).iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.pos).Count > 0 Then
                    SplashScreenManager.CloseOverlayForm(splash)

                    If ShowMessageBox("Επιβεβαίωση τρόπου πληρωμής", "Εχετε επιλέξει τρόπο πληρωμής POS . Θέλετε να συνεχίσετε ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        splash = SplashScreenManager.ShowOverlayForm(Editor.FindForm())
                        ' One access token is fetched per click and reused for every sale request
                        ' and every session lookup below.
                        Dim token = Await Utils.Viva.General.Token(dbHelper.Defaults.CurrentDevice.POS.ACQuirer.TokenPath, dbHelper.Defaults.CurrentDevice.POS.ACQuirer.UserName, dbHelper.Defaults.CurrentDevice.POS.ACQuirer.Password)

                        ' ToList takes a snapshot of the POS payments, so changing payment fields
                        ' inside the loop does not disturb the iteration.
                        For Each p In CType(Datasource, Invoice).iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.pos).ToList
                            Try
                                ' The signature service returns a signed, semicolon-separated
                                ' input string. Its fourth field (index 3) becomes the sale
                                ' amount. For example, in "a;b;c;12.50;d" the amount sent is
                                ' "12.50".
                                Dim mySignature = Await SignatureHelper.GetPaymentSignature(delivery, p.POS.TerminalID, p.Value)

                                Dim sale = New Utils.Viva.Sale
                                With sale
                                    ' Each payment gets a fresh SessionID. It is sent as the
                                    ' sale's sessionId and used later to build the session lookup
                                    ' address.
                                    p.SessionID = System.Guid.NewGuid()
                                    p.signature = mySignature.payload.authorizationSignature.signature
                                    .sessionId = p.SessionID.Value.ToString
                                    .terminalId = dbHelper.Defaults.CurrentDevice.POS.TerminalID
                                    ' The current device's DESCRIPTION is sent as the cash
                                    ' register id.
                                    .cashRegisterId = CType(dbHelper.Defaults.CurrentDevice, Data.PersistentObjects.Model.Auxiliary).DESCRIPTION
                                    .amount = mySignature.payload.authorizationSignature.inputFormatted.Split(";")(3)
                                    .currencyCode = "978"
                                    ' The invoice OID and the accepter's full name tie the
                                    ' terminal charge back to this document and its customer.
                                    .merchantReference = CType(p.Invoice, Invoice).OID.ToString
                                    .customerTrns = CType(p.Invoice, Invoice).ACCEPTER.FullName
                                    .preauth = False
                                    .maxInstalments = 0
                                    .tipAmount = 0
                                    .showTransactionResult = False
                                    .showReceipt = False
                                    .aadeProviderId = 111
                                    .aadeProviderSignatureData = mySignature.payload.authorizationSignature.inputFormatted
                                    .aadeProviderSignature = mySignature.payload.authorizationSignature.signature
                                    .aadePreloaded = True
                                    .aadePreloadedDuration = 13
                                    .customer = New Utils.Viva.customer With {
                                        .fullName = CType(p.Invoice, Invoice).ACCEPTER.FullName,
                                        .phone = CType(p.Invoice, Invoice).ACCEPTER.HomePhone,
                                        .countryCode = "GR",
                                        .requestLang = "el-GR"
                                    }
                                End With

                                ' The sale is POSTed as UTF-8 JSON with the bearer token to the
                                ' acquirer's configured SalePath.
                                Dim request = DirectCast(WebRequest.Create(dbHelper.Defaults.CurrentDevice.POS.ACQuirer.SalePath), HttpWebRequest)
                                request.Method = "POST"
                                request.ContentType = "application/json"
                                request.Headers.Add("Authorization", "Bearer " & token.access_token)
                                Dim jsonData = JsonSerializer.Serialize(sale, New JsonSerializerOptions() With {.WriteIndented = True})

                                request.GetRequestStream().Write(Encoding.UTF8.GetBytes(jsonData), 0, Encoding.UTF8.GetBytes(jsonData).Count)

                                Dim response As HttpWebResponse = Await request.GetResponseAsync
                                Dim reader = New StreamReader(response.GetResponseStream)
                                Dim json = reader.ReadToEnd

                                ' After a successful post, the payment's new SessionID and
                                ' signature are saved, so the later lookup can find the session.
                                myEditor.BindingContext(myEditor.Datasource).EndCurrentEdit()

                                If CType(myEditor.Datasource.session, oUnitOfWork).GetObjectsToSave.Count > 0 Then
                                    CType(myEditor.Datasource.session, oUnitOfWork).CommitChanges()
                                End If

                                Editor.CurrencyManager.Refresh()

                            Catch exc As WebException
                                SplashScreenManager.CloseOverlayForm(splash)

                                ' Any WebException ends the whole click with the splash closed. A
                                ' message is shown only when the server answered 409 Conflict.
                                If exc.Response IsNot Nothing AndAlso CType(exc.Response, HttpWebResponse).StatusCode = HttpStatusCode.Conflict Then
                                    ShowMessageBox("Φόρτωση συναλλαγής", exc)
                                End If

                                Exit Sub

                            Catch ex As Exception

                            End Try
                        Next

                        SplashScreenManager.CloseOverlayForm(splash)
                        ' Regex.Unescape turns the \r\n sequences into real line breaks. The
                        ' message tells the user the charge is waiting on the terminal and to
                        ' press OK after presenting the card.
                        Dim msg = Regex.Unescape(" Η χρέωση της κάρτας έχει ανέβει στο pos .\r\n Παρακαλώ περάστε κάρτα προκειμένου να ολοκληρωθεί η διαδικασία\r\n και στην συνέχει πατήστε OK")
                        If ShowMessageBox("Χρέωση κάρτας", msg, MessageBoxButtons.OK, MessageBoxIcon.Exclamation) = DialogResult.OK Then
                            ' For each POS payment, this reads back the session created under its
                            ' SessionID and stores the returned transaction id on the payment.
                            For Each p In CType(Datasource, Invoice).iPayments.Where(Function(x) x.Method.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.pos).ToList
                                Dim lnk = $"{dbHelper.Defaults.CurrentDevice.POS.ACQuirer.SessionsPath}/{p.SessionID.Value}"
                                Try
                                    Dim request = DirectCast(WebRequest.Create(lnk), HttpWebRequest)
                                    request.Method = "GET"
                                    request.ContentType = "application/json"
                                    request.Headers.Add("Authorization", "Bearer " & token.access_token)

                                    Dim response As HttpWebResponse = Await request.GetResponseAsync
                                    Dim reader = New StreamReader(response.GetResponseStream)
                                    Dim json = reader.ReadToEnd

                                    ' The response body is mapped to SaleResult. Only
                                    ' aadeTransactionId is copied onto the payment before the
                                    ' commit.
                                    Dim vivaResponse = CType(JsonSerializer.Deserialize(json, GetType(SaleResult), New JsonSerializerOptions() With {.WriteIndented = True}), SaleResult)
                                    p.aadeTransactionId = vivaResponse.aadeTransactionId

                                    myEditor.BindingContext(myEditor.Datasource).EndCurrentEdit()

                                    If CType(myEditor.Datasource.session, oUnitOfWork).GetObjectsToSave.Count > 0 Then
                                        CType(myEditor.Datasource.session, oUnitOfWork).CommitChanges()
                                    End If

                                    Editor.CurrencyManager.Refresh()
                                Catch ex As Exception
                                    Dim exc = ex
                                    ' A failure for one payment is reported and the loop moves on
                                    ' to the next payment.
                                    MessageBox.Show(exc.Message)
                                End Try
                            Next

                            ' The overlay is reopened for the signing and printing stage that
                            ' follows.
                            splash = SplashScreenManager.ShowOverlayForm(Editor.FindForm())
                        End If
                    Else
                        Exit Sub
                    End If
                End If

                ' Documents that need no digital signature are printed right away.
                If InvoiceHelper.ItMustBeDigitallySigned(Datasource) = False Then
                    PrintDocument()
                Else
                    ' Submission happens only for documents not yet submitted. In this branch,
                    ' printing follows only a fresh submission.
                    If Not InvoiceHelper.MyDataHelper.Submitted(delivery) Then
                        Dim _resp As SignResult = Await SignatureHelper.SendInvoice(delivery)

                        ' The request, response, provider name in lower case, test flag and schema
                        ' of the signing call are kept in a log record created in the editor data
                        ' source's session.
                        Dim wl = New MyDataLog(myEditor.Datasource.session) With {
                            .Invoice = delivery,
                            .Request = _resp.Request,
                            .Response = _resp.Response,
                            .Provider = _resp.Provider.ToString.ToLower,
                            .DemoSign = _resp.TEST,
                            .Schema = _resp.Schema
                        }

                        ' Stores the mark, UID and QR link returned by signing on the document
                        ' before the commit below.
                        With delivery
                            .TaxMark = _resp.Mark
                            .UID = _resp.UID
                            .QRCode = _resp.url
                        End With

                        ' Refreshes the bindings, ends the pending edit and commits through uow
                        ' before printing. Any failure closes the splash and shows only the
                        ' exception's message.
                        Try
                            Editor.CurrencyManager.Refresh()
                            myEditor.BindingContext(myEditor.Datasource).EndCurrentEdit()

                            If uow.GetObjectsToSave.Count > 0 Then
                                uow.CommitChanges()
                            End If

                            PrintDocument()
                        Catch ex As Exception
                            Dim exc = ex
                            SplashScreenManager.CloseOverlayForm(splash)
                            ShowMessageBox("---", exc.Message)

                        End Try
                    End If
                End If

                ' The final close covers the paths that reach the end without an earlier exit.
                SplashScreenManager.CloseOverlayForm(splash)
            End If
        End Sub
#End Region

    End Class
End Namespace
