' Edits a purchase document: it configures the "PurchaseItems" line grid and the header amount
' editors so that changing any amount recomputes the amounts that depend on it. Grid cell edits
' recompute one line's gross, discount and net values. Row updates and deletions put the sum of
' line net values into the header and run the header chain: GrossAmount, Discount, NetAmount,
' PreTaxAmount, Tax, PayableAmount and Total. Header edits pass validation in
' oTextEditor_Validating and then CalculateSums, which keeps the edited value fixed and recomputes
' the chain from it. When bindings are applied, editors are locked while the record is PRINTED,
' and they are locked again whenever PRINTED changes.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData
Imports NortaVan.Core.Resources
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.BaseObjects
Imports NortaVan.UI.Controls.Helpers.RecordEditors

Namespace Helpers.RecordEditors
<oHelperInfos(GetType(Data.PersistentObjects.Model.Purchase))>
Public Class Purchase
    Inherits RecordEditorHelper
    Private Owner As IContentContainer
    Private GridEditors() As String = {"DiscountRate", "Discount", "NetValue"}
    Private GridEditorsCaptions() As String = {"Εκπτωση %", "Εκπτωση", "Καθαρή αξία"}
    Private GridEditorsFormat() As String = {"n2", "c2", "c2"}
    ''' <summary>
    ''' Field names of the header amount editors. FindAndApply finds each one as the control
    ''' "&lt;TableName&gt;_&lt;FieldName&gt;" and attaches the validation handler to it.
    ''' </summary>
    Private TextEditors() As String = {"GrossAmount", "DiscountRate", "Discount", "NetAmount", "TransFee", "OtherCharges", "PreTaxAmount", "Tax", "PayableAmount", "Deposit", "Total"}

    ''' <summary>
    ''' Runs after the base constructor because InitGrid and FindAndApply read Editor, View, uow and
    ''' infos through the base class.
    ''' </summary>
    Public Sub New(ByVal Editor As oRecordEditor)
        MyBase.New(Editor)

        InitGrid()


        For Each EditorName As String In TextEditors
            FindAndApply(EditorName)
        Next

        ' The steps that need the bound record (locking, the type filter, the Changed
        ' subscription) wait for these events, not the constructor.
        AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
        AddHandler Editor.OnBindingsRemoved, AddressOf oRecordEditor_BindingsRemoved

        Dim j As oDateEdit = Editor.LayoutControl.Controls("Invoices_PUBLISHED")
        j = Nothing

    End Sub
    ''' <summary>
    ''' A call that passes only an editor goes to the first constructor, because VB prefers the
    ''' overload without optional parameters. This overload is used when an owner is passed.
    ''' </summary>
    Public Sub New(ByVal Editor As oRecordEditor, Optional ByVal Owner As IContentContainer = Nothing)
        MyBase.New(Editor)
        Me.Owner = Owner

        InitGrid()

        For Each EditorName As String In GridEditors
        Next

        For Each EditorName As String In TextEditors
            FindAndApply(EditorName)
        Next

        AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
        AddHandler Editor.OnBindingsRemoved, AddressOf oRecordEditor_BindingsRemoved
    End Sub
