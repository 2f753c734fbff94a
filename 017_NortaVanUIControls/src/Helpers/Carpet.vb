' Runs the carpet record editor. It finds the form's editors and the task grid by control name in
' the editor's layout, wires their events, and recalculates the carpet's service tasks when the
' dimensions, category, quality, size or safekeeping change, or when a task's service or unit
' changes. The constructor builds the grid columns and lookups first, then attaches the handlers,
' and runs the locking pass again each time the editor applies bindings. Locking makes bound
' editors and grids read-only once the carpet is finalized or its delivery invoice is printed.
' When the editor sits inside a bulk editor, the parent's search box loads carpets by a
' year-prefixed code, after first offering to save pending changes in the nested unit of work.
Imports System.Security
Imports DevExpress.Data.Async.Helpers
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Internal
Imports DevExpress.Utils.Serializing
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Namespace Helpers
    <oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Carpet))>
    Public Class Carpet
        Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

        ''' <summary>
        ''' Cache behind the Carpets property; it is created on first use and reused for every later
        ''' code search.
        ''' </summary>
        Private _Carpets As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet)

        ''' <summary>
        ''' Order matters here. InitGrid must create the task columns before Editor_OnLoad attaches
        ''' the grid handlers. The BindingsApplied handler then reapplies locking each time a
        ''' record's bindings are applied. Both grid steps are skipped when the layout has no
        ''' CarpetDetails grid.
        ''' </summary>
        Public Sub New(ByVal Editor As NortaVan.UI.BaseObjects.oRecordEditor)
            MyBase.New(Editor)

            If Not Equals(TasksView, Nothing) Then
                InitGrid()
            End If

            Editor_OnLoad()

            Editor.Name = "uc_Carpets"
            AddHandler Editor.OnBindingsApplied, AddressOf oRecordEditor_BindingsApplied
        End Sub

        Private Sub oRecordEditor_BindingsApplied()
            LockIfPrinted()
        End Sub

        ''' <summary>
        ''' Rebinds the Service lookup to a collection in the same nested unit of work as the new
        ''' datasource. This keeps the Service objects a user picks in the same XPO session as the
        ''' tasks that reference them.
        ''' </summary>
        Public Sub AssignDataSource(ByVal Datasource As Object, Optional ByVal Params As NortaVan.UI.BaseObjects.oRecordEditor.FieldValue() = Nothing)
            Editor.AssignDataSource(Datasource, Params)
            CType(TasksView.Columns.ColumnByFieldName("Service!").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit).DataSource = New XPCollection(Of Data.PersistentObjects.Model.Service)(CType(Editor.Datasource.session, NestedUnitOfWork))
        End Sub

        ''' <summary>
        ''' Subscribes the field editors to their handlers. Width and length need both Validating
        ''' and Validated: Validating records the previous value, and Validated compares against it.
        ''' The search-box handlers are attached only when a bulk-editor parent exists.
        ''' </summary>
        Public Sub Editor_OnLoad()
            Editor.Select()
            AddHandler Carpets_Width.Validated, AddressOf BoundField_Validated
            AddHandler Carpets_Length.Validated, AddressOf BoundField_Validated
            AddHandler Carpets_Width.Validating, AddressOf BoundField_Validating
            AddHandler Carpets_Length.Validating, AddressOf BoundField_Validating
            AddHandler Carpets_Categorie.EditValueChanged, AddressOf Category_EditValueChanged
            AddHandler Carpets_Quality.EditValueChanged, AddressOf Category_EditValueChanged
            AddHandler Carpets_Size.EditValueChanged, AddressOf Category_EditValueChanged
            AddHandler Carpets_Finalized.Validated, AddressOf BoundField_Validated
            AddHandler Carpets_Finalized.Toggled, AddressOf oo_Toggled
            AddHandler Carpets_Keep.Toggled, AddressOf oo_Toggled
            AddHandler Carpets_Photo.Validated, AddressOf BoundField_Validated

            If Not Equals(TasksView, Nothing) Then
                AddHandler TasksView.CellValueChanged, AddressOf view_CellValueChanged
                AddHandler TasksView.RowUpdated, AddressOf view_RowUpdated
            End If

            If Not Equals(dx_te_CarpetCode, Nothing) Then
                AddHandler dx_te_CarpetCode.Enter, AddressOf dx_te_CarpetCode_Enter
                AddHandler dx_te_CarpetCode.Validated, AddressOf dx_te_CarpetCode_Validated
            End If
        End Sub

        ''' <summary>
        ''' Reacts only to edits the user is actively making, because the control must be focused
        ''' with its editor active. Value changes pushed in by data binding therefore do not trigger
        ''' a recalculation.
        ''' </summary>
        Private Sub Category_EditValueChanged(sender As Object, e As EventArgs)
            If CType(sender, NortaVan.UI.BaseObjects.oGridLookupEdit).Focused AndAlso CType(sender, NortaVan.UI.BaseObjects.oGridLookupEdit).IsEditorActive Then
                Try
                    Editor.Cursor = Cursors.WaitCursor
                    ' An old value whose OID is Guid.Empty means nothing was chosen before. In
                    ' that case the record is flagged as updated and the Packed timestamp is set
                    ' to now, before the tasks are recalculated.
                    If CType(CType(sender, NortaVan.UI.BaseObjects.oGridLookupEdit).OldEditValue.OID, Guid) = Guid.Empty Then
                        Editor.Datasource.UpdatedFrom = General.UpdatedFrom.Update
                        Editor.Datasource.Packed = Date.Now
                    End If
                    ' Recalculates every task of the carpet. It then repaints each grid row and
                    ' refreshes the currency manager so the bound form fields show the new values.
                    With New CarpetInfos(CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Carpet))
                        .CalculateTasks(False, ServiceInfos.UpdateOption.All)
                        RefreshRows()
                        Editor.CurrencyManager.Refresh()
                    End With
                Catch ex As Exception
                    ' The cursor is reset here before the error dialog appears, so the dialog is
                    ' not shown under a wait cursor. Finally resets it again on the normal path.
                    Editor.Cursor = Cursors.Default
                    UiHelper.SendError("Μεταβολή πεδίου", ex)
                Finally
                    Editor.Cursor = Cursors.Default
                End Try
            End If
        End Sub

        ''' <summary>
        ''' For length and width, stores the value from before the edit in OriginalValue.
        ''' BoundField_Validated later compares against it to decide whether anything really
        ''' changed.
        ''' </summary>
        Private Sub BoundField_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
            Select Case sender.Name
                Case "Carpets_Length", "Carpets_Width"
                    sender.OriginalValue = sender.OldEditValue
                Case "Carpets_Categorie", "Carpets_Quality", "Carpets_Size"
                    If CType(sender, DevExpress.XtraEditors.BaseEdit).IsEditorActive AndAlso Not Equals(CType(sender, DevExpress.XtraEditors.BaseEdit).OldEditValue, CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue) Then
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Carries out the follow-up work for each field by control name. Any exception is caught
        ''' here, so a failed recalculation does not block focus from leaving the field.
        ''' </summary>
        Private Sub BoundField_Validated(sender As Object, e As EventArgs)
            Try
                Select Case sender.Name
                    Case "Carpets_Length", "Carpets_Width"
                        If Not Equals(CType(sender, NortaVan.UI.BaseObjects.oButtonEdit).OriginalValue, sender.EditValue) Then
                            ' A previous dimension of 0 means this is the first time a measurement
                            ' is entered, so the Packed timestamp is set now. For example, when
                            ' width goes from 0 to 2.5, Packed is stamped and the tasks are
                            ' recalculated. When width goes from 2.5 to 3, only the tasks are
                            ' recalculated.
                            If CType(sender, NortaVan.UI.BaseObjects.oButtonEdit).OriginalValue = 0 Then
                                Editor.Datasource.UpdatedFrom = General.UpdatedFrom.Update
                                Editor.Datasource.Packed = Date.Now
                            End If
                            ' Updates OriginalValue before recalculating, so the next Validated
                            ' event without a further edit sees no difference and does nothing.
                            sender.OriginalValue = sender.EditValue
                            Editor.Datasource.UpdatedFrom = General.UpdatedFrom.Update
                            With New CarpetInfos(CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Carpet))
                                .CalculateTasks(False, ServiceInfos.UpdateOption.All)
                            End With
                        End If
                    Case "Carpets_Shelf"
                        ' Any change of shelf sets the Placed timestamp to now and flags the
                        ' record as updated.
                        If Not Equals(CType(sender, DevExpress.XtraEditors.BaseEdit).OldEditValue, CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue) Then
                            Editor.Datasource.UpdatedFrom = General.UpdatedFrom.Update
                            Editor.Datasource.Placed = Date.Now
                        End If
                    Case "Carpets_Finalized"
                        Debug.WriteLine("")
                    Case "Carpets_Safekeeping"
                        TasksView.RefreshData()
                End Select
                Editor.LayoutControl.Refresh()
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Remove is handled here instead of by the grid. Setting e.Handled suppresses the default
        ''' removal, and the focused Task is deleted only after the user confirms.
        ''' </summary>
        Private Sub EmbededNavigator_ButtonClick(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs)
            Select Case e.Button.ButtonType
                Case NavigatorButtonType.Remove
                    Try
                        e.Handled = True
                        If UiHelper.ShowMessageBox("Διαγραφή εργασίας", "Θέλετε να διαγράψετε την εργασία ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            CType(TasksView.GetFocusedRow, Task).Delete()
                        End If
                    Catch ex As Exception
                        UiHelper.SendError("Διαγραφή εργασίας", ex)
                    End Try
                Case NavigatorButtonType.Append
                    ' Append is left to the grid's default handling, after any pending edit in the
                    ' current row has been posted.
                    e.Handled = False
                    TasksView.UpdateCurrentRow()
            End Select
        End Sub

        Private Sub view_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
            If Not Equals(Editor.Datasource, Nothing) AndAlso Editor.Datasource.Session.GetObjectsToSave().Count > 0 Then
            End If
        End Sub

        ''' <summary>
        ''' Builds the task grid. Columns are added only when the designer layout has not already
        ''' defined them under the same field name. Lookup editors, widths, formats and a zero-price
        ''' highlight are then applied to the resulting columns.
        ''' </summary>
        Private Sub InitGrid()
            TasksView.GridControl.UseEmbeddedNavigator = True
            AddHandler TasksView.GridControl.EmbeddedNavigator.ButtonClick, AddressOf EmbededNavigator_ButtonClick
            AddHandler TasksView.PopupMenuShowing, AddressOf Utils.DevX.Grid.View_PopupMenuShowing
            AddHandler TasksView.GridControl.ProcessGridKey, AddressOf Utils.DevX.Grid.gridControl_ProcessGridKey
            With TasksView
                With .OptionsSelection
                    .EnableAppearanceFocusedCell = True
                    .EnableAppearanceFocusedRow = False
                    .MultiSelect = False
                End With
                With .OptionsView
                    .ShowGroupPanel = False
                    .ColumnAutoWidth = True
                End With
                With .OptionsCustomization
                End With
            End With

            ' The Service lookup uses "This" as its value member, so the cell's value is the
            ' Service object itself, not its key. DESCRIPTION is what the user sees.
            Dim riGridLookupService = New RepositoryItemGridLookUpEdit With {.Name = "ri_Services"}
            With riGridLookupService
                .DataSource = NortaVan.Data.Controler.dbHelper.Table("Service", Nothing, False)
                .ValueMember = "This"
                .DisplayMember = "DESCRIPTION"
                .View.Columns.Add(New GridColumn With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
                .View.Columns.Add(New GridColumn With {.FieldName = "DESCRIPTION", .Caption = "Περιγραφή", .Visible = True})
            End With
            Dim riGridUnits = New RepositoryItemGridLookUpEdit With {.Name = "ri_Units"}
            With riGridUnits
                ' The unit lookup lists the General.Units enumeration with localized names from
                ' the resource manager. OID holds the enum value and DES holds the displayed text.
                .DataSource = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(GetType(General.Units), Enumerations.Units.ResourceManager, False, False, Nothing)
                .ValueMember = "OID"
                .DisplayMember = "DES"
                .View.Columns.Add(New GridColumn With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
                .View.Columns.Add(New GridColumn With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})
            End With

            ' The Carpet.Code column is added hidden. It stays available to the grid without
            ' taking up width.
            If TasksView.Columns.ColumnByFieldName("Carpet.Code") Is Nothing Then TasksView.Columns.Add(New GridColumn With {.Name = "Carpet", .FieldName = "Carpet.Code", .Caption = "Κωδικός", .Visible = False, .Width = 80})
            If TasksView.Columns.ColumnByFieldName("Service!") Is Nothing Then TasksView.Columns.Add(New GridColumn With {.Name = "Service", .FieldName = "Service!", .Caption = "Εργασία", .Visible = True, .ColumnEdit = riGridLookupService, .Width = 180})
            If TasksView.Columns.ColumnByFieldName("Unit") Is Nothing Then TasksView.Columns.Add(New GridColumn With {.Name = "Unit", .FieldName = "Unit", .Caption = "Μονάδα", .Visible = True, .ColumnEdit = Nothing, .Width = 120})
            If TasksView.Columns.ColumnByFieldName("Quantity") Is Nothing Then TasksView.Columns.Add(New GridColumn With {.Name = "Quantity", .FieldName = "Quantity", .Caption = "Ποσότητα", .Visible = True, .Width = 80})
            If TasksView.Columns.ColumnByFieldName("Price") Is Nothing Then TasksView.Columns.Add(New GridColumn With {.Name = "Price", .FieldName = "Price", .Caption = "Τιμή", .Visible = True, .Width = 80})
            If TasksView.Columns.ColumnByFieldName("Value") Is Nothing Then TasksView.Columns.Add(New GridColumn With {.Name = "Value", .FieldName = "Value", .Caption = "Αξία", .Visible = True, .Width = 80})
            If TasksView.Columns.ColumnByFieldName("Remarks") Is Nothing Then TasksView.Columns.Add(New GridColumn With {.Name = "Remarks", .FieldName = "Remarks", .Caption = "Παρατηρήσεις", .Visible = True})

            TasksView.Columns.ColumnByFieldName("Service!").OptionsColumn.FixedWidth = True
            TasksView.Columns.ColumnByFieldName("Unit").OptionsColumn.FixedWidth = True
            TasksView.Columns.ColumnByFieldName("Quantity").OptionsColumn.FixedWidth = True
            TasksView.Columns.ColumnByFieldName("Price").OptionsColumn.FixedWidth = True
            TasksView.Columns.ColumnByFieldName("Value").OptionsColumn.FixedWidth = True
            TasksView.Columns.ColumnByFieldName("Service!").ColumnEdit = riGridLookupService
            TasksView.Columns.ColumnByFieldName("Unit").ColumnEdit = riGridUnits
            ' UnitSK is not among the columns added above. The designer layout must supply it,
            ' otherwise ColumnByFieldName returns Nothing and this line throws.
            TasksView.Columns.ColumnByFieldName("UnitSK").ColumnEdit = riGridUnits

            ' Draws only the Price cell in crimson when the price is exactly 0, making tasks
            ' without a found price easy to spot.
            Dim formatPrice As New StyleFormatCondition()
            With formatPrice
                .Column = TasksView.Columns.ColumnByFieldName("Price")
                .Appearance.ForeColor = System.Drawing.Color.Crimson
                .ApplyToRow = False
                .Condition = FormatConditionEnum.Expression
                .Expression = "[Price]= 0"
                .Appearance.Options.UseForeColor = True
            End With
            TasksView.FormatConditions.Add(formatPrice)

            With TasksView.Columns("Quantity")
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "n2"
            End With
            With TasksView.Columns("Unit")
                .OptionsColumn.AllowEdit = True
            End With
            With TasksView.Columns("Price")
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
            End With
            With TasksView.Columns("Value")
                .OptionsColumn.ReadOnly = False
                .DisplayFormat.FormatType = FormatType.Numeric
                .DisplayFormat.FormatString = "c2"
            End With
            With TasksView
                .OptionsBehavior.Editable = True
            End With
        End Sub

        ''' <summary>
        ''' Applies the editor's bindings, then points the Service column's lookup at a collection
        ''' bound to the current datasource's session.
        ''' </summary>
        Public Sub ApplyDataBindings()
            Editor.ApplyDataBindings()
            CType(TasksView.Columns("Service").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit).DataSource = New XPCollection(Editor.Datasource.Session, dbHelper.ClassInfos("Services"))
        End Sub

        ''' <summary>
        ''' Works out a task's default unit. Service type 1 takes the carpet category's main service
        ''' unit. Any other type takes the first entry of the service's comma-separated
        ''' AllowedUnits, so "3,5" yields unit 3. An empty list or an entry that does not parse as a
        ''' Short leaves the result at 0.
        ''' </summary>
        Private Function GetRowUnit(ByVal Row As Task) As General.Units
            Dim ItemUnit As General.Units = CType(0, General.Units)
            Select Case Row.Service.ServiceType
                Case 1
                    ItemUnit = Row.Carpet.Categorie.MainServiceUnit
                Case Else
                    Dim unitlist As String = Row.Service.AllowedUnits
                    If Not String.IsNullOrEmpty(unitlist) AndAlso unitlist.Split({","}, StringSplitOptions.RemoveEmptyEntries).Count > 0 Then
                        Dim un = unitlist.Split({","}, StringSplitOptions.RemoveEmptyEntries)(0)
                        Dim intUnit As Integer = 0
                        If Short.TryParse(un, intUnit) Then
                            ItemUnit = CType([Enum].Parse(GetType(NortaVan.Core.General.Units), intUnit), Short)
                        End If
                    End If
            End Select
            Return ItemUnit
        End Function

        ''' <summary>
        ''' Handles cell edits in the task grid. A negative row handle means the new-item row, whose
        ''' task is not yet in the DataSource collection, so the focused row is used for it. Each
        ''' case recalculates or re-derives the values that depend on the edited field.
        ''' </summary>
        Private Sub view_CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
            Dim DoCalculate As Boolean = True
            Dim curTask As Task = Nothing
            If Not e.RowHandle < 0 Then
                curTask = CType(CType(sender, BandedGridView).DataSource, XPCollection(Of Task))(e.RowHandle)
            Else
                curTask = CType(TasksView.GetFocusedRow, Task)
            End If

            If Not Equals(curTask, Nothing) Then
                Select Case e.Column.FieldName
                    Case "Service!"
                        ' When the service changes, the unit is first reset from GetRowUnit and
                        ' then the task's price is calculated. DoCalculate stays True, so the
                        ' second branch runs exactly when the edit is on the new-item row. A
                        ' missing price is reported as a warning instead of being raised.
                        Dim IsNewItemRow As Boolean = TasksView.IsNewItemRow(e.RowHandle)
                        If Not IsNewItemRow Then
                            Dim ThisTask = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataSource, XPCollection(Of Task))(e.RowHandle)
                            ThisTask.Unit = GetRowUnit(ThisTask)
                            With New CarpetInfos(ThisTask.Carpet)
                                Try
                                    .CalculateTask(ThisTask, False, Nothing, False)
                                Catch pnx As PriceNotFound
                                    UiHelper.ShowMessageBox("Αναζήτηση τιμής εργασίας", pnx.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Catch ex As Exception
                                    UiHelper.ShowMessageBox("Υπολογισμός τιμής εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End Try
                            End With
                        ElseIf IsNewItemRow = DoCalculate Then
                            Dim FocusedTask = CType(TasksView.GetFocusedRow, Task)
                            FocusedTask.Unit = GetRowUnit(FocusedTask)
                            With New CarpetInfos(FocusedTask.Carpet)
                                Try
                                    .CalculateTask(FocusedTask, False, Nothing, False)
                                Catch pnx As PriceNotFound
                                    UiHelper.ShowMessageBox("Αναζήτηση τιμής εργασίας", pnx.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Catch ex As Exception
                                    UiHelper.ShowMessageBox("Υπολογισμός τιμής εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End Try
                            End With
                        End If
                        Dim rr = CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Carpet).CarpetDetails
                        ' Posts the recalculated values of the current row to its task and redraws
                        ' the layout so totals shown outside the grid update.
                        TasksView.UpdateCurrentRow()
                        Editor.LayoutControl.Refresh()
                    ' A unit change recalculates the task's price on the task resolved above.
                    ' Existing rows and the new-item row are treated the same way.
                    Case "Unit"
                        If Not e.RowHandle < 0 Then
                            With New CarpetInfos(curTask.Carpet)
                                Try
                                    .CalculateTask(curTask, False, Nothing, False)
                                Catch pnx As PriceNotFound
                                    UiHelper.ShowMessageBox("Αναζήτηση τιμής εργασίας", pnx.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Catch ex As Exception
                                    UiHelper.ShowMessageBox("Υπολογισμός τιμής εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End Try
                            End With
                        Else
                            With New CarpetInfos(curTask.Carpet)
                                Try
                                    .CalculateTask(curTask, False, Nothing, False)
                                Catch pnx As PriceNotFound
                                    UiHelper.ShowMessageBox("Αναζήτηση τιμής εργασίας", pnx.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Catch ex As Exception
                                    UiHelper.ShowMessageBox("Υπολογισμός τιμής εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End Try
                            End With
                        End If
                    Case "UnitSK"
                        ' For unit values 8, 9 and 10, the inner select matches Day, Month or Year
                        ' and sets QuantitySK to the number of those intervals from the receipt
                        ' invoice's PUBLISHED date to today. DateDiff counts boundaries crossed,
                        ' so going from a month's last day to the next month's first day counts as
                        ' 1 month. Unit value 5 sets the quantity to 1.
                        Select Case curTask.UnitSK
                            Case 8, 9, 10
                                With New CarpetInfos(curTask.Carpet)
                                    Select Case curTask.UnitSK
                                        Case General.Units.Day
                                            curTask.QuantitySK = DateDiff(DateInterval.Day, CType(.iReceipt, Invoice).PUBLISHED, Date.Today)
                                        Case General.Units.Month
                                            curTask.QuantitySK = DateDiff(DateInterval.Month, CType(.iReceipt, Invoice).PUBLISHED, Date.Today)
                                        Case General.Units.Year
                                            curTask.QuantitySK = DateDiff(DateInterval.Year, CType(.iReceipt, Invoice).PUBLISHED, Date.Today)
                                    End Select
                                End With
                            Case 5
                                curTask.QuantitySK = 1
                        End Select
                    ' Editing QuantitySK directly re-derives it by the same rules whenever the
                    ' unit is time-based or 5. For other units the value typed in stays.
                    Case "QuantitySK"
                        Select Case curTask.UnitSK
                            Case 8, 9, 10
                                With New CarpetInfos(curTask.Carpet)
                                    Select Case curTask.UnitSK
                                        Case General.Units.Day
                                            curTask.QuantitySK = DateDiff(DateInterval.Day, CType(.iReceipt, Invoice).PUBLISHED, Date.Today)
                                        Case General.Units.Month
                                            curTask.QuantitySK = DateDiff(DateInterval.Month, CType(.iReceipt, Invoice).PUBLISHED, Date.Today)
                                        Case General.Units.Year
                                            curTask.QuantitySK = DateDiff(DateInterval.Year, CType(.iReceipt, Invoice).PUBLISHED, Date.Today)
                                    End Select
                                End With
                            Case 5
                                curTask.QuantitySK = 1
                        End Select
                    Case "Price"
                        ' Repaints the row so columns derived from the price show the new value.
                        CType(sender, BandedGridView).RefreshRow(e.RowHandle)
                End Select
            End If
        End Sub

        ''' <summary>
        ''' Looked up again on every read. It is the main view of the layout control named
        ''' CarpetDetails, cast to a banded view, or Nothing when that control is absent.
        ''' </summary>
        Private ReadOnly Property TasksView As BandedGridView
            Get
                If Not Equals(Editor.LayoutControl.Controls("CarpetDetails"), Nothing) Then
                    Return CType(CType(Editor.LayoutControl.Controls("CarpetDetails"), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Private ReadOnly Property Carpets_Categorie As NortaVan.UI.BaseObjects.oGridLookupEdit
            Get
                Return Editor.LayoutControl.Controls("Carpets_Categorie")
            End Get
        End Property
        Private ReadOnly Property Carpets_Quality As NortaVan.UI.BaseObjects.oGridLookupEdit
            Get
                Return Editor.LayoutControl.Controls("Carpets_Quality")
            End Get
        End Property
        Private ReadOnly Property Carpets_Size As NortaVan.UI.BaseObjects.oGridLookupEdit
            Get
                Return Editor.LayoutControl.Controls("Carpets_Size")
            End Get
        End Property
        Private ReadOnly Property Carpets_Shelf As NortaVan.UI.BaseObjects.oGridLookupEdit
            Get
                Return Editor.LayoutControl.Controls("Carpets_Shelf")
            End Get
        End Property
        Private ReadOnly Property Carpets_Length As NortaVan.UI.BaseObjects.oButtonEdit
            Get
                Return Editor.LayoutControl.Controls("Carpets_Length")
            End Get
        End Property
        Private ReadOnly Property Carpets_Width As NortaVan.UI.BaseObjects.oButtonEdit
            Get
                Return Editor.LayoutControl.Controls("Carpets_Width")
            End Get
        End Property
        ''' <summary>
        ''' This property reads the control named Carpets_SafeKeeping, not one named after the
        ''' property.
        ''' </summary>
        Private ReadOnly Property Carpets_Keep As NortaVan.UI.BaseObjects.oToggleSwitch
            Get
                Return Editor.LayoutControl.Controls("Carpets_SafeKeeping")
            End Get
        End Property
        Private ReadOnly Property Carpets_Finalized As NortaVan.UI.BaseObjects.oToggleSwitch
            Get
                Return Editor.LayoutControl.Controls("Carpets_Finalized")
            End Get
        End Property
        Private ReadOnly Property Carpets_Photo As NortaVan.UI.BaseObjects.oPictureEdit
            Get
                Return Editor.LayoutControl.Controls("Carpets_Photo")
            End Get
        End Property
        ''' <summary>
        ''' The search box of an oBulkEditor two levels up the parent chain. It is Nothing when the
        ''' editor is not hosted that way, and the search handlers are then never attached.
        ''' </summary>
        Private ReadOnly Property dx_te_CarpetCode As DevExpress.XtraEditors.TextEdit
            Get
                If Not Equals(Editor.Parent, Nothing) AndAlso TypeOf Editor.Parent.Parent Is NortaVan.UI.BaseObjects.oBulkEditor Then
                    Return CType(Editor.Parent.Parent, NortaVan.UI.BaseObjects.oBulkEditor).Search
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Entering the search box ends work on the current record. The text is selected for
        ''' retyping, and pending changes in the nested unit of work can be committed. A failed
        ''' commit drops the changes after showing the error. The editor is cleaned whatever the
        ''' user answers.
        ''' </summary>
        Private Sub dx_te_CarpetCode_Enter(sender As Object, e As EventArgs)
            dx_te_CarpetCode.SelectAll()
            If Not Equals(Editor.Datasource, Nothing) Then
                Dim tUow As NestedUnitOfWork = Editor.Datasource.session
                If tUow.GetObjectsToSave().Count > 0 AndAlso DevExpress.XtraEditors.XtraMessageBox.Show("Θέλετε να αποθηκεύσετε τις αλλαγές ?", "Αποθήκευση αλλαγών", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Try
                        tUow.CommitChanges()
                    Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                        UiHelper.ShowMessageBox("Αποθήκευση αλλαγών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        tUow.DropChanges()
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Αποθήκευση αλλαγών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        tUow.DropChanges()
                    End Try
                End If
                Editor.Clean(False)
            End If
        End Sub

        ''' <summary>
        ''' An empty search clears the bindings. Non-numeric input and unknown codes keep focus in
        ''' the box with the text selected. A match becomes the editor's datasource, and the Service
        ''' lookup is rebound to that carpet's session.
        ''' </summary>
        Private Sub dx_te_CarpetCode_Validated(sender As Object, e As EventArgs)
            If Equals(dx_te_CarpetCode.EditValue, Nothing) OrElse dx_te_CarpetCode.EditValue.ToString.Length = 0 Then
                Editor.RemoveDatabindings()
            Else
                If Not IsNumeric(dx_te_CarpetCode.EditValue) Then
                    UiHelper.ShowMessageBox("Αναζήτηση είδους", "Ο κωδικός είδους πρέπει να είναι αριθμός", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    dx_te_CarpetCode.Focus()
                    dx_te_CarpetCode.SelectAll()
                Else
                    ' The key is the current year minus 2000 with two digits, followed by the
                    ' entered code padded to five digits. For example, offset 7 and code 123 give
                    ' "0700123", which converts to 700123. Codes longer than five digits are not
                    ' cut, so they make the key longer.
                    Dim fltrCarpetCode As Long = String.Format("{0:00}{1:00000}", Today.Year - 2000, CInt(dx_te_CarpetCode.EditValue))

                    Dim iCarpet = (From c In Carpets Where c.OID = fltrCarpetCode Select c).FirstOrDefault

                    If Equals(iCarpet, Nothing) Then
                        UiHelper.ShowMessageBox("Αναζήτηση είδους", "Δεν βρέθηκε είδος με αυτόν τον κωδικό", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        dx_te_CarpetCode.Focus()
                        dx_te_CarpetCode.SelectAll()
                    Else
                        Editor.AssignDataSource(iCarpet, Nothing)
                        CType(TasksView.Columns("Service!").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit).DataSource = New XPCollection(Editor.Datasource.Session, dbHelper.ClassInfos("Service"))
                    End If

                End If
            End If
        End Sub

        ''' <summary>
        ''' Query over all carpets in this helper's unit of work, built lazily on first access.
        ''' </summary>
        Private ReadOnly Property Carpets As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet)
            Get
                If _Carpets Is Nothing Then _Carpets = New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet)(Me.uow)
                Return _Carpets
            End Get
        End Property


        ''' <summary>
        ''' Cache behind Delivery. The query runs only while the cache is Nothing, so after the
        ''' first found match later reads return the cached outgoing record.
        ''' </summary>
        Private _Delivery As Outgoing
        Private ReadOnly Property Delivery As Outgoing
            Get
                If Equals(_Delivery, Nothing) Then
                    ' Finds the first outgoing record whose carpet has the current datasource's
                    ' OID, searching in that datasource's own session.
                    _Delivery = (From o As Outgoing In New XPQuery(Of Outgoing)(CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Carpet).Session) Where o.Carpet.OID = CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Carpet).OID).FirstOrDefault
                End If
                Return _Delivery
            End Get
        End Property
        ''' <summary>
        ''' Field names in both arrays are skipped by LockIfPrinted, so their editors keep whatever
        ''' ReadOnly state they already had.
        ''' </summary>
        Private LockedAnyway() As String = {"PlcRemarks", "UltraRemarks"}
        Private ExcludeAnyway() As String = {"Shelf"}
        ''' <summary>
        ''' True only when an outgoing record exists, it has a delivery document, and that document,
        ''' read as an Invoice, is marked as printed.
        ''' </summary>
        Private ReadOnly Property Delivered As Boolean
            Get
                Return Not Equals(Delivery, Nothing) AndAlso Not Equals(Delivery.Delivery, Nothing) AndAlso CType(Delivery.Delivery, Invoice).PRINTED
            End Get
        End Property
        Private ReadOnly Property Finalized As Boolean
            Get
                Return Editor.Datasource.finalized
            End Get
        End Property
        ''' <summary>
        ''' Locking applies when either the carpet is finalized or its delivery invoice has been
        ''' printed.
        ''' </summary>
        Private ReadOnly Property MustLock As Boolean
            Get
                Return Delivered OrElse Finalized
            End Get
        End Property
        ''' <summary>
        ''' Sets the read-only state both ways. When MustLock is false, editors and grids are made
        ''' editable again, so the method can run after any state change. Types are compared
        ''' exactly, so subclasses of the listed editors are not touched. An error on one control is
        ''' shown, and the loop goes on with the rest.
        ''' </summary>
        Private Sub LockIfPrinted()
            For Each cCtr As Object In Me.Editor.LayoutControl.Controls
                Try
                    Dim ctrType As Type = cCtr.GetType()
                    If ctrType Is GetType(NortaVan.UI.BaseObjects.oTextEdit) OrElse
                       ctrType Is GetType(NortaVan.UI.BaseObjects.oGridLookupEdit) OrElse
                       ctrType Is GetType(NortaVan.UI.BaseObjects.oDateEdit) OrElse
                       ctrType Is GetType(NortaVan.UI.BaseObjects.oButtonEdit) OrElse
                       ctrType Is GetType(NortaVan.UI.BaseObjects.oCheckedComboBoxEdit) OrElse
                       ctrType Is GetType(NortaVan.UI.BaseObjects.oMemoEdit) Then
                        ' Only editors bound to a named field are affected, and only when that
                        ' name is in neither LockedAnyway nor ExcludeAnyway.
                        If Not Equals(cCtr.field, Nothing) AndAlso Not Equals(cCtr.field.Name, Nothing) AndAlso Not LockedAnyway.Contains(cCtr.field.Name) AndAlso Not ExcludeAnyway.Contains(cCtr.field.Name) Then CType(cCtr, DevExpress.XtraEditors.BaseEdit).ReadOnly = MustLock
                    ElseIf ctrType Is GetType(DevExpress.XtraGrid.GridControl) Then
                        ' A grid is locked by turning off editing in its main view, not by
                        ' disabling the control.
                        CType(DirectCast(cCtr, DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView).OptionsBehavior.Editable = Not MustLock
                    End If
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Κλείδωμα πεδίου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Next
        End Sub


        Private WithEvents oo As NortaVan.UI.BaseObjects.oToggleSwitch
        Private Sub Finalized_EditValueChanged(sender As Object, e As EventArgs)

        End Sub

        ''' <summary>
        ''' DoValidate runs first so the toggle's new value reaches the datasource. Without it,
        ''' LockIfPrinted would read the old finalized flag, and the safekeeping recalculation would
        ''' use the old setting.
        ''' </summary>
        Private Sub oo_Toggled(sender As Object, e As EventArgs)
            CType(sender, NortaVan.UI.BaseObjects.oToggleSwitch).DoValidate()
            Select Case sender.Name
                Case "Carpets_Finalized"
                    LockIfPrinted()
                Case "Carpets_SafeKeeping"
                    ' Safekeeping recalculation runs only for a toggle the user is making, not for
                    ' value changes that come from binding.
                    If CType(sender, DevExpress.XtraEditors.ToggleSwitch).IsEditorActive Then
                        With New CarpetInfos(CType(Editor.Datasource, NortaVan.Data.PersistentObjects.Model.Carpet))
                            .CalculateTasks(False, ServiceInfos.UpdateOption.All)
                        End With
                        RefreshRows()
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Repaints the rows at handles 0 through RowCount minus 1 so recalculated task values
        ''' appear without reloading the grid.
        ''' </summary>
        Private Sub RefreshRows()
            For rwIndex As Integer = 0 To TasksView.RowCount - 1
                TasksView.RefreshRow(rwIndex)
            Next
        End Sub
    End Class
End Namespace
