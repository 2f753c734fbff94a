' Adds Print, Preview and My Data buttons to the Payment editor page and runs the document's issue
' flow behind them. Printing checks the document, gives it the next number from its series and
' commits the unit of work. If any payment line uses the card method, it then sends one signed
' sale request per line to the POS acquirer and reads back each session's transaction id. After
' that it submits the document for digital signing and prints it. The My Data button repeats only
' the signing submission, for a document that already has a number. All handlers read the same
' editor datasource and open an overlay splash, which each early exit closes before showing its
' message.
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraSplashScreen
Imports System.IO
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.Resources
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports paymentMethod = NortaVan.Core.General.MyData.paymentMethod


Namespace Helpers.EditorPageHelpers

	''' <summary>
	''' The attribute ties this helper to the Payment type. Each button is built lazily, once, and
	''' keeps the click handler it was given when it was first built.
	''' </summary>
	<NortaVan.Core.General.oHelperInfos(GetType(Payment))>
	Public Class Payments
		Inherits EditorPageHelper


		''' <summary>
		''' Message box titles shared by the print flow and the digital-signing flow.
		''' </summary>
		Dim PrintDocumentMsgTitle = "Εκτύπωση παραστατικού"
		Dim SendDocumentMsgTitle = "Ψηφιακή υπογραφη παραστατικού"


		''' <summary>
		''' Casts the editor control's current object to Payment. Every handler below works on this
		''' object, so a non-Payment datasource would throw at the cast.
		''' </summary>
		Private ReadOnly Property Datasource As Payment
			Get
				Return Page.EditorControl.Datasource
			End Get
		End Property

		Public Sub New(ByVal Page As EditorPage)
			MyBase.New(Page)

			' Each Insert(0) pushes the earlier buttons to the right, so the final order on the
			' page is My Data, Print, Preview, followed by the page's existing buttons.
			Page.Buttons.Insert(0, PreviewButton)
			Page.Buttons.Insert(0, PrintButton)

			Page.Buttons.Insert(0, MyDataButton)

		End Sub

		Private _PrintButton As DevExpress.XtraBars.Docking2010.WindowsUIButton
		Private ReadOnly Property PrintButton As DevExpress.XtraBars.Docking2010.WindowsUIButton
			Get
				' The handler is attached only when the button is first created, because later
				' reads return the cached field.
				If Object.Equals(_PrintButton, Nothing) Then
					_PrintButton = NewButton(Buttons.Print, Nothing)
					AddHandler _PrintButton.Click, AddressOf PrintButton_Click
				End If
				Return _PrintButton
			End Get
		End Property

		''' <summary>
		''' Prints the current document with the report file mapped to its table and document type.
		''' A document type with a positive fiscal code is printed once, with no copy label.
		''' Otherwise the comma-separated copies setting is split and one print is made per entry;
		''' for example "A,B" prints twice, passing "A" and then "B".
		''' </summary>
		Private Sub PrintDocument()

			' Pushes any value still pending in a bound control into the object, so the report
			' reads what the user sees.
			Page.EditorControl.BindingContext(Page.Datasource).EndCurrentEdit()

			Dim Title = "Εκτύπωση παραστατικού"

			Dim File As New IO.FileInfo(InvoiceHelper.Matching.ReportFile(TableName, Datasource.TYPE))

			If Datasource.TYPE.FiscalCode > 0 Then
				InvoicePrintHelper.Print(File, Datasource)
				Exit Sub
			End If

			Dim Copies = InvoiceHelper.Matching.Copies(TableName, Datasource.TYPE).Split(",")
			Dim Criteria = Copies.Count
			If Criteria = 0 Then
				Dim Document As New XtraReport
				Exit Sub
			End If

			For Each Copy As String In Copies
				InvoicePrintHelper.Print(File, Datasource, Copy)
			Next

		End Sub

		''' <summary>
		''' Opens a preview of the current record with every report file that exists on disk. It
		''' passes a hidden CopyValue parameter set to the original-copy label. Any exception from
		''' the preview is shown as a warning instead of being thrown.
		''' </summary>
		Private Sub PreviewDocument()

			Dim oEditor As oRecordEditor = Page.EditorControl
			If Not Equals(oEditor.Datasource, Nothing) Then
				Dim Row = CType(oEditor.Datasource, Payment)
				Dim files As Dictionary(Of String, IO.FileInfo) = ReportFiles(Row)
				If files.Count = 0 Then
					ShowMessageBox("Εκτύπωση παραστατικού", "Δεν έχετε ορίσει αρχείο εκτύπωσης ή το αρχειο εκτύπωσης δεν βρέθηκε", MessageBoxButtons.OK, MessageBoxIcon.Error)
					Exit Sub
				End If

				Try
					Dim Params As Parameter = New Parameter With {
					.Name = "CopyValue",
					.Type = GetType(String),
					.Visible = False
				}
					Params.Value = "Πρωτότυπο"
					ShowPreviewGroup(Page, Row.ClassInfo.ClassType, Row.OID, files.Values.ToArray, {Params}, False)

				Catch ex As Exception
					ShowMessageBox("Προεπισκόπηση παραστατικού", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
				End Try
			Else
				ShowMessageBox("Προεπισκόπηση παραστατικού", "Επιλέξτε πρώτα παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			End If
		End Sub

		''' <summary>
		''' Returns up to two entries: "Main" for the normal report and "Roll" for the thermal one.
		''' The paths come from the current Datasource's document type. An empty path or a missing
		''' file is skipped, so the result can be empty, which makes PreviewDocument show its "no
		''' print file" error.
		''' </summary>
		Private Function ReportFiles(Row) As Dictionary(Of String, IO.FileInfo)
			Dim Result As New Dictionary(Of String, FileInfo)


			Dim DocumentOutFile As String = InvoiceHelper.Matching.ReportFile(TableName, Datasource.TYPE)
			Dim ThermalDocumentOutFile As String = InvoiceHelper.Matching.ThermalReportFile(TableName, Datasource.TYPE)

			If Not String.IsNullOrEmpty(DocumentOutFile) Then
				Dim File As New FileInfo(DocumentOutFile)
				If File.Exists Then
					Result.Add("Main", File)
				End If
			End If

			If Not String.IsNullOrEmpty(ThermalDocumentOutFile) Then
				Dim File As New FileInfo(ThermalDocumentOutFile)
				If File.Exists Then
					Result.Add("Roll", File)
				End If
			End If

			Return Result
		End Function

#Region "MyData"
		Private _MyDataButton As DevExpress.XtraBars.Docking2010.WindowsUIButton
		''' <summary>
		''' Built directly rather than through NewButton. The image is looked up in the button
		''' resources by the enum member's name, and Tag keeps the enum value.
		''' </summary>
		Private ReadOnly Property MyDataButton As DevExpress.XtraBars.Docking2010.WindowsUIButton
			Get
				If Object.Equals(_MyDataButton, Nothing) Then
					_MyDataButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton
					With _MyDataButton
						.Caption = "My Data"
						.Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(Buttons.SendMyData.ToString)
						.Tag = Buttons.SendMyData
						.ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
					End With
					AddHandler _MyDataButton.Click, AddressOf SendButton_Click
				End If
				Return _MyDataButton
			End Get
		End Property

		Private _PreviewButton As DevExpress.XtraBars.Docking2010.WindowsUIButton
		Private ReadOnly Property PreviewButton As DevExpress.XtraBars.Docking2010.WindowsUIButton
			Get
				If Object.Equals(_PreviewButton, Nothing) Then
					_PreviewButton = NewButton(Buttons.Preview, Nothing)
					AddHandler _PreviewButton.Click, AddressOf PreviewButton_Click
				End If
				Return _PreviewButton
			End Get
		End Property

		''' <summary>
		''' Refuses to preview while the unit of work still holds objects to save. Otherwise it
		''' previews the record, or asks the user to select one first.
		''' </summary>
		Private Sub PreviewButton_Click(sender As Object, e As EventArgs)
			Dim EditCtrl As RecordEditors.Payment = Page.EditorControl.EditorHelper
			Dim oCtrl As oRecordEditor = EditCtrl.Editor
			With oCtrl
				If Not Object.Equals(.Datasource, Nothing) AndAlso uow.GetObjectsToSave.Count <> 0 Then
					ShowMessageBox("Προεπισκόπητη παραστατικού", "Θα πρέπει να αποθηκεύσετε τις αλλαγές")
				Else
					If Not Object.Equals(.Datasource, Nothing) Then
						PreviewDocument()
					Else
						ShowMessageBox("Εκτύπωση παραστατικού", "Επιλέξτε πρώτα παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Warning)
					End If
				End If
			End With
		End Sub


		''' <summary>
		''' Submits an already numbered document for digital signing. The checks run in order: the
		''' document must need signing, must not have been submitted yet, and must have a positive
		''' number.
		''' </summary>
		Private Async Sub SendButton_Click(sender As Object, e As EventArgs)

			If Not InvoiceHelper.ItMustBeDigitallySigned(Datasource) Then
				ShowMessageBox("Ψηφιακή υπογραφή", "Το παραστατικό δεν είναι απαραίτητο να σημανθεί ψηφιακά", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Exit Sub
			End If

			If InvoiceHelper.MyDataHelper.Submitted(Datasource) Then
				ShowMessageBox("Ψηφιακή υπογραφή", "Το παραστατικό έχει ήδη διαβιβαστεί", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Exit Sub
			End If

			Dim Splash As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

			Splash = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Editor.FindForm)

			Dim Doc = CType(Editor.Datasource, Payment)

			' PRINTED False with NUMBER 0 asks the user to print first. PRINTED True with NUMBER 0
			' reports an invalid number. Any positive NUMBER continues, whatever PRINTED is.
			If Not Doc.PRINTED AndAlso Doc.NUMBER <= 0 Then
				DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
				ShowMessageBox(SendDocumentMsgTitle, "Το παραστατικό δεν έχει εκτυπωθεί . Πατήστε το κουμπί εκτύπωση", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Exit Sub
			ElseIf Doc.NUMBER <= 0 Then
				DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
				ShowMessageBox(SendDocumentMsgTitle, "Το παραστατικό δεν έχει έγκυρο αριθμό", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Exit Sub
			End If

			If InvoiceHelper.ItMustBeDigitallySigned(Datasource) OrElse Datasource.TYPE.FiscalCode <> 0 Then
				' Validation errors specific to signing stop the submission before anything is
				' sent.
				Dim Errors = InvoiceHelper.Errors.GetMyDataErrors(Doc)
				If Errors.Count > 0 Then
					Dim ErrorMessage = InvoiceHelper.Errors.ErrorsToString(Errors)
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					ShowMessageBox(SendDocumentMsgTitle, ErrorMessage.TrimStart)
					Exit Sub
				End If
			End If

			' The submission runs only when at least one payment line's method has the card code.
			' Otherwise only the overlay is closed.
			If (From x As iPayment In Datasource.iPayments Where x.Method.MyDataCode = paymentMethod.PayPoint_card).Count > 0 Then
				Dim data = Await NortaVan.Utils.MyData.SignatureHelper.SendInvoice(CType(Doc, Invoice))
				' The log row is created in the document's own session, so the commit below saves
				' it together with the returned mark, UID and QR url.
				Dim Row As New MyDataLog(CType(Editor.Datasource.session, DevExpress.Xpo.Session)) With {.Invoice = Doc, .Request = data.Request, .Response = data.Response, .Provider = data.Provider.ToString.ToLower, .DemoSign = data.Test, .Schema = data.Schema}
				With Doc
					.TaxMark = data.Mark
					.UID = data.UID
					.QRCode = data.url
				End With

				Try
					Editor.BindingContext(Editor.Datasource).EndCurrentEdit()
					If CType(Editor.Datasource.session, oUnitOfWork).GetObjectsToSave.Count > 0 Then
						CType(Editor.Datasource.session, oUnitOfWork).CommitChanges()
					End If
					Editor.CurrencyManager.Refresh()

					' Submission errors are shown only after the commit, so the log row and any
					' returned fields are already stored when the user is asked whether to print.
					If data.ErrorsCount > 0 Then
						DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
						Dim Message = $"Το παραστατικό δεν έχει σημανθεί ψηφιακά αντιμετωπίζοντας τα παρακάτω σφάλματα.{vbLf} Θέλετε να εκτυπωθεί ? {vbLf}{data.ErrorMessage}"
						Dim R = ShowMessageBox("Εκτύπωση παραστατικού", Message, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
						If R = Windows.Forms.DialogResult.Yes Then
							Splash = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Editor.FindForm)
						Else
							Exit Sub
						End If
					Else
						DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					End If

				Catch ex As Exception
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					ShowMessageBox("Εκτύπωση παραστατικού", ex.Message)
				End Try
			Else
				DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
			End If
		End Sub

		''' <summary>
		''' Runs the full issue flow in this order: checks, numbering and commit, card charging,
		''' signing submission, printing. Every check that fails closes the overlay and stops before
		''' any field is changed.
		''' </summary>
		Private Async Sub PrintButton_Click(sender As Object, e As EventArgs)

			Dim Title As String = "Εκτύπωση παραστατικού"

			Dim Splash As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

			Splash = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Editor.FindForm)

			Dim POSPayPoint As RecordEditors.Payment = Page.EditorControl.EditorHelper
			Dim oEditor = POSPayPoint.Editor
			Dim ctrlDT As Payment = Editor.Datasource
			If Object.Equals(ctrlDT, Nothing) Then
				DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
				ShowMessageBox(Title, "Επιλέξτε πρώτα παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Exit Sub
			End If

			With ctrlDT
				' A document that is printed and numbered cannot be issued again; further copies
				' go through the Preview button.
				If .PRINTED AndAlso .NUMBER > 0 Then
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					ShowMessageBox(Title, "Το παραστατικό έχει ήδη εκτυπωθεί . Πατήστε το κουμπί προεπισκόπηση για να εκτυπώσετε ένα αντίγραφο", MessageBoxButtons.OK, MessageBoxIcon.Warning)
					Exit Sub
				End If

				' An empty Guid as the type's OID means no document type has been chosen.
				If .TYPE.OID = Guid.Empty Then
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					Dim Message = "Επιλέξτε τύπο παραστατικού"
					ShowMessageBox(Title, Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
					Exit Sub
				End If

				' Numbering needs a per-series record. Without one the next number cannot be
				' taken, so the flow stops here.
				If Object.Equals(InvoiceHelper.DocumentPerSerie(Datasource), Nothing) Then
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					ShowMessageBox("Εκτυπωση παραστατικού", "Δεν βρέθηκε αντιστοίχιση παραστατικού")
					Exit Sub
				End If

				If .iPayments.Count = 0 Then
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					ShowMessageBox(Title, "Το παραστατικό δεν έχει είδη", MessageBoxButtons.OK, MessageBoxIcon.Warning)
					Exit Sub
				End If

				If .TYPE.AskBeforePrint Then
					If ShowMessageBox(Title, "Θέλετε να εκτυπωθεί το παραστατικό", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
						DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
						Exit Sub
					End If
				End If

				' Critical errors are checked first, so one critical error blocks printing even
				' when warnings are also present. Warnings alone ask for confirmation only if the
				' type has ShowWarnings set; otherwise printing continues without a prompt. Errors
				' of any other kind show the list and stop.
				Dim Errors = InvoiceHelper.Errors.GetErrors(ctrlDT, False)
				If Errors.Count > 0 Then
					Dim ErrorMessage = InvoiceHelper.Errors.ErrorsToString(Errors)
					If Errors.Where(Function(x) x.EventType = TraceEventType.Critical).Count > 0 Then
						DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
						ShowMessageBox(PrintDocumentMsgTitle, ErrorMessage.TrimStart)
						Exit Sub
					ElseIf Errors.Where(Function(x) x.EventType = TraceEventType.Warning).Count > 0 Then
						If CType(oEditor.Datasource, Payment).TYPE.ShowWarnings Then
							ErrorMessage = $"Τα παρακάτω απαιτούν την προσοχή σας . Θέλετε να συνεχίσετε ?{vbNewLine}{ErrorMessage}"
							DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
							If ShowMessageBox(PrintDocumentMsgTitle, ErrorMessage.TrimStart, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
								Exit Sub
							End If
						End If
					Else
						ShowMessageBox(PrintDocumentMsgTitle, ErrorMessage.TrimStart)
						Exit Sub
					End If
				End If

				If InvoiceHelper.ItMustBeDigitallySigned(Datasource) OrElse Datasource.TYPE.FiscalCode <> 0 Then
					Dim Errors1 = InvoiceHelper.Errors.GetMyDataErrors(ctrlDT)
					If Errors1.Count > 0 Then
						Dim ErrorMessage = InvoiceHelper.Errors.ErrorsToString(Errors1)
						DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
						ShowMessageBox(SendDocumentMsgTitle, ErrorMessage.TrimStart)
						Exit Sub
					End If
				End If

				' Takes the next number and stops if a document with that number already exists,
				' before any field changes. For example, if NextDocuNum returns 42, the document
				' gets 42, today's date, PRINTED and the print time. The series record gets 42 and
				' the same date, and one CommitChanges saves both.
				Dim NewDocNum As Long = 0
				Try


					Dim PerSerie = InvoiceHelper.DocumentPerSerie(Datasource)
					NewDocNum = InvoiceHelper.NextDocuNum(Datasource)

					If InvoiceHelper.TheNextNumExists(Datasource, NewDocNum) Then
						DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
						ShowMessageBox("Εκτύπωση παραστατικού", Regex.Unescape("Βρέθηκε παραστατικό με ίδια αρίθμηση.\nΠαρακαλώ ελέγξτε την αρίθμηση στους πίνακες υποδομής"))
						Exit Sub
					End If

					With Datasource
						.PUBLISHED = Date.Today
						.NUMBER = NewDocNum
						.PRINTED = True
						.PrintTime = Date.Now
					End With

					With PerSerie
						.LastDate = Datasource.PUBLISHED
						.LastNumber = Datasource.NUMBER
					End With
					oEditor.BindingContext(oEditor.Datasource).EndCurrentEdit()
					If CType(oEditor.Datasource.session, oUnitOfWork).GetObjectsToSave.Count > 0 Then
						CType(oEditor.Datasource.session, oUnitOfWork).CommitChanges()
					End If
					Editor.CurrencyManager.Refresh()
				Catch ex As Exception
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					ShowMessageBox(PrintDocumentMsgTitle, ex)
					Exit Sub
				End Try
			End With


			' The card flow starts after the document is numbered and saved. The user confirms the
			' card payment method first, and an access token is then requested with the current
			' device's acquirer credentials.
			If (From x As iPayment In Datasource.iPayments Where x.Method.MyDataCode = paymentMethod.PayPoint_card).Count > 0 Then

				DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
				If ShowMessageBox("Επιβεβαίωση τρόπου πληρωμής", "Εχετε επιλέξει τρόπο πληρωμής POS . Θέλετε να συνεχίσετε ?" _
											, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
					Splash = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Editor.FindForm)
				Else
					Exit Sub
				End If


				Dim AccessToken As NortaVan.Utils.Viva.AccessToken = Await NortaVan.Utils.Viva.General.Token(dbHelper.Defaults.CurrentDevice.POS.ACQuirer.TokenPath, dbHelper.Defaults.CurrentDevice.POS.ACQuirer.UserName, dbHelper.Defaults.CurrentDevice.POS.ACQuirer.Password)

				' A token string that starts with "Error :" marks a failed login; its text is
				' shown to the user.
				If AccessToken.access_token.StartsWith("Error :") Then
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					ShowMessageBox("Είσπραξη με κάρτα", "Δεν ήταν δυνατή η επαλεύθευση των διαπιστευτηρίων" & vbLf + AccessToken.access_token)
					Exit Sub
				End If

				' For each card line, a payment signature is requested for the line's terminal and
				' value. The line gets a new SessionID and the signature, and a sale request is
				' built from them.
				For Each part In (From x As iPayment In Datasource.iPayments Where x.Method.MyDataCode = paymentMethod.PayPoint_card).ToList
					Try
						Dim Signature = Await NortaVan.Utils.MyData.SignatureHelper.GetPaymentSignature(ctrlDT, part.POS.TerminalID, part.Value)
						If Object.Equals(Signature, Nothing) Then
							DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
							ShowMessageBox(Title, "Δεν ήταν δυνατή η λήψη υπογραφής από τον πάροχο")
							Exit Sub
						End If

						Dim SaleRequest As New NortaVan.Utils.Viva.Sale
						With SaleRequest
							' SessionID is set before the request is sent. The commit after the
							' POST saves it, and the status loop below uses it to query the
							' session.
							part.SessionID = Guid.NewGuid
							part.signature = Signature.payload.authorizationSignature.signature
							.sessionId = part.SessionID.Value.ToString
							.terminalId = dbHelper.Defaults.CurrentDevice.POS.TerminalID
							.cashRegisterId = dbHelper.Defaults.CurrentDevice.DESCRIPTION
							' The amount is the fourth ";"-separated field of the signed input
							' rather than part.Value, so the terminal charges the amount the
							' signature covers. For example, "a;b;c;1500" gives 1500.
							.amount = CInt(Signature.payload.authorizationSignature.inputFormatted.Split(";")(3))
							.currencyCode = "978"
							.merchantReference = part.Invoice.OID.ToString
							.customerTrns = part.Invoice.ACCEPTER.FullName
							.preauth = False
							.maxInstalments = 0
							.tipAmount = 0
							.showTransactionResult = False
							.showReceipt = False
							.aadeProviderId = 111
							.aadeProviderSignatureData = Signature.payload.authorizationSignature.inputFormatted
							.aadeProviderSignature = Signature.payload.authorizationSignature.signature
							.aadePreloaded = True
							.aadePreloadedDuration = 13
							.customer = New NortaVan.Utils.Viva.customer With {.fullName = part.Invoice.ACCEPTER.FullName, .phone = part.Invoice.ACCEPTER.HomePhone, .countryCode = "GR", .requestLang = "el-GR"}
						End With


						' Sends the sale as JSON with the bearer token, then commits so the line's
						' SessionID and signature are stored once the request has been accepted.
						Dim httpRequest As HttpWebRequest = CType(WebRequest.Create(dbHelper.Defaults.CurrentDevice.POS.ACQuirer.SalePath), HttpWebRequest)
						httpRequest.Method = "POST"
						httpRequest.ContentType = "application/json"
						httpRequest.Headers.Add("Authorization", "Bearer " & AccessToken.access_token)
						Dim jsonRequest As String = Text.Json.JsonSerializer.Serialize(SaleRequest, New Text.Json.JsonSerializerOptions With {.WriteIndented = True})
						Dim httpRequestBody() As Byte = Encoding.UTF8.GetBytes(jsonRequest)
						httpRequest.GetRequestStream.Write(httpRequestBody, 0, httpRequestBody.Count)

						Dim response As Net.WebResponse = Await httpRequest.GetResponseAsync

						Dim httpResponse As HttpWebResponse = CType(response, HttpWebResponse)
						Dim responseReader As IO.StreamReader = New StreamReader(httpResponse.GetResponseStream())
						Dim responseBody As String = responseReader.ReadToEnd()
						oEditor.BindingContext(oEditor.Datasource).EndCurrentEdit()
						If CType(oEditor.Datasource.session, oUnitOfWork).GetObjectsToSave.Count > 0 Then
							CType(oEditor.Datasource.session, oUnitOfWork).CommitChanges()
						End If
						Editor.CurrencyManager.Refresh()
					Catch ex As Net.WebException
						DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
						ShowMessageBox("Σφάλμα", ex.Message)
						Exit Sub
					Catch ex As Exception

					End Try

				Next
				DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
				' Once every sale has been sent, the user presents the card at the terminal and
				' presses OK. Each session is then read from SessionsPath plus its SessionID.
				Dim info As String = Regex.Unescape(" Η χρέωση της κάρτας έχει ανέβει στο pos .\r\n Παρακαλώ περάστε κάρτα προκειμένου να ολοκληρωθεί η διαδικασία\r\n και στην συνέχει πατήστε OK")
				If ShowMessageBox("Χρέωση κάρτας", info, MessageBoxButtons.OK, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
					For Each part In (From x As iPayment In Datasource.iPayments Where x.Method.MyDataCode = paymentMethod.PayPoint_card).ToList
						Dim sURL = $"{dbHelper.Defaults.CurrentDevice.POS.ACQuirer.SessionsPath}/{part.SessionID.Value}"
						Try

							Dim httpRequest As HttpWebRequest = CType(WebRequest.Create(sURL), HttpWebRequest)
							httpRequest.Method = "GET"
							httpRequest.ContentType = "application/json"
							httpRequest.Headers.Add("Authorization", "Bearer " & AccessToken.access_token)
							Dim response As Net.WebResponse = Await httpRequest.GetResponseAsync

							Dim httpResponse As HttpWebResponse = CType(response, HttpWebResponse)
							Dim responseReader As IO.StreamReader = New StreamReader(httpResponse.GetResponseStream())
							Dim responseBody As String = responseReader.ReadToEnd()
							Dim Result As NortaVan.Utils.Viva.SaleResult = Json.JsonSerializer.Deserialize(responseBody, GetType(NortaVan.Utils.Viva.SaleResult), New Text.Json.JsonSerializerOptions With {.WriteIndented = True})
							' The transaction id returned for the session is stored on its payment
							' line and committed line by line. A failure on one line shows a plain
							' message box and the loop goes on to the next line.
							part.aadeTransactionId = Result.aadeTransactionId
							oEditor.BindingContext(oEditor.Datasource).EndCurrentEdit()
							If CType(oEditor.Datasource.session, oUnitOfWork).GetObjectsToSave.Count > 0 Then
								CType(oEditor.Datasource.session, oUnitOfWork).CommitChanges()
							End If
							Editor.CurrencyManager.Refresh()

						Catch ex As Exception
							System.Windows.Forms.MessageBox.Show(ex.Message)
						End Try
					Next
					Splash = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Editor.FindForm)
				End If
			Else 'Δεν χρειάζεται πληρωμή τράπεζας , αληθινή ή εικονική
			End If


			' Documents that need signing are submitted first. The log row and the returned mark,
			' UID and QR url are committed before printing. If the submission reports errors, the
			' user decides whether to print anyway; documents that need no signing go straight to
			' PrintDocument.
			If InvoiceHelper.ItMustBeDigitallySigned(Datasource) Then
				Dim data = Await NortaVan.Utils.MyData.SignatureHelper.SendInvoice(CType(ctrlDT, Invoice))
				Dim Row As New MyDataLog(CType(oEditor.Datasource.session, DevExpress.Xpo.Session)) With {.Invoice = ctrlDT, .Request = data.Request, .Response = data.Response, .Provider = data.Provider.ToString.ToLower, .DemoSign = data.Test, .Schema = data.Schema}
				With ctrlDT
					.TaxMark = data.Mark
					.UID = data.UID
					.QRCode = data.url
				End With

				Try
					oEditor.BindingContext(oEditor.Datasource).EndCurrentEdit()
					If CType(oEditor.Datasource.session, oUnitOfWork).GetObjectsToSave.Count > 0 Then
						CType(oEditor.Datasource.session, oUnitOfWork).CommitChanges()
					End If
					Editor.CurrencyManager.Refresh()

					If data.ErrorsCount > 0 Then
						DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
						Dim Message = $"Το παραστατικό δεν έχει σημανθεί ψηφιακά αντιμετωπίζοντας τα παρακάτω σφάλματα.{vbLf} Θέλετε να εκτυπωθεί ? {vbLf}{data.ErrorMessage}"
						Dim R = ShowMessageBox("Εκτύπωση παραστατικού", Message, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
						If R = Windows.Forms.DialogResult.Yes Then
							Splash = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Editor.FindForm)
							PrintDocument()
						End If
					Else
						PrintDocument()
					End If

				Catch ex As Exception
					DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
					ShowMessageBox("Εκτύπωση παραστατικού", ex.Message)
				End Try
			Else
				PrintDocument()
			End If
			' Closes whichever overlay handle is current, including one reopened after a prompt.
			DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(Splash)
		End Sub
#End Region
	End Class
End Namespace
