' Editor for a single carpet record: the user types a short numeric code, the control builds the
' full carpet key from it, loads that carpet from the query, binds it to the layout fields and
' lists its tasks in an editable grid. Changes to length, width or category trigger recalculation
' of all tasks through CarpetInfos, and choosing a service in a grid row recalculates that one
' task. Pending changes in the carpet's nested unit of work are offered for saving whenever the
' user returns to the code box, before the next carpet is looked up. Load must run first: it sets
' Infos, initializes the layout, configures the grid and attaches every handler that the rest of
' the control depends on.
Imports DevExpress.XtraLayout
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

''' <summary>
''' Registers this control as the editor for Carpet objects; field controls and the task grid are
''' resolved by name from the base class's LayoutControl.
''' </summary>
<UserControlType(UserControlRole.Editor, GetType(NortaVan.Data.PersistentObjects.Model.Carpet))> _
Public Class uc_Carpets
    Inherits NortaVan.UI.BaseObjects.oRecordEditor


    ''' <summary>
    ''' The name is assigned only at run time, so the designer keeps its own naming.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Not Me.DesignMode Then
            Me.Name = "uc_Carpets"
        End If
    End Sub
    'Have all threee sub because BindingComplete only warking when binding value has changed
    Private Sub BoundField_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Select Case sender.Name
            Case "Carpets_Length", "Carpets_Width"
                sender.OriginalValue = sender.OldEditValue
        End Select
    End Sub
    ''' <summary>
    ''' Recalculates every task of the loaded carpet when a size field or the category actually
    ''' changed. Size fields compare against OriginalValue set in Validating, then copy the new
    ''' value into it so a second validation without edits does nothing. Finalized and Photo are
    ''' also wired here but match no case, so for them only the layout is refreshed. Any exception
    ''' from recalculation or refresh is caught and ignored.
    ''' </summary>
    Private Sub BoundField_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Select Case sender.Name
                Case "Carpets_Length", "Carpets_Width"
                    With CType(sender, NortaVan.UI.BaseObjects.oButtonEdit)
                        If Not Object.Equals(.OriginalValue, sender.EditValue) Then
                            sender.OriginalValue = sender.EditValue
                            With New CarpetInfos(Datasource)
                                .CalculateTasks(False, ServiceInfos.UpdateOption.All)
                            End With
                        End If
                    End With
                Case "Carpets_Categorie"
                    ' The category editor is not hooked to Validating, so its own OldEditValue is
                    ' compared directly.
                    If Not Object.Equals(CType(sender, DevExpress.XtraEditors.BaseEdit).OldEditValue, CType(sender, DevExpress.XtraEditors.BaseEdit).EditValue) Then
                        With New CarpetInfos(Datasource)
                            .CalculateTasks(False, ServiceInfos.UpdateOption.All)
                        End With
                    End If
            End Select
            LayoutControl.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid navigator's Remove with a confirmed delete of the focused Task object;
    ''' Append keeps the grid's default behaviour.
    ''' </summary>
    Private Sub EmbededNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
        Select Case e.Button.ButtonType
            Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                Try
                    ' Marking the click handled stops the grid from removing the row itself, so
                    ' the row disappears only if the user answers Yes.
                    e.Handled = True
                    If UiHelper.ShowMessageBox("Διαγραφή εργασίας", "Θέλετε να διαγράψετε την εργασία ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        CType(TasksView.GetFocusedRow, NortaVan.Data.PersistentObjects.Model.Task).Delete()
                    End If
                Catch ex As Exception
                    XtraMessageBox.Show(ex.Message.ToString, " Διαγραφή εργασίας", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case DevExpress.XtraEditors.NavigatorButtonType.Append
                ' Append proceeds normally, but the row being edited is posted first so its values
                ' are not lost.
                e.Handled = False
                TasksView.UpdateCurrentRow()
        End Select
    End Sub

    ''' <summary>
    ''' Configures the task grid once at load: navigator and key handlers, single-cell focus, lookup
    ''' editors for service and unit, the visible columns, formats and a highlight for zero prices.
    ''' Columns already defined on the view are kept; only missing ones are added.
    ''' </summary>
    Private Sub InitGrid()
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TasksView
        view.GridControl.UseEmbeddedNavigator = True

        AddHandler view.GridControl.EmbeddedNavigator.ButtonClick, AddressOf EmbededNavigator_ButtonClick

        AddHandler view.PopupMenuShowing, AddressOf NortaVan.Utils.DevX.Grid.View_PopupMenuShowing

        AddHandler view.GridControl.ProcessGridKey, AddressOf NortaVan.Utils.DevX.Grid.gridControl_ProcessGridKey

        With view.OptionsSelection
            .EnableAppearanceFocusedCell = True
            .EnableAppearanceFocusedRow = False
            .MultiSelect = False
        End With

        ' Service lookup whose ValueMember "This" makes the selected value the Service object
        ' itself rather than its key, matching the "Service!" column below.
        Dim riServices As New Repository.RepositoryItemGridLookUpEdit
        With riServices
            .Name = "ri_Services"
            ' Initial source only; once a carpet is loaded, the code-box Validated handler
            ' replaces it with a collection from the carpet's own session.
            .DataSource = NortaVan.Data.Controler.dbHelper.Table("Service", Nothing, False)
            .ValueMember = "This"
            .DisplayMember = "DESCRIPTION"
            .View.Columns.Add(New Columns.GridColumn With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            .View.Columns.Add(New Columns.GridColumn With {.FieldName = "DESCRIPTION", .Caption = "Περιγραφή", .Visible = True})

        End With
        ' Unit lookup built from the Units enumeration with localized descriptions; the cell value
        ' is the row's OID column.
        Dim riUnits As New Repository.RepositoryItemGridLookUpEdit
        With riUnits
            .Name = "ri_Units"
            .DataSource = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(GetType(Core.General.Units), NortaVan.Core.Resources.Enumerations.Units.ResourceManager, False, False, Nothing)
            .ValueMember = "OID"
            .DisplayMember = "DES"
            .View.Columns.Add(New Columns.GridColumn With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            .View.Columns.Add(New Columns.GridColumn With {.FieldName = "DES", .Caption = "Περιγραφή", .Visible = True})

        End With

        ' Each column is added only when the view has none bound to that field, so repeated setup
        ' cannot create duplicates.
        If view.Columns.ColumnByFieldName("Carpet.Code") Is Nothing Then
            view.Columns.Add(New Columns.GridColumn With {.Name = "Carpet", .FieldName = "Carpet.Code", .Caption = "Κωδικός", .Visible = True})
        End If
        If view.Columns.ColumnByFieldName("Service!") Is Nothing Then
            view.Columns.Add(New Columns.GridColumn With {.Name = "Service", .FieldName = "Service!", .Caption = "Εργασία", .Visible = True, .ColumnEdit = riServices})
        End If
        If view.Columns.ColumnByFieldName("Unit") Is Nothing Then
            view.Columns.Add(New Columns.GridColumn With {.Name = "Unit", .FieldName = "Unit", .Caption = "Μονάδα", .Visible = True, .ColumnEdit = Nothing})
        End If

        If view.Columns.ColumnByFieldName("Quantity") Is Nothing Then
            view.Columns.Add(New Columns.GridColumn With {.Name = "Quantity", .FieldName = "Quantity", .Caption = "Ποσότητα", .Visible = True})
        End If
        If view.Columns.ColumnByFieldName("Price") Is Nothing Then
            view.Columns.Add(New Columns.GridColumn With {.Name = "Price", .FieldName = "Price", .Caption = "Τιμή", .Visible = True})
        End If
        If view.Columns.ColumnByFieldName("Value") Is Nothing Then
            view.Columns.Add(New Columns.GridColumn With {.Name = "Value", .FieldName = "Value", .Caption = "Αξία", .Visible = True})
        End If
        If view.Columns.ColumnByFieldName("Remarks") Is Nothing Then
            view.Columns.Add(New Columns.GridColumn With {.Name = "Remarks", .FieldName = "Remarks", .Caption = "Παρατηρήσεις", .Visible = True})
        End If
        ' Editors are assigned again here because columns that already existed skipped the
        ' additions above.
        view.Columns.ColumnByFieldName("Service!").ColumnEdit = riServices
        view.Columns.ColumnByFieldName("Unit").ColumnEdit = riUnits


        ' Shows the Price cell in crimson whenever the task's price is zero, e.g. when no price
        ' was found for the chosen service.
        Dim cFormat As New DevExpress.XtraGrid.StyleFormatCondition()
        With cFormat
            .Column = view.Columns.ColumnByFieldName("Price")
            .Appearance.ForeColor = Color.Crimson
            .ApplyToRow = False
            .Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            ' Set an expression that activates the condition. 
            .Expression = "[Price]= 0"
            .Appearance.Options.UseForeColor = True
        End With
        view.FormatConditions.Add(cFormat)
        With view.Columns("Quantity")
            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .DisplayFormat.FormatString = "n2"
        End With
        With view.Columns("Unit")
            .OptionsColumn.AllowEdit = True
        End With
        With view.Columns("Price")
            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ' "c2" shows currency with two decimals; Quantity above uses "n2", a plain number with
            ' two decimals.
            .DisplayFormat.FormatString = "c2"
        End With
        With view.Columns("Value")
            .OptionsColumn.ReadOnly = False
            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .DisplayFormat.FormatString = "c2"

        End With

        With view.OptionsBehavior
            .Editable = True
        End With


    End Sub
    ''' <summary>
    ''' Main view of the grid named "CarpetDetails" inside LayoutControl; every grid handler in this
    ''' class goes through it.
    ''' </summary>
    Private ReadOnly Property TasksView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return CType(CType(Me.LayoutControl.Controls("CarpetDetails"), DevExpress.XtraGrid.GridControl).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        End Get
    End Property
    ''' <summary>
    ''' Created lazily on first use and then reused, so it stays bound to the uow present at that
    ''' moment.
    ''' </summary>
    Private _Carpets As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet)
    Private ReadOnly Property Carpets As XPQuery(Of NortaVan.Data.PersistentObjects.Model.Carpet)
        Get
            If _Carpets Is Nothing Then _Carpets = New XPQuery(Of Data.PersistentObjects.Model.Carpet)(uow)
            Return _Carpets
        End Get
    End Property
    ''' <summary>
    ''' Entering the code box ends work on the current carpet: if its nested unit of work holds
    ''' unsaved objects the user may commit them. A failed commit, constraint violation or
    ''' otherwise, shows the message and drops the pending changes. Clean(False) then runs whether
    ''' or not anything was saved.
    ''' </summary>
    Private Sub dx_te_CarpetCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dx_te_CarpetCode.Enter
        dx_te_CarpetCode.SelectAll()

        If Not Object.Equals(Datasource, Nothing) Then
            Dim mNesteUow As NestedUnitOfWork = Datasource.session
            If mNesteUow.GetObjectsToSave.Count > 0 Then
                If XtraMessageBox.Show("Θέλετε να αποθηκεύσετε τις αλλαγές ?", "Αποθήκευση αλλαγών", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Try
                        mNesteUow.CommitChanges()
                    Catch ex As ConstraintViolationException
                        UiHelper.ShowMessageBox("Αποθήκευση αλλαγών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        mNesteUow.DropChanges()
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Αποθήκευση αλλαγών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        mNesteUow.DropChanges()
                    End Try
                End If
            End If
            Me.Clean(False)
        End If
    End Sub

    ''' <summary>
    ''' Loads the carpet matching the typed code. An empty entry clears the bindings; a non-numeric
    ''' or unknown code shows a message and returns focus to the box with its text selected.
    ''' </summary>
    Private Sub dx_te_CarpetCode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dx_te_CarpetCode.Validated
        If dx_te_CarpetCode.EditValue.ToString.Length = 0 Then
            Me.RemoveDatabindings()
            Exit Sub
        End If
        If Not IsNumeric(dx_te_CarpetCode.EditValue) Then
            UiHelper.ShowMessageBox("Αναζήτηση είδους", "Ο κωδικός είδους πρέπει να είναι αριθμός", MessageBoxButtons.OK, MessageBoxIcon.Information)
            dx_te_CarpetCode.Focus()
            dx_te_CarpetCode.SelectAll()
            Exit Sub
        End If

        ' The key is the current year minus 2000 as two digits followed by the entry padded to
        ' five digits: with a year part of 7 and an entry of 123 the text is "0700123" and the key
        ' 700123. The padding is a minimum width, so an entry of 123456 gives "07123456".
        Dim mCarpetCode As Long = CLng(String.Format("{0:00}{1:00000}", Today.Year - 2000, CInt(dx_te_CarpetCode.EditValue)))
        ' The carpet is found by its OID equal to the built key; FirstOrDefault yields Nothing
        ' when none matches.
        Dim mCarpet As NortaVan.Data.PersistentObjects.Model.Carpet = (From c In Carpets Where c.OID = mCarpetCode Select c).FirstOrDefault
        If Object.Equals(mCarpet, Nothing) Then
            UiHelper.ShowMessageBox("Αναζήτηση είδους", "Δεν βρέθηκε είδος με αυτόν τον κωδικό", MessageBoxButtons.OK, MessageBoxIcon.Information)
            dx_te_CarpetCode.Focus()
            dx_te_CarpetCode.SelectAll()
            Exit Sub
        End If
        Me.AssignDataSource(mCarpet, Nothing)
        DocInfos.Carpet = mCarpet
        ' The service lookup is rebound to Service objects from the carpet's session, so a chosen
        ' service belongs to the same session as the task that references it.
        CType(TasksView.Columns("Service!").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit).DataSource = New XPCollection(Datasource.Session, NortaVan.Data.Controler.dbHelper.ClassInfos("Service"))
    End Sub
    ''' <summary>
    ''' Reacts only to a change of service in a task row: the task's price and values are
    ''' recalculated through CarpetInfos for its carpet. A missing price and any other calculation
    ''' error each produce their own warning, but the row is still posted and the layout refreshed.
    ''' </summary>
    Private Sub view_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Select Case e.Column.FieldName
            Case "Service!"
                Dim mFlushUow As Boolean = True
                Dim mCarpetDetails As Object
                If Not TasksView.IsNewItemRow(e.RowHandle) Then
                    ' For an existing row the row handle is used directly as the index into the
                    ' task collection bound to the view.
                    Dim task As Data.PersistentObjects.Model.Task = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataSource, DevExpress.Xpo.XPCollection(Of Data.PersistentObjects.Model.Task))(e.RowHandle)
                    With New CarpetInfos(task.Carpet)
                        Try
                            .CalculateTask(task, False, Nothing, False)
                        Catch ex As Data.Controler.PriceNotFound
                            UiHelper.ShowMessageBox("Αναζήτηση τιμής εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Catch ex As Exception
                            UiHelper.ShowMessageBox("Υπολογισμός τιμής εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try

                    End With
                Else
                    With TasksView
                        ' In the new-item row the task is not yet in the collection, so the
                        ' focused row object is used instead.
                        If e.RowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                            Dim task As Data.PersistentObjects.Model.Task = .GetFocusedRow
                            With New CarpetInfos(task.Carpet)

                                Try
                                    .CalculateTask(task, False, Nothing, False)
                                Catch ex As Data.Controler.PriceNotFound
                                    UiHelper.ShowMessageBox("Αναζήτηση τιμής εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Catch ex As Exception
                                    UiHelper.ShowMessageBox("Υπολογισμός τιμής εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End Try

                            End With
                        End If
                    End With
                End If
                mCarpetDetails = CType(Datasource, NortaVan.Data.PersistentObjects.Model.Carpet).CarpetDetails
                ' Posting the row pushes the recalculated values into the bound task before the
                ' layout is redrawn.
                TasksView.UpdateCurrentRow()
                LayoutControl.Refresh()
        End Select

    End Sub
    Private Sub view_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
        If Not Object.Equals(Datasource, Nothing) Then
            If Datasource.Session.GetObjectsToSave.Count > 0 Then
            End If

        End If
    End Sub
    ''' <summary>
    ''' Sets Infos to the Carpet class info before Initialize runs; grid setup and handler wiring
    ''' come after it, and the accessors they use find controls in LayoutControl by name.
    ''' </summary>
    Private Sub uc_Carpets_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Infos = NortaVan.Data.Controler.dbHelper.ClassInfos("Carpet")
        Initialize(Nothing, False)
        InitGrid()
        ' Automatic tab order is switched off while listed controls lose their tab stop and
        ' switched on again afterwards. Names with no matching layout item are skipped.
        Me.LayoutControl.OptionsFocus.EnableAutoTabOrder = False
        Dim mExceptions As String() = {"Carpets_CarpetState", "Carpets_Seazon", "Carpets_Code", "OID", "Carpets_CarpetValue", "Carpets_EAN8", "Carpets_Photo", "Carpets_Keep", "Carpets_Finalized", "Carpets_PlcRemarks", "Carpets_UltraRemarks"}
        For Each item In mExceptions
            ' Picks the first layout item whose hosted control has this name, ignoring items that
            ' host no control.
            Dim litem As DevExpress.XtraLayout.LayoutControlItem = (From i As DevExpress.XtraLayout.BaseLayoutItem In Me.LayoutControl.Items Where TypeOf i Is LayoutControlItem AndAlso Not Object.Equals(CType(i, LayoutControlItem).Control, Nothing) AndAlso CType(i, LayoutControlItem).Control.Name = item Select i).FirstOrDefault
            If Not Object.Equals(litem, Nothing) Then
                litem.Control.TabStop = False
            End If
        Next
        Me.LayoutControl.OptionsFocus.EnableAutoTabOrder = True

        AddHandler Carpets_Categorie.Validated, AddressOf BoundField_Validated
        AddHandler Carpets_Width.Validated, AddressOf BoundField_Validated
        AddHandler Carpets_Length.Validated, AddressOf BoundField_Validated
        ' Validating is attached only to Length and Width, the two fields that compare against
        ' OriginalValue in Validated.
        AddHandler Carpets_Width.Validating, AddressOf BoundField_Validating
        AddHandler Carpets_Length.Validating, AddressOf BoundField_Validating
        AddHandler Carpets_Finalized.Validated, AddressOf BoundField_Validated
        AddHandler Carpets_Photo.Validated, AddressOf BoundField_Validated
        AddHandler Me.TasksView.CellValueChanged, AddressOf view_CellValueChanged
        AddHandler Me.TasksView.RowUpdated, AddressOf view_RowUpdated
    End Sub
    Public Sub ApplyDataBindings()
        MyBase.ApplyDataBindings()
        ' Hooks the service lookup to an XPCollection in the session of the current data source
        ' after the base bindings are applied.
        CType(TasksView.Columns("Service").ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit).DataSource = New XPCollection(Datasource.Session, NortaVan.Data.Controler.dbHelper.ClassInfos("Services"))
    End Sub
    ''' <summary>
    ''' Typed accessors that look up the named field controls in LayoutControl on every call; the
    ''' handlers above are attached through them.
    ''' </summary>
    Private ReadOnly Property Carpets_Categorie As NortaVan.UI.BaseObjects.oGridLookupEdit
        Get
            Return CType(LayoutControl.Controls("Carpets_Categorie"), NortaVan.UI.BaseObjects.oGridLookupEdit)
        End Get
    End Property
    Private ReadOnly Property Carpets_Shelf As NortaVan.UI.BaseObjects.oGridLookupEdit
        Get
            Return CType(LayoutControl.Controls("Carpets_Shelf"), NortaVan.UI.BaseObjects.oGridLookupEdit)
        End Get
    End Property
    Private ReadOnly Property Carpets_Length As NortaVan.UI.BaseObjects.oButtonEdit
        Get
            Return CType(LayoutControl.Controls("Carpets_Length"), NortaVan.UI.BaseObjects.oButtonEdit)
        End Get
    End Property
    Private ReadOnly Property Carpets_Width As NortaVan.UI.BaseObjects.oButtonEdit
        Get
            Return CType(LayoutControl.Controls("Carpets_Width"), NortaVan.UI.BaseObjects.oButtonEdit)
        End Get
    End Property
    Private ReadOnly Property Carpets_Keep As NortaVan.UI.BaseObjects.oToggleSwitch
        Get
            Return CType(LayoutControl.Controls("Carpets_Keep"), NortaVan.UI.BaseObjects.oToggleSwitch)
        End Get
    End Property
    Private ReadOnly Property Carpets_Finalized As NortaVan.UI.BaseObjects.oToggleSwitch
        Get
            Return CType(LayoutControl.Controls("Carpets_Finalized"), NortaVan.UI.BaseObjects.oToggleSwitch)
        End Get
    End Property
    Private ReadOnly Property Carpets_Photo As NortaVan.UI.BaseObjects.oPictureEdit
        Get
            Return CType(LayoutControl.Controls("Carpets_Photo"), NortaVan.UI.BaseObjects.oPictureEdit)
        End Get
    End Property
End Class
