' Adds editor-page behaviour for two record types: InterTrans records get Preview, Print and
' Import buttons plus barcode-scanner input, and Dashboard records get one navigation action. For
' an InterTrans page, the preview and print handlers read the record that the page's InterTrans
' record editor is showing. They validate it, find its report layout file, and open either a
' report preview or the report designer. The scanner handler turns item barcodes into new
' InterTransItem rows on the record in the active page, then focuses that row in the details grid.
' Work on the grid is posted to the grid's UI thread with BeginInvoke.
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers.RecordEditors
Imports NortaVan.UI.Controls.UiHelper
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan.Core.Resources
Imports Motorola.Snapi
Imports Motorola.Snapi.EventArguments
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.Controls.Helpers.LookUpEditors
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.XtraBars.Docking2010

Namespace Helpers.EditorPageHelpers
    ''' <summary>
    ''' Page helper for InterTrans records; the attribute ties this helper to Model.InterTrans
    ''' pages, and the class assumes the page's EditorHelper is a RecordEditors.InterTrans.
    ''' </summary>
    <oHelperInfos(GetType(Model.InterTrans))>
    Public Class InterTrans
        Inherits EditorPageHelper
#Region "Constructor"
        ''' <summary>
        ''' Builds the page helper, subscribes to the scanner when the current device is used as a
        ''' point of sale, and adds the three toolbar buttons.
        ''' </summary>
        Public Sub New(Page As EditorPage)
            MyBase.New(Page)

            If Data.Controler.dbHelper.Defaults.CurrentDevice.UseAsPOS Then
                Try
                    ' The scanner helper is shared by the whole UI, so every InterTrans page on a
                    ' POS device adds its own handler; Receipts_Barcode_DataReceived ignores
                    ' events for pages that are not active. A ScannerException here only shows a
                    ' message, and the page opens without scanning.
                    AddHandler UiHelper.MyScanHelper.OnDataReceived, AddressOf Receipts_Barcode_DataReceived
                Catch ex As ScannerException
                    UiHelper.ShowMessageBox("Σύνδεση Barcode Reader", ex)
                End Try
            End If

            ' Reading each property creates its button on first use, so the buttons appear in this
            ' order: Preview, Print, Import.
            Page.Buttons.AddRange(New WindowsUIButton() {PreviewButton, PrintButton, ImportButton})
        End Sub

#End Region

#Region "Import"
        Private _ImportButton As WindowsUIButton
        ''' <summary>
        ''' Lazily creates the Import button once and caches it in _ImportButton, so the click
        ''' handler is attached only once.
        ''' </summary>
        Private ReadOnly Property ImportButton As WindowsUIButton
            Get
                If Equals(_ImportButton, Nothing) Then
                    _ImportButton = New WindowsUIButton()
                    With _ImportButton
                        ' The caption and image are looked up in the resource managers by the enum
                        ' member's name, for example the text "Import" for Buttons.Import.
                        .Caption = Captions.Buttons.ResourceManager.GetString(Buttons.Import.ToString)
                        .Image = Images.ButtonImages.ResourceManager.GetObject(Buttons.Import.ToString)
                        ' The enum value kept in Tag identifies which button this is without
                        ' comparing captions.
                        .Tag = Buttons.Import
                        .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
                    End With
                    AddHandler _ImportButton.Click, AddressOf ImportButton_Click
                End If
                Return _ImportButton
            End Get
        End Property

        Private Sub ImportButton_Click(sender As Object, e As EventArgs)

        End Sub

#End Region