#Region "IDCrafted"


    ''' <summary>
    ''' Several members cast this record to Invoice to read PRINTED and OtherCharges.
    ''' </summary>
    Private ReadOnly Property Datasource As Data.PersistentObjects.Model.Purchase
        Get
            Return Me.Editor.Datasource
        End Get
    End Property
    ''' <summary>
    ''' Walks every control in the layout and sets its read-only state from the record's PRINTED
    ''' flag. Text editors flagged LockedAnyway stay read-only either way. The line grid is locked
    ''' through its view's OptionsBehavior.
    ''' </summary>
    Private Sub LockIfPrinted()
        For Each c In Editor.LayoutControl.Controls

            Try
                ' Select Case compares Type objects with =, so only exact types match. A subclass
                ' of any of these editor types falls through and is left unchanged.
                Select Case c.GetType
                    Case GetType(oGridLookupEdit), GetType(oDateEdit), GetType(oImageComboBoxEdit), GetType(oMemoEdit), GetType(oImageComboBoxEdit)
                        ' Editors that are not bound to a field are left unchanged.
                        If Not Object.Equals(c.field, Nothing) AndAlso Not Object.Equals(c.field.Name, Nothing) Then
                            DirectCast(c, BaseEdit).ReadOnly = DirectCast(Datasource, Invoice).PRINTED
                        End If
                    Case GetType(oTextEdit)

                        ' Both text-edit branches apply the same rule. They differ only in whether
                        ' the bound field carries an oFieldEntryMethod attribute.
                        If Not Object.Equals(c.field, Nothing) AndAlso Not Object.Equals(DirectCast(c, oTextEdit).Field.FindAttributeInfo(GetType(oFieldEntryMethod)), Nothing) Then
                            Dim Ctrl As oTextEdit = CType(c, oTextEdit)
                            If Ctrl.LockedAnyway Then
                                Ctrl.ReadOnly = True
                            Else
                                Ctrl.ReadOnly = DirectCast(Datasource, Invoice).PRINTED
                            End If
                            Ctrl = Nothing
                        ElseIf Not Object.Equals(c.field, Nothing) AndAlso Object.Equals(DirectCast(c, oTextEdit).Field.FindAttributeInfo(GetType(oFieldEntryMethod)), Nothing) Then
                            Dim Ctrl As oTextEdit = CType(c, oTextEdit)
                            If Ctrl.LockedAnyway Then
                                Ctrl.ReadOnly = True
                            Else
                                Ctrl.ReadOnly = DirectCast(Datasource, Invoice).PRINTED
                            End If
                            Ctrl = Nothing
                        End If

                    ' Locking the view stops cell editing only. The navigator buttons are guarded
                    ' separately in Grid_EmbeddedNavigator_ButtonClick.
                    Case GetType(DevExpress.XtraGrid.GridControl)
                        DirectCast(CType(c, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView).OptionsBehavior.ReadOnly = CType(Datasource, Invoice).PRINTED
                End Select
            Catch ex As Exception

                UiHelper.ShowMessageBox("Κλείδωμα πεδίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        Next c
    End Sub
    Private ReadOnly Property DocumentType As oGridLookupEdit
        Get
            Return CType(Editor.LayoutControl.Controls("Invoices_TYPE"), oGridLookupEdit)
        End Get
    End Property
    ''' <summary>
    ''' Built on first access and then reused for the life of this helper. It depends only on the
    ''' record's class name, so it is the same for every record of that class.
    ''' </summary>
    Private _TypeCriteria As GroupOperator
    Private ReadOnly Property TypeCriteria As GroupOperator
        Get

            If Object.Equals(_TypeCriteria, Nothing) Then
                ' A document type passes the Or-group if its OID equals the empty-Guid string or
                ' appears among the types matched to this class. With no DocuTypeMatch rows, only
                ' the first operand can match.
                _TypeCriteria = New GroupOperator(GroupOperatorType.Or)
                Dim OwnerID = CType(Editor.Datasource, Data.PersistentObjects.Model.Purchase).OID

                Dim Matches = (From x As DocuTypeMatch In MyBase.uow.Query(Of DocuTypeMatch)() Where x.Owner = CType(Me.Datasource, Invoice).ClassInfo.FullName)
                ' Distinct drops repeated type IDs when several match rows point to the same
                ' document type.
                Dim GuardTypes = (From x As DocuTypeMatch In Matches Select Id = x.DocumentType.OID.ToString).Distinct
                Dim mka As New InOperator("OID", GuardTypes)

                _TypeCriteria.Operands.Add(New BinaryOperator("OID", Guid.Empty.ToString))
                _TypeCriteria.Operands.Add(mka)
            End If

            Return _TypeCriteria
        End Get
    End Property

    ''' <summary>
    ''' Order matters here. The editors are locked first, then the type lookup's XPCollection is
    ''' filtered (its DataSource must be an XPCollection, or the cast throws), and last the helper
    ''' subscribes to Changed so that later PRINTED changes relock the editors.
    ''' </summary>
    Private Sub oRecordEditor_BindingsApplied()
        LockIfPrinted()
        Dim tyes = DocumentType
        DirectCast(tyes.Properties.DataSource, XPCollection).Filter = TypeCriteria
        tyes = Nothing
        AddHandler Datasource.Changed, AddressOf Record_Changed
    End Sub

    ''' <summary>
    ''' Matches the AddHandler in oRecordEditor_BindingsApplied. It only detaches if Datasource is
    ''' still the same record instance that was subscribed.
    ''' </summary>
    Private Sub oRecordEditor_BindingsRemoved()
        RemoveHandler Datasource.Changed, AddressOf Record_Changed
    End Sub

    ''' <summary>
    ''' Only a change to PRINTED triggers relocking. All other property changes are ignored here.
    ''' </summary>
    Private Sub Record_Changed(sender As Object, e As DevExpress.Xpo.ObjectChangeEventArgs)
        If e.PropertyName = "PRINTED" Then
            LockIfPrinted()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Hooks the grid events, turns on the embedded navigator and editing, and assigns the editors
    ''' for the numeric, item, VAT, remarks and unit columns.
    ''' </summary>
    Private Sub InitGrid()

        AddHandler View.CellValueChanged, AddressOf View_CellValueChanged
        AddHandler View.RowUpdated, AddressOf View_RowUpdated
        AddHandler View.RowDeleted, AddressOf View_RowDeleted
        AddHandler View.GridControl.EmbeddedNavigator.ButtonClick, AddressOf Grid_EmbeddedNavigator_ButtonClick
        AddHandler View.CellValueChanged, AddressOf View_CellValueChanged
        AddHandler View.RowUpdated, AddressOf View_RowUpdated
        View.GridControl.UseEmbeddedNavigator = True

        With View
            With .OptionsBehavior
                .Editable = True
            End With
        End With
        Dim cols() As String = {"Item!Key", "Quantity", "Price", "GrossValue", "DiscountRate", "Discount", "NetValue", "Remarks"}
        Dim id As Data.PersistentObjects.Model.Purchase = CType(Editor.Datasource, Data.PersistentObjects.Model.Purchase)

        ' Each column is configured on its own, so a failure in one does not stop the others.
        ' InitGridColumn also returns early for columns the view does not contain.
        For Each col As String In cols
            Try
                InitGridColumn(col)
            Catch ex As Exception

            End Try
        Next

        Dim unitcol As DevExpress.XtraGrid.Columns.GridColumn = View.Columns.ColumnByFieldName("Unit")
        Dim itemcol As DevExpress.XtraGrid.Columns.GridColumn = View.Columns.ColumnByFieldName("Item!Key")

        ' View_CellValueChanged relies on this DataSource being an XPCollection(Of Item) on the
        ' same unit of work. It reads it back to copy Unit and Price from the chosen item.
        Dim ri_item As New RepositoryItemSearchLookUpEdit
        With ri_item
            .DataSource = New XPCollection(Of Item)(uow)
            .ValueMember = "OID"
            .DisplayMember = "CODE"
            With .View
                Dim cal = .Columns
                cal.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "OID", .Visible = False})
                cal.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "CODE", .Visible = True})
                cal.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "DESCRIPTION", .Visible = True})
                cal = Nothing
                With .OptionsView
                    .ShowIndicator = False
                    .ShowColumnHeaders = False
                End With
            End With


        End With
        ' Columns that are absent from the view keep their default editors.
        If Not Object.Equals(itemcol, Nothing) Then
            itemcol.ColumnEdit = ri_item
        End If

        Dim VECCol As DevExpress.XtraGrid.Columns.GridColumn = View.Columns.ColumnByFieldName("vatExemptionCategory")
        Dim ri_vat As New RepositoryItemSearchLookUpEdit

        With ri_vat
            .Name = "ri_vec"
            ' The table returned by EnumTable must expose OID and DES fields, because the value
            ' member, display member and dropdown columns name them.
            .DataSource = Data.PersistentObjects.dbHelper.EnumTable(GetType(vatExemptionCategory), Enumerations.vatExemptionCategory.ResourceManager, False, False, Nothing)
            .ValueMember = "OID"
            .DisplayMember = "DES"
            With .View
                Dim cal = .Columns
                cal.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})

                cal.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})
                cal = Nothing
            End With

        End With
        If Not Object.Equals(VECCol, Nothing) Then
            VECCol.ColumnEdit = ri_vat
        End If

        ' A memo editor lets remarks hold several lines of text, shown left-aligned and vertically
        ' centred.
        Dim RemarksCol As DevExpress.XtraGrid.Columns.GridColumn = View.Columns.ColumnByFieldName("Remarks")
        If Not Object.Equals(RemarksCol, Nothing) Then
            Dim ri_rem As New RepositoryItemMemoEdit

            With ri_rem
                .Appearance.TextOptions.HAlignment = HorzAlignment.Near
                .Appearance.TextOptions.VAlignment = VertAlignment.Center
                .Appearance.Options.UseTextOptions = True
            End With

            RemarksCol.ColumnEdit = ri_rem
        End If

        ' Built the same way as the VAT lookup. It is attached only if the view has a Unit column.
        Dim ru As New RepositoryItemGridLookUpEdit
        With ru
            .Name = "ri_Units"
            .DataSource = Data.PersistentObjects.dbHelper.EnumTable(GetType(Units), Enumerations.Units.ResourceManager, False, False, Nothing)
            .ValueMember = "OID"
            .DisplayMember = "DES"
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})

            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})
        End With
        If Not Object.Equals(unitcol, Nothing) Then
            unitcol.ColumnEdit = ru
        End If
    End Sub

    ''' <summary>
    ''' Picks a numeric mask from the oColumnRole attribute on the matching PurchaseItem member.
    ''' Columns without that attribute, or without a matching member, keep their editor.
    ''' </summary>
    Private Sub InitGridColumn(ByVal Column As String)
        Try
            Dim col As DevExpress.XtraGrid.Columns.GridColumn = View.Columns.ColumnByFieldName(Column)
            If Object.Equals(col, Nothing) Then Exit Sub
            Dim rpi As DevExpress.Xpo.Metadata.ReflectionPropertyInfo = Grid.Tag
            Dim cinfo As DevExpress.Xpo.Metadata.XPClassInfo = ClassInfos("PurchaseItem")
            Dim Property_info = cinfo.FindMember(col.FieldName)
            Dim cr As oColumnRole = Nothing
            If Not Object.Equals(Property_info, Nothing) Then
                cr = CType(Property_info.FindAttributeInfo(GetType(oColumnRole)), oColumnRole)
            End If
            If Not Object.Equals(cr, Nothing) Then
                Select Case cr.Value
                    Case FieldRole.Quantity
                        With col
                            Dim ed As New RepositoryItemTextEdit
                            With ed.Mask
                                ' UseMaskAsDisplayFormat makes the cell show the same format when
                                ' it is not being edited.
                                .UseMaskAsDisplayFormat = True
                                .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                                ' For example, a Decimal quantity of 2.5 is shown as 2.50 and an
                                ' Int32 quantity of 3 as 3. Any other member type gets a numeric
                                ' mask with no EditMask set.
                                If Property_info.MemberType Is GetType(Decimal) Then
                                    .EditMask = "n2"
                                ElseIf Property_info.MemberType Is GetType(Int16) Or Property_info.MemberType Is GetType(Int32) Then
                                    .EditMask = "n0"
                                End If
                            End With
                            .ColumnEdit = ed
                        End With
                    Case FieldRole.Amount, FieldRole.RemAmount
                        With col
                            Dim ed As New RepositoryItemTextEdit
                            With ed.Mask
                                .UseMaskAsDisplayFormat = True
                                .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                                .EditMask = "c3"
                            End With
                            .ColumnEdit = ed
                        End With
                    Case FieldRole.Percent
                        With col
                            Dim ed As New RepositoryItemTextEdit
                            With ed.Mask
                                .UseMaskAsDisplayFormat = True
                                .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                                .EditMask = "P2"
                            End With
                            .ColumnEdit = ed
                        End With
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every grid access in this class goes through Grid and View. The layout must therefore
    ''' contain a "PurchaseItems" control whose main view is a GridView.
    ''' </summary>
    Private ReadOnly Property Grid As DevExpress.XtraGrid.GridControl
        Get
            Return DirectCast(Editor.LayoutControl, DevExpress.XtraLayout.LayoutControl).GetControlByName("PurchaseItems")
        End Get
    End Property
    Private ReadOnly Property View As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return CType(Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        End Get
    End Property


    ''' <summary>
    ''' Keeps each line consistent: GrossValue = Quantity × Price, Discount = GrossValue ×
    ''' DiscountRate / 100, NetValue = GrossValue − Discount, with rounding to two places. e.Value
    ''' carries the new value of the edited cell. After each recalculation the summaries are
    ''' refreshed and the focused row is posted.
    ''' </summary>
    Private Sub View_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)

        Dim row As PurchaseItem = View.GetRow(e.RowHandle)
        If Object.Equals(row, Nothing) Then Exit Sub
        Select Case e.Column.FieldName
            ' Finds the chosen item by OID in the lookup's collection and copies its Unit and
            ' Price. The line totals are not recomputed in this branch.
            Case "Item!Key"
                Dim RIL = DirectCast(e.Column.ColumnEdit, RepositoryItemSearchLookUpEdit)
                Dim ILi = DirectCast(RIL.DataSource, XPCollection(Of Item))

                Dim drv = (From i In ILi Where i.OID = e.Value).FirstOrDefault
                If Not Object.Equals(drv, Nothing) Then
                    row.Unit = drv.Unit
                    row.Price = drv.Price
                End If

            ' Category, Service and Unit edits need no recalculation.
            Case "Category"
            Case "Service"

            Case "Quantity"
                With row
                    ' Example: Price 12.50, quantity 3 and rate 10 give GrossValue 37.50, Discount
                    ' 3.75 and NetValue 33.75.
                    .GrossValue = Math.Round(row.Price * e.Value, 2)
                    .Discount = Math.Round((row.GrossValue * .DiscountRate) / 100, 2)
                    .NetValue = row.GrossValue - row.Discount
                End With

                View.UpdateSummary()
                View.UpdateCurrentRow()

            Case "Unit"

            Case "Price"

                With row
                    .GrossValue = Math.Round(row.Quantity * e.Value, 2)
                    .Discount = Math.Round((row.GrossValue * .DiscountRate) / 100, 2)
                    .NetValue = row.GrossValue - row.Discount
                End With

                View.UpdateSummary()
                View.UpdateCurrentRow()
            Case "GrossValue"
                With row

                    ' Works back to the price and then rebuilds GrossValue from the rounded price,
                    ' so the stored gross can differ from what was typed. Quantity 3 and a typed
                    ' 10.00 give Price 3.33 and GrossValue 9.99. This needs a nonzero quantity.
                    .Price = Math.Round(e.Value / row.Quantity, 2)
                    .GrossValue = Math.Round(row.Quantity * .Price, 2)
                    .Discount = Math.Round((row.GrossValue * .DiscountRate) / 100, 2)
                    .NetValue = row.GrossValue - row.Discount

                End With
                View.UpdateSummary()
                View.UpdateCurrentRow()
            Case "DiscountRate"

                With row

                    ' Example: GrossValue 80 and a rate of 15 give Discount 12.00 and NetValue
                    ' 68.00.
                    .Discount = Math.Round((row.GrossValue * e.Value) / 100, 2)
                    .NetValue = row.GrossValue - row.Discount
                End With
                View.UpdateSummary()
                View.UpdateCurrentRow()
            Case "Discount"
                With row
                    ' The grid has already stored the new Discount in the row. GrossValue 80 with
                    ' Discount 12 gives a rate of 15.00. This needs a nonzero GrossValue.
                    .DiscountRate = Math.Round(.Discount / .GrossValue * 100, 2)
                    .NetValue = row.GrossValue - row.Discount
                End With

                View.UpdateSummary()
                View.UpdateCurrentRow()
            Case "NetValue"
                With row
                    ' GrossValue 80 with NetValue 68 gives Discount 12 and a rate of 15.00.
                    .Discount = .GrossValue - .NetValue
                    .DiscountRate = Math.Round(.Discount / .GrossValue * 100, 2)
                End With
                View.UpdateSummary()
                View.UpdateCurrentRow()
        End Select

    End Sub

    ''' <summary>
    ''' Sums NetValue over the record's PurchaseItems collection, not over the grid rows. An empty
    ''' item list gives zero.
    ''' </summary>
    Private ReadOnly Property DetailSum As Object
        Get
            Return Datasource.PurchaseItems.Select(Function(pi) pi).Sum(Function(x) x.NetValue)
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds the header from the line sum. Example with a Vat value of 0.24: lines summing to
    ''' 100, rate 5, OtherCharges 10 and Deposit 30 give Discount 5, NetAmount 95, PreTaxAmount 105,
    ''' Tax 25.20, PayableAmount 130.20 and Total 100.20. Branch.Company.City.Country and ACCEPTER
    ''' must be set before Vat is called.
    ''' </summary>
    Private Sub View_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
        With Datasource
            .GrossAmount = DetailSum
            .Discount = Math.Round((.GrossAmount * .DiscountRate) / 100, 2)
            .NetAmount = .GrossAmount - .Discount
            .PreTaxAmount = .NetAmount + .OtherCharges
            .Tax = Math.Round(.PreTaxAmount * Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
            .PayableAmount = .PreTaxAmount + .Tax
            .Total = .PayableAmount - .Deposit
        End With
    End Sub

    ''' <summary>
    ''' Runs the same header chain as View_RowUpdated, so removing a line lowers every total at
    ''' once.
    ''' </summary>
    Private Sub View_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs)

        With Datasource
            .GrossAmount = DetailSum
            .Discount = Math.Round((.GrossAmount * .DiscountRate) / 100, 2)
            .NetAmount = .GrossAmount - .Discount
            .PreTaxAmount = .NetAmount + .OtherCharges
            .Tax = Math.Round(.PreTaxAmount * Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
            .PayableAmount = .PreTaxAmount + .Tax
            .Total = .PayableAmount - .Deposit
        End With

    End Sub

#Region "events"

    ''' <summary>
    ''' On a printed document every navigator button is blocked and a warning is shown. Otherwise
    ''' Remove asks for confirmation, Append goes ahead, and other buttons keep their default
    ''' handling.
    ''' </summary>
    Private Sub Grid_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs)

            If DirectCast(Datasource, Invoice).PRINTED Then
                e.Handled = True
                UiHelper.ShowMessageBox("Ελεγχος εγγραφών", "Το παραστατικό έχει εκτυπωθεί . Δεν είναι δυνατή η μεταβολή των ειδών", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else

                Select Case e.Button.ButtonType
                    Case NavigatorButtonType.Remove
                        If UiHelper.ShowMessageBox("Διαγραφή είδους", "Θέλετε να διαγράψετε τις επιλεγμένες εγγραφές", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                            e.Handled = False

                        Else
                            e.Handled = True

                        End If

                    Case NavigatorButtonType.Append
                        e.Handled = False
                End Select
            End If
    End Sub
    ''' <summary>
    ''' Checks header edits only while a record is bound and not printed. Setting Cancel keeps the
    ''' focus in the editor. sender is late-bound, so the field name and values are read dynamically
    ''' from the oTextEdit.
    ''' </summary>
    Private Sub oTextEditor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

        If Not Object.Equals(Datasource, Nothing) Then
            e.Cancel = False
        End If

        If Object.Equals(Datasource, Nothing) OrElse DirectCast(Datasource, Invoice).PRINTED Then
            Exit Sub
        End If

        ' An unchanged value needs neither checks nor recalculation.
        If sender.OldEditValue = sender.EditValue Then Exit Sub
        Select Case sender.Field.Name
            Case "DiscountRate"
                ' A rate outside 0 to 100 is rejected. Restoring OldEditValue makes the two values
                ' equal again, so the recalculation at the end is skipped.
                If sender.EditValue < 0 OrElse sender.EditValue > 100 Then
                    Media.SystemSounds.Asterisk.Play()
                    CType(sender, oTextEdit).ErrorText = "Το ποσοστό της έκπτωσης πρέπει να είναι μεταξύ 0% και 100%"

                    UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", sender.ErrorText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    sender.EditValue = sender.OldEditValue
                    e.Cancel = True
                End If
            Case "Discount"
                ' A discount larger than the items' GrossAmount is rejected.
                If sender.EditValue > Datasource.GrossAmount Then

                    Media.SystemSounds.Asterisk.Play()
                    CType(sender, oTextEdit).ErrorText = "Η έκπτωση δεν μπορεί να υπερβαίνει το ποσό της αξίας των ειδών"
                    e.Cancel = True
                End If


            Case "NetAmount"
                ' NetAmount must lie between zero and GrossAmount. Each failure shows a message
                ' and returns before the recalculation below.
                If sender.EditValue > Datasource.GrossAmount Then
                    Dim Error_description = "Η καθαρή αξία δεν μπορεί να υπερβαίνει το ποσό της αξίας των ειδών"
                    Media.SystemSounds.Asterisk.Play()
                    CType(sender, oTextEdit).ErrorText = Error_description
                    UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", Error_description, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Cancel = True
                    Exit Sub

                End If
                If sender.EditValue < 0 Then
                    Dim Error_description = "Η καθαρή αξία πρέπει να είναι μεγαλύτερη ή ίση του μηδενός "
                    Media.SystemSounds.Asterisk.Play()

                    CType(sender, oTextEdit).ErrorText = Error_description
                    UiHelper.ShowMessageBox("Ελεγχοι παραστατικού", Error_description, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Cancel = True
                    Exit Sub
                End If

            Case "TransFee", "OtherCharges"

            Case "PreTaxAmount"
                ' PreTaxAmount must be non-negative and no lower than the record's OtherCharges.
                If sender.EditValue < 0 Then

                    Media.SystemSounds.Asterisk.Play()
                    CType(sender, oTextEdit).ErrorText = "Η αξία πρό φόρου δεν μπορεί να είναι μικρότερη του μηδενός "
                    e.Cancel = True

                ElseIf sender.EditValue < DirectCast(Datasource, Invoice).OtherCharges Then

                    Media.SystemSounds.Asterisk.Play()
                    CType(sender, oTextEdit).ErrorText = "Η αξία πρό φόρου δεν μπορεί να είναι μικρότερη από το άθροισμα των μεταφορικών και των λοιπών χρεώσεων "
                    e.Cancel = True
                Else


                End If
            Case "PayableAmount", "Tax", "Deposit", "Total"

        End Select
        If Not Object.Equals(sender.OldEditValue, sender.EditValue) Then
            CalculateSums(CType(sender, oTextEdit))
        End If
    End Sub
    Private Sub oTextEditor_Validated(ByVal sender As Object, ByVal e As EventArgs)
        If DirectCast(Datasource, Invoice).PRINTED Then
            Exit Sub
        End If
        If Not Object.Equals(Datasource, Nothing) Then
            CalculateSums(CType(sender, oTextEdit))
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Treats the edited header field as fixed and recomputes the rest of the chain in both
    ''' directions. Every branch that computes Tax calls Vat, so the record's branch, company, city,
    ''' country and ACCEPTER must be set. The divisions by GrossAmount need a nonzero gross amount.
    ''' </summary>
    Private Sub CalculateSums(ByVal sender As oTextEdit)
        Dim row = Editor.BindingContext(Editor.Datasource).Current

        If Object.Equals(sender, Nothing) Then Exit Sub
        Select Case sender.Field.Name

            Case "GrossAmount"
                ' Spreads a new header gross over the lines as one common rate. If line nets sum
                ' to 200 and 180 is typed, Dif is 20 and the rate is 10. Each line then gets rate
                ' 10, and GrossAmount becomes the new sum of the line nets. That sum equals 180
                ' exactly when the lines had no earlier discount.
                Dim Dif As Decimal = View.Columns.ColumnByFieldName("NetValue").SummaryItem.SummaryValue - sender.EditValue
                Dim rate As Object = Math.Round(((Dif / View.Columns.ColumnByFieldName("NetValue").SummaryItem.SummaryValue)) * 100, 2)

                For rh As Integer = 0 To View.RowCount - 1
                    Dim orow = CType(View.GetRow(rh), Outgoing)

                    With orow
                        .DiscountRate = rate

                        .Discount = Math.Round((orow.GrossValue * .DiscountRate) / 100, 2)
                        .NetValue = orow.GrossValue - orow.Discount
                    End With

                Next

                ' Summaries are refreshed before the header reads the NetValue summary back.
                View.UpdateSummary()

                With Datasource
                    .GrossAmount = View.Columns.ColumnByFieldName("NetValue").SummaryItem.SummaryValue
                    .Discount = Math.Round((.GrossAmount * .DiscountRate) / 100, 2)
                    .NetAmount = .GrossAmount - .Discount
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    .Tax = Math.Round(.PreTaxAmount * Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = .PayableAmount - .Deposit
                End With

            Case "DiscountRate"
                With Datasource

                    .DiscountRate = sender.EditValue
                    ' Example: GrossAmount 200 and a rate of 10 give Discount 20.00 and NetAmount
                    ' 180. The chain then continues down to Total.
                    .Discount = Math.Round((.GrossAmount * sender.EditValue) / 100, 2)
                    .NetAmount = .GrossAmount - .Discount
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    .Tax = Math.Round(.PreTaxAmount * Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = .PayableAmount - .Deposit
                End With

            Case "Discount"
                With Datasource
                    .Discount = sender.EditValue

                    ' GrossAmount 200 and a discount of 30 give a rate of 15.00.
                    .DiscountRate = Math.Round((.Discount / .GrossAmount) * 100, 2)

                    .NetAmount = .GrossAmount - .Discount
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    .Tax = Math.Round(.PreTaxAmount * Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = .PayableAmount - .Deposit
                End With

            Case "NetAmount"

                With Datasource
                    .NetAmount = sender.EditValue
                    ' GrossAmount 200 and a NetAmount of 170 give Discount 30 and a rate of 15.00.
                    ' Tax and the later amounts then follow from NetAmount.
                    .Discount = .GrossAmount - .NetAmount
                    .DiscountRate = Math.Round((.Discount / .GrossAmount * 100), 2)
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    .Tax = Math.Round(.PreTaxAmount * Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = .PayableAmount - .Deposit
                End With

            Case "TransFee", "OtherCharges"


                With Datasource
                    ' Stores whichever of the two fields was edited, by name. PreTaxAmount is then
                    ' rebuilt from NetAmount and OtherCharges.
                    .SetMemberValue(sender.Field.Name, sender.EditValue)
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    .Tax = Math.Round(.PreTaxAmount * Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = .PayableAmount - .Deposit
                End With

            Case "PreTaxAmount"
                With Datasource
                    If sender.EditValue > .NetAmount + .OtherCharges Then

                        .PreTaxAmount = sender.EditValue
                    Else


                        ' Either branch stores the typed amount. NetAmount, Discount and the rate
                        ' are then derived backwards, and Tax, PayableAmount and Total forwards.
                        .PreTaxAmount = sender.EditValue
                    End If

                    .NetAmount = .PreTaxAmount - .OtherCharges

                    .Discount = .GrossAmount - .NetAmount
                    .DiscountRate = Math.Round((.Discount / .GrossAmount) * 100, 2)
                    .Tax = Math.Round(.PreTaxAmount * Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = .PayableAmount - .Deposit
                End With
            Case "PayableAmount"
                With Datasource

                    .PayableAmount = sender.EditValue
                    ' Splits tax out of a tax-inclusive amount. With PayableAmount 124 and a Vat
                    ' value of 0.24, 124 / 1.24 = 100, so Tax is 24.00 and PreTaxAmount is 100.
                    .Tax = .PayableAmount - Math.Round(.PayableAmount / (1 + Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED)), 2)
                    .PreTaxAmount = .PayableAmount - .Tax
                    .NetAmount = .PreTaxAmount - .OtherCharges
                    .Discount = .GrossAmount - .NetAmount
                    .DiscountRate = Math.Round((.Discount / .GrossAmount) * 100, 2)
                    .NetAmount = .GrossAmount - .Discount
                    .Total = .PayableAmount - .Deposit
                End With
            Case "Tax"
                With Datasource

                    .Tax = sender.EditValue
                    ' The × 100 and ÷ 100 cancel, so PreTaxAmount = Tax ÷ Vat value. Tax 24 at
                    ' 0.24 gives 100.00. This needs a nonzero Vat value.
                    .PreTaxAmount = Math.Round(((.Tax / (Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED) * 100)) * 100), 2)
                    .NetAmount = .PreTaxAmount - .OtherCharges
                    .Discount = .GrossAmount - .NetAmount
                    .DiscountRate = Math.Round((.Discount / .GrossAmount) * 100, 2)
                    .NetAmount = .GrossAmount - .Discount
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Total = .PayableAmount - .Deposit
                End With
            Case "Deposit"
                With Datasource

                    ' A deposit only changes the amount still owed.
                    .Deposit = sender.EditValue

                    .Total = .PayableAmount - .Deposit
                End With
            Case "Total"

                With Datasource
                    .Total = sender.EditValue
                    .PayableAmount = sender.EditValue - .Deposit
                    ' Splits tax out of PayableAmount in the same way as the PayableAmount branch.
                    .Tax = Math.Round(.PayableAmount - (.PayableAmount / (1 + Vat(.Branch.Company.City.Country, Datasource.ACCEPTER.TaxStatus, Datasource.PUBLISHED))), 2)
                    .PreTaxAmount = .PayableAmount - .Tax
                    .NetAmount = .PreTaxAmount - .OtherCharges
                    .Discount = .GrossAmount - .NetAmount
                    .DiscountRate = Math.Round((.Discount / .GrossAmount) * 100, 2)

                End With
        End Select


        ' Commits the recalculated values through the binding so that the bound editors show them.
        Editor.BindingContext(Datasource).EndCurrentEdit()

    End Sub
#Region "TextEditors"
    ''' <summary>
    ''' Returns Nothing when the layout has no control of that name. Callers check for that before
    ''' using the result.
    ''' </summary>
    Private Function FindControl(ByVal FieldName As String) As oTextEdit
        Return CType(Editor.LayoutControl.Controls(ControlName(FieldName)), oTextEdit)
    End Function
    Private Sub LockEditor(ByVal FieldName As String)


        Dim Ctrl As oTextEdit = FindControl(FieldName)

        If Not Object.Equals(Ctrl, Nothing) Then
            Ctrl.ReadOnly = True
        End If
    End Sub
    ''' <summary>
    ''' Fields that have no editor in the layout are skipped silently. Found editors get the
    ''' validation handler and a larger bold font.
    ''' </summary>
    Private Sub FindAndApply(ByVal FieldName As String)
        Dim Ctrl As oTextEdit = FindControl(FieldName)
        If Not Object.Equals(Ctrl, Nothing) Then

            AddHandler CType(Ctrl, Control).Validating, AddressOf oTextEditor_Validating

            Ctrl.Font = New Font("Segoe UI Light", Ctrl.Font.Size + 8, FontStyle.Bold, GraphicsUnit.Pixel)

        End If
    End Sub

    ''' <summary>
    ''' For example, if infos.TableName were Invoices, the field Total would map to the control
    ''' "Invoices_Total".
    ''' </summary>
    Private Function ControlName(ByVal FieldName As String) As String
        Return $"{infos.TableName}_{FieldName}"
    End Function
#End Region
End Class
End Namespace
