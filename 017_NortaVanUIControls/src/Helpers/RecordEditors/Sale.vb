' Drives a record editor for sales documents. It wires the item, extra-charge and payment grids
' and the header editors of a layout that already exists. It also keeps three things consistent
' with each other: the header money fields, the item rows and the payment rows. Edits flow from
' grid cell handlers and text-editor validation into CalculateSale, View_RowUpdated and
' View_RowDeleted, which rewrite GrossAmount through Total on the bound record; each of these
' paths ends in CalculatePayments, which rebalances the payment rows against Total. State is
' shared through the bound record (Datasource), the editor's currency manager and binding context,
' and the grid fields set in a constructor, so those fields must be assigned before the Init
' routines run. The record's PRINTED flag gates editing: LockIfPrinted sets controls read-only
' when bindings are applied or PRINTED changes, and the navigator, validation and summary handlers
' return early for a printed record.
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General.General
Imports NortaVan.Core.Resources
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base

Namespace Helpers.RecordEditors

    ''' <summary>
    ''' Marked with oHelperInfos for the Sale model type. It builds on RecordEditorHelper's Editor
    ''' and adds sales-specific behaviour to controls that the editor's layout already contains,
    ''' found by control name.
    ''' </summary>
    <oHelperInfos(GetType(Data.PersistentObjects.Model.Sale))> Public Class Sale

        Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

        ''' <summary>
        ''' Item grid, found under the control name SaleItems; its MainView becomes GridView, which
        ''' every item calculation reads.
        ''' </summary>
        Protected Friend WithEvents SaleItems As GridControl

        ''' <summary>
        ''' GridView is WithEvents, so the Handles clauses on GridView_CustomSummaryCalculate and
        ''' GridView_InitNewRow attach as soon as a constructor assigns it. The other grids get
        ''' their handlers through AddHandler in their Init routines.
        ''' </summary>
        Protected Friend WithEvents GridView As GridView

        Protected Friend WithEvents ChargesGrid As GridControl

        Protected Friend WithEvents ChargesView As GridView

        Protected Friend WithEvents PaymentsGrid As GridControl

        Protected Friend WithEvents PaymentsView As GridView

        ''' <summary>
        ''' Container that RefreshValue and CancelChanges reactivate. Only the second constructor
        ''' sets it, so it stays Nothing when the first constructor is used.
        ''' </summary>
        Private Owner As DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer
        ''' <summary>
        ''' GridEditors, GridEditorsCaptions and GridEditorsFormat are parallel arrays. The caption
        ''' and format for a field are read at that field's index in GridEditors, so the three
        ''' arrays must keep the same length and order.
        ''' </summary>
        Private GridEditors As String() = New String() {"DiscountRate", "Discount", "NetValue"}
        Private GridEditorsCaptions As String() = New String() {"Εκπτωση %", "Εκπτωση", "Καθαρή αξία"}
        Private GridEditorsFormat As String() = New String() {"n2", "c2", "c2"}
        ''' <summary>
        ''' Header field names whose text editors get the validation handler and the larger font
        ''' from FindAndApply. Each name is resolved to a control through ControlName; a name with
        ''' no matching control is only written to the debug output.
        ''' </summary>
        Private TextEditors As String() = New String() {"GrossAmount", "DiscountRate", "Discount", "NetAmount", "PreTaxAmount", "Tax", "PayableAmount", "Deposit", "Total", "Payments", "OtherCharges"}

        ''' <summary>
        ''' Full constructor: binds all three grids and every header editor handler. The grid and
        ''' view fields are resolved first because InitGrid, Charges_Initialize and
        ''' Payments_Initialize read them. The lookups by name expect these controls to exist in the
        ''' layout.
        ''' </summary>
        Public Sub New(ByVal Editor As NortaVan.UI.BaseObjects.oRecordEditor)
            MyBase.New(Editor)

            SaleItems = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("SaleItems"), GridControl)
            ChargesGrid = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("ExtraCharges"), GridControl)
            PaymentsGrid = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("iPayments"), GridControl)

            GridView = CType(SaleItems.MainView, GridView)
            ChargesView = CType(ChargesGrid.MainView, GridView)
            PaymentsView = CType(PaymentsGrid.MainView, GridView)

            ' Order matters: each Init routine needs its view field set above. The column tweaks
            ' in those routines work on columns the layout already defined, plus the one unbound
            ' column InitGrid adds.
            Me.InitGrid()
            Me.Charges_Initialize()
            Me.Payments_Initialize()

            For Each c As String In GridEditors
                Me.InitGridColumn(c, GridEditorsCaptions(GridEditors.ToList.IndexOf(c)), GridEditorsFormat(GridEditors.ToList.IndexOf(c)))
            Next

            For Each c As String In TextEditors
                Me.FindAndApply(c)
            Next

            ' GrossAmount is read-only in the UI. CalculateSale and the row handlers rewrite it
            ' from the item rows.
            Me.LockEditor("GrossAmount")

            ' These two events bracket each bound record. Applying bindings locks the controls,
            ' filters the document types and subscribes to the record's Changed event. Removing
            ' them unsubscribes, so the handler does not keep following an earlier record.
            AddHandler Editor.OnBindingsApplied, AddressOf Me.oRecordEditor_BindingsApplied
            AddHandler Editor.OnBindingsRemoved, AddressOf Me.oRecordEditor_BindingsRemoved

            ' Changing the document type copies shipping defaults from the matching DocuTypeMatch
            ' before the new value is committed.
            Dim ce As oGridLookupEdit = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_TYPE"), oGridLookupEdit)
            AddHandler ce.EditValueChanging, AddressOf Me.DocumentType_EditValueChanging
            ce = Nothing

            ' Both Changing and Changed are wired for the accepter. A user pick therefore copies
            ' the tax status and recalculates payments twice: once with the pending value and
            ' again with the committed one.
            ce = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_ACCEPTER"), oGridLookupEdit)
            AddHandler ce.EditValueChanging, AddressOf Me.ACCEPTER_EditValueChanging
            AddHandler ce.EditValueChanged, AddressOf Me.ACCEPTER_EditValueChanged
            ce = Nothing

            ' Date changes rerun CalculateSale because the rate from dbHelper.Vat depends on
            ' PUBLISHED.
            Dim dde As oDateEdit = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_PUBLISHED"), oDateEdit)
            AddHandler dde.Validating, AddressOf Me.Published_Validating
            AddHandler dde.EditValueChanged, AddressOf Me.Published_EditValueChanged
            dde = Nothing

            Dim ie As oImageComboBoxEdit = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_TaxStatus"), oImageComboBoxEdit)
            AddHandler ie.EditValueChanged, AddressOf Me.TaxStatus_EditValueChanged
            ie = Nothing

            With Sale_Publisher

            End With

            ' The delivery-address list is filtered on every popup, so it always follows the
            ' accepter that is current when the list opens.
            With Me.DeliveryAddresss
                AddHandler .BeforePopup, AddressOf Me.DeliveryAddresss_BeforePopup
            End With

            With Me.Sale_QRCode
                AddHandler .DoubleClick, AddressOf Me.QRCode_DoubleClick
            End With

            ' Double-clicking a row in the data-logs grid opens that row's own record editor.
            With CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("MyDataLogs"), GridControl)

                AddHandler .DoubleClick, AddressOf Me.SignLogs_DoubleClick
            End With

        End Sub

        ''' <summary>
        ''' Opens the barcode's text through the shell only when it parses as an absolute URI with
        ''' the https scheme. Any other text, including relative or http addresses, shows an error
        ''' message instead.
        ''' </summary>
        Private Sub QRCode_DoubleClick(sender As Object, e As EventArgs)
            Dim oUrl = DirectCast(sender, DevExpress.XtraEditors.BarCodeControl).Text
            Dim myUri As Uri = Nothing
            If (Uri.TryCreate(oUrl, System.UriKind.Absolute, myUri) AndAlso myUri.Scheme = Uri.UriSchemeHttps) Then
                System.Diagnostics.Process.Start(oUrl)
                Return
            End If

            Call UiHelper.ShowMessageBox("Προβολή παραστατικού", "Λάθος στοιχεία", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)

        End Sub

        ''' <summary>
        ''' Opens the record under the mouse in the data-logs grid. Double-clicks on headers,
        ''' footers or empty space fail the row hit test and are ignored. The row is accessed
        ''' late-bound; a row flagged isChanged is reloaded before its class info and OID go to
        ''' ShowEditor. Any exception is shown in a message box instead of being propagated.
        ''' </summary>
        Public Sub SignLogs_DoubleClick(sender As Object, e As EventArgs)
            Dim h As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing
            Dim oView As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(DirectCast(sender, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' CalcHitInfo works in the grid's client coordinates, so the screen mouse position is
            ' converted first.
            Dim gcPoint As Point = oView.GridControl.PointToClient(Control.MousePosition)
            Dim hitinfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = oView.CalcHitInfo(gcPoint)
            If (hitinfo.InRow OrElse hitinfo.InRowCell) Then
                Try
                    If Not Object.Equals(oView.GetFocusedRow, Nothing) Then
                        Dim row As Object = oView.GetFocusedRow()
                        Dim ci As DevExpress.Xpo.Metadata.XPClassInfo = row.ClassInfo
                        Dim km As DevExpress.Xpo.Metadata.XPMemberInfo = ci.KeyProperty
                        Dim ro As Object = row
                        ' isChanged, reload, ClassInfo and OID are resolved at run time on the row
                        ' object, so any row type that exposes them works here.
                        If CBool(row.isChanged) Then ro.reload()
                        Call UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, oView.GetFocusedRow.ClassInfo, oView.GetFocusedRow.OID, Nothing, Nothing, True, False, False, False)
                    End If

                Catch ex As Exception
                    Call UiHelper.ShowMessageBox("Φόρτωση εγγραφής", ex)
                Finally
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Cached filter for the document-type lookup, built on first use and reused afterwards. It
        ''' ORs two conditions: the OID equals the empty Guid's text, or the OID is one of the
        ''' document types that have a DocuTypeMatch whose Owner is the bound record's full class
        ''' name. Because the match set is read once, DocuTypeMatch rows added later are not picked
        ''' up by this helper instance.
        ''' </summary>
        Private _TypeCriteria As DevExpress.Data.Filtering.GroupOperator
        Private ReadOnly Property TypeCriteria As DevExpress.Data.Filtering.GroupOperator
            Get
                If Object.Equals(_TypeCriteria, Nothing) Then
                    _TypeCriteria = New DevExpress.Data.Filtering.GroupOperator(DevExpress.Data.Filtering.GroupOperatorType.Or)
                    Dim guid As Guid = CType(Editor.Datasource, Data.PersistentObjects.Model.Sale).OID
                    ' The query runs on uow and projects each match to its document type's OID as
                    ' a string so the set can feed an InOperator. Distinct drops repeats when
                    ' several matches share a type.
                    Dim o1 As System.Collections.Generic.IEnumerable(Of System.String) = (From x As Data.PersistentObjects.Model.DocuTypeMatch In uow.Query(Of Data.PersistentObjects.Model.DocuTypeMatch)() Where x.Owner = Datasource.ClassInfo.FullName Select Id = x.DocumentType.OID.ToString).Distinct
                    Dim Criteria2 As New DevExpress.Data.Filtering.InOperator("OID", o1)
                    _TypeCriteria.Operands.Add(New DevExpress.Data.Filtering.BinaryOperator("OID", System.Guid.Empty.ToString))
                    _TypeCriteria.Operands.Add(Criteria2)
                End If
                Return _TypeCriteria
            End Get
        End Property

        ''' <summary>
        ''' Reduced constructor used with an owning container. It wires only the item grid, the
        ''' header text editors, the publish-date editor and the data-logs grid, and stores Owner
        ''' for RefreshValue and CancelChanges. The charges and payments grids are not initialised
        ''' on this path, and the accepter lookup is disabled instead of getting change handlers.
        ''' </summary>
        Public Sub New(ByVal Editor As NortaVan.UI.BaseObjects.oRecordEditor, Optional Owner As DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer = Nothing)
            MyBase.New(Editor)

            Me.Owner = Owner
            SaleItems = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("SaleItems"), GridControl)
            GridView = CType(SaleItems.MainView, GridView)
            InitGrid()

            For Each c As String In GridEditors
                Me.InitGridColumn(c, GridEditorsCaptions(GridEditors.ToList.IndexOf(c)), GridEditorsFormat(GridEditors.ToList.IndexOf(c)))
            Next

            For Each c As String In TextEditors
                Me.FindAndApply(c)
            Next

            Me.LockEditor("GrossAmount")

            AddHandler Editor.OnBindingsApplied, AddressOf Me.oRecordEditor_BindingsApplied
            AddHandler Editor.OnBindingsRemoved, AddressOf Me.oRecordEditor_BindingsRemoved

            ' Sale_Publisher resolves to the Invoices_ACCEPTER control, so this disables the
            ' accepter picker.
            With Sale_Publisher
                .Enabled = False
            End With

            Dim dde As oDateEdit = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_PUBLISHED"), oDateEdit)
            AddHandler dde.Validating, AddressOf Me.Published_Validating
            AddHandler dde.EditValueChanged, AddressOf Me.Published_EditValueChanged
            dde = Nothing

            Dim ie As oImageComboBoxEdit = CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_TaxStatus"), oImageComboBoxEdit)
            ie = Nothing

            With CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("MyDataLogs"), GridControl)

                AddHandler .DoubleClick, AddressOf Me.SignLogs_DoubleClick

            End With

        End Sub

        ''' <summary>
        ''' Opens the focused sale item in its own editor when a row or cell was double-clicked. The
        ''' item's Sale is read, that object's Sale member is cast to Invoice, and its PRINTED flag
        ''' decides the outcome: a printed document opens nothing. UpdateView is passed as the
        ''' callback for when the item editor returns.
        ''' </summary>
        Private Sub BandedView_DoubleClick(sender As Object, e As EventArgs)
            Dim oView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = CType(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
            Dim gcPoint As Point = oView.GridControl.PointToClient(Control.MousePosition)
            Dim hitinfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = oView.CalcHitInfo(gcPoint)
            If (hitinfo.InRow OrElse hitinfo.InRowCell) Then
                If Not Object.Equals(oView.GetFocusedRow, Nothing) Then
                    Dim s As Data.PersistentObjects.Model.SaleItem = CType(oView.GetFocusedRow, Data.PersistentObjects.Model.SaleItem)
                    Dim t As Data.PersistentObjects.Model.Sale = DirectCast(oView.GetFocusedRow, Data.PersistentObjects.Model.SaleItem).Sale
                    If Not CType(t.Sale, Data.PersistentObjects.Model.Invoice).PRINTED Then
                        Call UiHelper.Editors.ShowEditor(CType(Me.Editor.EditorPage, DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer), s, AddressOf Me.UpdateView, Nothing, False, True, False, False)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Callback after an item edit: recomputes the header totals of the object reached through
        ''' the row's Sale and then its Sale member, in a fixed order where each step uses the one
        ''' before. Example: items summing 200, DiscountRate 10, OtherCharges 20, a rate of 0.1 and
        ''' Deposit 50. These give Discount 20, NetAmount 180, PreTaxAmount 200, Tax 20,
        ''' PayableAmount 220 and Total 170.
        ''' </summary>
        Protected Friend Sub UpdateView(ByRef Row As Data.PersistentObjects.Model.SaleItem)
            Dim Key As Guid = CType(Row.GetMemberValue("OID"), Guid)
            Dim tOrder As Data.PersistentObjects.Model.Sale = Row.Sale
            If Not Object.Equals(tOrder, Nothing) Then
                Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = CType(CType(Me.Editor.EditorHelper, Helpers.RecordEditors.Delivery).BandedView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
                With CType(tOrder.Sale, Data.PersistentObjects.Model.Sale)
                    .GrossAmount = .SaleItems.Sum(Function(x) x.NetValue)
                    .Discount = Math.Round(.GrossAmount * .DiscountRate / 100, 2)
                    .NetAmount = .GrossAmount - .Discount
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    ' The VAT rate comes from dbHelper.Vat, using the branch company's country,
                    ' the accepter's tax status and the publish date. Changing any of these
                    ' changes Tax.
                    .Tax = Math.Round(.PreTaxAmount * dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = .PayableAmount - .Deposit
                End With
            End If
            ' The editor page is reactivated even when the row had no Sale and no totals were
            ' written.
            UiHelper.View.ActivateContainer(Editor.EditorPage)
        End Sub

        ''' <summary>
        ''' Acts only on user edits, meaning the editor is focused and active. The chosen customer's
        ''' TaxStatus is copied to the record. Payments are recalculated only when the customer
        ''' carries a payment method. The currency-manager refresh pushes the new values back into
        ''' the bound controls; clearing the customer changes nothing.
        ''' </summary>
        Public Sub ACCEPTER_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
            If DirectCast(sender, oGridLookupEdit).Focused AndAlso DirectCast(sender, oGridLookupEdit).IsEditorActive Then
                Dim fe As oGridLookupEdit = DirectCast(sender, oGridLookupEdit)
                Dim ps As Data.PersistentObjects.Model.Customer = CType(e.NewValue, Data.PersistentObjects.Model.Customer)
                If Not Object.Equals(ps, Nothing) Then
                    With CType(Datasource, Data.PersistentObjects.Model.Invoice)
                        .TaxStatus = ps.TaxStatus
                    End With
                    If Not Object.Equals(ps.PaymentMethod, Nothing) Then
                        Call CalculatePayments()
                    End If
                    CType(Me.Editor, NortaVan.UI.BaseObjects.oRecordEditor).CurrencyManager.Refresh()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Same steps as ACCEPTER_EditValueChanging, but using the committed EditValue instead of
        ''' the pending NewValue.
        ''' </summary>
        Private Sub ACCEPTER_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            If DirectCast(sender, oGridLookupEdit).Focused AndAlso DirectCast(sender, oGridLookupEdit).IsEditorActive Then
                Dim fe As oGridLookupEdit = DirectCast(sender, oGridLookupEdit)
                Dim ps As Data.PersistentObjects.Model.Customer = fe.EditValue
                If Not Object.Equals(ps, Nothing) Then
                    With CType(Datasource, Data.PersistentObjects.Model.Invoice)
                        .TaxStatus = ps.TaxStatus
                    End With
                    If Not Object.Equals(ps.PaymentMethod, Nothing) Then
                        Call CalculatePayments()
                    End If
                    CType(Me.Editor, NortaVan.UI.BaseObjects.oRecordEditor).CurrencyManager.Refresh()
                End If
            End If
        End Sub


        ''' <summary>
        ''' Finds the DocuTypeMatch for the new document type and the record's class name in the
        ''' record's own session. It copies ShippingMethod and ShippingPurpose only when they are
        ''' set, so empty match fields never clear existing values. EndCurrentEdit commits pending
        ''' control edits before Refresh redraws the controls from the record; a cleared selection
        ''' or a type with no match does nothing.
        ''' </summary>
        Public Sub DocumentType_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
            If DirectCast(sender, oGridLookupEdit).Focused AndAlso DirectCast(sender, oGridLookupEdit).IsEditorActive Then
                If Object.Equals(e.NewValue, Nothing) Then Return
                Dim moe As Data.PersistentObjects.Model.DocumentType = CType(e.NewValue, Data.PersistentObjects.Model.DocumentType)
                Dim mx = New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.DocuTypeMatch)(CType(Me.Datasource, DevExpress.Xpo.PersistentBase).Session).FirstOrDefault(Function(x) x.DocumentType.OID = CType(e.NewValue, Data.PersistentObjects.Model.DocumentType).OID AndAlso x.Owner = Me.Datasource.ClassInfo.FullName)
                If Not Object.Equals(mx, Nothing) Then
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        If Not Object.Equals(mx.ShippingMethod, Nothing) Then .ShippingMethod = mx.ShippingMethod
                        If Not Object.Equals(mx.ShippingPurpose, Nothing) Then .ShippingPurpose = mx.ShippingPurpose
                    End With
                    CType(Me.Editor, NortaVan.UI.BaseObjects.oRecordEditor).CurrencyManager.EndCurrentEdit()
                    CType(Me.Editor, NortaVan.UI.BaseObjects.oRecordEditor).CurrencyManager.Refresh()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Runs the same DocuTypeMatch lookup as the Changing handler, but with the committed
        ''' EditValue, and writes shipping and payment members by name through SetMemberValue.
        ''' </summary>
        Private Sub DocumentType_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim fe As oGridLookupEdit = DirectCast(sender, oGridLookupEdit)
            If DirectCast(sender, oGridLookupEdit).Focused AndAlso DirectCast(sender, oGridLookupEdit).IsEditorActive Then
                Dim moe As Data.PersistentObjects.Model.DocumentType = DirectCast(fe.EditValue, Data.PersistentObjects.Model.DocumentType)
                Dim mx = New DevExpress.Xpo.XPQuery(Of Data.PersistentObjects.Model.DocuTypeMatch)(CType(Me.Datasource, DevExpress.Xpo.PersistentBase).Session).FirstOrDefault(Function(x) x.DocumentType.OID = moe.OID AndAlso x.Owner = Me.Datasource.ClassInfo.FullName)
                If Not Object.Equals(mx, Nothing) Then
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        If Object.Equals(mx.ShippingMethod, Nothing) Then .SetMemberValue("ShippingMethod", mx.ShippingMethod)
                        If Object.Equals(mx.ShippingPurpose, Nothing) Then .SetMemberValue("ShippingPurpose", mx.ShippingPurpose)
                        If Object.Equals(mx.PaymentMethod, Nothing) Then .SetMemberValue("PaymentMethod", mx.PaymentMethod)
                    End With
                End If
            End If

        End Sub

        ''' <summary>
        ''' Resolved from the layout on every access instead of being cached.
        ''' </summary>
        Private ReadOnly Property DeliveryAddresss As Global.NortaVan.UI.BaseObjects.oGridLookupEdit
            Get
                Return CType(DirectCast(Me.Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Sales_DeliveryAddress"), Global.NortaVan.UI.BaseObjects.oGridLookupEdit)
            End Get
        End Property
        ''' <summary>
        ''' Restricts the delivery-address popup to the current accepter. ColumnFilterInfo can only
        ''' be set on a column, so a hidden Customer.OID column is added on the first popup; later
        ''' popups find it and only replace its filter. The filter keeps rows whose Customer.OID is
        ''' either the empty Guid or the accepter's OID, which is read from the record at popup
        ''' time.
        ''' </summary>
        Private Sub DeliveryAddresss_BeforePopup(ByVal sender As Object, ByVal e As EventArgs)
            With Me.DeliveryAddresss
                If Object.Equals(DirectCast(.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns.ColumnByFieldName("Customer.OID"), Nothing) Then
                    Dim customerColumn As New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Customer.OID", .Caption = "Πελάτης", .Visible = False}
                    DirectCast(.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns.Add(customerColumn)
                End If
                Dim g As Guid = CType(CType(Me.Editor.Datasource, Data.PersistentObjects.Model.Invoice).ACCEPTER, Data.BaseObjects.Model.GuidBase).OID
                Dim Filter As String = String.Format("[Customer.OID] in ('00000000-0000-0000-0000-000000000000','{0}')", g.ToString)
                With DirectCast(.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns.ColumnByFieldName("Customer.OID")
                    .FilterInfo = New Global.DevExpress.XtraGrid.Columns.ColumnFilterInfo(Filter)
                End With
            End With
        End Sub
#Region "Form Routines"

#Region "Transactions Initialize"

        ''' <summary>
        ''' Prepares the extra-charges grid. Its RowUpdated and RowDeleted events share the item
        ''' handlers, so editing or removing a charge rebuilds the header from the item rows and
        ''' OtherCharges. The navigator uses the shared printed-document guard.
        ''' </summary>
        Private Sub Charges_Initialize()

            AddHandler CType(ChargesView, GridView).CellValueChanged, AddressOf Me.Charges_CellValueChanged

            AddHandler CType(ChargesView, GridView).RowUpdated, AddressOf Me.View_RowUpdated
            AddHandler CType(ChargesView, GridView).RowDeleted, AddressOf Me.View_RowDeleted

            AddHandler ChargesView.GridControl.EmbeddedNavigator.ButtonClick, AddressOf Me.Grid_EmbeddedNavigator_ButtonClick
            ' Showing the embedded navigator exposes the Append and Remove buttons that
            ' Grid_EmbeddedNavigator_ButtonClick intercepts.
            ChargesView.GridControl.UseEmbeddedNavigator = True

            With ChargesView

                .OptionsBehavior.Editable = True

            End With

            Dim ic As DevExpress.XtraGrid.Columns.GridColumn = ChargesView.Columns.ColumnByFieldName("Item!Key")

            Dim it = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()

            With it
                ' Offers items whose IsExtraCharge passes the GreaterOrEqual-True criterion,
                ' loaded through the editor's uow so the chosen items come from the same session
                ' as the record. Items are keyed by OID and shown by CodeAndName.
                .DataSource = New DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Item)(Editor.uow, New DevExpress.Data.Filtering.BinaryOperator("IsExtraCharge", True, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
                .ValueMember = "OID"
                .DisplayMember = "CodeAndName"

                With .View
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Visible = False})
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "CodeAndName", .Visible = True})

                    With .OptionsView
                        .ShowIndicator = False
                        .ShowColumnHeaders = False
                    End With

                End With
            End With

            ' The lookup is attached only when the layout's grid has an Item!Key column; otherwise
            ' it is dropped.
            If Not Object.Equals(ic, Nothing) Then
                ic.ColumnEdit = it
            End If

        End Sub


        ''' <summary>
        ''' Wires the item grid's events and replaces several column editors. Each InitGridColumn
        ''' call is wrapped on its own, so one failing column does not stop the rest. The lookups
        ''' for Item, FinalOwner, vatExemptionCategory and Unit are always built but only attached
        ''' when their column exists. PriceWithVat is the only column this routine creates when it
        ''' is missing.
        ''' </summary>
        Private Sub InitGrid()

            AddHandler CType(GridView, GridView).CellValueChanged, AddressOf Me.View_CellValueChanged

            AddHandler CType(GridView, GridView).RowUpdated, AddressOf Me.View_RowUpdated
            AddHandler CType(GridView, GridView).RowDeleted, AddressOf Me.View_RowDeleted

            ' CustomUnboundColumnData supplies and stores the values of the unbound PriceWithVat
            ' column created at the end of this routine.
            AddHandler CType(GridView, GridView).CustomUnboundColumnData, AddressOf Me.View_CustomUnboundColumnData

            AddHandler GridView.GridControl.EmbeddedNavigator.ButtonClick, AddressOf Me.Grid_EmbeddedNavigator_ButtonClick
            GridView.GridControl.UseEmbeddedNavigator = True

            With GridView

                .OptionsBehavior.Editable = True

                ' Columns missing from the layout are skipped inside InitGridColumn, which returns
                ' when the view has no column with that field name.
                Dim oColumns As String() = {"Item!Key", "Quantity", "Price", "GrossValue", "DiscountRate", "Discount", "NetValue", "Remarks"}
                For Each g As String In oColumns
                    Try
                        InitGridColumn(g)
                    Catch ex As Exception

                    End Try

                Next

            End With

            Dim uc As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.ColumnByFieldName("Unit")
            Dim ic As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.ColumnByFieldName("Item!Key")

            Dim ri As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()

            With ri
                ' All items from the editor's uow, keyed by OID and shown by CODE.
                ' View_CellValueChanged later searches this same collection to copy the unit,
                ' price and exemption category into the row.
                .DataSource = New DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Item)(Editor.uow)

                .ValueMember = "OID"
                .DisplayMember = "CODE"

                With .View
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Visible = False})
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "CODE", .Visible = True, .MaxWidth = 120})
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "DESCRIPTION", .Visible = True})

                    With .OptionsView
                        .ShowIndicator = False
                        .ShowColumnHeaders = False
                    End With

                End With
            End With

            If Not Object.Equals(ic, Nothing) Then
                ic.ColumnEdit = ri
            End If

            Dim cf As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.ColumnByFieldName("FinalOwner!Key")
            Dim fi As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

            fi = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()

            With fi
                ' FinalOwner picks from every customer and shows Counter and FullName.
                ' GridView_InitNewRow defaults it to the accepter.
                .DataSource = New DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Customer)(Editor.uow)

                .ValueMember = "OID"
                .DisplayMember = "FullName"

                With .View
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Visible = False})
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Counter", .Visible = True, .MaxWidth = 70})
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "FullName", .Visible = True})

                    With .OptionsView
                        .ShowIndicator = False
                        .ShowColumnHeaders = False
                    End With

                End With
            End With

            If Not Object.Equals(cf, Nothing) Then
                cf.ColumnEdit = fi
            End If

            Dim vc As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.ColumnByFieldName("vatExemptionCategory")

            ' Exemption categories come from an enum table. Buffered firing with a 100 ms delay
            ' merges rapid changes into one EditValueChanged.
            Dim ec = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit() With {
                .Name = "ri_vec",
                .DataSource = Data.PersistentObjects.dbHelper.EnumTable(GetType(Global.NortaVan.Core.General.MyData.vatExemptionCategory), Global.NortaVan.Core.Resources.Enumerations.vatExemptionCategory.ResourceManager, False, False, Nothing),
                .ValueMember = "OID",
                .DisplayMember = "DES",
                .UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True,
                .EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered,
                .EditValueChangedDelay = 100
                }

            With ec.View
                .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
                .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})
            End With

            If Not Object.Equals(vc, Nothing) Then
                vc.ColumnEdit = ec
            End If

            Dim rc As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.ColumnByFieldName("Remarks")

            If Not Object.Equals(rc, Nothing) Then
                Dim e = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
                With e
                    .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    .Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
                    .Appearance.Options.UseTextOptions = True
                End With
                rc.ColumnEdit = e
            End If

            ' Unit uses a grid lookup over the Units enum table, with the key hidden and only the
            ' description shown.
            Dim rx = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()

            With rx

                .Name = "ri_Units"
                .DataSource = Data.PersistentObjects.dbHelper.EnumTable(GetType(Global.NortaVan.Core.General.Units), Global.NortaVan.Core.Resources.Enumerations.Units.ResourceManager, False, False, Nothing)
                .ValueMember = "OID"
                .DisplayMember = "DES"

                With .View

                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
                    .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})

                End With

            End With

            If Not Object.Equals(uc, Nothing) Then
                uc.ColumnEdit = rx
            End If

            Dim rp As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit() With {.Name = "ri_PriceWithVat"}
            With rp
                With .Mask
                    .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    .EditMask = "c2"
                    .UseMaskAsDisplayFormat = True
                End With
            End With

            ' PriceWithVat is an unbound decimal column. View_CustomUnboundColumnData supplies its
            ' values on read and stores them on write, and the c2 mask doubles as its display
            ' format.
            Dim pc = CType(GridView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.ColumnByFieldName("PriceWithVat")
            If Object.Equals(pc, Nothing) Then
                pc = New DevExpress.XtraGrid.Columns.GridColumn
                With pc
                    .Name = "PriceWithVat"
                    .FieldName = "PriceWithVat"
                    .MinWidth = 60
                    .Width = 60
                    .Caption = "Τιμή με φόρο"
                    .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    .DisplayFormat.FormatString = "c2"
                    .Visible = True
                    .UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                    .OptionsColumn.AllowEdit = True
                End With
            End If

            With pc
                .ColumnEdit = rp
            End With

            CType(GridView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.Add(pc)

        End Sub

        ''' <summary>
        ''' Picks a masked text editor for an item column from the oColumnRole attribute on the
        ''' matching SaleItem member. Money columns get n2 for Decimal members, n0 for Int16 or
        ''' Integer members, and no edit mask for other types. Amount and Total get c3, and CellRate
        ''' gets P2. Missing columns, members without the attribute and other roles keep their
        ''' current editor, and any exception is swallowed.
        ''' </summary>
        Private Sub InitGridColumn(ByVal Column As String)
            Try
                Dim oColumn = CType(GridView, DevExpress.XtraGrid.Views.Grid.GridView).Columns.ColumnByFieldName(Column)
                If Object.Equals(oColumn, Nothing) Then Return
                Dim oField As DevExpress.Xpo.Metadata.ReflectionPropertyInfo = CType(SaleItems.Tag, DevExpress.Xpo.Metadata.ReflectionPropertyInfo)
                Dim itm = dbHelper.ClassInfos(GetType(Data.PersistentObjects.Model.SaleItem).Name)
                Dim oMember = itm.FindMember(oColumn.FieldName)
                Dim oRole = CType(Nothing, oColumnRole)
                If Not Object.Equals(oMember, Nothing) Then oRole = CType(oMember.FindAttributeInfo(GetType(oColumnRole)), oColumnRole)
                If Not Object.Equals(oRole, Nothing) Then
                    Select Case oRole.Value
                        Case FieldRole.Money
                            With oColumn
                                Dim e = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
                                With e.Mask
                                    .UseMaskAsDisplayFormat = True
                                    .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                                    If oMember.MemberType Is GetType(Decimal) Then
                                        .EditMask = "n2"
                                    ElseIf oMember.MemberType Is GetType(Int16) Or oMember.MemberType Is GetType(Integer) Then
                                        .EditMask = "n0"
                                    End If
                                End With
                                .ColumnEdit = e

                            End With
                        Case FieldRole.Amount, FieldRole.Total
                            With oColumn
                                Dim e = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
                                With e.Mask
                                    .UseMaskAsDisplayFormat = True
                                    .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                                    .EditMask = "c3"
                                End With
                                .ColumnEdit = e

                            End With
                        Case FieldRole.CellRate
                            With oColumn
                                Dim e = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
                                With e.Mask
                                    .UseMaskAsDisplayFormat = True
                                    .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                                    .EditMask = "P2"
                                End With
                                .ColumnEdit = e
                            End With
                    End Select
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Like the other control properties below, this searches the layout's controls again on
        ''' each read.
        ''' </summary>
        Private ReadOnly Property Sale_QRCode As DevExpress.XtraEditors.BarCodeControl
            Get
                Return CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_QRCode"), DevExpress.XtraEditors.BarCodeControl)
            End Get
        End Property

        ''' <summary>
        ''' Returns the Invoices_ACCEPTER lookup, the same control the accepter handlers are
        ''' attached to.
        ''' </summary>
        Private ReadOnly Property Sale_Publisher As NortaVan.UI.BaseObjects.oGridLookupEdit
            Get
                Return CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_ACCEPTER"), NortaVan.UI.BaseObjects.oGridLookupEdit)
            End Get
        End Property

        Private ReadOnly Property Sale_Published As NortaVan.UI.BaseObjects.oDateEdit
            Get
                Return CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_PUBLISHED"), NortaVan.UI.BaseObjects.oDateEdit)
            End Get
        End Property

        Private ReadOnly Property Sale_TaxStatus As NortaVan.UI.BaseObjects.oImageComboBoxEdit
            Get
                Return CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_TaxStatus"), NortaVan.UI.BaseObjects.oImageComboBoxEdit)
            End Get
        End Property

        Private Sub InitGridColumn(ByVal Column As String, ByVal Caption As String, ByVal Format As String)
            Try
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Maps a field name to its text editor through ControlName. A name missing from the
        ''' controls collection yields Nothing, which LockEditor and FindAndApply both check for.
        ''' </summary>
        Private Function FindControl(ByVal FieldName As String) As NortaVan.UI.BaseObjects.oTextEdit
            Return CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls(ControlName(FieldName)), NortaVan.UI.BaseObjects.oTextEdit)
        End Function
        Private Sub LockEditor(ByVal FieldName As String)
            Dim oControl = FindControl(FieldName)
            If Not Object.Equals(oControl, Nothing) Then oControl.ReadOnly = True
        End Sub
        ''' <summary>
        ''' Adds the validation handler and sets a bold Segoe UI Light font whose size is the
        ''' current Size plus 8, in pixels; a size of 9 becomes a 17-pixel font. Missing controls
        ''' are only logged to the debug output.
        ''' </summary>
        Private Sub FindAndApply(ByVal FieldName As String)
            Dim oControl = FindControl(FieldName)
            If Not Object.Equals(oControl, Nothing) Then
                AddHandler oControl.Validating, AddressOf Me.oTextEditor_Validating
                oControl.Font = New System.Drawing.Font("Segoe UI Light", oControl.Font.Size() + 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
            Else
                Debug.WriteLine(FieldName)
            End If
        End Sub

        ''' <summary>
        ''' Finds a field's control by suffix. It scans the root layout group's items for one that
        ''' has a control and whose ControlName ends with an underscore plus the field name, then
        ''' returns that control's Name. For example, the field Tax matches Invoices_Tax but not
        ''' Invoices_SalesTax. Without a match it falls back to the table name, an underscore and
        ''' the field name.
        ''' </summary>
        Private Function ControlName(ByVal FieldName As String) As String
            Dim item = CType(Me.Layout, DevExpress.XtraLayout.LayoutControl).Root.Items.Where(Function(x) Not Object.Equals(CType(x, DevExpress.XtraLayout.LayoutControlItem).Control, Nothing) AndAlso CType(x, DevExpress.XtraLayout.LayoutControlItem).ControlName.EndsWith($"_{FieldName}")).FirstOrDefault
            If Not Object.Equals(item, Nothing) Then
                Return CType(item, DevExpress.XtraLayout.LayoutControlItem).Control.Name
            End If
            Return $"{infos.TableName}_{FieldName}"
        End Function

        ''' <summary>
        ''' Makes the layout's controls follow the record's PRINTED flag. Select Case compares the
        ''' exact runtime type, so subclasses of these editors are not matched. Lookup, date, combo
        ''' and memo editors with a bound field become read-only while the record is printed. Text
        ''' editors with a field do the same unless LockedAnyway holds, which keeps them read-only
        ''' either way. Grids get read-only views, and a failure on one control is reported before
        ''' the loop moves on.
        ''' </summary>
        Private Sub LockIfPrinted()
            For Each c As Object In DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls
                Try
                    Select Case c.GetType()
                        Case GetType(oGridLookupEdit), GetType(oDateEdit), GetType(oImageComboBoxEdit), GetType(oMemoEdit), GetType(oImageComboBoxEdit)
                            If Not Object.Equals(c.field, Nothing) AndAlso Not Object.Equals(c.field.Name, Nothing) Then CType(c, DevExpress.XtraEditors.BaseEdit).ReadOnly = CType(Me.Datasource, NortaVan.Data.PersistentObjects.Model.Invoice).PRINTED
                        Case GetType(oTextEdit)
                            If Not Object.Equals(c.field, Nothing) AndAlso Not Object.Equals(CType(CType(c, oTextEdit).Field.FindAttributeInfo(GetType(oFieldEntryMethod)), oFieldEntryMethod), Nothing) Then
                                Dim e As oTextEdit = CType(c, oTextEdit)
                                If e.LockedAnyway Then
                                    e.ReadOnly = True
                                Else
                                    e.ReadOnly = CType(Me.Datasource, NortaVan.Data.PersistentObjects.Model.Invoice).PRINTED
                                End If
                            ElseIf Not Object.Equals(c.field, Nothing) AndAlso Object.Equals(CType(CType(c, oTextEdit).Field.FindAttributeInfo(GetType(oFieldEntryMethod)), oFieldEntryMethod), Nothing) Then
                                Dim e As oTextEdit = CType(c, oTextEdit)
                                If e.LockedAnyway Then
                                    e.ReadOnly = True
                                Else
                                    e.ReadOnly = CType(Me.Datasource, NortaVan.Data.PersistentObjects.Model.Invoice).PRINTED
                                End If
                            End If
                        Case GetType(GridControl)

                            CType(CType(c, GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView).OptionsBehavior.ReadOnly = CType(Me.Datasource, NortaVan.Data.PersistentObjects.Model.Invoice).PRINTED

                    End Select

                Catch ex As Exception
                    UiHelper.ShowMessageBox("Κλείδωμα πεδίου", ex.Message, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                End Try

            Next
        End Sub

#End Region

#End Region

        ''' <summary>
        ''' Checks a header amount typed by the user, then recalculates the sale from it. Rules:
        ''' DiscountRate must lie between 0 and 100 and is reverted on failure; Discount and
        ''' NetAmount may not exceed GrossAmount; NetAmount may not be negative; PreTaxAmount may be
        ''' neither negative nor below OtherCharges. Calls on sender are late-bound, so the editor
        ''' must expose OldEditValue, EditValue, Field and ErrorText.
        ''' </summary>
        Private Sub oTextEditor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

            If Not Object.Equals(Me.Datasource, Nothing) Then e.Cancel = False

            ' With no record or a printed record every check is skipped. When a record is present,
            ' Cancel was already cleared above, so the edit is accepted.
            If Object.Equals(Me.Datasource, Nothing) OrElse CType(Me.Datasource, NortaVan.Data.PersistentObjects.Model.Invoice).PRINTED Then Return

            If sender.OldEditValue = sender.EditValue Then Return

            Select Case sender.Field.Name
                Case "DiscountRate"

                    If sender.EditValue < 0 OrElse sender.EditValue > 100 Then
                        System.Media.SystemSounds.Asterisk.Play()
                        CType(sender, oTextEdit).ErrorText = "Το ποσοστό της έκπτωσης πρέπει να είναι μεταξύ 0% και 100%"
                        UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", sender.ErrorText, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                        ' Reverting makes OldEditValue equal EditValue again, so the recalculation
                        ' at the end does not run for a rejected rate.
                        sender.EditValue = sender.OldEditValue
                        e.Cancel = True
                    End If

                Case "Discount"

                    ' Flags the editor with an error text but shows no message box, unlike the
                    ' rate and net-amount checks.
                    If sender.EditValue > Me.Datasource.GrossAmount Then
                        System.Media.SystemSounds.Asterisk.Play()
                        CType(sender, oTextEdit).ErrorText = "Η έκπτωση δεν μπορεί να υπερβαίνει το ποσό της αξίας των ειδών"
                        e.Cancel = True
                    End If

                Case "NetAmount"

                    If sender.EditValue > Me.Datasource.GrossAmount Then
                        Dim oMessage = "Η καθαρή αξία δεν μπορεί να υπερβαίνει το ποσό της αξίας των ειδών"
                        System.Media.SystemSounds.Asterisk.Play()
                        CType(sender, oTextEdit).ErrorText = oMessage
                        UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", oMessage, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                        e.Cancel = True
                        ' Returning here skips the recalculation. The Discount and PreTaxAmount
                        ' checks set Cancel without returning, so they still reach the
                        ' recalculation when the value changed.
                        Return
                    ElseIf sender.EditValue < 0 Then
                        Dim oMessage = "Η καθαρή αξία πρέπει να είναι μεγαλύτερη ή ίση του μηδενός "
                        System.Media.SystemSounds.Asterisk.Play()
                        CType(sender, oTextEdit).ErrorText = oMessage
                        UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", oMessage, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                        e.Cancel = True
                        Return
                    End If

                Case "TransFee", "OtherCharges"

                Case "PreTaxAmount"

                    If sender.EditValue < 0 Then
                        System.Media.SystemSounds.Asterisk.Play()
                        CType(sender, oTextEdit).ErrorText = "Η αξία πρό φόρου δεν μπορεί να είναι μικρότερη του μηδενός "
                        e.Cancel = True
                    ElseIf sender.EditValue < CType(Me.Datasource, NortaVan.Data.PersistentObjects.Model.Invoice).OtherCharges Then
                        System.Media.SystemSounds.Asterisk.Play()
                        CType(sender, oTextEdit).ErrorText = "Η αξία πρό φόρου δεν μπορεί να είναι μικρότερη από το άθροισμα των μεταφορικών και των λοιπών χρεώσεων "
                        e.Cancel = True
                    End If

                Case "PayableAmount"

                Case "Tax"

                Case "Deposit"

                Case "Total"

            End Select
            ' Recalculation runs for any changed value, including fields with no rule such as Tax,
            ' Deposit and Total. The refresh then shows the derived fields.
            If Not Object.Equals(sender.OldEditValue, sender.EditValue) Then
                Me.CalculateSale(CType(sender, oTextEdit))
                CType(Me.Editor, NortaVan.UI.BaseObjects.oRecordEditor).CurrencyManager.Refresh()
            End If
        End Sub

        ''' <summary>
        ''' Recalculates from the validated editor unless the record is printed.
        ''' </summary>
        Private Sub oTextEditor_Validated(ByVal sender As Object, ByVal e As EventArgs)
            If CType(Me.Datasource, NortaVan.Data.PersistentObjects.Model.Invoice).PRINTED Then Return
            If Not Object.Equals(Me.Datasource, Nothing) Then CalculateSale(CType(sender, oTextEdit))

        End Sub

        Private Sub oTextEditor_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)

        End Sub

        Private Sub oTextEditor_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            If sender.isEditorActive Then sender.doValidate()
        End Sub

        Public Sub oTextEditor_BindingContextChanged(ByVal sender As Object, ByVal e As EventArgs)

        End Sub

        ''' <summary>
        ''' Detaches from the record being unbound. This must run before the editor's datasource
        ''' changes; otherwise Datasource would point at the new record and the handler would be
        ''' removed from the wrong object.
        ''' </summary>
        Private Sub oRecordEditor_BindingsRemoved()
            RemoveHandler DirectCast(Me.Datasource, DevExpress.Xpo.XPBaseObject).Changed, AddressOf Me.Record_Changed
        End Sub

        Private ReadOnly Property DocumentType As NortaVan.UI.BaseObjects.oGridLookupEdit
            Get
                Return CType(DirectCast(Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Invoices_TYPE"), NortaVan.UI.BaseObjects.oGridLookupEdit)
            End Get
        End Property

        ''' <summary>
        ''' Runs each time a record is bound. It first locks controls by PRINTED, then narrows the
        ''' document-type lookup's XPCollection with TypeCriteria. Last it subscribes Record_Changed
        ''' so later PRINTED changes relock the form.
        ''' </summary>
        Private Sub oRecordEditor_BindingsApplied()
            LockIfPrinted()
            With DocumentType
                CType(CType(CType(.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, DevExpress.Xpo.XPCollection), DevExpress.Xpo.XPBaseCollection).Filter = Me.TypeCriteria
            End With

            With CType(DirectCast(DocumentType, DevExpress.XtraEditors.GridLookUpEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View
            End With
            AddHandler DirectCast(Me.Datasource, DevExpress.Xpo.XPBaseObject).Changed, AddressOf Me.Record_Changed
        End Sub

        ''' <summary>
        ''' The bound record typed as Sale; several members cast it further to Invoice to reach
        ''' PRINTED, TaxStatus, ACCEPTER, TYPE and iPayments.
        ''' </summary>
        Private ReadOnly Property Datasource As Data.PersistentObjects.Model.Sale
            Get
                Return CType(Me.Editor.Datasource, Data.PersistentObjects.Model.Sale)
            End Get
        End Property

        ''' <summary>
        ''' One VAT group from DetailsSums. It holds the header tax status, the item tax scale, the
        ''' exemption category, the summed net value, the group's rate and its rounded VAT amount.
        ''' </summary>
        Public Class TaxSum
            Public status As Core.General.TaxStatuses
            Public scale As Core.General.TaxScales
            Public exception As Core.General.MyData.vatExemptionCategory
            Public Value As Decimal
            Public Percent As Decimal
            Public Vat As Decimal
        End Class

        ''' <summary>
        ''' Groups the sale items by tax scale, exemption category and NetValue, so items share a
        ''' group only when all three match. Value is the group's net sum. Vat sums NetValue times
        ''' the rate for the record's tax status and is rounded to 2 places per group; Percent uses
        ''' the VatInvoice status instead. Both rates use today's date, not PUBLISHED. For example,
        ''' two items of net 50 with equal scale and exemption form one group with Value 100.
        ''' </summary>
        Private Function DetailsSums() As List(Of TaxSum)
            Dim r = (From si As Data.PersistentObjects.Model.SaleItem In Datasource.SaleItems
                     Group si By Totals = New With {Key .Scale = si.Item.TaxScale, Key .Excemption = si.vatExemptionCategory, Key .NetValue = si.NetValue} Into g = Group
                     Select New TaxSum With {
                         .status = CType(Datasource, Data.PersistentObjects.Model.Invoice).TaxStatus,
                         .scale = Totals.Scale,
                         .exception = Totals.Excemption,
                         .Value = g.Sum(Function(x) x.NetValue),
                         .Percent = Data.Controler.dbHelper.Vat(Core.General.TaxStatuses.VatInvoice, Totals.Scale, Date.Today, Totals.Excemption),
                         .Vat = Math.Round(g.Sum(Function(x) x.NetValue * Data.Controler.dbHelper.Vat(CType(Datasource, Data.PersistentObjects.Model.Invoice).TaxStatus, Totals.Scale, Date.Today, Totals.Excemption)), 2)
                     }).ToList
            Return r
        End Function

        ''' <summary>
        ''' Main header recalculation, driven by whichever header editor changed. The Select
        ''' dispatches on that editor's field name, keeps that field as entered and derives the
        ''' others from it, using one VAT rate per call. A Nothing editor returns after the item
        ''' groups are read, before anything is written. Every other call ends with
        ''' CalculatePayments and EndCurrentEdit, so the payments follow the new Total and the
        ''' record keeps the values.
        ''' </summary>
        Private Sub CalculateSale(ByVal sender As oTextEdit)
            Dim bec = Me.Editor.BindingContext(Me.Editor.Datasource).Current
            Dim Totals As List(Of TaxSum) = Me.DetailsSums
            Dim vatTotal As Decimal = Totals.Sum(Function(x) x.Vat)
            If Object.Equals(sender, Nothing) Then
                Return
            End If
            ' The rate is used as a fraction: Tax = PreTaxAmount times the rate, so a rate of 0.1
            ' on 180 gives 18.
            Dim vatPercent As Decimal = dbHelper.Vat(CType(Datasource, Data.PersistentObjects.Model.Invoice).Branch.Company.City.Country, CType(Datasource, Data.PersistentObjects.Model.Invoice).ACCEPTER.TaxStatus, CType(Datasource, Data.PersistentObjects.Model.Invoice).PUBLISHED)
            Select Case sender.Field.Name
                Case "GrossAmount"
                    ' A typed gross amount spreads one discount rate over all rows. The gap
                    ' between the current NetValue summary and the typed value becomes a
                    ' percentage of that summary, written to every row. For example, rows
                    ' totalling 500 and a typed 400 give a gap of 100 and a rate of 20, so a row
                    ' with gross 250 gets discount 50 and net 200. A typed value at or above the
                    ' summary gives rate 0.
                    Dim uGrossAmount As Decimal = CType(GridView.Columns.ColumnByFieldName("NetValue").SummaryItem.SummaryValue - sender.EditValue, Decimal)
                    Dim uDiscountRate As Double = 00
                    If uGrossAmount > 0 Then
                        uDiscountRate = Math.Round((uGrossAmount / GridView.Columns.ColumnByFieldName("NetValue").SummaryItem.SummaryValue) * 100, 2)
                    End If
                    For r As Integer = 0 To GridView.RowCount - 1
                        With CType(GridView.GetRow(r), Data.PersistentObjects.Model.SaleItem)
                            .DiscountRate = uDiscountRate
                            .Discount = CType(Math.Round(CType(.GrossValue * .DiscountRate / 100, Decimal), 2), Decimal)
                            .NetValue = .GrossValue - .Discount
                        End With
                    Next
                    ' UpdateSummary must run before GrossAmount is read back, so the header takes
                    ' the new row totals instead of the old summary.
                    GridView.UpdateSummary()
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .GrossAmount = CType(GridView.Columns.ColumnByFieldName("NetValue").SummaryItem.SummaryValue, Decimal)
                        .Discount = Math.Round((.GrossAmount * .DiscountRate / 100), 2)
                        .NetAmount = .GrossAmount - .Discount
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round(.PreTaxAmount * vatPercent, 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = .PayableAmount - .Deposit
                    End With

                ' Example: GrossAmount 200, rate 15, OtherCharges 10, a VAT rate of 0.1 and
                ' Deposit 0. These give Discount 30, NetAmount 170, PreTaxAmount 180, Tax 18,
                ' PayableAmount 198 and Total 198.
                Case "DiscountRate"
                    'New Amounts
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .DiscountRate = sender.EditValue
                        .Discount = CType(Math.Round(.GrossAmount * sender.EditValue / 100, 2), Decimal)
                        .NetAmount = .GrossAmount - .Discount
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round(.PreTaxAmount * vatPercent, 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = .PayableAmount - .Deposit
                    End With

                ' The rate is computed back from the discount: 30 on a gross of 200 gives 15. The
                ' rest of the chain matches the DiscountRate case.
                Case "Discount"
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .Discount = sender.EditValue
                        .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                        .NetAmount = .GrossAmount - .Discount
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round(.PreTaxAmount * vatPercent, 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = .PayableAmount - .Deposit
                    End With


                ' Discount is the gap to GrossAmount, so a net of 170 on a gross of 200 gives a
                ' discount of 30 and a rate of 15.
                Case "NetAmount"
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .NetAmount = sender.EditValue
                        .Discount = .GrossAmount - .NetAmount
                        .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round(.PreTaxAmount * vatPercent, 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = .PayableAmount - .Deposit
                    End With

                ' The changed member is written by its field name. The chain then restarts at
                ' PreTaxAmount = NetAmount + OtherCharges, leaving the discount fields untouched.
                Case "TransFee", "OtherCharges"
                    'Sale net value
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .SetMemberValue(sender.Field.Name, sender.EditValue)
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        .Tax = Math.Round(.PreTaxAmount * vatPercent, 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = .PayableAmount - .Deposit
                    End With

                ' Both branches store the typed value; the net amount and discount are then
                ' derived from it. For example, 190 with OtherCharges 10 and GrossAmount 200 gives
                ' NetAmount 180, Discount 20 and rate 10.
                Case "PreTaxAmount"

                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        If CType(sender.EditValue, Decimal) > (.NetAmount + .OtherCharges) Then
                            .PreTaxAmount = CType(sender.EditValue, Decimal)
                        Else
                            .PreTaxAmount = CType(sender.EditValue, Decimal)
                        End If
                        .NetAmount = .PreTaxAmount - .OtherCharges
                        .Discount = .GrossAmount - .NetAmount
                        .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                        .Tax = Math.Round(.PreTaxAmount * vatPercent, 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = .PayableAmount - .Deposit
                    End With

                ' Tax is taken out of a tax-inclusive amount: 110 at a rate of 0.1 gives a base of
                ' 100 and Tax of 10. PreTaxAmount is then 100, and the net and discount fields are
                ' derived from it.
                Case "PayableAmount"
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .PayableAmount = CType(sender.EditValue, Decimal)
                        .Tax = .PayableAmount - Math.Round(.PayableAmount / (1 + vatPercent), 2)
                        .PreTaxAmount = .PayableAmount - .Tax
                        .NetAmount = .PreTaxAmount - .OtherCharges
                        .Discount = .GrossAmount - .NetAmount
                        .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                        .NetAmount = .GrossAmount - .Discount
                        .Total = .PayableAmount - .Deposit
                    End With

                ' The base is recovered by dividing Tax by the rate, because (Tax /
                ' (rate*100))*100 equals Tax / rate. So Tax 10 at 0.1 gives PreTaxAmount 100.
                Case "Tax"
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .Tax = sender.EditValue
                        .PreTaxAmount = Math.Round((.Tax / (vatPercent * 100)) * 100, 2)
                        .NetAmount = .PreTaxAmount - .OtherCharges
                        .Discount = .GrossAmount - .NetAmount
                        .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                        .NetAmount = .GrossAmount - .Discount
                        .PayableAmount = .PreTaxAmount + .Tax
                        .Total = .PayableAmount - .Deposit
                    End With

                ' Only Total depends on Deposit: a PayableAmount of 198 with a deposit of 50
                ' leaves a Total of 148.
                Case "Deposit"
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .Deposit = sender.EditValue
                        .Total = .PayableAmount - .Deposit
                    End With
                ' PayableAmount is set to the typed total minus Deposit and then split like the
                ' PayableAmount case. A total of 120 with a deposit of 10 gives PayableAmount 110,
                ' Tax 10 at 0.1 and PreTaxAmount 100.
                Case "Total"
                    With CType(Datasource, Data.PersistentObjects.Model.Sale)
                        .Total = sender.EditValue
                        .PayableAmount = sender.EditValue - .Deposit
                        .Tax = Math.Round(.PayableAmount - (.PayableAmount / (1 + vatPercent)), 2)
                        .PreTaxAmount = .PayableAmount - .Tax
                        .NetAmount = .PreTaxAmount - .OtherCharges
                        .Discount = .GrossAmount - .NetAmount
                        .DiscountRate = Math.Round(.Discount / .GrossAmount * 100, 2)
                    End With

            End Select
            Call CalculatePayments()

            Me.Editor.BindingContext(Me.Datasource).EndCurrentEdit()
        End Sub

        ''' <summary>
        ''' Item view, resolved through the Grid property on each access.
        ''' </summary>
        Private ReadOnly Property View As GridView
            Get
                Return CType(Me.Grid.MainView, GridView)
            End Get
        End Property

        ''' <summary>
        ''' Supplies and stores the unbound PriceWithVat column. On read it multiplies Price by one
        ''' plus the header VAT rate, so a price of 100 at 0.1 shows 110. On write it divides the
        ''' entered value by the fixed factor 1.24 to get Price, then rebuilds GrossValue, Discount
        ''' and NetValue. An entry of 124 gives price 100; with quantity 3 and rate 10 that makes
        ''' gross 300, discount 30 and net 270.
        ''' </summary>
        Private Sub View_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
            If e.IsGetData Then
                Select Case e.Column.Name
                    Case "PriceWithVat"
                        Dim s As Data.PersistentObjects.Model.SaleItem = CType(e.Row, Data.PersistentObjects.Model.SaleItem)
                        Dim mVat As Decimal = dbHelper.Vat(CType(Datasource, Data.PersistentObjects.Model.Invoice).Branch.Company.City.Country, CType(Datasource, Data.PersistentObjects.Model.Invoice).ACCEPTER.TaxStatus, CType(Datasource, Data.PersistentObjects.Model.Invoice).PUBLISHED)
                        e.Value = Math.Round(s.Price * (1 + mVat), 2)

                End Select
            ElseIf e.IsSetData Then
                Select Case e.Column.Name
                    Case "PriceWithVat"
                        CType(e.Row, Data.PersistentObjects.Model.SaleItem).SetMemberValue("Price", Math.Round(CType(e.Value, Decimal) / 1.24, 2))
                        With e.Row
                            .GrossValue = Math.Round(CType(e.Row, Object).Quantity * CType(e.Row, Data.PersistentObjects.Model.SaleItem).Price, 2)
                            .Discount = Math.Round(.GrossValue * .DiscountRate / 100, 2)
                            .NetValue = CType(e.Row, Object).GrossValue - CType(e.Row, Object).Discount
                        End With
                        Me.View.UpdateSummary()
                        Me.View.UpdateCurrentRow()
                End Select
            End If
        End Sub

        ''' <summary>
        ''' Keeps an item row internally consistent after one cell changes, then refreshes the
        ''' summaries and rebalances payments. Picking an item copies its unit, price and exemption
        ''' category from the lookup's own collection. Quantity and Price rebuild GrossValue from
        ''' the new cell value and the other factor, then Discount from the row rate and NetValue as
        ''' the difference.
        ''' </summary>
        Private Sub View_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
            Dim row As Data.PersistentObjects.Model.SaleItem = CType(Me.View.GetRow(e.RowHandle), Data.PersistentObjects.Model.SaleItem)
            If Object.Equals(row, Nothing) Then Return
            Select Case e.Column.FieldName
                Case "Item!Key"
                    Dim rlue = CType(e.Column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
                    Dim oDataSource As DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Item) = CType(rlue.DataSource, DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Item))
                    Dim it = oDataSource.Where(Function(i As Data.PersistentObjects.Model.Item) i.OID = CType(e.Value, Guid)).FirstOrDefault
                    If Not Object.Equals(it, Nothing) Then
                        row.Unit = it.Unit
                        row.Price = it.Price
                        row.vatExemptionCategory = it.vatExemptionCategory
                    End If
                Case "Category", "Service"

                Case "Quantity"
                    With row
                        .GrossValue = Math.Round(CType(row.Price * e.Value, Decimal), 2)
                        .Discount = Math.Round(.GrossValue * .DiscountRate / 100, 2)
                        .NetValue = CType(row, Object).GrossValue - CType(row, Object).Discount
                    End With
                    Me.View.UpdateSummary()
                    Me.View.UpdateCurrentRow()

                Case "Unit"
                Case "Price"
                    With row
                        .GrossValue = Math.Round(CType(row.Quantity * e.Value, Decimal), 2)
                        .Discount = Math.Round(.GrossValue * .DiscountRate / 100, 2)
                        .NetValue = CType(row, Object).GrossValue - CType(row, Object).Discount
                    End With
                    Me.View.UpdateSummary()
                    Me.View.UpdateCurrentRow()
                ' A typed gross value produces a rounded unit price, and gross is then rebuilt
                ' from that price, so the stored gross can shift. For example, 100 over quantity 3
                ' gives a price of 33.33 and a gross of 99.99.
                Case "GrossValue"
                    With row
                        .Price = Math.Round(e.Value / row.Quantity, 2)
                        .GrossValue = Math.Round(row.Quantity * .Price, 2)
                        .Discount = Math.Round(.GrossValue * .DiscountRate / 100, 2)
                        .NetValue = CType(row, Object).GrossValue - CType(row, Object).Discount
                    End With
                    Me.View.UpdateSummary()
                    Me.View.UpdateCurrentRow()
                ' Discount follows the new rate: 10 percent of a gross of 300 is 30, leaving a net
                ' of 270.
                Case "DiscountRate"
                    With row
                        .Discount = Math.Round(.GrossValue * e.Value / 100, 2)
                        .NetValue = CType(row, Object).GrossValue - CType(row, Object).Discount
                    End With
                    Me.View.UpdateSummary()
                    Me.View.UpdateCurrentRow()

                ' The rate is computed back from the row's Discount: 30 on a gross of 300 gives
                ' 10.
                Case "Discount"
                    With row
                        .DiscountRate = Math.Round(.Discount / .GrossValue * 100, 2)
                        .NetValue = CType(row, Object).GrossValue - CType(row, Object).Discount
                    End With
                    Me.View.UpdateSummary()
                    Me.View.UpdateCurrentRow()

                ' A NetValue of 270 on a gross of 300 gives a discount of 30 and a rate of 10.
                Case "NetValue"
                    With row
                        .Discount = .GrossValue - .NetValue
                        .DiscountRate = Math.Round(.Discount / .GrossValue * 100, 2)
                    End With
                    Me.View.UpdateSummary()
                    Me.View.UpdateCurrentRow()

                Case "vatExemptionCategory"
                    Me.View.UpdateSummary()
                    Me.View.UpdateCurrentRow()

            End Select
            ' Payments are rebalanced after every cell change, including changes to cells the
            ' Select ignores.
            Call CalculatePayments()
        End Sub

        ''' <summary>
        ''' After an item or charge row is committed, rebuilds the header from DetailsSums.
        ''' GrossAmount is the sum of the groups' net values, and Tax is the sum of their rounded
        ''' VAT instead of PreTaxAmount times one rate as in CalculateSale. The rest of the chain
        ''' then runs as elsewhere, and payments are rebalanced.
        ''' </summary>
        Private Sub View_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs)
            Dim Totals As List(Of TaxSum) = Me.DetailsSums
            Dim Value As Decimal = Totals.Sum(Function(x) x.Value)
            Dim vatTotal As Decimal = Totals.Sum(Function(x) x.Vat)
            With CType(Datasource, Data.PersistentObjects.Model.Sale)
                .GrossAmount = Value
                .Discount = Math.Round(.GrossAmount * .DiscountRate / 100, 2)
                .NetAmount = .GrossAmount - .Discount
                .PreTaxAmount = .NetAmount + .OtherCharges
                .Tax = vatTotal
                .PayableAmount = .PreTaxAmount + .Tax
                .Total = .PayableAmount - .Deposit
            End With

            Call CalculatePayments()
            Me.Editor.CurrencyManager.Refresh()
        End Sub

        ''' <summary>
        ''' After a deletion, GrossAmount comes from the NetValue column summary and Tax from
        ''' PreTaxAmount times the single header rate. Payments then follow the new Total.
        ''' </summary>
        Private Sub View_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs)
            With CType(Datasource, Data.PersistentObjects.Model.Sale)
                .GrossAmount = CType(GridView.Columns.ColumnByFieldName("NetValue").SummaryItem.SummaryValue, Decimal)
                .Discount = Math.Round((.GrossAmount * .DiscountRate / 100), 2)
                .NetAmount = .GrossAmount - .Discount
                .PreTaxAmount = .NetAmount + .OtherCharges
                .Tax = Math.Round(.PreTaxAmount * dbHelper.Vat(CType(Datasource, Data.PersistentObjects.Model.Invoice).Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
                .PayableAmount = .PreTaxAmount + .Tax
                .Total = .PayableAmount - .Deposit
            End With
            Call CalculatePayments()
            Me.Editor.CurrencyManager.Refresh()
        End Sub

        ''' <summary>
        ''' Navigator guard shared by the item, charge and payment grids. A printed record blocks
        ''' every button with a message. Otherwise Append goes ahead, Remove asks for confirmation,
        ''' and other buttons keep the grid's default handling.
        ''' </summary>
        Private Sub Grid_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)

            If CType(Datasource, Data.PersistentObjects.Model.Invoice).PRINTED Then
                e.Handled = True
                UiHelper.ShowMessageBox("Ελεγχος εγγραφών", "Το παραστατικό έχει εκτυπωθεί . Δεν είναι δυνατή η μεταβολή των ειδών", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Else
                Select Case e.Button.ButtonType
                    Case DevExpress.XtraEditors.NavigatorButtonType.Append
                        e.Handled = False
                    Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                        If UiHelper.ShowMessageBox("Διαγραφή είδους", "Θέλετε να διαγράψετε τις επιλεγμένες εγγραφές", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = DialogResult.Yes Then
                            e.Handled = False
                        Else
                            e.Handled = True
                        End If
                End Select

            End If
        End Sub
        ''' <summary>
        ''' Keeps the payment rows in step with Total. With no sale items every payment is deleted,
        ''' walking backwards so that deletions which shrink the collection do not shift the indexes
        ''' still to visit.
        ''' </summary>
        Private Sub CalculatePayments()
            Dim m As Integer = Datasource.SaleItems.Count
            If m = 0 Then

                For c As Integer = CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Count - 1 To 0 Step -1
                    CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments(c).Delete()
                Next
                Me.Editor.CurrencyManager.Refresh()
                Return
            End If
            ' The default method is the payment method with MyDataCode 5, and the account is the
            ' bank account that the query finds under the empty Guid, if any.
            Dim PaymentMethod As Data.PersistentObjects.Model.PaymentMethod = (From x As Data.PersistentObjects.Model.PaymentMethod In CType(Datasource, DevExpress.Xpo.PersistentBase).Session.Query(Of Data.PersistentObjects.Model.PaymentMethod)() Where x.MyDataCode = 5).FirstOrDefault
            Dim bank = (From x As Data.PersistentObjects.Model.BankAccount In CType(Datasource, DevExpress.Xpo.PersistentBase).Session.Query(Of Data.PersistentObjects.Model.BankAccount)() Where x.OID = Guid.Empty).FirstOrDefault
            Dim Criteria = CType(Datasource, DevExpress.Xpo.PersistentBase).Session.Query(Of Data.PersistentObjects.Model.DocuTypeMatch)()
            Dim Mp = (From x As Data.PersistentObjects.Model.DocuTypeMatch In CType(Datasource, DevExpress.Xpo.PersistentBase).Session.Query(Of Data.PersistentObjects.Model.DocuTypeMatch)() Where x.DocumentType.OID = CType(Me.Datasource, Data.PersistentObjects.Model.Invoice).TYPE.OID AndAlso x.Owner = Me.Datasource.ClassInfo.FullName).FirstOrDefault
            ' A DocuTypeMatch for the current document type and record class overrides the default
            ' method; a match whose OID is empty counts as no match.
            If Not Object.Equals(Mp, Nothing) AndAlso Mp.OID <> Guid.Empty Then
                PaymentMethod = Mp.PaymentMethod
            End If

            ' Rebalancing depends on how many payments already exist. With none, a new payment of
            ' the default method takes the whole Total. With one, that payment takes the whole
            ' Total whatever its method. With several, the default-method payment takes what
            ' remains after the others: Total 300 with other payments of 100 and 50 leaves 150. If
            ' no payment has the default method, a new one is added with the full Total.
            Select Case CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Count
                Case 0
                    Dim ip As Data.PersistentObjects.Model.iPayment = CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Where(Function(x) x.Method.OID = PaymentMethod.OID).FirstOrDefault
                    If Object.Equals(ip, Nothing) Then
                        ip = New Data.PersistentObjects.Model.iPayment(CType(Datasource, DevExpress.Xpo.PersistentBase).Session) With {.Method = PaymentMethod, .Account = bank, .Value = Datasource.Total}
                        CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Add(ip)
                    Else

                        Dim v As Decimal = CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Where(Function(x) x.Method.OID <> PaymentMethod.OID).Sum(Function(z) z.Value)
                        ip.Value = Datasource.Total - v
                    End If

                Case 1
                    Dim jp As Data.PersistentObjects.Model.iPayment = CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments(0)
                    jp.Value = Datasource.Total
                Case Else
                    Dim ip As Data.PersistentObjects.Model.iPayment = CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Where(Function(x) x.Method.OID = PaymentMethod.OID).FirstOrDefault
                    If Object.Equals(ip, Nothing) Then
                        ip = New Data.PersistentObjects.Model.iPayment(CType(Datasource, DevExpress.Xpo.PersistentBase).Session) With {.Method = PaymentMethod, .Account = bank, .Value = Datasource.Total}
                        CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Add(ip)
                    Else

                        Dim v As Decimal = CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Where(Function(x) x.Method.OID <> PaymentMethod.OID).Sum(Function(z) z.Value)
                        ip.Value = Datasource.Total - v
                    End If

            End Select
            Me.Editor.CurrencyManager.Refresh()
        End Sub

        ''' <summary>
        ''' Picking a charge item copies its Price into the charge Value. A Value edit refreshes the
        ''' item view's summaries and current row.
        ''' </summary>
        Private Sub Charges_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
            Dim row As Data.PersistentObjects.Model.ExtraCharge = CType(Me.ChargesView.GetRow(e.RowHandle), Data.PersistentObjects.Model.ExtraCharge)
            If Object.Equals(row, Nothing) Then Return
            Select Case e.Column.FieldName
                Case "Item!Key"
                    Dim rlue = CType(e.Column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
                    Dim oDataSource As DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Item) = CType(rlue.DataSource, DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Item))
                    Dim it = oDataSource.Where(Function(i As Data.PersistentObjects.Model.Item) i.OID = CType(e.Value, Guid)).FirstOrDefault
                    If Not Object.Equals(it, Nothing) Then
                        row.Value = it.Price
                    End If
                Case "Value"
                    Me.View.UpdateSummary()
                    Me.View.UpdateCurrentRow()
            End Select
        End Sub

#Region "Payments"

        ''' <summary>
        ''' Prepares the payments grid: cell, row-updated and row-deleted handlers, the shared
        ''' navigator guard, and lookups for Method, Account and POS. Each lookup is attached only
        ''' when its column exists in the layout.
        ''' </summary>
        Private Sub Payments_Initialize()

            AddHandler CType(PaymentsView, GridView).CellValueChanged, AddressOf Me.Payments_CellValueChanged

            AddHandler CType(PaymentsView, GridView).RowUpdated, AddressOf Me.Payments_RowUpdated
            AddHandler CType(PaymentsView, GridView).RowDeleted, AddressOf Me.Payments_RowDeleted

            AddHandler PaymentsView.GridControl.EmbeddedNavigator.ButtonClick, AddressOf Me.Grid_EmbeddedNavigator_ButtonClick
            PaymentsView.GridControl.UseEmbeddedNavigator = True

            With PaymentsView

                .OptionsBehavior.Editable = True

            End With

            Dim mc As DevExpress.XtraGrid.Columns.GridColumn = PaymentsView.Columns.ColumnByFieldName("Method!Key")

            If Not Object.Equals(mc, Nothing) Then

                Dim m = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()

                With m
                    .DataSource = New DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.PaymentMethod)(Editor.uow)
                    .ValueMember = "OID"
                    .DisplayMember = "CodeAndName"

                    With .View
                        .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Visible = False})
                        .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "CodeAndName", .Visible = True})

                        With .OptionsView
                            .ShowIndicator = False
                            .ShowColumnHeaders = False
                        End With

                    End With
                End With


                If Not Object.Equals(mc, Nothing) Then
                    mc.ColumnEdit = m

                End If

            End If

            Dim ac As DevExpress.XtraGrid.Columns.GridColumn = PaymentsView.Columns.ColumnByFieldName("Account!Key")

            If Not Object.Equals(ac, Nothing) Then

                Dim m = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()

                With m
                    .DataSource = New DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.BankAccount)(Editor.uow)
                    .ValueMember = "OID"
                    .DisplayMember = "DESCRIPTION"

                    With .View
                        .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Visible = False})
                        .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "DESCRIPTION", .Visible = True})

                        With .OptionsView
                            .ShowIndicator = False
                            .ShowColumnHeaders = False
                        End With

                    End With
                End With


                If Not Object.Equals(ac, Nothing) Then
                    ac.ColumnEdit = m

                End If

            End If

            Dim pc As DevExpress.XtraGrid.Columns.GridColumn = PaymentsView.Columns.ColumnByFieldName("POS!Key")

            If Not Object.Equals(pc, Nothing) Then

                Dim m = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()

                With m
                    .DataSource = New DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.POS)(Editor.uow)
                    .ValueMember = "OID"
                    .DisplayMember = "CodeAndName"

                    With .View
                        .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Visible = False})
                        .Columns.Add(New Global.DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "CodeAndName", .Visible = True})

                        With .OptionsView
                            .ShowIndicator = False
                            .ShowColumnHeaders = False
                        End With

                    End With
                End With


                If Not Object.Equals(pc, Nothing) Then
                    pc.ColumnEdit = m

                End If

            End If
        End Sub

        ''' <summary>
        ''' Choosing an Item!Key on a payment row copies that item's price into Value, using the
        ''' column's search-lookup collection. A Value edit refreshes the payment summaries.
        ''' </summary>
        Private Sub Payments_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
            Dim row As Data.PersistentObjects.Model.iPayment = CType(Me.PaymentsView.GetRow(e.RowHandle), Data.PersistentObjects.Model.iPayment)
            If Object.Equals(row, Nothing) Then Return
            Select Case e.Column.FieldName
                Case "Item!Key"
                    Dim rlue = CType(e.Column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit)
                    Dim oDataSource As DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Item) = CType(rlue.DataSource, DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Item))
                    Dim it = oDataSource.Where(Function(i As Data.PersistentObjects.Model.Item) i.OID = CType(e.Value, Guid)).FirstOrDefault
                    If Not Object.Equals(it, Nothing) Then
                        row.Value = it.Price
                    End If
                Case "Value"
                    Me.PaymentsView.UpdateSummary()
                    Me.PaymentsView.UpdateCurrentRow()
            End Select

        End Sub

        ''' <summary>
        ''' A committed payment edit is only redisplayed; the other payments are not rebalanced
        ''' until CalculatePayments runs next.
        ''' </summary>
        Private Sub Payments_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs)
            Editor.CurrencyManager.Refresh()
        End Sub

        ''' <summary>
        ''' After a payment is removed the remaining rows are rebalanced, so a single remaining
        ''' payment takes the full Total.
        ''' </summary>
        Private Sub Payments_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs)
            Call CalculatePayments()
            Me.Editor.CurrencyManager.Refresh()
        End Sub


        ''' <summary>
        ''' Payment variant of the navigator guard with its own wording. It has the same printed
        ''' check, lets Append through and asks before Remove.
        ''' </summary>
        Private Sub Payments_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)

            If CType(Datasource, Data.PersistentObjects.Model.Invoice).PRINTED Then
                e.Handled = True
                UiHelper.ShowMessageBox("Ελεγχος εγγραφών", "Το παραστατικό έχει εκτυπωθεί . Δεν είναι δυνατή η μεταβολή των εγγραφών", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Else
                Select Case e.Button.ButtonType
                    Case DevExpress.XtraEditors.NavigatorButtonType.Append
                        e.Handled = False
                    Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                        If UiHelper.ShowMessageBox("Διαγραφή πληρωμής", "Θέλετε να διαγράψετε τις επιλεγμένες εγγραφές", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = DialogResult.Yes Then
                            e.Handled = False
                        Else
                            e.Handled = True
                        End If
                End Select
            End If
        End Sub
#End Region

        Private Sub vatExemptionCategory_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)


        End Sub

        ''' <summary>
        ''' Refreshes the item view so the summaries reflect a changed exemption category.
        ''' </summary>
        Private Sub vatExemptionCategory_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)

            Me.View.UpdateSummary()
            Me.View.UpdateCurrentRow()
        End Sub

        ''' <summary>
        ''' Finds the item grid through GetControlByName with the same name the constructors use for
        ''' SaleItems.
        ''' </summary>
        Private ReadOnly Property Grid As GridControl
            Get
                Return CType(DirectCast(Me.Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.GetControlByName("SaleItems"), GridControl)
            End Get
        End Property

        ''' <summary>
        ''' Relocks the controls only when PRINTED changes; other property changes are ignored.
        ''' </summary>
        Private Sub Record_Changed(sender As Object, e As DevExpress.Xpo.ObjectChangeEventArgs)
            If e.PropertyName = "PRINTED" Then
                LockIfPrinted()
            End If
        End Sub

        ''' <summary>
        ''' Flyout dialog built once by MatchCarpets and kept for reuse.
        ''' </summary>
        Private _MatchCarpets As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog

        ''' <summary>
        ''' Builds on first read a flyout with OK and Cancel commands around a read-only grid. The
        ''' grid has Code, CheckIn and DocuIn columns, an unbound spacer, and checkbox multi-select
        ''' so several rows can be ticked. CheckIn shows date and time, and both data columns filter
        ''' through a checked list. No data source is set here.
        ''' </summary>
        Protected Friend ReadOnly Property MatchCarpets As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog
            Get
                If Object.Equals(_MatchCarpets, Nothing) Then
                    Dim fa As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction()
                    fa.Caption = "Αντιστοίχιση ειδών"
                    fa.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.OK)
                    fa.Commands.Add(DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand.Cancel)

                    Dim fg As New DevExpress.XtraGrid.GridControl() With {.Margin = New System.Windows.Forms.Padding(20, 40, 20, 40), .Width = 700, .Height = 600}
                    Dim fv As New DevExpress.XtraGrid.Views.Grid.GridView()
                    fg.MainView = fv

                    Dim colOID As New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Visible = False, .Caption = "Κωδικός", .VisibleIndex = -1, .Width = 100}
                    Dim colCode As New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Code", .Visible = True, .Caption = "Κωδικός", .VisibleIndex = 0, .Width = 60}
                    Dim colCheckIn As New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "CheckIn", .Caption = "Εξαγωγή", .Visible = True, .VisibleIndex = 1}
                    Dim colDocuIn As New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "DocuIn", .Caption = "Δελτίο", .Visible = True, .VisibleIndex = 2}
                    Dim colDummy As New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Dummy", .Caption = " ", .Visible = True, .VisibleIndex = 3, .UnboundType = DevExpress.Data.UnboundColumnType.String}

                    With colCheckIn
                        With .OptionsFilter
                            .FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
                        End With
                        With .DisplayFormat
                            .FormatType = DevExpress.Utils.FormatType.DateTime
                            .FormatString = "dd/MM/yyyy HH:mm:ss"
                        End With
                    End With

                    With colDocuIn
                        With .OptionsFilter
                            .FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
                        End With
                    End With

                    With fv
                        .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
                        .Columns.Add(colOID)
                        .Columns.Add(colCode)
                        .Columns.Add(colCheckIn)
                        .Columns.Add(colDocuIn)
                        .Columns.Add(colDummy)
                        .OptionsDetail.EnableMasterViewMode = False
                        .OptionsBehavior.Editable = False
                        .OptionsSelection.MultiSelect = True
                        .OptionsSelection.EnableAppearanceFocusedCell = False
                        .OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
                    End With

                    ' The flyout's parent is the first open application form, so at least one form
                    ' must be open when the property is first read.
                    _MatchCarpets = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(System.Windows.Forms.Application.OpenForms(0), fa, fg)
                End If
                Return _MatchCarpets
            End Get
        End Property

        ''' <summary>
        ''' Editor callback that returns to Owner. With the first constructor Owner is Nothing.
        ''' </summary>
        Public Sub RefreshValue(ByRef Row As Object)
            UiHelper.View.ActivateContainer(Owner)
        End Sub

        ''' <summary>
        ''' Returns to Owner, then puts focus back on the item grid.
        ''' </summary>
        Public Sub CancelChanges(ByRef Row As Object)

            UiHelper.View.ActivateContainer(Owner)
            SaleItems.Focus()

        End Sub

        ''' <summary>
        ''' Commits the date to the record before recalculating, so dbHelper.Vat reads the new
        ''' PUBLISHED. The recalculation is driven through the Sale_DiscountRate editor and
        ''' dispatches on that editor's field. If the control is missing, CalculateSale gets Nothing
        ''' and writes nothing.
        ''' </summary>
        Private Sub Published_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
            Dim Tox As oTextEdit = CType(DirectCast(Me.Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Sale_DiscountRate"), oTextEdit)

            Me.Editor.BindingContext(Me.Datasource).EndCurrentEdit()
            CalculateSale(Tox)

        End Sub

        ''' <summary>
        ''' Only user edits count. The GrossAmount editor is passed, so CalculateSale's GrossAmount
        ''' branch rewrites every row's rate from the gap between the row summary and the shown
        ''' gross, then rebuilds the header with the rate for the new date.
        ''' </summary>
        Private Sub Published_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            If sender.focused AndAlso CType(sender, oDateEdit).IsEditorActive Then
                Dim Pub As oDateEdit = DirectCast(sender, oDateEdit)
                Dim Tox As oTextEdit = CType(DirectCast(Me.Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Sales_GrossAmount"), oTextEdit)

                Me.Editor.BindingContext(Me.Datasource).EndCurrentEdit()
                CalculateSale(Tox)
            End If
        End Sub

        ''' <summary>
        ''' Same recalculation as a date change, for a tax status the user picked. Values pushed in
        ''' while the combo is not focused, such as the status the accepter handlers copy, skip it.
        ''' </summary>
        Private Sub TaxStatus_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            If sender.focused AndAlso CType(sender, oImageComboBoxEdit).IsEditorActive Then
                Dim Tox As oTextEdit = CType(DirectCast(Me.Editor, NortaVan.UI.BaseObjects.oXtraUserControl).LayoutControl.Controls("Sales_GrossAmount"), oTextEdit)
                Me.Editor.BindingContext(Me.Datasource).EndCurrentEdit()
                CalculateSale(Tox)

                Return
            End If

        End Sub

        ''' <summary>
        ''' Custom summary giving the items' overall discount percentage: 100 minus net as a
        ''' percentage of gross, so a gross of 400 and a net of 340 give 15. A zero gross gives 0,
        ''' and a printed record leaves the value unset. Each Calculate step recomputes the value
        ''' from the whole SaleItems collection, so every step yields the same total.
        ''' </summary>
        Private Sub GridView_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView.CustomSummaryCalculate
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
                Return
            End If

            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
                If CType(Datasource, Data.PersistentObjects.Model.Invoice).PRINTED Then Return
                If Datasource.SaleItems.Sum(Function(x) x.GrossValue) > 0 Then
                    e.TotalValue = 100 - Math.Round((Datasource.SaleItems.Sum(Function(x) x.NetValue) / Datasource.SaleItems.Sum(Function(x) x.GrossValue)) * 100, 2)
                Else
                    e.TotalValue = 0
                End If
                Return
            End If

            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                Return
            End If
        End Sub

        ''' <summary>
        ''' New item rows default FinalOwner to the document's accepter.
        ''' </summary>
        Private Sub GridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
            With DirectCast(sender, GridView)
                .SetRowCellValue(e.RowHandle, .Columns("FinalOwner"), CType(Me.Editor.Datasource, Data.PersistentObjects.Model.Invoice).ACCEPTER)
            End With
        End Sub

    End Class

End Namespace
