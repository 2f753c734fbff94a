' Adds a numbered range of carpets to the receipt being edited, using the values in a quick-entry
' control, and builds a flyout dialog with a check-box grid for matching scanned carpets.
' ImportCarpets derives a run of consecutive carpet keys. For each key it finds or creates the
' Carpet and its service Task in the receipt's XPO session, then links the carpet to the receipt
' through an Incoming record, asking first before moving an item that sits on another receipt.
' Everything it creates or changes lives in the Session of the receipt held by Editor.Datasource.
' MatchCarpets only builds the dialog; it binds no data and does not show it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace Helpers.RecordEditors
Partial Public Class Receipt
    Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

    ''' <summary>
    ''' Processes each key from c0 to c1 inside its own Try, so a failure on one item shows an error
    ''' box and the loop moves on to the next key, while the Finally restores the cursor after every
    ''' key.
    ''' </summary>
    Protected Friend Sub ImportCarpets()
        Dim [Resume] As Boolean = True
        ' Expects the second child of AddCarpets to be the quick-entry control; any other control
        ' type makes this cast throw before the loop starts.
        Dim uc_QE As uc_QuickEntry = AddCarpets.Controls(1)
        Dim R As NortaVan.Data.PersistentObjects.Model.Receipt = Editor.Datasource
        ' The first key is built as text from the year value, the collaborator value padded to
        ' three digits and the From text as typed, which keeps its leading zeros. For example,
        ' year 23, collaborator 7 and From 0012 give "230070012", which converts to 230070012. A
        ' non-numeric result fails here, outside the loop's Try.
        Dim c0 As Long = $"{uc_QE.sx_spn_Year.EditValue}{uc_QE.dx_gle_Collaborator.EditValue:000}{uc_QE.sx_spn_From.Text}"
        ' The last key of the range: with 3 pieces and the key above, c1 is 230070014, so keys
        ' 230070012 to 230070014 are processed. A pieces value of 0 puts c1 below c0, so the loop
        ' body never runs.
        Dim c1 As Long = c0 + uc_QE.dx_spe_Pieces.EditValue - 1
        For c = c0 To c1
            Try
                ' The carpet key also serves as its OID, and the lookup passes True so XPO reads
                ' the object from the data store rather than relying only on the session cache.
                Editor.Cursor = Cursors.WaitCursor
                ' Δημιουργία Είδους
                Dim myCarpet As NortaVan.Data.PersistentObjects.Model.Carpet =
                    R.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Carpet), c, True)
                ' A new carpet is created only when no carpet with this key exists; an existing
                ' one is reused.
                If Object.Equals(myCarpet, Nothing) Then
                    Dim Categorie As NortaVan.Data.PersistentObjects.Model.Categorie =
                        R.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Categorie),
                                                 uc_QE.dx_gle_Categorie.EditValue)
                    ' The new carpet takes its category and safe-keeping flag from the quick-entry
                    ' selections.
                    myCarpet = New NortaVan.Data.PersistentObjects.Model.Carpet(R.Session) With {.OID = c,
                                                                            .Categorie = Categorie,
                                                                            .SafeKeeping = uc_QE.dx_tgs_Keeping.EditValue}
                    Dim Service As NortaVan.Data.PersistentObjects.Model.Service =
                        myCarpet.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Service),
                                                        uc_QE.dx_gle_Service.EditValue)
                    ' The first task uses the selected service and the category's main service
                    ' unit, and CalculateTask then prices it against the receipt's price list.
                    Dim mt As NortaVan.Data.PersistentObjects.Model.Task = New NortaVan.Data.PersistentObjects.Model.Task(myCarpet.Session,
                                                                   myCarpet, Service) With
                                                 {.Unit = myCarpet.Categorie.MainServiceUnit}
                    myCarpet.CarpetDetails.Add(mt)
                    Dim ci As CarpetInfos = New CarpetInfos(myCarpet, Datasource.Pricelist)
                    ci.CalculateTask(mt, False, Datasource.Pricelist, False)
                ElseIf Not Object.Equals(myCarpet, Nothing) AndAlso myCarpet.SquareMeters = 0 Then
                    ' Έλεγχος Κυρία υπηρεσία.
                    If myCarpet.Categorie.OID = Nothing Then
                        ' An existing carpet is reworked only when its square metres are zero, and
                        ' it receives the selected category only if it has none yet.
                        Dim Categorie As NortaVan.Data.PersistentObjects.Model.Categorie =
                            R.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Categorie),
                                                     uc_QE.dx_gle_Categorie.EditValue)
                        myCarpet.Categorie = Categorie
                    Else
                        ' Otherwise the current category is kept and the user only sees a warning,
                        ' while the service handling below still runs for this carpet.
                        UiHelper.ShowMessageBox("Κατηγορία είδους", "Το είδος έχει ήδη άλλη κατηγορία", MessageBoxButtons.OK,
                                        MessageBoxIcon.Warning)

                    End If

                    ' The count of main-service tasks decides whether an existing task's service
                    ' is replaced or a new task is added.
                    Dim cnt As Integer = myCarpet.CarpetDetails.Where(Function(t) t.Service.ServiceType = NortaVan.Core.General.ServiceTypes.MainService).Count()
                    If cnt > 0 Then
                        Dim Service As NortaVan.Data.PersistentObjects.Model.Service =
                            myCarpet.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Service),
                                                            uc_QE.dx_gle_Service.EditValue)
                        ' When a main-service task exists, the first task with a set service type
                        ' receives the selected service instead of a second task being added.
                        Dim mt As NortaVan.Data.PersistentObjects.Model.Task = (From t In myCarpet.CarpetDetails Where t.Service.ServiceType <> Nothing Select t).FirstOrDefault
                        mt.Service = Service

                    Else
                        Dim Service As NortaVan.Data.PersistentObjects.Model.Service =
                            myCarpet.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Service),
                                                            uc_QE.dx_gle_Service.EditValue)
                        ' With no main-service task, a task for the selected service is appended;
                        ' carpets with nonzero square metres skip this whole block and keep their
                        ' tasks.
                        Dim mt As NortaVan.Data.PersistentObjects.Model.Task = New NortaVan.Data.PersistentObjects.Model.Task(myCarpet.Session,
                                                                   myCarpet, Service)
                        myCarpet.CarpetDetails.Add(mt)
                    End If
                End If
                'Προσθήκη είδους στο Παραστατικό
                Dim Ite As NortaVan.Data.PersistentObjects.Model.Incoming = (From inc In R.Incomings Where inc.Carpet.OID = myCarpet.OID Select inc).FirstOrDefault
                ' Nothing more is done when the receipt's own Incomings already hold this carpet.
                If Object.Equals(Ite, Nothing) Then
                    Dim Q As DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Incoming) = New DevExpress.Xpo.XPQuery(Of NortaVan.Data.PersistentObjects.Model.Incoming)(R.Session)
                    ' Otherwise the data store is searched for an Incoming of this carpet on any
                    ' receipt.
                    Dim I As NortaVan.Data.PersistentObjects.Model.Incoming = (From inc In Q Where inc.Carpet.OID = myCarpet.OID Select inc).FirstOrDefault
                    Select Case True
                        Case Object.Equals(I, Nothing)
                            'Προσθήκη είδους.
                            Ite = New NortaVan.Data.PersistentObjects.Model.Incoming(R.Incomings.Session, R, myCarpet)
                            R.Incomings.Add(Ite)

                        Case Not Object.Equals(I, Nothing)
                            ' Μετακύλιση είδους.
                            If Object.Equals(I.Receipt, Nothing) Then
                                ' An Incoming with no receipt is simply claimed by this one.
                                I.Receipt = R
                            ElseIf Not Object.Equals(R.OID, I.Receipt.OID) AndAlso UiHelper.ShowMessageBox("Ελεγχος καταχώρησης είδους", $"Το είδος με κωδικό {myCarpet.OID} είναι ήδη καταχωρημένο !{vbLf}{I.Receipt.ACCEPTER.FullName} {I.Receipt.PUBLISHED:dd/MM/yyyy} No : {I.Receipt.NUMBER} {vbLf}Θέλετε να μεταφερθεί σε αυτό το παραστατικό ?", MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question) = DialogResult.Yes Then
                                ' When it belongs to a different receipt and the user answers Yes,
                                ' it moves here; a No, or a match on this same receipt, leaves it
                                ' unchanged.
                                I.Receipt = R
                                R.Incomings.Add(I)

                            End If
                    End Select
                End If

            Catch ex As Exception
                ' The error is reported for this carpet only, and the remaining keys are still
                ' processed.
                UiHelper.ShowMessageBox("Εισαγωγή ειδών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                Editor.Cursor = Cursors.Default
            End Try

        Next

    End Sub
    ''' <summary>
    ''' Returns a flyout titled for matching items, with OK and Cancel commands around a grid whose
    ''' rows are picked by check boxes.
    ''' </summary>
    Protected Friend Function MatchCarpets() As FlyoutDialog
        Dim F As FlyoutAction = New FlyoutAction
        With F
            .Caption = "Αντιστοίχιση ειδών"
            .Commands.Add(FlyoutCommand.OK)
            .Commands.Add(FlyoutCommand.Cancel)
        End With
        ' The grid is 700 by 600 with padding around it; no data source is set here, so binding
        ' the rows and showing the dialog are left to the caller.
        Dim G As GridControl = New GridControl With {.Margin = New Padding(20, 40, 20, 40), .Width = 700, .Height = 600}

        Dim V As GridView = New GridView
        G.MainView = V
        ' The OID column is added but hidden with VisibleIndex -1, so the view keeps the field
        ' without displaying it.
        Dim c As GridColumn = New GridColumn() With {.FieldName = $"{NameOf(NortaVan.Data.BaseObjects.Model.IntBase.OID)}", .Visible = False,
                                                   .Caption = "Κωδικός", .VisibleIndex = -1, .Width = 100}
        Dim c1 As GridColumn = New GridColumn() With {.FieldName = NameOf(NortaVan.Data.PersistentObjects.Model.Carpet.Code),
                                                          .Visible = True,
                                                          .Caption = "Κωδικός", .VisibleIndex = 0, .Width = 60}
        Dim c2 As GridColumn = New GridColumn() With {.FieldName = NameOf(NortaVan.Data.PersistentObjects.Model.ScannedCarpet.CheckIn), .Caption = "Καταχωρήθηκε", .Visible = True,
                                                   .VisibleIndex = 1}

        Dim c3 As GridColumn = New GridColumn() With {.FieldName = NameOf(NortaVan.Data.PersistentObjects.Model.ScannedCarpet.DocuIn),
                                                      .Caption = "Δελτίο", .Visible = True,
                                                      .VisibleIndex = 2}
        ' An unbound string column with a blank caption; no value is supplied for it in this
        ' method.
        Dim c4 As GridColumn = New GridColumn() With {.FieldName = "Dummy", .Caption = " ", .Visible = True,
                                                      .VisibleIndex = 3, .UnboundType = DevExpress.Data.UnboundColumnType.String}
        Dim c5 As GridColumn = V.Columns.ColumnByFieldName($"{NameOf(NortaVan.Data.BaseObjects.Model.IntBase.OID)}")
        If Not Object.Equals(c5, Nothing) Then
            c5.Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, $"{NameOf(NortaVan.Data.BaseObjects.Model.IntBase.OID)}", "{0:n2}", Nothing))
        End If

        ' Check-in values display as day, month, year and time down to seconds.
        With c2.DisplayFormat
            .FormatType = FormatType.DateTime
            .FormatString = "dd/MM/yyyy HH:mm:ss"
        End With
        With V
            .FocusRectStyle = DrawFocusRectStyle.RowFullFocus
            .Columns.Add(c)
            .Columns.Add(c1)
            .Columns.Add(c2)
            .Columns.Add(c3)
            .Columns.Add(c4)
            .OptionsDetail.EnableMasterViewMode = False
            .OptionsBehavior.Editable = False
            ' CheckBoxRowSelect adds a check-box column for picking several rows, and because
            ' Editable is off, selecting rows is the only way to interact with the grid.
            .OptionsSelection.MultiSelect = True
            .OptionsSelection.EnableAppearanceFocusedCell = False
            .OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            With .OptionsView
                ' The footer row is turned on so column summaries have a place to appear.
                .ShowFooter = True
            End With
        End With
        ' The dialog's owner is the first open form of the application, so at least one form must
        ' be open or this index throws.
        Dim fd As FlyoutDialog = New FlyoutDialog(Application.OpenForms(0), F, G)
        Return fd
    End Function
End Class


End Namespace
