' Keeps a delivery's money fields and its grid of Outgoing rows consistent. Amounts follow one
' chain: Gross, then Discount, then Net, then PreTax (Net plus OtherCharges), then Tax (PreTax
' times a VAT rate from dbHelper.Vat for the company's country, the accepter's tax status and
' PUBLISHED), then Payable (PreTax plus Tax), then Total (Payable minus Deposit). Editing any
' header amount fixes that value, works backward to the discount and forward to the total. Grid
' handlers recompute each row's discount and net, refresh the column summary and copy the NetValue
' sum into the header's GrossAmount. Most paths end in CalculatePayments and a binding commit or
' refresh.
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Linq
Imports System.Windows.Forms.VisualStyles
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Layout
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting.Native
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils

Namespace Helpers.RecordEditors

    Partial Public Class Delivery
        Inherits RecordEditorHelper

        ''' <summary>
        ''' Dispatches on the edited field's name. The early exits mean that with no grid rows even
        ''' header-only edits such as Deposit recompute nothing.
        ''' </summary>
        Private Sub CalculateDelivery(ByVal sender As oTextEdit)
            Dim rec As Object = Editor.BindingContext(Editor.Datasource).Current
            If Equals(sender, Nothing) Then Exit Sub
            If BandedView.RowCount = 0 Then Exit Sub
            Select Case sender.Field.Name
                Case "GrossAmount"
                    ' Turns the typed gross into one discount rate for every row: with a NetValue
                    ' sum of 1000 and a typed 900, Delta is 100 and Rate is 10.00.
                    Dim Delta = CType(DirectCast(BandedView.Columns.ColumnByFieldName("NetValue"), GridColumn).SummaryItem.SummaryValue - sender.EditValue, Decimal)
                    Dim Rate = System.Math.Round(((Delta / DirectCast(BandedView.Columns.ColumnByFieldName("NetValue"), GridColumn).SummaryItem.SummaryValue) * 100), 2)
                    For c = 0 To BandedView.RowCount - 1
                        Dim obj As Outgoing = CType(BandedView.GetRow(c), Outgoing)
                        With obj
                            .DiscountRate = Rate
                            ' Each row keeps its GrossValue and takes the shared rate: GrossValue
                            ' 250 at 10% gives Discount 25 and NetValue 225.
                            .Discount = System.Math.Round(((.GrossValue * .DiscountRate) / 100), 2)
                            .NetValue = (obj.GrossValue - obj.Discount)
                        End With
                    Next
                    ' The summary must be refreshed before it is read back. The header gross is
                    ' therefore the rounded sum of the rewritten rows, which can differ by cents
                    ' from the typed value.
                    BandedView.UpdateSummary()
                    With Datasource
                        .GrossAmount = DirectCast(BandedView.Columns.ColumnByFieldName("NetValue"), GridColumn).SummaryItem.SummaryValue
                        ' The header's own DiscountRate is applied again, on top of the row
                        ' discounts just set.
                        .Discount = Math.Round(((.GrossAmount * .DiscountRate) / 100), 2)
                        .NetAmount = .GrossAmount - .Discount
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        ' The rate is used as a fraction: PreTax 500 at 0.2 gives Tax 100, Payable
                        ' 600 and, with Deposit 50, Total 550.
                        .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED)), 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = (.PayableAmount - .Deposit)
                    End With
                ' Forward only: Gross 1000 at rate 5 gives Discount 50 and Net 950, then tax and
                ' totals follow.
                Case "DiscountRate"
                    With Datasource
                        .DiscountRate = CType(sender.EditValue, Decimal)
                        .Discount = Math.Round(((.GrossAmount * sender.EditValue) / 100), 2)
                        .NetAmount = .GrossAmount - .Discount
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED)), 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = (.PayableAmount - .Deposit)
                    End With
                Case "Discount"
                    With Datasource
                        .Discount = sender.EditValue
                        ' The rate is back-derived by dividing by GrossAmount, so this path
                        ' expects a nonzero gross: Discount 80 on 1000 gives 8.00.
                        .DiscountRate = Math.Round(((.Discount / .GrossAmount) * 100), 2)
                        .NetAmount = .GrossAmount - .Discount
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED)), 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = (.PayableAmount - .Deposit)
                    End With
                Case "NetAmount"
                    With Datasource
                        .NetAmount = sender.EditValue
                        ' A typed net fixes the discount as the gap to gross: Gross 1000 and Net
                        ' 920 give Discount 80 and rate 8.00.
                        .Discount = (.GrossAmount - .NetAmount)
                        .DiscountRate = Math.Round(((.Discount / .GrossAmount) * 100), 2)
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED)), 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = (.PayableAmount - .Deposit)
                    End With
                Case "TransFee", "OtherCharges"
                    With Datasource
                        ' SetMemberValue writes whichever member was edited, but PreTax reads only
                        ' OtherCharges, so a TransFee edit reruns the chain with OtherCharges
                        ' unchanged.
                        .SetMemberValue(sender.Field.Name, sender.EditValue)
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED)), 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = (.PayableAmount - .Deposit)
                    End With

                Case "PreTaxAmount"
                    With Datasource
                        If sender.EditValue > (.NetAmount + .OtherCharges) Then
                            .PreTaxAmount = sender.EditValue
                        Else
                            .PreTaxAmount = sender.EditValue
                        End If
                        ' PreTax is taken as given: Net is what remains after OtherCharges, and
                        ' the discount and rate are back-derived from it before tax is recomputed
                        ' forward.
                        .NetAmount = .PreTaxAmount - .OtherCharges
                        .Discount = (.GrossAmount - .NetAmount)
                        .DiscountRate = Math.Round(((.Discount / .GrossAmount) * 100), 2)
                        .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED)), 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = (.PayableAmount - .Deposit)
                    End With

                Case "PayableAmount"
                    With Datasource
                        .PayableAmount = sender.EditValue
                        ' Extracts the tax from a tax-inclusive amount: Payable 600 at 0.2 gives a
                        ' rounded base of 500 and Tax 100, so PreTax plus Tax equals Payable
                        ' exactly.
                        .Tax = (.PayableAmount - Math.Round((.PayableAmount / (1 + dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED))), 2))
                        .PreTaxAmount = (.PayableAmount - .Tax)
                        .NetAmount = .PreTaxAmount - .OtherCharges
                        .Discount = (.GrossAmount - .NetAmount)
                        .DiscountRate = Math.Round(((.Discount / .GrossAmount) * 100), 2)
                        .NetAmount = .GrossAmount - .Discount
                        .Total = (.PayableAmount - .Deposit)
                    End With
                Case "Tax"
                    With Datasource
                        .Tax = sender.EditValue
                        ' Dividing by rate times 100 and multiplying by 100 amounts to Tax divided
                        ' by rate: Tax 100 at 0.2 gives PreTax 500. Payable is then rebuilt as
                        ' their sum.
                        .PreTaxAmount = Math.Round(((.Tax / (dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED) * 100)) * 100), 2)
                        .NetAmount = .PreTaxAmount - .OtherCharges
                        .Discount = (.GrossAmount - .NetAmount)
                        .DiscountRate = Math.Round(((.Discount / .GrossAmount) * 100), 2)
                        .NetAmount = .GrossAmount - .Discount
                        .PayableAmount = (.PreTaxAmount + .Tax)
                        .Total = (.PayableAmount - .Deposit)
                    End With
                ' Only Total depends on Deposit, so no other amount changes.
                Case "Deposit"
                    With Datasource
                        .Deposit = sender.EditValue
                        .Total = (.PayableAmount - .Deposit)
                    End With
                Case "Total"
                    With Datasource
                        .Total = sender.EditValue
                        ' Adds the deposit back to get Payable: Total 550 with Deposit 50 gives
                        ' 600, which is then split into tax and base as in the Payable case.
                        .PayableAmount = (sender.EditValue + .Deposit)
                        .Tax = Math.Round((.PayableAmount - (.PayableAmount / (1 + dbHelper.Vat(Datasource.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED)))), 2)
                        .PreTaxAmount = (.PayableAmount - .Tax)
                        .NetAmount = .PreTaxAmount - .OtherCharges
                        .Discount = (.GrossAmount - .NetAmount)
                        .DiscountRate = Math.Round(((.Discount / .GrossAmount) * 100), 2)
                    End With
            End Select
            ' Runs after every branch, so payments see the new amounts. EndCurrentEdit then pushes
            ' the changed values through the binding.
            CalculatePayments()
            Editor.BindingContext(Datasource).EndCurrentEdit()
        End Sub
        ''' <summary>
        ''' Fires while a cell is being edited. For Advance, the summary and sums are updated before
        ''' the edit is committed, and CellValueChanged repeats this for the final value.
        ''' </summary>
        Private Sub BandedView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles BandedView.CellValueChanging
            Dim rec As Outgoing = CType(BandedView.GetRow(e.RowHandle), Outgoing)
            Dim key = e.Column.FieldName
            Select Case key
                Case "Advance"
                    BandedView.UpdateSummary()
                    CalculateSums()
            End Select
        End Sub
        ''' <summary>
        ''' Recomputes only the edited row. The header is left to the RowUpdated handler once the
        ''' row is posted by UpdateCurrentRow.
        ''' </summary>
        Private Sub View_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedView.CellValueChanged
            Select Case e.Column.FieldName
                Case "DiscountRate"
                    Dim obj As Outgoing = DirectCast(BandedView.GetRow(e.RowHandle), Outgoing)
                    With obj
                        ' GrossValue 200 at a rate of 15 gives Discount 30 and NetValue 170.
                        .Discount = Math.Round(((obj.GrossValue * e.Value) / 100), 2)
                        .NetValue = (obj.GrossValue - obj.Discount)
                    End With
                    BandedView.UpdateSummary()
                    BandedView.UpdateCurrentRow()
                Case "Discount"
                    Dim obj As Outgoing = DirectCast(BandedView.GetRow(e.RowHandle), Outgoing)
                    With obj
                        ' The rate is back-derived from the typed discount, so the row needs a
                        ' nonzero GrossValue.
                        .DiscountRate = Math.Round(((.Discount / .GrossValue) * 100), 2)
                        .NetValue = (obj.GrossValue - obj.Discount)
                    End With
                    BandedView.UpdateSummary()
                    BandedView.UpdateCurrentRow()
                Case "NetValue"
                    Dim obj As Outgoing = DirectCast(BandedView.GetRow(e.RowHandle), Outgoing)
                    With obj
                        ' A typed net fixes the row discount as the gap to GrossValue, and the
                        ' rate follows from that discount.
                        .Discount = (.GrossValue - .NetValue)
                        .DiscountRate = Math.Round(((.Discount / .GrossValue) * 100), 2)
                    End With
                    BandedView.UpdateSummary()
                    BandedView.UpdateCurrentRow()
                Case "Advance"
                    BandedView.UpdateSummary()
                    CalculateSums()
            End Select
        End Sub
        ''' <summary>
        ''' After a row is posted, the header gross is rebuilt from the NetValue summary while the
        ''' header's existing DiscountRate is kept. The same forward chain as the GrossAmount edit
        ''' then runs, and the CurrencyManager refresh makes bound editors show the new totals.
        ''' </summary>
        Private Sub View_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles BandedView.RowUpdated
            With CType(e.Row, Outgoing).Delivery
                .GrossAmount = DirectCast(BandedView.Columns.ColumnByFieldName("NetValue"), GridColumn).SummaryItem.SummaryValue
                .Discount = Math.Round(((.GrossAmount * .DiscountRate) / 100), 2)
                .NetAmount = .GrossAmount - .Discount
                .PreTaxAmount = .NetAmount + .OtherCharges
                .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED)), 2)
                .PayableAmount = .PreTaxAmount + .Tax
                .Total = (.PayableAmount - .Deposit)
            End With

            CalculatePayments()
            Editor.CurrencyManager.Refresh()
        End Sub
        ''' <summary>
        ''' Has no Handles clause, so it runs only when subscribed with AddHandler. It rebuilds the
        ''' header from the remaining rows' summary.
        ''' </summary>
        Private Sub View_RowDeleted(ByVal sender As Object, ByVal e As RowDeletedEventArgs)
            With CType(e.Row, Outgoing).Delivery
                .GrossAmount = DirectCast(BandedView.Columns.ColumnByFieldName("NetValue"), GridColumn).SummaryItem.SummaryValue
                .Discount = Math.Round(((.GrossAmount * .DiscountRate) / 100), 2)
                .NetAmount = .GrossAmount - .Discount
                .PreTaxAmount = .NetAmount + .OtherCharges
                .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED)), 2)
                .PayableAmount = .PreTaxAmount + .Tax
                .Total = (.PayableAmount - .Deposit)
            End With
            CalculatePayments()
            Editor.CurrencyManager.Refresh()
        End Sub

        ''' <summary>
        ''' Deleting a charge changes no delivery amounts, only the payments.
        ''' </summary>
        Private Sub ChargesView_RowDeleted(sender As Object, e As RowDeletedEventArgs)
            CalculatePayments()
            Editor.CurrencyManager.Refresh()
        End Sub

        ''' <summary>
        ''' Only a change to PRINTED reaches LockIfPrinted, and every other property change is
        ''' ignored.
        ''' </summary>
        Private Sub Record_Changed(ByVal sender As Object, ByVal e As ObjectChangeEventArgs)
            If e.PropertyName = "PRINTED" Then
                LockIfPrinted()
            End If
        End Sub

        ''' <summary>
        ''' Works on the focused grid row. The row's gross is the sum of its carpet detail values,
        ''' and its current DiscountRate is reapplied before the header is rebuilt from the
        ''' refreshed summary.
        ''' </summary>
        Public Sub RefreshValue(ByRef Row As Object)
            With DirectCast(BandedView.GetFocusedRow(), Outgoing)
                .GrossValue = .Carpet.CarpetDetails.Sum(Function(t) t.Value)
                .Discount = Math.Round(((.GrossValue * .DiscountRate) / 100), 2)
                .NetValue = (.GrossValue - .Discount)
                ' The summary has to include the new row net before the header gross reads it
                ' below.
                BandedView.UpdateSummary()
                BandedView.UpdateCurrentRow()
                With .Delivery
                    .GrossAmount = DirectCast(BandedView.Columns.ColumnByFieldName("NetValue"), GridColumn).SummaryItem.SummaryValue
                    .Discount = Math.Round(((.GrossAmount * .DiscountRate) / 100), 2)
                    .NetAmount = .GrossAmount - .Discount
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    .Tax = Math.Round((.PreTaxAmount * dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED)), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = (.PayableAmount - .Deposit)
                End With
            End With
            ' Returns the UI to the owning container once the header amounts are settled.
            UiHelper.View.ActivateContainer(Owner)
        End Sub
        ''' <summary>
        ''' Recomputes nothing; it returns to the owner and puts focus back on the Outgoings grid.
        ''' </summary>
        Public Sub CancelChanges(ByRef Row As Object)
            UiHelper.View.ActivateContainer(Owner)
            Outgoings.Focus()
        End Sub

        ''' <summary>
        ''' PUBLISHED is an input to the VAT lookup, so a change reruns the calculation through the
        ''' DiscountRate editor, which recomputes from the gross and current rate.
        ''' </summary>
        Private Sub Published_Validating(sender As Object, e As CancelEventArgs)
            Dim tb As oTextEdit = DirectCast(Editor.LayoutControl.Controls("Delivery_DiscountRate"), oTextEdit)
            ' The commit must come first, so that dbHelper.Vat reads the new PUBLISHED value
            ' rather than the old one.
            Editor.BindingContext(Datasource).EndCurrentEdit()
            ' If no control named Delivery_DiscountRate exists, tb is Nothing and
            ' CalculateDelivery returns without changing anything.
            CalculateDelivery(tb)
        End Sub
    End Class
End Namespace
