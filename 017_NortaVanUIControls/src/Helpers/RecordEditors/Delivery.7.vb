' Keeps the delivery invoice's carpet lines, extra charges and payments consistent while the user
' edits them in grids. The two service-change routines walk the selected rows of the banded items
' grid, rewrite each carpet's cleaning tasks, recompute the row's gross, discount and net values,
' and then call CalculateSums once for the whole invoice. The initialisers attach cell, row and
' navigator handlers and swap key columns for lookup editors fed by XPCollections on the editor's
' unit of work. Every grid shares one navigator handler, which blocks all edits once the invoice
' is printed.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Core.General
Imports NortaVan.UI.Controls.Dialogs
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data.Filtering

Namespace Helpers.RecordEditors
Partial Public Class Delivery
    Inherits RecordEditorHelper

#Region "Delivery Items"

    ''' <summary>
    ''' Αλλαγή υπηρεσίας και μονάδας
    ''' </summary>
    Private Sub ChangeServiceAndUnit(ByVal Service As Data.PersistentObjects.Model.Service,
                                     ByVal Unit As Core.General.Units)
        Try
            UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            ' The items grid is the helper's BandedView, reached through the editor's own Delivery
            ' helper and treated as a plain GridView, so selection and row access work the same as
            ' in the other grids.
            Dim view As GridView = DirectCast(DirectCast(Me.Editor.EditorHelper, Delivery).BandedView, GridView)
            ' The pricelist of the invoice's ACCEPTER is only a fallback. It is used for any
            ' carpet that has no matching pickup record.
            Dim price As Data.PersistentObjects.Model.Pricelist = DirectCast(Datasource, Data.PersistentObjects.Model.Invoice).ACCEPTER.Pricelist
            ' With no rows selected, the loop body never runs and only CalculateSums and the
            ' cursor reset take effect.
            Dim selectedrows() As Integer = view.GetSelectedRows
            Dim i% = 0
            While i < selectedrows.Length
                Dim j As Integer = selectedrows(i)
                ' Any exception on one row is swallowed. The rest of that row's updates are
                ' skipped and the loop moves on to the next selected row.
                Try
                    Dim outgoing As Outgoing = DirectCast(view.GetRow(j), Outgoing)

                    'carpet info
                    Dim singleTASKs As List(Of Task) = outgoing.Carpet.CarpetDetails.Where(Function(t As Task) t.Service.OID = Guid.Empty).ToList
                    Dim carpets As List(Of Task) = outgoing.Carpet.CarpetDetails.Where(Function(t As Task) t.Service.ServiceType = ServiceTypes.CarpetCleaning).ToList
                    'carpet info

                    'get pickup price
                    Dim x = New XPQuery(Of Incoming)(outgoing.Session).Where(Function(inc As Incoming) inc.Carpet.OID = outgoing.Carpet.OID).Select(Function(inc As Incoming) inc).FirstOrDefault
                    Dim cost As Data.PersistentObjects.Model.Pricelist
                    ' If a pickup exists, the carpet is priced with its receipt's pricelist, so
                    ' the delivery keeps the price agreed at pickup. Otherwise it uses the
                    ' customer's pricelist.
                    If Not Object.Equals(x, Nothing) Then
                        cost = x.Receipt.Pricelist
                    Else
                        cost = price
                    End If
                    'get pickup price

                    If singleTASKs.Count > 0 Then
                        For z% = singleTASKs.Count - 1 To 0 Step -1
                            singleTASKs(z).Delete()
                        Next
                    End If
                    ' The number of existing cleaning tasks decides the case. With none, one is
                    ' created. With one, it is edited in place. With several, all are replaced by
                    ' a single new task.
                    Select Case carpets.Count
                        Case 0
                            'add task
                            Dim task As New Task(outgoing.Session)
                            With task
                                .OID = Guid.NewGuid
                                .Carpet = outgoing.Carpet
                                .Service = Service
                                .Unit = Unit
                            End With
                            Dim info As New CarpetInfos(outgoing.Carpet, cost)
                            ' The task is priced with the chosen pricelist before it is added to
                            ' the carpet, so its Value is already set when the totals are summed
                            ' below.
                            info.CalculateTask(task, False, cost, False)
                            outgoing.Carpet.CarpetDetails.Add(task)
                            'add task
                            Exit Select
                        Case 1
                            ' Pricing is redone only when the service or the unit really changes,
                            ' so picking the same choice again leaves the existing task and its
                            ' value untouched.
                            If Not carpets(0).Service.OID = Service.OID OrElse Not carpets(0).Unit = Unit Then
                                carpets(0).Service = Service
                                carpets(0).Unit = Unit
                                Dim info As New CarpetInfos(outgoing.Carpet, cost)
                                ' Unlike the two branches that create a task, this call passes
                                ' True as the last argument for the task that is edited in place.
                                info.CalculateTask(carpets(0), False, cost, True)
                            End If
                            Exit Select
                        Case Else
                            ' Every duplicate cleaning task is deleted, so the carpet ends up with
                            ' exactly one, built the same way as in the empty case.
                            For z% = carpets.Count - 1 To 0 Step -1
                                carpets(z).Delete()
                            Next

                            'add task
                            Dim task As New Task(outgoing.Session)
                            With task
                                .OID = Nothing
                                .Carpet = outgoing.Carpet
                                .Service = Service
                                .Unit = Unit
                            End With
                            Dim info As New CarpetInfos(outgoing.Carpet, cost)
                            info.CalculateTask(task, False, cost, False)
                            outgoing.Carpet.CarpetDetails.Add(task)
                            'add task
                    End Select
                    ' Gross is the sum of every remaining task value, not only the cleaning task.
                    ' For example, gross 40 at DiscountRate 0.125 gives Discount 5.00 and NetValue
                    ' 35.00.
                    outgoing.GrossValue = outgoing.Carpet.CarpetDetails.Sum(Function(o As Task) o.Value)
                    outgoing.Discount = Math.Round(outgoing.GrossValue * outgoing.DiscountRate, 2)
                    outgoing.NetValue = Math.Round(outgoing.GrossValue - outgoing.Discount, 2)
                    ' Redraws only this row. The invoice totals wait until every row is done.
                    view.RefreshRow(j)
                Catch ex As Exception
                End Try
                i += 1
            End While
            ' Invoice-level totals are recalculated once, after all selected rows have been
            ' processed.
            CalculateSums()
        Catch ex As Exception
            ' Reached only for failures outside the per-row Try, such as the casts of the view or
            ' of Datasource. The message text is the exception's own.
            UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in every case, so the wait cursor never stays on after an error.
            UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Αλλαγή υπηρεσιας
    ''' </summary>
    Friend Sub ChangeService(ByVal Service As Data.PersistentObjects.Model.Service)
        ' Unlike ChangeServiceAndUnit, this keeps each task's unit and the number of tasks,
        ' replaces only the service of cleaning tasks, and prices them without passing a
        ' pricelist.
        Try
            UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            Dim view As GridView = DirectCast(DirectCast(Me.Editor.EditorHelper, Delivery).BandedView, GridView)
            Dim selectedrows() As Integer = view.GetSelectedRows
            Dim i% = 0
            While i < selectedrows.Length
                Dim j As Integer = selectedrows(i)
                Try
                    Dim outgoing As Outgoing = DirectCast(view.GetRow(j), Outgoing)
                    ' Every cleaning task of the carpet is changed, not just the first one. Tasks
                    ' of other service types keep their values and still count in the gross total.
                    For Each task As Task In outgoing.Carpet.CarpetDetails
                        If task.Service.ServiceType = ServiceTypes.CarpetCleaning Then
                            task.Service = Service
                            Dim info As New CarpetInfos(outgoing.Carpet)
                            info.CalculateTask(task, False, Nothing, False)
                        End If
                    Next
                    ' Recomputes the row totals the same way as ChangeServiceAndUnit, including
                    ' rounding to two decimals.
                    outgoing.GrossValue = outgoing.Carpet.CarpetDetails.Sum(Function(o As Task) o.Value)
                    outgoing.Discount = Math.Round(outgoing.GrossValue * outgoing.DiscountRate, 2)
                    outgoing.NetValue = Math.Round(outgoing.GrossValue - outgoing.Discount, 2)
                    view.RefreshRow(j)
                Catch ex As Exception

                End Try
                i += 1
            End While
            CalculateSums()
        Catch ex As Exception
            UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Grid_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs)
        ' A printed invoice blocks every navigator button. Setting Handled stops the grid from
        ' performing the action.
        If DirectCast(Datasource, Data.PersistentObjects.Model.Invoice).PRINTED Then
            e.Handled = True
            UiHelper.ShowMessageBox("Ελεγχος εγγραφών", "Το παραστατικό έχει εκτυπωθεί . Δεν είναι δυνατή η μεταβολή των ειδών", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Append goes ahead. Remove goes ahead only after confirmation. For any other button
            ' type, Handled is left as the grid set it.
            Select Case e.Button.ButtonType
                Case NavigatorButtonType.Append
                    e.Handled = False
                Case NavigatorButtonType.Remove
                    ' Answering No marks the click handled, so the selected rows are kept.
                    If UiHelper.ShowMessageBox("Διαγραφή είδους", "Θέλετε να διαγράψετε τις επιλεγμένες εγγραφές", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        e.Handled = False
                    Else
                        e.Handled = True
                    End If
            End Select
        End If
    End Sub

#End Region

#Region "Charges"

    ''' <summary>
    ''' Wires the charges grid. The same navigator handler as the other grids means printed invoices
    ''' also lock charges.
    ''' </summary>
    Private Sub Charges_Initialize()

        AddHandler ChargesView.CellValueChanged, AddressOf ChargesView_CellValueChanged
        AddHandler ChargesView.RowDeleted, AddressOf ChargesView_RowDeleted
        AddHandler ChargesView.GridControl.EmbeddedNavigator.ButtonClick, AddressOf Grid_EmbeddedNavigator_ButtonClick
        ChargesView.GridControl.UseEmbeddedNavigator = True

        With ChargesView
            .OptionsBehavior.Editable = True
        End With

        Dim column As GridColumn = ChargesView.Columns.ColumnByFieldName("Item!Key")
        Dim repositoryItemSearchLookUpEdit As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
        With repositoryItemSearchLookUpEdit
            ' Items offered for a charge are narrowed by a criterion on IsExtraCharge, loaded
            ' through the editor's unit of work so the chosen objects belong to the session being
            ' edited.
            .DataSource = New XPCollection(Of Item)(Editor.uow, New BinaryOperator("IsExtraCharge", True, BinaryOperatorType.GreaterOrEqual), New SortProperty() {})
            .ValueMember = "OID"
            .DisplayMember = "CodeAndName"
            With DirectCast(.View, GridView)
                With .Columns
                    .Add(New GridColumn() With {.FieldName = "OID", .Visible = False})
                    .Add(New GridColumn() With {.FieldName = "CodeAndName", .Visible = True})
                End With
                With .OptionsView
                    .ShowIndicator = False
                    .ShowColumnHeaders = False
                End With
            End With
        End With
        ' The lookup is attached only if the view really has an "Item!Key" column. If not, the
        ' column keeps its default editor.
        If Not Object.Equals(column, Nothing) Then column.ColumnEdit = repositoryItemSearchLookUpEdit

        ' This block sets up the bank account lookup on the payments grid, not on the charges
        ' grid.
        Dim column_a As GridColumn = PaymentsView.Columns.ColumnByFieldName("Account!Key")
        If Not Object.Equals(column_a, Nothing) Then
            Dim lookupedit As RepositoryItemGridLookUpEdit = New RepositoryItemGridLookUpEdit
            With lookupedit
                .DataSource = New XPCollection(Of BankAccount)(Editor.uow)
                .ValueMember = "OID"
                .DisplayMember = "DESCRIPTION"
                With DirectCast(.View, GridView)
                    With .Columns
                        .Add(New GridColumn() With {.FieldName = "OID", .Visible = False})
                        .Add(New GridColumn() With {.FieldName = "DESCRIPTION", .Visible = True})
                    End With
                    With .OptionsView
                        .ShowIndicator = False
                        .ShowColumnHeaders = False
                    End With
                End With
            End With
            If Not Object.Equals(column_a, Nothing) Then column_a.ColumnEdit = lookupedit
        End If

    End Sub

    ''' <summary>
    ''' Picking an item copies its price into the charge. Editing Value refreshes the footer summary
    ''' and the current row. Changes to other columns are ignored.
    ''' </summary>
    Private Sub ChargesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Dim charge As ExtraCharge = DirectCast(ChargesView.GetRow(e.RowHandle), ExtraCharge)
        If Object.Equals(charge, Nothing) Then Exit Sub
        Select Case e.Column.FieldName
            Case "Item!Key"
                Dim metadataitem As RepositoryItemSearchLookUpEdit = DirectCast(e.Column.ColumnEdit, RepositoryItemSearchLookUpEdit)
                Dim metadatasource As XPCollection(Of Item) = DirectCast(metadataitem.DataSource, XPCollection(Of Item))
                ' Finds the item by matching its OID to the new cell value in the lookup's own
                ' collection. If nothing matches, the charge keeps its current value.
                Dim value As Item = metadatasource.Where(Function(item As Item) item.OID = e.Value).FirstOrDefault
                If Not Object.Equals(value, Nothing) Then charge.Value = value.Price
            Case "Value"
                GoTo UpdateFooter
            Case Else
                Exit Sub
        End Select
        ' The item branch ends here, so the footer is not refreshed directly after the price is
        ' copied.
        Exit Sub
UpdateFooter:
        ChargesView.UpdateSummary()
        ChargesView.UpdateCurrentRow()
    End Sub

#End Region

#Region "Payments"

    ''' <summary>
    ''' Wires the payments grid the same way as charges, with lookups for payment method and point
    ''' of sale.
    ''' </summary>
    Private Sub Payments_Initialize()

        AddHandler PaymentsView.CellValueChanged, AddressOf Payments_CellValueChanged
        AddHandler PaymentsView.RowUpdated, AddressOf Payments_RowUpdated
        AddHandler PaymentsView.RowDeleted, AddressOf Payments_RowDeleted
        AddHandler PaymentsView.GridControl.EmbeddedNavigator.ButtonClick, AddressOf Grid_EmbeddedNavigator_ButtonClick
        PaymentsView.GridControl.UseEmbeddedNavigator = True

        With PaymentsView
            .OptionsBehavior.Editable = True
        End With

        ' Each lookup is created only when its key column exists in the view.
        Dim column_b As GridColumn = PaymentsView.Columns.ColumnByFieldName("Method!Key")
        If Not Object.Equals(column_b, Nothing) Then
            Dim repositoryItemSearchLookUpEdit As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
            With repositoryItemSearchLookUpEdit
                .DataSource = New XPCollection(Of Data.PersistentObjects.Model.PaymentMethod)(Editor.uow)
                .ValueMember = "OID"
                .DisplayMember = "CodeAndName"
                With DirectCast(.View, GridView)
                    With .Columns
                        .Add(New GridColumn() With {.FieldName = "OID", .Visible = False})
                        .Add(New GridColumn() With {.FieldName = "CodeAndName", .Visible = True})
                    End With
                    With .OptionsView
                        .ShowIndicator = False
                        .ShowColumnHeaders = False
                    End With
                End With
            End With
            If Not Object.Equals(column_b, Nothing) Then column_b.ColumnEdit = repositoryItemSearchLookUpEdit
        End If

        Dim column_c As GridColumn = PaymentsView.Columns.ColumnByFieldName("POS!Key")
        If Not Object.Equals(column_c, Nothing) Then
            Dim repositoryItemSearchLookUpEdit As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
            With repositoryItemSearchLookUpEdit
                .DataSource = New XPCollection(Of POS)(Editor.uow)
                .ValueMember = "OID"
                .DisplayMember = "CodeAndName"
                With DirectCast(.View, GridView)
                    With .Columns
                        .Add(New GridColumn() With {.FieldName = "OID", .Visible = False})
                        .Add(New GridColumn() With {.FieldName = "CodeAndName", .Visible = True})
                    End With
                    With .OptionsView
                        .ShowIndicator = False
                        .ShowColumnHeaders = False
                    End With
                End With
            End With
            If Not Object.Equals(column_c, Nothing) Then column_c.ColumnEdit = repositoryItemSearchLookUpEdit
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the charges handler for payment rows. Only a Value edit refreshes the footer summary
    ''' and the current row.
    ''' </summary>
    Private Sub Payments_CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Dim c As Data.PersistentObjects.Model.iPayment = DirectCast(PaymentsView.GetRow(e.RowHandle), Data.PersistentObjects.Model.iPayment)
        If Object.Equals(c, Nothing) Then Exit Sub
        Select Case e.Column.FieldName
            Case "Item!Key"
                Dim metadataitem As RepositoryItemSearchLookUpEdit = DirectCast(e.Column.ColumnEdit, RepositoryItemSearchLookUpEdit)
                Dim metadatasource As XPCollection(Of Item) = DirectCast(metadataitem.DataSource, XPCollection(Of Item))
                Dim value As Item = metadatasource.Where(Function(item As Item) item.OID = e.Value).FirstOrDefault
                If Not Object.Equals(value, Nothing) Then c.Value = value.Price
            Case "Value"
                GoTo UpdateFooter
            Case Else
                Exit Sub
        End Select
        Exit Sub
UpdateFooter:
        PaymentsView.UpdateSummary()
        PaymentsView.UpdateCurrentRow()
    End Sub

    ''' <summary>
    ''' Refreshing the editor's currency manager makes its bound controls pick up the updated
    ''' payment.
    ''' </summary>
    Private Sub Payments_RowUpdated(sender As Object, e As RowObjectEventArgs)
        Editor.CurrencyManager.Refresh()
    End Sub

    ''' <summary>
    ''' Payment totals are recalculated before the refresh, so the bound controls show the totals
    ''' without the deleted row.
    ''' </summary>
    Private Sub Payments_RowDeleted(sender As Object, e As DevExpress.Data.RowDeletedEventArgs)
        CalculatePayments()
        Editor.CurrencyManager.Refresh()
    End Sub

#End Region

End Class
End Namespace
