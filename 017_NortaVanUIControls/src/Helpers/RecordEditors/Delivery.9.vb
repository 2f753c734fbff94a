' Validates and recalculates a delivery invoice's amount fields as the user edits them, and sets
' up the editor's lookups when bindings are applied. Each amount editor raises Validating on every
' change. Validating rejects out-of-range values and then calls CalculateDelivery. Validated
' recalculates once more. Nothing is checked or recalculated once the invoice is marked PRINTED.
' BindingsApplied subscribes Record_Changed to the record's Changed event, and BindingsRemoved
' unsubscribes it, so the two must run in pairs.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraEditors.Repository
Imports NortaVan.Data.Tables

Namespace Helpers.RecordEditors

    Partial Public Class Delivery
        Inherits RecordEditorHelper

        'oTextEditor_Validating
        Private Sub oTextEditor_Validating(sender As Object, e As CancelEventArgs)
            ' Clears any cancel flag left by an earlier handler before the field checks run.
            If Not Equals(Datasource, Nothing) Then
                e.Cancel = False
            End If

            ' A missing record or a printed invoice skips every check and the recalculation.
            If Equals(Datasource, Nothing) OrElse CType(Datasource, Model.Invoice).PRINTED Then
                Exit Sub
            End If

            ' An unchanged value needs neither validation nor recalculation.
            If sender.OldEditValue = sender.EditValue Then
                Exit Sub
            End If

            ' The sender is late-bound, so the checks are chosen by the bound field's name rather
            ' than by the editor's type.
            Select Case sender.Field.Name
                Case "DiscountRate"

                    ' Only 0 to 100 is allowed. For example, 120 plays a sound, shows a message,
                    ' restores the old value and cancels.
                    If sender.EditValue < 0 OrElse sender.EditValue > 100 Then
                        System.Media.SystemSounds.Asterisk.Play()
                        Const lErrorText As String = "Το ποσοστό της έκπτωσης πρέπει να είναι μεταξύ 0% και 100%"
                        DirectCast(sender, oTextEdit).ErrorText = lErrorText
                        UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", sender.ErrorText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        sender.EditValue = sender.OldEditValue
                        e.Cancel = True
                    End If

                Case "Discount"

                    ' The discount may not exceed the gross amount: with GrossAmount 50, a
                    ' discount of 60 is cancelled. No message box is shown here, and this case
                    ' does not exit early.
                    If sender.EditValue > Datasource.GrossAmount Then
                        System.Media.SystemSounds.Asterisk.Play()
                        Const lErrorText As String = "Η έκπτωση δεν μπορεί να υπερβαίνει το ποσό της αξίας των ειδών"
                        DirectCast(sender, oTextEdit).ErrorText = lErrorText
                        e.Cancel = True
                    End If

                Case "NetAmount"

                    ' Both NetAmount checks exit right after cancelling, so a rejected value never
                    ' reaches CalculateDelivery.
                    If sender.EditValue > Datasource.GrossAmount Then
                        Dim lErrorText As String = "Η καθαρή αξία δεν μπορεί να υπερβαίνει το ποσό της αξίας των ειδών"
                        System.Media.SystemSounds.Asterisk.Play()
                        DirectCast(sender, oTextEdit).ErrorText = lErrorText
                        UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", lErrorText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        e.Cancel = True
                        Exit Sub
                    End If

                    If sender.EditValue < 0 Then
                        Dim lErrorText As String = "Η καθαρή αξία πρέπει να είναι μεγαλύτερη ή ίση του μηδενός "
                        System.Media.SystemSounds.Asterisk.Play()
                        DirectCast(sender, oTextEdit).ErrorText = lErrorText
                        UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", lErrorText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        e.Cancel = True
                        Exit Sub
                    End If

                ' These fields, and PayableAmount and Tax below, have no range check and go
                ' straight on to recalculation.
                Case "TransFee", "OtherCharges"

                Case "PreTaxAmount"

                    ' The pre-tax amount must be at least zero and at least OtherCharges. For
                    ' example, with OtherCharges 10, a value of 8 is cancelled.
                    If sender.EditValue < 0 Then
                        System.Media.SystemSounds.Asterisk.Play()
                        DirectCast(sender, oTextEdit).ErrorText = "Η αξία πρό φόρου δεν μπορεί να είναι μικρότερη του μηδενός "
                        e.Cancel = True
                    ElseIf sender.EditValue < CType(Datasource, Model.Invoice).OtherCharges Then
                        System.Media.SystemSounds.Asterisk.Play()
                        DirectCast(sender, oTextEdit).ErrorText = "Η αξία πρό φόρου δεν μπορεί να είναι μικρότερη από το άθροισμα των μεταφορικών και των λοιπών χρεώσεων "
                        e.Cancel = True
                    End If

                Case "PayableAmount"

                Case "Tax"

                Case "Deposit"

                    ' The deposit must lie between 0 and PayableAmount. Each failure exits before
                    ' recalculation.
                    If sender.EditValue < 0 Then
                        System.Media.SystemSounds.Asterisk.Play()
                        DirectCast(sender, oTextEdit).ErrorText = "Η προκαταβολή δεν μπορεί  να είναι αρνητικός αριθμός"
                        e.Cancel = True
                        Exit Sub
                    End If
                    If sender.EditValue > Datasource.PayableAmount Then
                        System.Media.SystemSounds.Asterisk.Play()
                        DirectCast(sender, oTextEdit).ErrorText = "Η προκαταβολή πρέπει να είναι μικρότερη ή ίση με το πληρωτέο"
                        e.Cancel = True
                        Exit Sub
                    End If

                Case "Total"

                    ' The total is capped at the payable amount minus the deposit. For example,
                    ' with PayableAmount 100 and Deposit 30, anything above 70 is cancelled.
                    If sender.EditValue > (Datasource.PayableAmount - Datasource.Deposit) Then
                        System.Media.SystemSounds.Asterisk.Play()
                        DirectCast(sender, oTextEdit).ErrorText = "Το τελικό ποσό δεν μπορεί να είναι μεγαλύτερο από το πληρωτέο μείον την προκαταβολή "
                        e.Cancel = True
                        Exit Sub
                    End If

            End Select

            ' Recalculates the dependent amounts from the edited field once the checks above have
            ' passed or fallen through.
            If Not Equals(sender.OldEditValue, sender.EditValue) Then
                CalculateDelivery(sender)
            End If

        End Sub

        ''' <summary>
        ''' Runs after validation succeeds and recalculates again, except on printed invoices.
        ''' </summary>
        Private Sub oTextEditor_Validated(sender As Object, e As EventArgs)

            If CType(Datasource, Model.Invoice).PRINTED Then
                Return
            End If

            If Not Equals(Datasource, Nothing) Then
                CalculateDelivery(sender)
            End If

        End Sub

        Private Sub oTextEditor_EditValueChanging(sender As Object, e As ChangingEventArgs)

        End Sub

        ''' <summary>
        ''' Validating runs on every edit while the editor is active, so checks and recalculation
        ''' happen as the user types rather than only when focus leaves.
        ''' </summary>
        Private Sub oTextEditor_EditValueChanged(sender As Object, e As EventArgs)
            If sender.isEditorActive Then
                sender.doValidate()
            End If
        End Sub

        ''' <summary>
        ''' Detaches the handler added in oRecordEditor_BindingsRemoved's counterpart, so the old
        ''' record stops calling into this helper.
        ''' </summary>
        Private Sub oRecordEditor_BindingsRemoved()
            RemoveHandler Datasource.Changed, AddressOf Record_Changed
        End Sub

        Public Sub oTextEditor_BindingContextChanged(sender As Object, e As EventArgs)
        End Sub

#Region "ELEGXOI DELIVERY"

        ''' <summary>
        ''' Prepares the editor for a newly bound invoice: locks it if printed, limits the
        ''' delivery-address lookup to the accepter, filters the type lookup and subscribes to
        ''' record changes.
        ''' </summary>
        Private Sub oRecordEditor_BindingsApplied()

            LockIfPrinted()

            ' Finds the delivery-address lookup by its control name inside the editor's layout
            ' control.
            Dim gle_delivery As oGridLookupEdit = CType(CType(Editor, oXtraUserControl).LayoutControl.Controls("Deliveries_DeliveryAddress"), oGridLookupEdit)

            ' When the grid has no Customer column, a hidden Customer.OID column is added so the
            ' filter below has a column to attach to.
            If Not Equals(gle_delivery.Properties.View.Columns.ColumnByFieldName("Customer"), Nothing) Then
            Else

                Dim column As New GridColumn With {.FieldName = "Customer.OID", .Caption = "Πελάτης", .Visible = False}
                gle_delivery.Properties.View.Columns.Add(column)

            End If


            ' The invoice's ACCEPTER OID is the customer id used in the filter.
            Dim Customer As Guid = CType(CType(Editor.Datasource, Model.Invoice).ACCEPTER, Data.BaseObjects.Model.GuidBase).OID
            ' Builds an "in" criterion that keeps address rows whose Customer.OID is one of two
            ' ids, the second being the accepter's.
            Dim FilterObject As String = String.Format("[Customer.OID] in ('00000000-0000-0000-0000-000000000000','{0}')", Customer.ToString())
            With gle_delivery.Properties.View.Columns.ColumnByFieldName("Customer.OID")
                ' A column filter limits the rows shown in the lookup's popup grid.
                .FilterInfo = New ColumnFilterInfo(FilterObject)
            End With

            With gle_Type
                ' The type lookup's XPCollection is filtered by TypeCriteria each time bindings
                ' are applied.
                CType(.Properties.DataSource, XPCollection).Filter = TypeCriteria
            End With

            ' Added again on each binding and removed in oRecordEditor_BindingsRemoved.
            AddHandler Datasource.Changed, AddressOf Record_Changed

        End Sub

#End Region

    End Class

End Namespace