#Region "Preview"

        Private _PreviewButton As WindowsUIButton
        ''' <summary>
        ''' Lazily creates and caches the Preview button in the same way as ImportButton.
        ''' </summary>
        Private ReadOnly Property PreviewButton As WindowsUIButton
            Get
                If Equals(_PreviewButton, Nothing) Then
                    _PreviewButton = New WindowsUIButton()
                    With _PreviewButton
                        .Caption = Captions.Buttons.ResourceManager.GetString(Buttons.Preview.ToString)
                        .Image = Images.ButtonImages.ResourceManager.GetObject(Buttons.Preview.ToString)
                        .Tag = Buttons.Preview
                        .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
                    End With
                    AddHandler _PreviewButton.Click, AddressOf PreviewButton_Click
                End If
                Return _PreviewButton
            End Get
        End Property

        ''' <summary>
        ''' Checks that the current record is saved, has items and has an existing layout file; then
        ''' shows the report preview, or opens the designer when Ctrl is held.
        ''' </summary>
        Private Sub PreviewButton_Click(sender As Object, e As EventArgs)
            Dim caption As String = "Εκτύπωση παραστατικού"
            ' Direct cast; this throws if the page's editor helper is not a
            ' RecordEditors.InterTrans.
            Dim helper As RecordEditors.InterTrans = CType(Page.EditorControl.EditorHelper, RecordEditors.InterTrans)
            Dim Editor As oRecordEditor = helper.Editor
            If Not Equals(Editor.Datasource, Nothing) Then
                Dim Invoice As Model.InterTrans = CType(Editor.Datasource, Model.InterTrans)
                ' The layout path is chosen from the record's persistent class full name together
                ' with its TYPE value.
                Dim reportFile As New FileInfo(InvoiceHelper.Matching.ReportFile(Invoice.ClassInfo.FullName, Invoice.TYPE))
                ' Builds a filter such as OID='42' so that the report source loads only this one
                ' record.
                Dim op As CriteriaOperator = CriteriaOperator.Parse(String.Format("OID='{0}'", Invoice.OID.ToString))
                ' The report source opens its own connection using the current profile, so it
                ' reads what is stored in the database and not the editor's in-memory objects.
                Dim xpcs As New XPObjectSource()
                With xpcs
                    .ConnectionString = Data.PersistentObjects.dbHelper.GetConnectionString(Data.PersistentObjects.dbHelper.Defaults.CurrentProfile)
                    .SetEntityType(GetType(Model.InterTrans))
                    .Filter = op
                End With
                ' Because the report reads from the database, pending changes in the editor's
                ' nested unit of work would not be printed; any object still waiting to be saved
                ' stops the preview here.
                If CType(Editor.Datasource.Session, NestedUnitOfWork).GetObjectsToSave.Count > 0 Then
                    UiHelper.ShowMessageBox(caption, "Αποθηκεύστε πρώτα τις αλλαγές", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If Invoice.InterTransItems.Count = 0 Then
                    UiHelper.ShowMessageBox(caption, "Δεν εχετε καταχωρήσει είδη", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                If Equals(InvoiceHelper.Matching.ReportFile(Invoice.ClassInfo.FullName, Invoice.TYPE), Nothing) Then
                    UiHelper.ShowMessageBox(caption, "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' When the layout file is missing, the user may create it: a blank report bound to
                ' the same filtered source opens in the designer with the target file name. Both
                ' answers end the handler, so no preview follows.
                If Not reportFile.Exists Then
                    Select Case UiHelper.ShowMessageBox(caption, "Δεν βρέθηκε το αρχείο εκτύπωσης . Θέλετε να δημιουργηθεί ?", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                        Case DialogResult.Yes
                            Dim r As New XtraReport With {
                                .Name = reportFile.Name
                            }
                            With r
                                .DataSource = xpcs
                            End With
                            ' The Using block disposes the designer form once its modal dialog
                            ' closes.
                            Using design As New XRDesignFormEx
                                With design
                                    .FileName = reportFile.FullName
                                    .AllowTransparency = True
                                    .Opacity = 50
                                    .OpenReport(r)
                                    .ShowDialog(Page.EditorControl.FindForm)
                                End With
                            End Using
                            Exit Sub
                        Case DialogResult.No
                            Exit Sub
                    End Select

                End If


                ' The Ctrl key state is read when the click arrives; holding Ctrl opens the
                ' designer for the layout file, otherwise the preview group shows the filtered
                ' source with the layout and no report parameters.
                Select Case My.Computer.Keyboard.CtrlKeyDown
                    Case False
                        UiHelper.ShowPreviewGroup(Page, xpcs, reportFile, New Parameter() {}, True)
                    Case True
                        Dim r As New XtraReport With {
                            .Name = reportFile.Name
                        }
                        Using design As New XRDesignFormEx
                            With design
                                .FileName = reportFile.FullName
                                .AllowTransparency = True
                                .Opacity = 50
                                .OpenReport(r)
                                .ShowDialog(Page.EditorControl.FindForm)
                            End With
                        End Using
                End Select

            Else
                UiHelper.ShowMessageBox(caption, "Επιλέξτε πρώτα παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Sub

        ''' <summary>
        ''' Alternative preview path: it binds the report to a one-item list holding the editor's
        ''' in-memory record, so unsaved values appear. It loads the layout from disk and opens a
        ''' preview, or the designer when Shift is held.
        ''' </summary>
        Private Sub PreviewDocument()
            Dim helper As RecordEditors.InterTrans = CType(Page.EditorControl.EditorHelper, RecordEditors.InterTrans)
            Dim Editor As oRecordEditor = helper.Editor
            Dim Invoice As Model.InterTrans = CType(Editor.Datasource, Model.InterTrans)
            Dim itms As New List(Of Model.InterTrans)
            itms.Add(CType(Editor.Datasource, Model.InterTrans))

            ' A list wrapper makes the single record usable as a report data source collection.
            Dim report As New XtraReport With {
                .DataSource = itms
            }
            Dim filename As String = InvoiceHelper.Matching.ReportFile(Invoice.ClassInfo.FullName, Invoice.TYPE)

            ' Here a missing or unset layout file only produces a message; no designer is offered.
            If File.Exists(filename) Then
                report.LoadLayout(filename)
                Select Case My.Computer.Keyboard.ShiftKeyDown
                    Case False
                        Dim P As New ReportPrintTool(report, False)
                        P.ShowPreview()
                    Case True
                        Using newDesign As New XRDesignFormEx
                            With newDesign
                                .FileName = filename
                                .AllowTransparency = True
                                .Opacity = 50
                                .OpenReport(report)
                                .ShowDialog(Editor.FindForm)
                            End With
                        End Using
                End Select
            Else
                UiHelper.ShowMessageBox("Εκτύπωση παραστατικού", "Δεν βρέθηκε το αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        End Sub

#End Region

#Region "Print"
        Private _PrintButton As WindowsUIButton
        ''' <summary>
        ''' Lazily creates and caches the Print button in the same way as the other buttons.
        ''' </summary>
        Private ReadOnly Property PrintButton As WindowsUIButton
            Get
                If Equals(_PrintButton, Nothing) Then
                    _PrintButton = New WindowsUIButton
                    With _PrintButton
                        .Caption = Captions.Buttons.ResourceManager.GetString(Buttons.Print.ToString)
                        .Image = Images.ButtonImages.ResourceManager.GetObject(Buttons.Print.ToString)
                        .Tag = Buttons.Print
                        .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.AfterText
                    End With
                    AddHandler _PrintButton.Click, AddressOf PrintButton_Click
                End If
                Return _PrintButton
            End Get
        End Property

        ''' <summary>
        ''' Runs the same checks and branches as PreviewButton_Click. Only the icon of the "no
        ''' record selected" message differs.
        ''' </summary>
        Private Sub PrintButton_Click(sender As Object, e As EventArgs)
            Dim caption As String = "Εκτύπωση παραστατικού"
            Dim helper As RecordEditors.InterTrans = CType(Page.EditorControl.EditorHelper, RecordEditors.InterTrans)
            Dim Editor As oRecordEditor = helper.Editor
            If Not Equals(Editor.Datasource, Nothing) Then
                Dim Invoice As Model.InterTrans = CType(Editor.Datasource, Model.InterTrans)
                Dim reportFile As New FileInfo(InvoiceHelper.Matching.ReportFile(Invoice.ClassInfo.FullName, Invoice.TYPE))
                Dim op As CriteriaOperator = CriteriaOperator.Parse(String.Format("OID='{0}'", Invoice.OID.ToString))
                Dim xpcs As New XPObjectSource()
                With xpcs
                    .ConnectionString = Data.PersistentObjects.dbHelper.GetConnectionString(Data.PersistentObjects.dbHelper.Defaults.CurrentProfile)
                    .SetEntityType(GetType(Model.InterTrans))
                    .Filter = op
                End With
                If CType(Editor.Datasource.Session, NestedUnitOfWork).GetObjectsToSave.Count > 0 Then
                    UiHelper.ShowMessageBox(caption, "Αποθηκεύστε πρώτα τις αλλαγές", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If Invoice.InterTransItems.Count = 0 Then
                    UiHelper.ShowMessageBox(caption, "Δεν εχετε καταχωρήσει είδη", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                If Equals(InvoiceHelper.Matching.ReportFile(Invoice.ClassInfo.FullName, Invoice.TYPE), Nothing) Then
                    UiHelper.ShowMessageBox(caption, "Δεν έχετε ορίσει αρχείο εκτύπωσης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                If Not reportFile.Exists Then
                    Select Case UiHelper.ShowMessageBox(caption, "Δεν βρέθηκε το αρχείο εκτύπωσης . Θέλετε να δημιουργηθεί ?", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                        Case DialogResult.Yes
                            Dim r As New XtraReport With {
                                .Name = reportFile.Name
                            }
                            With r
                                .DataSource = xpcs
                            End With
                            Using design As New XRDesignFormEx
                                With design
                                    .FileName = reportFile.FullName
                                    .AllowTransparency = True
                                    .Opacity = 50
                                    .OpenReport(r)
                                    .ShowDialog(Page.EditorControl.FindForm)
                                End With
                            End Using
                            Exit Sub
                        Case DialogResult.No
                            Exit Sub
                    End Select

                End If


                Select Case My.Computer.Keyboard.CtrlKeyDown
                    Case False
                        UiHelper.ShowPreviewGroup(Page, xpcs, reportFile, New Parameter() {}, True)
                    Case True
                        Dim r As New XtraReport With {
                            .Name = reportFile.Name
                        }
                        Using design As New XRDesignFormEx
                            With design
                                .FileName = reportFile.FullName
                                .AllowTransparency = True
                                .Opacity = 50
                                .OpenReport(r)
                                .ShowDialog(Page.EditorControl.FindForm)
                            End With
                        End Using
                End Select
            Else
                UiHelper.ShowMessageBox(caption, "Επιλέξτε πρώτα παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Shortcut to the page's editor control, used by View to reach the editor helper.
        ''' </summary>
        Private ReadOnly Property Editor As oRecordEditor
            Get
                Return Page.EditorControl
            End Get

        End Property

        ''' <summary>
        ''' Main grid view of the details grid in the InterTrans record editor; the scanner handler
        ''' adds rows to it and focuses them.
        ''' </summary>
        Private ReadOnly Property View As DevExpress.XtraGrid.Views.Grid.GridView
            Get
                Return CType(CType(Editor.EditorHelper, RecordEditors.InterTrans).DetailsGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            End Get
        End Property

#Region "new barcode scan"

        ''' <summary>
        ''' Handles a scan from the shared scanner. It acts only on the active page with an
        ''' unprinted record, and only for item barcodes. The item is added at most once per record.
        ''' </summary>
        Private Sub Receipts_Barcode_DataReceived(sender As Object, e As BarcodeScanEventArgs)
            ' Every open InterTrans page receives the same scanner event, so the pages that are
            ' not in front return here.
            If UiHelper.View.ActiveContentContainer IsNot Page Then Exit Sub

            ' The record is cast through Model.Invoice to read PRINTED; the Else branch below is
            ' reached both when no record is loaded and when the record is printed.
            If Not Equals(Page.Datasource, Nothing) AndAlso Not CType(CType(Page.Datasource, Model.InterTrans), Model.Invoice).PRINTED Then
                Dim sess As Session
                Dim intr As Model.InterTrans
                intr = CType(Page.Datasource, Model.InterTrans)
                sess = intr.Session

                ' Only Item barcodes are handled; any other source type falls through the Select
                ' and does nothing.
                Select Case ScanHelper.CodeSource(e.Data)
                    Case NortaVan.Core.General.BarCodeSource.Item
                        ' The first four characters must equal the current year. For example, in
                        ' 2024 a code beginning "2024" passes, while one beginning "2023" is
                        ' ignored.
                        If CType(e.Data.Substring(0, 4), Short) = Today.Year Then
                            ' The first twelve characters are converted implicitly to a Long and
                            ' used as the Carpet key. For example, "202400000157..." gives
                            ' 202400000157.
                            Dim entryid As Long = e.Data.Substring(0, 12)

                            ' Looks for an existing line that already refers to the same Carpet,
                            ' so that one scanned item is not added twice to the record.
                            Dim tritm = (From itm As Model.InterTransItem In intr.InterTransItems
                                         Where itm.Carpet.OID = entryid).FirstOrDefault

                            If Not Equals(tritm, Nothing) Then
                                If Page.Document.Control.InvokeRequired Then
                                    Page.Document.Control.Invoke(New MethodInvoker(Sub() UiHelper.ShowMessageBox("Αναζήτηση είδους", "Το είδος υπάρχει ήδη στο παραστατικό", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)))
                                End If
                                Exit Sub
                            End If

                            ' The carpet is loaded in the record's own session so the new line and
                            ' the record share one unit of work.
                            Dim carpet = sess.GetObjectByKey(GetType(Model.Carpet), entryid)
                            If Not Equals(carpet, Nothing) Then
                                ' The scanner event can arrive off the UI thread, so the new line
                                ' is created and the grid is updated on the grid's thread.
                                View.GridControl.BeginInvoke(
                                    Sub()
                                        Dim index As Integer = -1
                                        Dim rctitm As New Model.InterTransItem(sess) With {
                                            .InterTrans = intr,
                                            .Carpet = carpet
                                        }
                                        intr.InterTransItems.Add(rctitm)

                                        View.RefreshData()
                                        ' The item's position in the collection is turned into a
                                        ' grid row handle, so the new row gets focus.
                                        index = View.GetRowHandle(intr.InterTransItems.IndexOf(rctitm))
                                        View.FocusedRowHandle = index
                                    End Sub)

                            End If

                        End If

                End Select
            Else
                ' Posts the message to the editor's UI thread, because this handler may be running
                ' on the scanner's thread.
                Page.EditorControl.BeginInvoke(
                    Sub()
                        UiHelper.ShowMessageBox("Προσθήκη είδους", "Το παραστατικό έχει εκτυπωθεί ! Δεν είναι δυνατή η καταχώρηση νέων ειδών", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End Sub)

            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Page helper for Dashboard records; it adds one navigation action to the page.
    ''' </summary>
    <oHelperInfos(GetType(Model.Dashboard))>
    Public Class Dashboards
        Inherits EditorPageHelper

        Public Sub New(Page As EditorPage)
            MyBase.New(Page)


            ' The action takes two delegates: canDeleteCarpetFunction decides whether it may run,
            ' and DeleteCarpetActionFunction runs it.
            Dim DeleteCarpet As New DelegateAction(AddressOf canDeleteCarpetFunction,
                                          AddressOf DeleteCarpetActionFunction)
            With DeleteCarpet
                .Caption = "Σχεδιασμός"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Default
                ' HideBarOnClick closes the action bar when the action is clicked.
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = NortaVan.Core.Resources.Images.ButtonImages.Delete
            End With
            Page.Actions.Add(DeleteCarpet)


        End Sub

        ''' <summary>
        ''' Returns True in every case, so the action is always enabled.
        ''' </summary>
        Public Function canDeleteCarpetFunction() As Boolean
            canDeleteCarpetFunction = True
        End Function

        Public Sub DeleteCarpetActionFunction()

        End Sub

    End Class

End Namespace
