' Prints delivery documents for the bulk print control. PrintDocument looks up the report layout
' and the comma-separated copy list for the delivery's class and type, and prints once per copy.
' It then prints an attachment and labels when their settings allow. AddDeliveryParameters and
' DeliveryRelatedDocs fill hidden report parameters; DeliveryRelatedDocs joins the receipts linked
' through each outgoing's carpet. PrintAttachment and PrintLabels share one flow: check the
' configured layout file and printer, then print directly, or show a preview when Ctrl is held.
' GetPrintText renders a layout to plain text, and NextDayPrints queries receipts through the
' control's shared uow session.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpreadsheet.Menu
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Controls

Partial Public Class uc_BulkPrint
    Inherits oXtraUserControl

    ''' <summary>
    ''' True when at least one printed receipt has a PUBLISHED value later than Doc's; the query
    ''' runs against the control's uow session.
    ''' </summary>
    Private Function NextDayPrints(ByVal Doc As Receipt) As Boolean
        Dim q As New XPQuery(Of Receipt)(uow)
        Return (From d In q Where d.PRINTED AndAlso d.PUBLISHED > Doc.PUBLISHED Select d).Count > 0
    End Function

    Private Sub PrintDocument(ByVal Invoice As Delivery)

        Dim msg1 As String = "Εκτύπωση παραστατικού"
        Dim FullName As String = Invoice.ClassInfo.FullName
        Dim Report As New FileInfo(InvoiceHelper.Matching.ReportFile(FullName, Invoice.TYPE))

        ' The copy setting is split on commas, and each entry gives one print of the same report,
        ' so a setting with three entries prints three times, in list order.
        Dim copies() As String = InvoiceHelper.Matching.Copies(FullName, Invoice.TYPE).Split(Chr(44))
        Dim copiesCount As Integer = copies.Count
        If copiesCount = 0 Then
            Dim Copy As NortaVan.Core.General.DocumentCopies = Nothing
            InvoicePrintHelper.Print(Report, Invoice, Copy)
        Else
            For Each Entry As String In copies
                ' The string entry is converted to a DocumentCopies value, which
                ' InvoicePrintHelper.Print receives for that pass.
                Dim Copy As NortaVan.Core.General.DocumentCopies = Entry
                InvoicePrintHelper.Print(Report, Invoice, Copy)
            Next
        End If
        ' The attachment and the labels print after all main copies, and each is switched on by
        ' its own matching setting for the class and type.
        If InvoiceHelper.Matching.AutoPrintAttachement(FullName, Invoice.TYPE) Then
            PrintAttachment(Invoice)
        End If
        If InvoiceHelper.Matching.AutoPrintLabels(FullName, Invoice.TYPE) Then
            PrintLabels(Invoice)
        End If
    End Sub
    ''' <summary>
    ''' Sets hidden string parameters on a loaded report. A missing parameter is added first, so the
    ''' value is set whether or not the layout declares it. Always returns True.
    ''' </summary>
    Private Function AddDeliveryParameters(ByVal Report As XtraReport, ByVal Delivery As Delivery, ByVal Copy As NortaVan.Core.General.DocumentCopies) As Boolean
        Dim relatedDocs As String

        ' Documents with an unknown fiscal code get a localized copy label; all others get the
        ' eline text instead, so each call sets only one of the two.
        If Delivery.TYPE.FiscalCode = DocumentFiscalCodes.Unknown Then
            Dim sResourceLocator As String = "NortaVan.Core.Resources.DocumentCopies"
            Dim oResourceManager As System.Resources.ResourceManager = Nothing
            ' If the resource manager cannot be created, the exception is swallowed and CopyValue
            ' is left untouched.
            Try
                oResourceManager = New System.Resources.ResourceManager(sResourceLocator, UiHelper.Resources.ResourceAssembly)
            Catch ex As Exception
            End Try
            If Not Object.Equals(oResourceManager, Nothing) Then
                ' The copy value's ToString text is used as the resource key.
                Dim CopyValue As String = UiHelper.Resources.GetResourceText(oResourceManager, Copy.ToString, -1)
                If Object.Equals(Report.Parameters("CopyValue"), Nothing) Then
                    Report.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = "CopyValue", .Type = GetType(System.String), .Visible = False})
                End If
                Report.Parameters("CopyValue").Value = CopyValue
            End If
        Else
            If Object.Equals(Report.Parameters("eline"), Nothing) Then
                Report.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = "eline", .Type = GetType(System.String), .Visible = False})
            End If
            Report.Parameters("eline").Value = InvoiceHelper.eline(Delivery, False)
        End If

        ' RelatedValue is set on both fiscal-code branches.
        relatedDocs = DeliveryRelatedDocs(Delivery)
        If Object.Equals(Report.Parameters("RelatedValue"), Nothing) Then
            Report.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = "RelatedValue", .Type = GetType(System.String), .Visible = False})
        End If
        Report.Parameters("RelatedValue").Value = relatedDocs
        Return True
    End Function
    ''' <summary>
    ''' Builds the receipts that each outgoing line's carpet arrived with, as series code and
    ''' number. Duplicates are dropped and first-seen order is kept.
    ''' </summary>
    Private Function DeliveryRelatedDocs(ByVal Row As Delivery) As String
        Dim ret As String
        Dim ss As String = Nothing
        Dim list As New List(Of String)

        For Each ET As Outgoing In Row.Outgoings
            ' Any failure for one outgoing, including no Incoming found for its carpet, skips that
            ' outgoing instead of aborting the whole list.
            Try
                Dim q As New XPQuery(Of Incoming)(ET.Session)
                Dim sel As Incoming = (From d In q Where d.Carpet.OID = ET.Carpet.OID Select d).FirstOrDefault
                If Not Object.Equals(sel.Receipt, Nothing) Then
                    If Not Object.Equals(sel.Receipt.SERIE, Nothing) Then
                        Dim id As String = String.Format("{0} {1}", sel.Receipt.SERIE.CODE, sel.Receipt.NUMBER)
                        If Not list.Contains(id) Then
                            list.Add(id)
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        Next
        ' Each id is appended after a " ," separator, so ids "A 1" and "B 2" give " ,A 1 ,B 2".
        If list.Count > 0 Then
            For Each I As String In list
                ss = String.Format("{0} ,{1}", ss, I)
            Next

        End If
        ' With no ids, ss stays Nothing and the result is empty. Otherwise the leading " ," is cut
        ' off, turning the example into "A 1 ,B 2".
        If Object.Equals(ss, Nothing) Then
            ret = ""
        Else
            ret = ss.Substring(2, ss.Length - 2)
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Renders the layout for a single delivery and returns its text export. Export and decode both
    ''' use Unicode, so the bytes read back as the same text.
    ''' </summary>
    Private Function GetPrintText(ByVal File As FileInfo, ByVal Row As Delivery) As String
        Dim Report As New XtraReport
        Dim List As New List(Of Delivery)
        List.Add(Row)
        Dim Rep As XtraReport = Report
        Report.LoadLayout(File.FullName)
        Report.DataSource = List
        Dim Stream As New MemoryStream
        Dim Export As TextExportOptions = Report.ExportOptions.Text
        Export.Encoding = System.Text.Encoding.Unicode
        Report.ExportToText(Stream)
        Return System.Text.Encoding.Unicode.GetString(Stream.ToArray)
    End Function

    ''' <summary>
    ''' Checks run in order: attachment setting present, file exists, reports printer valid. The
    ''' first failure shows a message and nothing prints.
    ''' </summary>
    Private Sub PrintAttachment(ByVal Row As Delivery)
        Dim FullName As String = Row.ClassInfo.FullName
        Dim ContentContainer As pg_BulkPrint = UiHelper.View.ActiveContentContainer
        If Object.Equals(InvoiceHelper.Matching.Attachment(FullName, Row.TYPE), Nothing) Then
            UiHelper.ShowMessageBox(AttachmentMsgTitle, "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Not New FileInfo(InvoiceHelper.Matching.Attachment(FullName, Row.TYPE)).Exists Then
            UiHelper.ShowMessageBox(AttachmentMsgTitle, "Δεν βρέθηκε το αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.ReportsPrinter) Then
            UiHelper.ShowMessageBox(AttachmentMsgTitle, "Ο εκτυπωτής αναφορών δεν είναι υπαρκτός", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim File As New FileInfo(InvoiceHelper.Matching.Attachment(FullName, Row.TYPE))
            Dim Report As New XtraReport()
            Dim Data As New List(Of NortaVan.Data.PersistentObjects.Model.Delivery)
            Data.Add(Row)
            ' RelatedValue is passed only to the preview; the direct print path relies on the
            ' layout's own parameters.
            Dim pRel As New DevExpress.XtraReports.Parameters.Parameter With {.Name = "RelatedValue", .Type = GetType(System.String), .Visible = False}
            pRel.Value = DeliveryRelatedDocs(Row)
            ' Holding Ctrl at the moment this runs opens a preview instead of printing straight to
            ' the reports printer.
            Dim CtrlKeyDown As Boolean = CBool(My.Computer.Keyboard.CtrlKeyDown)

            If CtrlKeyDown = False Then
                Try
                    ' The wait cursor covers layout loading and printing. Finally restores it even
                    ' when printing throws, and the error is shown in a message instead of
                    ' reaching the caller.
                    Me.FindForm.Cursor = Cursors.WaitCursor
                    With Report
                        Report.LoadLayout(File.FullName)
                        Report.DataSource = Data
                        Report.PrinterName = UiHelper.DeviceSettings.ReportsPrinter
                        Using pt = New DevExpress.XtraReports.UI.ReportPrintTool(Report)
                            Report.ShowPrintStatusDialog = False
                            Report.ShowPrintMarginsWarning = False
                            Report.Print()
                        End Using
                    End With
                Catch ex As Exception
                    UiHelper.ShowMessageBox(AttachmentMsgTitle, ex.Message)
                Finally
                    Me.FindForm.Cursor = Cursors.Default
                End Try
            Else
                If CtrlKeyDown = True Then
                    Try
                        UiHelper.ShowPreviewGroup(ContentContainer, Data, File, New DevExpress.XtraReports.Parameters.Parameter() {pRel}, False)
                    Catch ex As Exception
                        UiHelper.ShowMessageBox(AttachmentMsgTitle, ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as PrintAttachment but with the labels layout and the label printer, and the
    ''' preview gets no extra parameters.
    ''' </summary>
    Private Sub PrintLabels(ByVal Row As Delivery)
        Dim ContentContainer As pg_BulkPrint = UiHelper.View.ActiveContentContainer
        Dim FullName As String = Row.ClassInfo.FullName
        If Object.Equals(InvoiceHelper.Matching.Labels(FullName, Row.TYPE), Nothing) Then
            UiHelper.ShowMessageBox(LabelsMsgTitle, "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Not New FileInfo(InvoiceHelper.Matching.Labels(FullName, Row.TYPE)).Exists Then
            UiHelper.ShowMessageBox(LabelsMsgTitle, "Δεν βρέθηκε το αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Not UiHelper.DeviceSettings.IsPrinterValid(UiHelper.DeviceSettings.LabelPrinter) Then
            UiHelper.ShowMessageBox(LabelsMsgTitle, "Ο εκτυπωτής ετικετών δεν είναι υπαρκτός", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim File As New FileInfo(InvoiceHelper.Matching.Labels(FullName, Row.TYPE))
            Dim Report As New XtraReport()
            Dim Data As New List(Of NortaVan.Data.PersistentObjects.Model.Delivery)
            Data.Add(Row)
            Dim CtrlKeyDown As Boolean = CBool(My.Computer.Keyboard.CtrlKeyDown)
            If CtrlKeyDown = False Then
                Try
                    Me.FindForm.Cursor = Cursors.WaitCursor
                    With Report
                        Report.LoadLayout(File.FullName)
                        Report.DataSource = Data
                        Report.PrinterName = UiHelper.DeviceSettings.LabelPrinter
                        Using pt = New DevExpress.XtraReports.UI.ReportPrintTool(Report)
                            Report.ShowPrintStatusDialog = False
                            Report.ShowPrintMarginsWarning = False
                            Report.Print()
                        End Using
                    End With
                Catch ex As Exception
                    UiHelper.ShowMessageBox(LabelsMsgTitle, ex.Message)
                Finally
                    Me.FindForm.Cursor = Cursors.Default
                End Try
            Else
                If CtrlKeyDown = True Then
                    Try
                        UiHelper.ShowPreviewGroup(ContentContainer, Data, File, Nothing, False)
                    Catch ex As Exception
                        UiHelper.ShowMessageBox(LabelsMsgTitle, ex.Message)
                    End Try
                End If
            End If
        End If

    End Sub


End Class
