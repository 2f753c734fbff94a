' Adds customer-specific behaviour to a record editor, all wired from the constructor. It sets up
' the main-address lookup's columns, value and display members. It attaches phone-number
' validation, a region-change pricelist prompt and a VAT lookup button. Once the editor has bound
' its record, oRecordEditor_BindingsApplied filters the address lookup by that customer's OID.
' Every handler reaches its controls by name through the editor's LayoutControl, so those control
' names must stay in step with the layout.
Imports System.ComponentModel
Imports DevExpress.Utils.Extensions
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Namespace Helpers
''' <summary>
''' Links this helper to the persistent Customer model type through the oHelperInfos attribute.
''' </summary>
<oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Customer))>
Public Class Customer : Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

    ''' <summary>
    ''' The editor must be an oXtraUserControl whose LayoutControl holds controls named
    ''' Customers_MainAddress, Customers_Region and Customers_Vat. Otherwise the casts or member
    ''' calls below fail while the helper is being built.
    ''' </summary>
    Public Sub New(ByVal Editor As oRecordEditor)
        MyBase.New(Editor)
        ' The address filter needs the bound customer's OID, which only exists once bindings are
        ' applied, so that step is deferred to this event.
        AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
        Dim gr_Customers_MainAddress As oGridLookupEdit
        gr_Customers_MainAddress = CType(DirectCast(Editor, oXtraUserControl).LayoutControl.Controls("Customers_MainAddress"), oGridLookupEdit)
        ' Columns are added only when absent, so building the helper again for the same control
        ' does not duplicate them.
        If (Object.Equals(gr_Customers_MainAddress.Properties.View.Columns.ColumnByFieldName("Name"), Nothing)) Then
            Dim c = New GridColumn With {.FieldName = "Name", .Caption = "Διεύθυνση", .Visible = True, .VisibleIndex = 2}
            gr_Customers_MainAddress.Properties.View.Columns.Add(c)
        End If

        If (Object.Equals(gr_Customers_MainAddress.Properties.View.Columns.ColumnByFieldName("Customer"), Nothing)) Then
            ' Hidden column on Customer.OID, the field tested by the filter string built in
            ' oRecordEditor_BindingsApplied.
            Dim c1 = New GridColumn With {.FieldName = "Customer.OID", .Caption = "Πελάτης", .Visible = False}
            gr_Customers_MainAddress.Properties.View.Columns.Add(c1)
        End If


        ' The lookup stores the address OID as its value but shows the Description text.
        gr_Customers_MainAddress.Properties.ValueMember = "OID"
        gr_Customers_MainAddress.Properties.DisplayMember = "Description"
        gr_Customers_MainAddress = Nothing

        ' region
        AddHandler Customers_Region.Validated, AddressOf BoundField_Validated

        ' phones
        Dim bfPhones = CType(DirectCast(Editor, oXtraUserControl).LayoutControl.Controls.OfType(Of BaseEdit)().Where(Function(x) Not Object.Equals(x, Nothing) AndAlso Not Object.Equals(x.Name, Nothing) AndAlso x.Name.StartsWith("Customers_") AndAlso x.Name.Contains("Phone")), IEnumerable(Of BaseEdit))
        ' Only oTextEdit controls get the Validating handler. Other BaseEdit controls whose names
        ' match the phone pattern are skipped.
        bfPhones.ToList.ForEach(Sub(ctrl As BaseEdit)
                                    If (TypeOf ctrl Is oTextEdit) Then
                                        Dim phone = CType(ctrl, oTextEdit)

                                        AddHandler phone.Validating, AddressOf BoundField_Validating
                                    End If
                                End Sub)


        ' vat
        AddHandler Customers_Vat.ButtonClick, AddressOf Vat_ButtonClick
    End Sub

    ''' <summary>
    ''' Runs in two stages for the six phone fields. First comes a format check that can cancel the
    ''' edit. Then comes a duplicate search across other customers, where the user chooses to keep
    ''' the number or revert it. Any other sender skips both stages and only refreshes the layout.
    ''' </summary>
    Public Sub BoundField_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
        Try
            Select Case sender.Name
                Case "Customers_HomePhone", "Customers_MobilePhone", "Customers_WorkPhone", "Customers_OtherPhone", "Customers_ExtraPhone1", "Customers_ExtraPhone2"
                    Dim oTextControl = CType(sender, oTextEdit)
                    ' Unchanged values are not rechecked, so re-entering the field does not repeat
                    ' the prompts.
                    If (Not oTextControl.IsModified) Then Return
                    If (oTextControl.EditValue.ToString.Length = 0) Then Return
                    ' The pattern is not anchored, so any run of ten digits anywhere passes. For
                    ' example "2101234567" and "+302101234567" match, while "12345" fails and
                    ' keeps focus in the field.
                    Dim regex_MatchedTrue_12345678901 = System.Text.RegularExpressions.Regex.Match(oTextControl.EditValue, "([0-9]{10})")
                    If Not regex_MatchedTrue_12345678901.Success Then
                        Dim msg = $"Ο τηλεφωνικός αριθμός {oTextControl.EditValue} δεν είναι σωστός ."
                        NortaVan.UI.Controls.UiHelper.ShowMessageBox("Ελεγχος τηλεφωνικών αριθμών", msg, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        e.Cancel = True
                        Return
                    End If
                    ' Blank or whitespace-only text skips the duplicate search.
                    If (String.IsNullOrEmpty(oTextControl.Text) OrElse String.IsNullOrWhiteSpace(oTextControl.Text)) Then Return
                    If (oTextControl.Text.ToString.Length = 0) Then Return


                    Dim cust_Ids As New List(Of String)
                    Try
                        ' Excludes the customer being edited by OID, then compares the typed text
                        ' for exact equality with each of the six phone columns. For example,
                        ' "2101234567" stored as WorkPhone on another customer is reported.
                        Dim customers = uow.Query(Of NortaVan.Data.PersistentObjects.Model.Customer).[Where](Function(x) Not Object.Equals(x.OID, CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Customer).OID) AndAlso (x.HomePhone = oTextControl.Text Or x.WorkPhone = oTextControl.Text Or x.MobilePhone = oTextControl.Text Or x.OtherPhone = oTextControl.Text Or x.ExtraPhone1 = oTextControl.Text Or x.ExtraPhone2 = oTextControl.Text))
                        customers.ToList.ForEach(Sub(c As NortaVan.Data.PersistentObjects.Model.Customer)
                                              cust_Ids.Add($"({c.Counter}) {c.FullName}.")
                                          End Sub)
                    Catch ex As Exception
                        NortaVan.UI.Controls.UiHelper.ShowMessageBox("Ειδοποίηση", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                    ' Each entry reads "(Counter) FullName." and is listed one per line under the
                    ' question.
                    If (cust_Ids.Count > 0) Then
                        Dim msg = $"Θέλετε να συνεχίσετε ?" & vbNewLine & $"Το τηλέφωνο {oTextControl.Text} χρησιμοποιείται ήδη από τους παρακάτω πελάτες" & vbNewLine + String.Join(vbNewLine, cust_Ids.ToArray)
                        Dim msgResult = NortaVan.UI.Controls.UiHelper.ShowMessageBox("Ελεγχος τηλεφωνικών αριθμών", msg, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                        If msgResult = DialogResult.Yes Then
                            e.Cancel = False
                        Else
                            ' Declining restores the previous value and cancels, keeping focus on
                            ' the field.
                            oTextControl.Text = oTextControl.OldEditValue
                            e.Cancel = True
                        End If
                    End If
            End Select
            ' Runs after any sender, and the empty catch swallows every error from this handler.
            CType(Editor, oXtraUserControl).LayoutControl.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Queries a VAT service using the current branch company's credentials and VAT number together
    ''' with the VAT typed in the field. It stops on an error description or on any deactivation
    ''' status other than the expected fixed text. Otherwise it summarises the result and, if the
    ''' user confirms, copies the data onto the bound customer.
    ''' </summary>
    Private Sub Vat_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim errTitle As String = "Αναζήτηση στοιχείων πελάτη βάσει ΑΦΜ"
        Try

            Dim searchResult As NortaVan.Utils.MyData.ElbeZo.VATResult

            searchResult = NortaVan.Utils.MyData.ElbeZo.Search.Execute(NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.aade_gfv_id, NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.aade_gfv_pass, NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.Vat, CType(Customers_Vat.EditValue, String))

            If Not Object.Equals(searchResult.ErrorDescr, Nothing) Then
                UiHelper.ShowMessageBox(errTitle, searchResult.ErrorDescr)
                Exit Sub
            End If
            ' The status must equal this exact text. Any other value, including null, is shown as
            ' the message and ends the search.
            If Not Object.Equals(searchResult.DeactivationFlagDescr, "ΕΝΕΡΓΟΣ ΑΦΜ") Then
                UiHelper.ShowMessageBox(errTitle, searchResult.DeactivationFlagDescr)
                Exit Sub
            End If

            If Not Object.Equals(searchResult, Nothing) Then ' Εγγραφή πελάτη βρέθηκε ...

                ' τύπος πελάτη
                Dim sNiFlagDescr = String.Format("{0} ({1})", searchResult.Onomasia, searchResult.INiFlagDescr)

                '    διεύθυνση έδρας         
                Dim sPostal = String.Format("{0} {1} {2} {3}", searchResult.PostalAddress, searchResult.PostalAddressNo, searchResult.PostalZipCode, searchResult.PostalAreaDescription)

                '  επάγγελμα / ΚΑΔ
                Dim sProfession = String.Format("{0} {1}", searchResult.FirmActCode, searchResult.FirmActDescr)

                '  ΑΦΜ / ΔΟΥ (Τύπος)
                Dim sAFM = String.Format("{0} {1} {2} ({3})", searchResult.AFM, searchResult.Doy, searchResult.DoyDescr, searchResult.DeactivationFlagDescr)

                ' DialogResult show
                Dim msgResult As DialogResult = UiHelper.ShowMessageBox(errTitle, $"{sNiFlagDescr}{vbNewLine}{sPostal}{vbNewLine}{sProfession}{vbNewLine}{sAFM}{vbNewLine}".ToString,
                     MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' Lookup records are matched by exact DESCRIPTION within the customer's own
                ' session. Matching by code or trimmed text is not done, so a small spelling
                ' difference creates a new record below.
                If (msgResult = DialogResult.Yes) Then

                    ' επάγγελμα / ΚΑΔ 
                    Dim oItem_Profession = CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Customer).Session.Query(Of Profession).FirstOrDefault(Function(x) x.DESCRIPTION = searchResult.FirmActDescr)

                    ' Τύπος ΔΟΥ (Κωδικός, Περιγραφή)
                    Dim oItem_Tax = CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Customer).Session.Query(Of TaxOffice).FirstOrDefault(Function(x) x.DESCRIPTION = searchResult.DoyDescr)

                    ' Περιοχή
                    Dim oItem_Region = CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Customer).Session.Query(Of Region).FirstOrDefault(Function(x) x.DESCRIPTION = searchResult.PostalAreaDescription)

                    ' Every assignment goes to the bound Customer object itself rather than to the
                    ' controls, which is why the currency manager is refreshed afterwards.
                    With CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Customer)

                        ' Επώνυμο
                        .LastName = searchResult.Onomasia

                        ' Επωνυμία Εταιρείας
                        If Not Object.Equals(searchResult.CommerTitle, Nothing) Then
                            ' The commercial title becomes Firm when present; otherwise the
                            ' registered name is used for both LastName and Firm.
                            .Firm = searchResult.CommerTitle
                        Else
                            .Firm = searchResult.Onomasia
                        End If

                        ' ΑΦΜ
                        .Vat = searchResult.AFM

                        ' Διεύθυνση Έδρας 
                        .Address = $"{searchResult.PostalAddress} {searchResult.PostalAddressNo}"

                        ' Ταχ. Κωδ.
                        .AreaCode = searchResult.PostalZipCode

                        ' Χονδρικής
                        .Wholesale = True

                        ' Επάγγελμα / Ειδίκευση
                        If Not Object.Equals(oItem_Profession, Nothing) Then
                            .Profession = oItem_Profession
                        Else
                            ' A missing profession is created in the same session as the customer,
                            ' so it belongs to the same unit of work as the edited record.
                            .Profession = New Profession(.Session) With {.DESCRIPTION = searchResult.FirmActDescr}
                        End If

                        ' ΔΟΥ
                        If Not Object.Equals(oItem_Tax, Nothing) Then
                            ' An existing tax office is reused; otherwise one is created with both
                            ' the service's code and description.
                            .TaxOffice = oItem_Tax
                        Else
                            ' Created in the customer's session with CODE and DESCRIPTION from the
                            ' result.
                            .TaxOffice = New TaxOffice(.Session) With {.CODE = searchResult.Doy, .DESCRIPTION = searchResult.DoyDescr}
                        End If

                        ' Περιοχή
                        If Not Object.Equals(oItem_Region, Nothing) Then
                            ' An existing region is reused. Assigning it here does not raise the
                            ' control's Validated event, so the pricelist prompt in
                            ' BoundField_Validated is not shown for it.
                            .Region = oItem_Region
                        Else
                            ' A new region has no Pricelist assigned by this code.
                            .Region = New Region(.Session) With {.DESCRIPTION = searchResult.PostalAreaDescription}
                        End If

                    End With

                    ' Refresh UI
                    Editor.CurrencyManager.Refresh()

                End If


            End If

        Catch ex As Exception
            ' Any exception, including one from the service call, is reported with this title
            ' instead of propagating.
            UiHelper.ShowMessageBox("Αναζήτηση πελάτη βάσει ΑΦΜ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' When a region carrying a pricelist with a non-empty OID is chosen, asks before copying that
    ''' pricelist to the customer. A null region, a null pricelist, a Guid.Empty pricelist OID or a
    ''' No answer leaves the customer's pricelist unchanged.
    ''' </summary>
    Private Sub BoundField_Validated(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Select Case sender.Name
                Case "Customers_Region"
                    Dim oItem = CType(CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue, Region)
                    If (Object.Equals(oItem, Nothing) OrElse Object.Equals(oItem.Pricelist, Nothing)) Then Exit Select
                    If (Not Object.Equals(oItem.Pricelist.OID, Guid.Empty)) Then
                        Dim msgResult = NortaVan.UI.Controls.UiHelper.ShowMessageBox("Αλλαγή τιμοκαταλόγου", "Η αλλαγή περιοχής θα αλλάξει και τον τιμοκατάλογο του πελάτη.", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                        If msgResult = DialogResult.Yes Then
                            Editor.Datasource.Pricelist = oItem.Pricelist
                        End If
                    End If
            End Select
            ' Refreshes the layout for every sender; errors are swallowed by the empty catch.
            CType(Editor, oXtraUserControl).LayoutControl.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resolved by name on each access rather than cached, so it always reflects the control
    ''' currently in the layout.
    ''' </summary>
    Private ReadOnly Property Customers_Vat As oButtonEdit
        Get
            Return DirectCast(MyBase.Editor, oXtraUserControl).LayoutControl.Controls("Customers_Vat")
        End Get
    End Property

    ''' <summary>
    ''' Same name-based lookup, used to attach the Validated handler.
    ''' </summary>
    Private ReadOnly Property Customers_Region As oGridLookupEdit
        Get
            Return DirectCast(MyBase.Editor, oXtraUserControl).LayoutControl.Controls("Customers_Region")
        End Get
    End Property

    ''' <summary>
    ''' Name-based lookup of the profession editor in the layout.
    ''' </summary>
    Private ReadOnly Property Customers_Profession As oGridLookupEdit
        Get
            Return DirectCast(MyBase.Editor, oXtraUserControl).LayoutControl.Controls("Customers_Profession")
        End Get
    End Property

    ''' <summary>
    ''' Runs after each binding pass, so the filter follows whichever customer is currently bound.
    ''' </summary>
    Private Sub oRecordEditor_BindingsApplied()
        Dim gr_Customers_MainAddress As oGridLookupEdit
        gr_Customers_MainAddress = CType(DirectCast(Editor, oXtraUserControl).LayoutControl.Controls("Customers_MainAddress"), oGridLookupEdit)
        Dim custOID As Guid = CType(Me.Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Customer).OID
        ' Keeps address rows whose Customer.OID is one of the two listed values, the second being
        ' the bound customer's OID.
        Dim fltStr As String = $"[Customer.OID] in ('00000000-0000-0000-0000-000000000000','{custOID.ToString()}')"
        ' The filter is applied only when the lookup view already has an OID column; otherwise the
        ' address list stays unfiltered.
        If (Not Object.Equals(gr_Customers_MainAddress.Properties.View.Columns.ColumnByFieldName("OID"), Nothing)) Then
            With gr_Customers_MainAddress.Properties.View.Columns.ColumnByFieldName("OID")
                .FilterInfo = New ColumnFilterInfo(fltStr)
            End With
        End If
        gr_Customers_MainAddress = Nothing
    End Sub

End Class
End Namespace
