' Receipt editor helper that imports carpets by key into the current receipt, sets lookup filters
' and change tracking when bindings are applied, and turns the editor's controls read-only once
' the document is printed. ImportCheckedRows creates or revises each Carpet and its Task, then
' links it to the receipt through an Incoming, asking before it takes one held by another receipt.
' BindingsApplied filters the lookups, runs LockIfPrinted and subscribes Record_Changed, which
' reruns the lock when PRINTED changes; BindingsRemoved unsubscribes it. The insert key opens a
' quick-entry dialog, and clicking the safekeeping cell toggles the flag and recalculates the
' carpet's tasks.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler
Imports System.Linq
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Core.General
Imports DevExpress.Xpo
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects
Imports Model = NortaVan.Data.PersistentObjects.Model

Namespace Helpers.RecordEditors
Partial Public Class Receipt
    Inherits RecordEditorHelper

    ''' <summary>
    ''' Each key in Rows is treated as a Carpet OID. The carpet is created if missing, or revised if
    ''' its SquareMeters is 0, and is then attached to the receipt in Editor.Datasource through an
    ''' Incoming.
    ''' </summary>
    Protected Friend Sub ImportCheckedRows(Rows As List(Of Int64))
        Dim FirstTimeCarp As Boolean = True
        Dim Document As Model.Receipt = CType(Editor.Datasource, Model.Receipt)
        With Document
            ' These two lookups are made once, outside the loop, and are shared by every row: the
            ' Categorie keyed by Guid.Empty and the default "Service".
            Dim NoCategorie As Categorie = .Session.GetObjectByKey(Of Categorie)(Guid.Empty)
            Dim DefaultService As Data.PersistentObjects.Model.Service = dbHelper.Defaults.GetDefaultValue(.Session, "Service")
            For Each Row As Int64 In Rows
                ' The Try sits inside the loop, so a row that throws shows its message and the
                ' loop goes on to the next key.
                Try
                    Editor.Cursor = Cursors.WaitCursor
                    Dim Carpet As Data.PersistentObjects.Model.Carpet = .Session.GetObjectByKey(Of Data.PersistentObjects.Model.Carpet)(Row, True)
                    If Object.Equals(Carpet, Nothing) Then
                        ' A missing carpet is created under the requested key, with the Guid.Empty
                        ' category and one Task for the default service.
                        Carpet = New Data.PersistentObjects.Model.Carpet(.Session)
                        With Carpet
                            .OID = Row
                            .Categorie = NoCategorie
                        End With
                        Dim Task As New Model.Task(Carpet.Session, Carpet, DefaultService)
                        Carpet.CarpetDetails.Add(Task)
                    ElseIf Not Object.Equals(Carpet, Nothing) AndAlso Carpet.SquareMeters = 0 Then 'Revise
                        ' A category is overwritten only if its key is Guid.Empty; a carpet that
                        ' already has another category keeps it, and a warning is shown.
                        If Carpet.Categorie.OID = Guid.Empty Then Carpet.Categorie = NoCategorie Else UiHelper.ShowMessageBox("Κατηγορία είδους", "Το είδος έχει ήδη άλλη κατηγορία", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' If the carpet has an M2-type task, the first such task is switched to
                        ' the default service; otherwise a new default-service task is added.
                        If (From Task In Carpet.CarpetDetails Where Task.Service.ServiceType = ServiceTypes.M2).Count > 0 Then
                            Dim TaskM As Model.Task = (From Task In Carpet.CarpetDetails Where Task.Service.ServiceType = ServiceTypes.M2 Select Task).FirstOrDefault
                            TaskM.Service = DefaultService
                        Else
                            Dim Task As New Model.Task(Carpet.Session, Carpet, DefaultService)
                            Carpet.CarpetDetails.Add(Task)
                        End If
                    End If


                    ' The receipt's own incomings are searched first, so a carpet already on this
                    ' receipt is not added twice.
                    Dim inc As Incoming = (From incom As Incoming In .Incomings Where incom.Carpet.OID = Carpet.OID Select incom).FirstOrDefault
                    If Object.Equals(inc, Nothing) Then
                        Dim q1 As New XPQuery(Of Incoming)(.Session)
                        ' With no local match, the whole session is queried for any Incoming of
                        ' the same carpet, whichever receipt it belongs to.
                        Dim SameCarpet As Incoming = (From inc1 As Incoming In q1.Where(Function(inc2) inc2.Carpet.OID = Carpet.OID) Select inc1).FirstOrDefault

                        If Not Object.Equals(SameCarpet, Nothing) Then
                            ' An orphan incoming is claimed silently: once its Receipt is this
                            ' document, the OID check below is equal and no prompt appears.
                            If Object.Equals(SameCarpet.Receipt, Nothing) Then SameCarpet.Receipt = Document
                            If Object.Equals(Document.OID, SameCarpet.Receipt.OID) = False Then
                                Dim str1 As String = String.Format("Το είδος με κωδικό {0} είναι ήδη καταχωρημένο !", CType(Carpet, Data.PersistentObjects.Model.Carpet).OID)
                                Dim str2 As String = String.Format("{0} {1:dd/MM/yyyy} No : {2}", SameCarpet.Receipt.ACCEPTER.FullName, SameCarpet.Receipt.PUBLISHED, SameCarpet.Receipt.NUMBER)
                                str1 = String.Format("{0}{1}{2} ", str1, vbLf, str2)
                                str1 = String.Format("{0}{1}{2}", str1, vbLf, "Θέλετε να μεταφερθεί σε αυτό το παραστατικό ?")
                                ' Only on Yes is the incoming moved to this receipt; No leaves it
                                ' on the receipt that holds it.
                                Select Case UiHelper.ShowMessageBox("Ελεγχος καταχώρησης είδους", str1, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                    Case DialogResult.Yes
                                        SameCarpet.Receipt = Document
                                        Document.Incomings.Add(SameCarpet)
                                    Case DialogResult.No
                                End Select
                            End If
                        Else
                            Select Case FirstTimeCarp
                                Case True
                                    ' Reached only when no Incoming exists anywhere for the
                                    ' carpet.
                                    inc = New Incoming(.Incomings.Session, Document, Carpet)
                                    .Incomings.Add(inc)
                            End Select
                        End If
                    End If
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Εισαγωγή ειδών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    Editor.Cursor = Cursors.Default
                End Try
            Next

        End With
    End Sub

    Private Sub oRecordEditor_BindingsRemoved()
        ' Pairs with the AddHandler in oRecordEditor_BindingsApplied, so Record_Changed stays
        ' subscribed at most once per binding.
        RemoveHandler Datasource.Changed, AddressOf Record_Changed
    End Sub
    ''' <summary>
    ''' Resolves the lookup control named "Invoices_TYPE" from the layout.
    ''' </summary>
    Private ReadOnly Property DocumentType As UI.BaseObjects.oGridLookupEdit
        Get
            Return Editor.LayoutControl.Controls.Item("Invoices_TYPE")
        End Get
    End Property
    Private Sub oRecordEditor_BindingsApplied()
        ' When the receipt has an ACCEPTER, the delivery address lookup shows only rows whose
        ' Customer.OID is the all-zero GUID or the accepter's key. For an accepter with key X, the
        ' filter is "[Customer.OID] in ('00000000-…','X')". Without an accepter, the filter is
        ' left as it was.
        With CType(Editor.LayoutControl.Controls.Item("Receipts_DeliveryAddress"), UI.BaseObjects.oGridLookupEdit)
            If Not Object.Equals(CType(Editor.Datasource, Model.Receipt).ACCEPTER, Nothing) Then
                Dim CustomerID As Guid = CType(Editor.Datasource, Model.Receipt).ACCEPTER.OID
                Dim str As String = String.Format("[Customer.OID] in ('00000000-0000-0000-0000-000000000000','{0}')", CustomerID.ToString)
                CType(CType(.Properties, RepositoryItemGridLookUpEditBase).View, GridView).Columns.ColumnByFieldName("Customer.OID").FilterInfo = New ColumnFilterInfo(str)
            End If
        End With
        With DocumentType
            CType(CType(.Properties, RepositoryItemLookUpEditBase).DataSource, XPCollection).Filter = TypeCriteria
        End With
        ' The lock is applied before the handler is attached, so an already printed receipt opens
        ' locked, and later PRINTED changes re-lock through Record_Changed.
        LockIfPrinted()
        AddHandler Datasource.Changed, AddressOf Record_Changed
    End Sub

    Private Sub Record_Changed(sender As Object, e As ObjectChangeEventArgs)
        ' Only "PRINTED" triggers any work; "PreNumbered" matches but does nothing.
        Select Case e.PropertyName
            Case "PRINTED"
                LockIfPrinted()
            Case "PreNumbered"
        End Select
    End Sub

    Private Sub oRecordEditor_OnInsertKeyPressed()
        ' The receipt is handed to the uc_QuickEntry at index 1 of the dialog's controls before
        ' the dialog is shown.
        With CType(AddCarpets.Controls(1), uc_QuickEntry)
            .Assign(CType(Editor.Datasource, Model.Receipt))
        End With
        Select Case AddCarpets.ShowDialog
            Case DialogResult.OK
                ' Pending binding edits are committed first, so ImportCarpets works on the current
                ' field values.
                Editor.BindingContext(Datasource).EndCurrentEdit()
                ImportCarpets()
            Case DialogResult.Cancel

        End Select
    End Sub
    ''' <summary>
    ''' Sets ReadOnly from PRINTED on each matching control, so it unlocks as well as locks. PRINTED
    ''' True makes the editors and grid views read-only, and False makes them editable again.
    ''' </summary>
    Private Sub LockIfPrinted()
        For Each ctr As Object In Editor.LayoutControl.Controls
            Try
                Dim t As Type = ctr.GetType
                Dim b1 As Boolean
                ' The check compares exact runtime types, so subclasses of these editors are not
                ' matched.
                b1 = t = GetType(oTextEdit) _
                OrElse t = GetType(oGridLookupEdit) OrElse t = GetType(oDateEdit) _
                    OrElse t = GetType(oButtonEdit) OrElse t = GetType(oMemoEdit) OrElse t = GetType(oPictureEdit)
                If b1 = True Then
                    ' ctr is typed Object, so field is resolved late-bound. Controls whose field
                    ' name is listed in LockedAnyway are skipped and keep their current state.
                    If Not Object.Equals(ctr.field, Nothing) AndAlso Not Object.Equals(ctr.field.Name, Nothing) Then
                        If Not LockedAnyway.Contains(ctr.field.Name) Then
                            CType(ctr, BaseEdit).ReadOnly = CType(Datasource, Model.Invoice).PRINTED
                        End If
                    End If
                Else
                    b1 = t = GetType(DevExpress.XtraGrid.GridControl)
                    If b1 = True Then
                        CType(CType(CType(ctr, DevExpress.XtraGrid.GridControl).MainView, GridView).OptionsBehavior, DevExpress.XtraGrid.Views.Grid.GridOptionsBehavior).ReadOnly = CType(Datasource, Model.Invoice).PRINTED
                    End If
                End If
            Catch ex As Exception
                ' An error is reported per control, and the loop continues with the remaining
                ' controls.
                UiHelper.ShowMessageBox("Κλείδωμα πεδίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        Next
    End Sub
    Private Sub BandedView_RowCellClick(sender As Object, e As RowCellClickEventArgs)
        Select Case e.Column.FieldName
            Case "Carpet.SafeKeeping"
                ' When Me(e.RowHandle) is True, the grid handles the click normally. Otherwise the
                ' click is consumed and the flag is toggled by hand.
                If Me(e.RowHandle) = True Then
                    e.Handled = False
                Else
                    e.Handled = True
                    Try
                        BandedView.GridControl.Cursor = Cursors.WaitCursor
                        ' The row handle is used directly as the index into the bound
                        ' XPCollection.
                        Dim Incomings As XPCollection(Of Incoming) = BandedView.GridControl.DataSource
                        With Incomings(e.RowHandle).Carpet
                            ' The member is set by e.Column.Name, not FieldName, so the column's
                            ' Name must match the carpet member.
                            .SetMemberValue(e.Column.Name, Not .SafeKeeping)
                        End With
                        BandedView.RefreshEditor(True)
                        Dim CarpInfo As CarpetInfos = New CarpetInfos(Incomings(e.RowHandle).Carpet, Datasource.Pricelist)
                        ' After the toggle, the carpet's tasks are recalculated against the
                        ' receipt's Pricelist with UpdateOption.All.
                        CarpInfo.CalculateTasks(False, ServiceInfos.UpdateOption.All)
                        Incomings = Nothing
                    Catch ex As Exception

                    Finally
                        ' The Finally runs even if the toggle or recalculation throws, so the row
                        ' is redrawn and the cursor restored.
                        BandedView.RefreshRow(e.RowHandle)
                        BandedView.GridControl.Cursor = Cursors.Default
                    End Try
                End If
        End Select
    End Sub
End Class
End Namespace
