' Prints one delivery document. It loads the delivery by key in a new unit of work and stops early
' if the delivery is missing, already printed with a number, has no type, has no series mapping or
' has no lines; it can also ask the user to confirm. For documents that must be digitally signed,
' it fills shipping fields from the form's lookup editors, commits them, and stops if errors
' remain. It then takes the next number from the series, marks the delivery printed, updates the
' series and commits. Unsigned documents are then sent for signing, which stores a mark, UID, QR
' code and log, and are printed. An overlay splash covers the grid until each return.
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Office.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTreeList
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Delivery
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Viva
Imports NortaVan.Utils.Weblogs
Imports NortaVan.Utils.WebMarathon
Imports DevExpress.Xpo
Imports NortaVan.Data.Orbit
Imports NortaVan.Utils.PosNet
Imports NortaVan.Utils.MobilePoint
Imports System.Runtime.Serialization.Formatters.Binary
Imports NortaVan.Data.UltraMobile
Imports DevExpress.Dashboard
Imports NortaVan.Utils.MyData.Models

Partial Public Class uc_BulkPrint
    Inherits oXtraUserControl

    ''' <summary>
    ''' Signature for handlers that receive the editor whose filter value changed.
    ''' </summary>
    Public Delegate Sub onFilterChangedEventHandler(ByVal sender As BaseEdit)

    ''' <summary>
    ''' Async Sub: the caller gets control back at the first Await and cannot wait for printing or
    ''' catch its exceptions.
    ''' </summary>
    Private Async Sub PrintDeliveryNew(ByVal OID As Guid)
        Dim msgTitle = "Εκτύπωση παραστατικού"
        Dim splash As IOverlaySplashScreenHandle = Nothing
        splash = SplashScreenManager.ShowOverlayForm(dx_GridControl)
        ' A new unit of work per call keeps the delivery and every commit below in its own
        ' session. Nothing is returned when no delivery has this key.
        Dim Delivery = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(Of Delivery)(OID)
        If Equals(Delivery, Nothing) Then
            SplashScreenManager.CloseOverlayForm(splash)
            ShowMessageBox(msgTitle, "Επιλέξτε πρώτα παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        Else
            Dim invoice = Delivery
            ' Both conditions are needed to block printing, so a delivery flagged printed but
            ' still numbered 0 passes and gets numbered below.
            If invoice.PRINTED AndAlso invoice.NUMBER > 0 Then
                SplashScreenManager.CloseOverlayForm(splash)
                ShowMessageBox(msgTitle, "Το παραστατικό έχει ήδη εκτυπωθεί . Πατήστε το κουμπί προεπισκόπηση για να εκτυπώσετε ένα αντίγραφο", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            If invoice.TYPE.OID = Nothing Then
                SplashScreenManager.CloseOverlayForm(splash)
                Dim msg = "Επιλέξτε τύπο παραστατικού"
                ShowMessageBox(msgTitle, msg, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' The series mapping is required because the numbering step below reads it and updates
            ' its last date and number.
            If Equals(InvoiceHelper.DocumentPerSerie(Delivery), Nothing) Then
                SplashScreenManager.CloseOverlayForm(splash)
                ShowMessageBox("Εκτυπωση παραστατικού", "Δεν βρέθηκε αντιστοίχιση παραστατικού")
                Return
            End If
            If invoice.Outgoings.Count = 0 Then
                SplashScreenManager.CloseOverlayForm(splash)
                ShowMessageBox(msgTitle, "Το παραστατικό δεν έχει είδη", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        End If

        ' Confirmation comes after the checks, so the user is only asked about documents that can
        ' print.
        If Delivery.TYPE.AskBeforePrint Then
            Dim result = ShowMessageBox(msgTitle, "Θέλετε να εκτυπωθεί το παραστατικό", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                SplashScreenManager.CloseOverlayForm(splash)
                Return
            End If
        End If

        Dim validationerrors = InvoiceHelper.Errors.GetErrors(Delivery, False)

        If InvoiceHelper.ItMustBeDigitallySigned(Delivery) Then
            Dim myerrors = InvoiceHelper.Errors.GetMyDataErrors(Delivery)

            ' Errors are matched by the full type name in Field. A non-empty Guid in the lookup
            ' editor is loaded through the delivery's own session, so the commit below saves it
            ' with the delivery.
            If myerrors.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.PaymentMethod").Count > 0 Then
                If Not Equals(dx_gle_PaymentMethod.EditValue, Nothing) AndAlso CType(dx_gle_PaymentMethod.EditValue, Guid) <> Guid.Empty Then

                End If
            End If

            If myerrors.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.ShippingMethod").Count > 0 Then
                If Not Equals(dx_gle_ShippingMethod.EditValue, Nothing) AndAlso CType(dx_gle_ShippingMethod.EditValue, Guid) <> Guid.Empty Then
                    Delivery.ShippingMethod = (Delivery.Session).GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.ShippingMethod)(dx_gle_ShippingMethod.EditValue)
                End If
            End If

            If myerrors.Where(Function(x) x.Field = "NortaVan.Data.PersistentObjects.Model.ShippingPurpose").Count > 0 Then
                If Not Equals(dx_gle_ShippingPurpose.EditValue, Nothing) AndAlso CType(dx_gle_ShippingPurpose.EditValue, Guid) <> Guid.Empty Then
                    Delivery.ShippingPurpose = (Delivery.Session).GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.ShippingPurpose)(dx_gle_ShippingPurpose.EditValue)
                End If
            End If


            ' The errors are recomputed only when something was filled and committed. For example,
            ' a missing ShippingMethod taken from the editor clears that error, and only the
            ' remaining ones block printing.
            If Delivery.Session.GetObjectsToSave.Count > 0 Then
                Delivery.Session.CommitChanges()
                myerrors = InvoiceHelper.Errors.GetMyDataErrors(Delivery)
            End If

            ' Any remaining error stops the process before a number is assigned. TrimStart removes
            ' leading whitespace from the joined error text.
            If myerrors.Count > 0 Then
                Dim errorstexts As String = InvoiceHelper.Errors.ErrorsToString(myerrors)
                SplashScreenManager.CloseOverlayForm(splash)
                ShowMessageBox(SendDocumentMsgTitle, errorstexts.TrimStart())
                Return
            End If
        End If

        Dim docNum As Long = 0

        'validation αρίθμησης
        Try
            Dim docSerie = InvoiceHelper.DocumentPerSerie(Delivery)
            docNum = InvoiceHelper.NextDocuNum(Delivery)
            ' This guards against assigning a number that another stored document already uses,
            ' for example when the series counter is behind saved documents.
            If InvoiceHelper.TheNextNumExists(Delivery, docNum) Then
                SplashScreenManager.CloseOverlayForm(splash)
                ' Regex.Unescape turns the \n into a line break. The source line break and
                ' indentation inside the literal also stay in the message.
                ShowMessageBox("Εκτύπωση παραστατικού", Regex.Unescape("Βρέθηκε παραστατικό με ίδια αρίθμηση.\n
                                                                                     Παρακαλώ ελέγξτε την αρίθμηση στους πίνακες υποδομής"))
                Return
            End If

            ' The document's number, date and printed flag are committed in one CommitChanges
            ' together with the series counter.
            With Delivery
                .PUBLISHED = Date.Today
                .NUMBER = docNum
                .PRINTED = True
                .PrintTime = Date.Now
            End With

            ' The series records the date and number just used.
            With docSerie
                .LastDate = Delivery.PUBLISHED
                .LastNumber = Delivery.NUMBER
            End With

            If Delivery.Session.GetObjectsToSave.Count > 0 Then
                Delivery.Session.CommitChanges()
            End If

        Catch ex As Exception
            ' Any failure while numbering ends the method before signing or printing.
            SplashScreenManager.CloseOverlayForm(splash)
            ShowMessageBox(PrintDocumentMsgTitle, ex)
            Return
        End Try


        'εκτυπωση
        If InvoiceHelper.ItMustBeDigitallySigned(Delivery) Then
            ' An already submitted document is not sent again, and this branch then prints
            ' nothing.
            If Not InvoiceHelper.MyDataHelper.Submitted(Delivery) Then

                ' Execution resumes here after the signing service answers, and the splash stays
                ' open meanwhile.
                Dim signResult = Await SignatureHelper.SendInvoice(Delivery)

                ' The log is created in the delivery's session, so the commit below saves it along
                ' with the mark. It holds the request, response, lowercased provider name, demo
                ' flag and schema.
                Dim log = New MyDataLog(Delivery.Session) With {
                    .Invoice = Delivery,
                    .Request = signResult.Request,
                    .Response = signResult.Response,
                    .Provider = signResult.Provider.ToString.ToLower,
                    .DemoSign = signResult.Test,
                    .Schema = signResult.Schema
                }

                ' Mark, UID and QR url are set on the delivery and committed before PrintDocument
                ' runs.
                With Delivery
                    .TaxMark = signResult.Mark
                    .UID = signResult.UID
                    .QRCode = signResult.url
                End With
                Try
                    If Delivery.Session.GetObjectsToSave.Count > 0 Then
                        Delivery.Session.CommitChanges()
                    End If
                    PrintDocument(Delivery)
                Catch ex As Exception
                    SplashScreenManager.CloseOverlayForm(splash)
                    ShowMessageBox("---", ex.Message)
                End Try

            End If
        Else
            ' Documents that need no signing print straight after numbering.
            PrintDocument(Delivery)
        End If


        ' Closes the overlay on the paths that reach the end of the method.
        SplashScreenManager.CloseOverlayForm(splash)


    End Sub

End Class
