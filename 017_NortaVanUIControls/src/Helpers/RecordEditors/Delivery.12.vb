' Event handlers for a delivery record editor: when the user picks a document type, truck,
' customer, tax status or publish date, they copy defaults into the shared Datasource and
' recompute amounts. Each handler acts only when its editor is focused and active, so values set
' in code or by loading a record don't trigger these cascades. The Changing handlers read the
' proposed value from e.NewValue. The Changed handlers read the editor's value, or commit the
' binding with EndCurrentEdit before calculating. After setting fields in code, a handler calls
' Editor.CurrencyManager.Refresh so the bound controls show them.
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraScheduler
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Namespace Helpers.RecordEditors
    Partial Public Class Delivery
        Inherits RecordEditorHelper

#Region "Event Handlers"

        Public Sub DocumentType_EditValueChanging(sender As Object, e As ChangingEventArgs)
            If sender.Focused Then
                If sender.IsEditorActive Then
                    ' Finds the document-type mapping for this record's own class, keyed by the
                    ' new type's OID and Datasource.ClassInfo.FullName; with no match, nothing on
                    ' the record changes.
                    Dim match = New XPQuery(Of DocuTypeMatch)(Datasource.Session).FirstOrDefault(Function(x) x.DocumentType.OID = CType(e.NewValue, DocumentType).OID AndAlso x.Owner = Datasource.ClassInfo.FullName)
                    If Not Object.Equals(match, Nothing) Then
                        With Datasource
                            .ShippingMethod = match.ShippingMethod
                            .ShippingPurpose = match.ShippingPurpose
                            ' The mapped series is only a fallback: it fills an empty series and
                            ' never replaces one already chosen, unlike the truck handler below.
                            If .SERIE.OID = Guid.Empty AndAlso Not match.DocumentSerie.OID = Guid.Empty Then
                                .SERIE = match.DocumentSerie
                            End If
                            ' Payments are recalculated because the shipping fields just changed.
                            CalculatePayments()
                        End With
                        Editor.CurrencyManager.Refresh()
                    End If
                End If
            End If
        End Sub

        Public Sub Truck_EditValueChanging(sender As Object, e As ChangingEventArgs)
            If CType(sender, oGridLookupEdit).Focused Then
                If CType(sender, oGridLookupEdit).IsEditorActive Then
                    Dim selected As Data.PersistentObjects.Model.Truck = e.NewValue
                    If Not Object.Equals(selected, Nothing) AndAlso Not Object.Equals(selected.SERIE, Nothing) Then
                        ' A truck whose series OID is Guid.Empty leaves the record's series alone;
                        ' otherwise the truck's series replaces the current one, even a non-empty
                        ' one.
                        If Not selected.SERIE.OID = Guid.Empty Then
                            With Datasource
                                .SERIE = selected.SERIE
                            End With
                            Editor.CurrencyManager.Refresh()
                        End If
                    End If
                End If
            End If
        End Sub

        Private Sub TaxStatus_EditValueChanged(sender As Object, e As EventArgs)
            If sender.focused AndAlso CType(sender, oImageComboBoxEdit).IsEditorActive Then
                Dim ctrl As oTextEdit = Editor.LayoutControl.Controls("Deliveries_GrossAmount")
                ' Commits the pending edit through the binding, so Datasource holds the new tax
                ' status before CalculateDelivery reads it.
                Editor.BindingContext(Datasource).EndCurrentEdit()
                CalculateDelivery(ctrl)
            End If
        End Sub

        Public Sub ACCEPTER_EditValueChanging(sender As Object, e As ChangingEventArgs)
            If CType(sender, oGridLookupEdit).Focused Then
                If CType(sender, oGridLookupEdit).IsEditorActive Then
                    Dim selected As Data.PersistentObjects.Model.Customer = e.NewValue
                    If Not Object.Equals(selected, Nothing) Then
                        With Datasource
                            ' Copies the customer's tax status as soon as the value starts
                            ' changing, so payments are recalculated with it; the Changed handler
                            ' below sets it again.
                            .TaxStatus = selected.TaxStatus
                        End With
                        CalculatePayments()
                        Editor.CurrencyManager.Refresh()
                    End If
                End If
            End If
        End Sub
#End Region

#Region "Event Handlers"
        Private Sub ACCEPTER_EditValueChanged(sender As Object, e As EventArgs)
            If CType(sender, oGridLookupEdit).Focused Then
                If CType(sender, oGridLookupEdit).IsEditorActive Then
                    Dim selected As Data.PersistentObjects.Model.Customer = sender.EditValue
                    If Not Object.Equals(selected, Nothing) Then
                        With Datasource
                            .TaxStatus = selected.TaxStatus
                            ' The customer's own discount wins. For example, a customer discount
                            ' of 0 with a region discount of 5 gives a DiscountRate of 5. If both
                            ' are 0, the existing DiscountRate is kept.
                            If selected.Discount > 0 Then
                                .DiscountRate = selected.Discount
                            Else
                                If selected.Region.Discount > 0 Then
                                    .DiscountRate = selected.Region.Discount
                                End If
                            End If
                        End With

                        Editor.CurrencyManager.Refresh()
                    End If
                End If
            End If
        End Sub
        Private Sub Published_EditValueChanged(sender As Object, e As EventArgs)
            If sender.focused AndAlso CType(sender, oDateEdit).IsEditorActive Then
                Dim ctrl1 As oDateEdit = sender
                Dim ctrl2 As oTextEdit = Editor.LayoutControl.Controls("Deliveries_GrossAmount")
                ' The new date is pushed into Datasource before the delivery amounts are
                ' recalculated, as in the tax status handler.
                Editor.BindingContext(Datasource).EndCurrentEdit()
                CalculateDelivery(ctrl2)
            End If
        End Sub

#End Region

    End Class
End Namespace
