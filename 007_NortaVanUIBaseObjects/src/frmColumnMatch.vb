' Runs a wizard that maps each persistent property of an XPO class to a column of a spreadsheet
' workbook, then imports the sheet's rows as new persistent objects. The workbook constructor
' builds one schema row per persistent property, with a default action and value, and fills the
' column lookup from the first sheet's header row. The grid's CustomRowCellEdit handler swaps in a
' per-row editor based on that row's action, caching the generated editors in rie. The NextClick
' handler validates the mappings, then creates, fills and commits one object per sheet row through
' the shared uow. The grid handlers and NextClick cast the grid's data source back to List(Of
' schema), so the workbook constructor must be the one used.
Imports DevExpress
Imports DevExpress.XtraEditors.Repository

Public Class frmColumnMatch

#Region "Declarations"
    Dim _uow As Data.BaseObjects.oUnitOfWork
    ''' <summary>
    ''' Created on first access and configured for import without logging, with defaults applied.
    ''' Lookup collections, key lookups and every imported object share this one session, so related
    ''' objects found here can be assigned directly to new objects.
    ''' </summary>
    Public ReadOnly Property uow() As Data.BaseObjects.oUnitOfWork
        Get
            If (_uow Is Nothing) Then
                _uow = Data.Controler.dbHelper.NewUnitOfWork
                _uow.LogMode = Core.General.LogMode.None
                _uow.ImportMode = True
                _uow.User = "dbMigration"
                _uow.ApplyDefaults = True
            End If
            Return _uow
        End Get
    End Property
    ''' <summary>
    ''' Class metadata of the import target: its PersistentProperties become the grid rows, FullName
    ''' is used to instantiate objects, and Table.Name selects the import branch in NextClick.
    ''' </summary>
    Protected Friend infos As DevExpress.Xpo.Metadata.ReflectionClassInfo
    ''' <summary>
    ''' Only the first sheet is read; row 0 holds the column headers and data starts at row 1.
    ''' </summary>
    Protected Friend wb As DevExpress.Spreadsheet.Workbook
    Dim gridEditors As GridEditorCollection
    ''' <summary>
    ''' Assigned only by the connection constructor.
    ''' </summary>
    Protected Friend CID As System.Guid
#End Region

#Region "ListClasses"

    ''' <summary>
    ''' One grid row per persistent member. ColumnName is typed Object because its content depends
    ''' on Action: a column index for ReadFromColumn and DateTime, a Guid key for Relationship, a
    ''' Boolean for CheckCross, or a default date or text for audit fields.
    ''' </summary>
    Class schema

        Private _Info As DevExpress.Xpo.Metadata.XPMemberInfo
        Private _ColumnName As Object
        Private _Action As Core.General.ImportAction
        ''' <summary>
        ''' Reads straight from Info, so accessing it before Info is set raises a
        ''' NullReferenceException.
        ''' </summary>
        Public ReadOnly Property FieldName() As String
            Get
                Return _Info.Name
            End Get
        End Property
        Public Property ColumnName() As Object
            Get
                Return _ColumnName
            End Get
            Set(value As Object)
                _ColumnName = value
            End Set
        End Property
        Public Property Action() As Core.General.ImportAction
            Get
                Return _Action
            End Get
            Set(value As Core.General.ImportAction)
                _Action = value
            End Set
        End Property
        Public Property Info As DevExpress.Xpo.Metadata.XPMemberInfo
            Get
                Return _Info
            End Get
            Set(ByVal Value As DevExpress.Xpo.Metadata.XPMemberInfo)
                _Info = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' ArrayList with a typed indexer; TryCast makes the indexer return Nothing for any entry that
    ''' is not a GridEditorItem.
    ''' </summary>
    Friend Class GridEditorCollection
        Inherits ArrayList

        Default Overloads ReadOnly Property Item(ByVal index As Integer) As GridEditorItem
            Get
                Return TryCast(MyBase.Item(index), GridEditorItem)
            End Get
        End Property

        Public Overloads Sub Add(ByVal fRepositoryItem As RepositoryItem, ByVal fName As String, ByVal fValue As Object)
            MyBase.Add(New GridEditorItem(fRepositoryItem, fName, fValue))
        End Sub
    End Class

    Class GridEditorItem
        Public Sub New(ByVal fRepositoryItem As RepositoryItem, ByVal fName As String, ByVal fValue As Object)
            Me.fRepositoryItem = fRepositoryItem
            Me.fName = fName
            Me.fValue = fValue
        End Sub
#Region "Fields"
        Private fName As String
        Private fValue As Object
        Private fRepositoryItem As RepositoryItem
#End Region


        Public ReadOnly Property Name() As String
            Get
                Return fName
            End Get
        End Property


        Public Property Value() As Object
            Get
                Return fValue
            End Get
            Set(ByVal value As Object)
                fValue = value
            End Set
        End Property


        Public ReadOnly Property RepositoryItem() As RepositoryItem
            Get
                Return fRepositoryItem
            End Get
        End Property

    End Class

    ''' <summary>
    ''' OID is the zero-based sheet column index and DESCRIPTION the header text of that column.
    ''' </summary>
    Public Class ExcelColumn
        Public Property OID As Integer
        Public Property DESCRIPTION As String

    End Class

#End Region
    ''' <summary>
    ''' Cache of editors built in CustomRowCellEdit; each is tagged with the XPMemberInfo it serves,
    ''' so the same editor is reused on every repaint.
    ''' </summary>
    Private rie As New List(Of RepositoryItem)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Loaded when the form is constructed; CreateInstance on it passes uow as the single
    ''' constructor argument of the created object.
    ''' </summary>
    Private Persistents As System.Reflection.Assembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
    Public Sub New(infos As DevExpress.Xpo.Metadata.ReflectionClassInfo, data As DevExpress.Spreadsheet.Workbook)
        InitializeComponent()
        Me.infos = infos
        ' Ελεγχος αν περιέχονται στο excel περισσότερα από ένα φύλλα εργασίας
        Me.wb = data
        ' The sheet-selection page is shown only when the workbook has more than one sheet.
        If wb.Sheets.Count = 1 Then
            dx_wp_Sheets.Visible = False
        Else : dx_wp_Sheets.Visible = True
        End If
        Dim s As New List(Of schema)

        ' Default rules: Boolean becomes CheckCross with value True; a type whose direct base is
        ' Auxiliary becomes Relationship with Guid.Empty; an enum becomes Enumaration with 0. All
        ' other members stay NotVisible, except OID and Counter, which become ReadFromColumn.
        ' Because BaseType is compared exactly, a type two levels below Auxiliary falls through to
        ' NotVisible.
        For Each ti As DevExpress.Xpo.Metadata.XPMemberInfo In Me.infos.PersistentProperties
            Dim a As Core.General.ImportAction = Core.General.ImportAction.NotVisible
            Dim v As Object = Nothing
            If ti.MemberType Is GetType(Boolean) Then
                a = Core.General.ImportAction.CheckCross
                v = True
            ElseIf ti.MemberType.BaseType Is GetType(Data.PersistentObjects.Model.Auxiliary) Then
                a = Core.General.ImportAction.Relationship
                v = Guid.Empty
            ElseIf ti.MemberType.IsEnum Then
                a = Core.General.ImportAction.Enumaration
                v = 0
            Else
                If ti.Name = "OID" Or ti.Name = "Counter" Then
                    a = Core.General.ImportAction.ReadFromColumn
                ElseIf ti.Name = "Created" Or ti.Name = "Updated" Then
                    v = Date.Today.Date
                ElseIf ti.Name = "CreatedBy" Or ti.Name = "UpdatedBy" Then
                    ' Stamp text combines the fixed prefix with today's date in
                    ' day-month-two-digit-year form.
                    v = $"dbMigration {Date.Today.ToString("dd-MM-yy")}"
                ElseIf ti.Name = "CreatedByMachine" Or ti.Name = "UpdatedByMachine" Then
                    v = $"dbMigration {Date.Today.ToString("dd-MM-yy")}"
                End If
            End If
            s.Add(New schema With {.Info = ti, .ColumnName = v, .Action = a})
        Next
        ' The grid binds this same list instance, and GetRow and NextClick cast it back, so edits
        ' made in the grid land on these schema objects.
        dx_GridView.GridControl.DataSource = s

        ' Both branches read the first sheet, so the header list always comes from sheet 0.
        Dim sh As DevExpress.Spreadsheet.Worksheet = Nothing
        If data.Sheets.Count = 1 Then
            sh = data.Worksheets(data.Sheets(0).Name)
        Else
            sh = data.Worksheets(data.Sheets(0).Name)
        End If
        Dim cols As New List(Of ExcelColumn)
        ' GetCellValue takes the column first and the row second, so this walks row 0. Cells whose
        ' TextValue is Nothing, such as empty or numeric headers, are skipped. For headers "Name",
        ' empty, "City", the entries get OID 0 and OID 2, which keeps the real sheet positions.
        For i As Integer = 0 To sh.Columns.LastUsedIndex
            If Not Object.Equals(sh.GetCellValue(i, 0).TextValue, Nothing) Then
                cols.Add(New ExcelColumn With {.OID = i, .DESCRIPTION = sh.GetCellValue(i, 0).TextValue})
            End If
        Next
        dx_ile_Values.DataSource = cols

        ' These six actions are the only choices offered in the Action column.
        dx_ri_Action.Items.Add(Core.General.ImportAction.NotVisible)
        dx_ri_Action.Items.Add(Core.General.ImportAction.ReadFromColumn)
        dx_ri_Action.Items.Add(Core.General.ImportAction.Relationship)
        dx_ri_Action.Items.Add(Core.General.ImportAction.DateTime)
        dx_ri_Action.Items.Add(Core.General.ImportAction.Enumaration)
        dx_ri_Action.Items.Add(Core.General.ImportAction.CheckCross)


    End Sub

    ''' <summary>
    ''' Does not bind the grid, so GetRow, CustomRowCellEdit and NextClick have no schema list to
    ''' work on after this constructor.
    ''' </summary>
    Public Sub New(Infos As DevExpress.Xpo.Metadata.ReflectionClassInfo, ConnectionID As System.Guid)
        InitializeComponent()
        Me.infos = Infos
        Me.CID = ConnectionID
    End Sub

    ''' <summary>
    ''' Indexes the bound list by row handle. This matches the correct row only while row handles
    ''' equal list positions, meaning the view is not sorted, grouped or filtered.
    ''' </summary>
    Public Function GetRow(RowHandle As Integer) As schema
        Return DirectCast(dx_GridControl.DataSource, List(Of schema))(RowHandle)
    End Function

    ''' <summary>
    ''' Picks the editor for each ColumnName cell from the row's Action, read from the grid as
    ''' Short. Cells in the other columns keep their default editors.
    ''' </summary>
    Public Sub dx_GridView_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles dx_GridView.CustomRowCellEdit
        Dim info As schema = GetRow(e.RowHandle)
        Select Case e.Column.Name
            Case "dx_col_FieldName"
            Case "dx_col_ColumnName"
                Select Case CShort(dx_GridView.GetRowCellValue(e.RowHandle, "Action"))
                    Case Core.General.ImportAction.NotVisible
                        ' NotVisible rows keep the default editor but cannot be edited.
                        e.RepositoryItem.ReadOnly = True
                    Case Core.General.ImportAction.ReadFromColumn, Core.General.ImportAction.DateTime
                        ' Both actions choose a sheet column from the header list, because
                        ' NextClick reads a cell value by that index for either action.
                        e.RepositoryItem = dx_ile_Values
                        dx_ile_Values.ReadOnly = False
                    Case Core.General.ImportAction.Relationship
                        Dim _Info As schema = GetRow(e.RowHandle)
                        Dim ty As System.Type = _Info.Info.MemberType
                        ' Looks up an existing grid lookup editor tagged with this member before
                        ' creating a new one, so each member gets one editor across repaints.
                        Dim rie = Me.rie.Where(Function(x) TypeOf x Is RepositoryItemGridLookUpEdit AndAlso Object.Equals(x.Tag, _Info.Info)).FirstOrDefault
                        If Object.Equals(rie, Nothing) Then
                            rie = New RepositoryItemGridLookUpEdit
                            rie.Tag = _Info.Info
                            Me.rie.Add(rie)
                        End If
                        e.RepositoryItem = rie
                        ' A new collection of the member's type in the shared session is created
                        ' on each call. Only This, OID and DESCRIPTION are exposed to the
                        ' dropdown.
                        Dim xp As New DevExpress.Xpo.XPCollection(uow, ty)
                        xp.DisplayableProperties = "This;OID;DESCRIPTION"
                        With DirectCast(e.RepositoryItem, RepositoryItemGridLookUpEdit)
                            ' The OID and DESCRIPTION columns are added once per cached editor.
                            ' Their presence is checked first, so repaints do not duplicate them.
                            If Object.Equals(.View.Columns.ColumnByFieldName("OID"), Nothing) Then
                                Dim col As New DevExpress.XtraGrid.Columns.GridColumn With {
                                    .FieldName = "OID",
                                    .Visible = False,
                                    .Caption = "Κλειδί"}
                                .View.Columns.Add(col)
                            End If
                            If Object.Equals(.View.Columns.ColumnByFieldName("DESCRIPTION"), Nothing) Then
                                Dim coll As New DevExpress.XtraGrid.Columns.GridColumn With {
                                    .FieldName = "DESCRIPTION",
                                    .Caption = "Περιγραφή",
                                    .Visible = True,
                                    .VisibleIndex = 1}
                                .View.Columns.Add(coll)
                            End If
                            .PopulateViewColumns()
                            .DataSource = xp
                            ' The editor stores the chosen object's OID, so ColumnName ends up
                            ' holding the key that NextClick passes to GetObjectByKey.
                            .ValueMember = "OID"
                            .DisplayMember = "DESCRIPTION"
                            ' A relationship row with no value yet starts as Guid.Empty, the same
                            ' default the constructor assigns.
                            If Object.Equals(info.ColumnName, Nothing) Then info.ColumnName = System.Guid.Empty
                        End With
                    Case Core.General.ImportAction.Enumaration
                        Dim _Info As schema = GetRow(e.RowHandle)
                        Dim ty As System.Type = _Info.Info.MemberType
                        Dim rie = DirectCast(Me.rie.Where(Function(x) TypeOf x Is RepositoryItemComboBox AndAlso Object.Equals(x.Tag, _Info.Info)).FirstOrDefault, RepositoryItemComboBox)
                        If Object.Equals(rie, Nothing) Then

                            rie = New RepositoryItemComboBox()
                            rie.Tag = _Info.Info
                            Me.rie.Add(rie)
                            ' The combo is filled with every value of the enum type once, when the
                            ' editor is first created.
                            For Each item In [Enum].GetValues(ty)
                                rie.Items.Add(item)
                            Next
                        End If
                        e.RepositoryItem = rie
                    Case Core.General.ImportAction.CheckCross
                        e.RepositoryItem = dx_ri_CheckEdit
                    Case Else
                        ' Any other action shows a read-only text editor.
                        e.RepositoryItem = dx_ri_TextEdit
                        e.RepositoryItem.ReadOnly = True
                End Select
            Case "dx_col_Action"
        End Select
    End Sub
    Private Function GetRI(e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) As RepositoryItem
        Dim ri As RepositoryItem = Nothing
        Return ri
    End Function

    ''' <summary>
    ''' Runs when a cell enters edit mode. If the row is NotVisible, its ColumnName is cleared,
    ''' whether the ColumnName cell or the Action cell is being edited. The current row is then
    ''' posted and redrawn, so the grid shows the cleared value.
    ''' </summary>
    Private Sub dx_GridView_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles dx_GridView.CustomRowCellEditForEditing
        Dim info As schema = GetRow(e.RowHandle)
        If e.Column.FieldName = "ColumnName" Then
            Select Case info.Action
                Case Core.General.ImportAction.NotVisible
                    info.ColumnName = Nothing
                    dx_GridView.RefreshRow(e.RowHandle)
                Case Else
                    Debug.WriteLine("----")
            End Select
        ElseIf e.Column.FieldName = "Action" Then
            Select Case info.Action
                Case Core.General.ImportAction.NotVisible
                    info.ColumnName = Nothing
                    dx_GridView.RefreshRow(e.RowHandle)
                Case Else
                    Debug.WriteLine("----")
            End Select
        End If
        dx_GridView.UpdateCurrentRow()
        dx_GridView.RefreshRow(e.RowHandle)
    End Sub

    ''' <summary>
    ''' On the columns page, checks that every mapping is complete. On the progress page, runs the
    ''' whole import synchronously inside this handler.
    ''' </summary>
    Private Sub WizardControl_NextClick(sender As Object, e As XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl.NextClick
        If WizardControl.SelectedPage Is dx_wp_Columns Then
            Dim cols As List(Of schema) = DirectCast(dx_GridControl.DataSource, List(Of schema))
            ' Setting Handled keeps the wizard on the columns page while any ReadFromColumn row
            ' still has no column chosen.
            If cols.Where(Function(x) x.Action = Core.General.ImportAction.ReadFromColumn AndAlso Object.Equals(x.ColumnName, Nothing)).Count > 0 Then
                e.Handled = True
                UIHelper.ShowMessageBox("Ελεγχος συμπλήρωσης πεδίων", "Υπάρχουν πεδία χωρίς αντιστοίχιση", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            cols = Nothing
        ElseIf WizardControl.SelectedPage Is dx_wp_Progress Then
            ' Handled stops the wizard from advancing while the import runs.
            e.Handled = True
            Dim sh As DevExpress.Spreadsheet.Worksheet = wb.Worksheets(wb.Sheets(0).Name)
            Dim c As Integer = 0
            dx_GridControl_Results.DataSource = New List(Of Tuple(Of String, String, DevExpress.Xpo.XPCustomObject))
            ' Starts at 1 to skip the header row; LastUsedIndex is included, so the last used row
            ' is imported.
            For i As Integer = 1 To sh.Rows.LastUsedIndex
                Dim progress As Integer
                ' Objects are created only for the Customers table. Any other table walks the rows
                ' and advances the progress bar without creating anything.
                Select Case infos.Table.Name
                    Case "Customers"
                        Try
                            ' Creates the target type through the persistent-objects assembly,
                            ' passing the shared session to its constructor.
                            Dim n = Persistents.CreateInstance(infos.FullName, True, System.Reflection.BindingFlags.Default, Nothing, {uow}, Nothing, Nothing)
                            Dim obj As Data.BaseObjects.Model.GuidBase = n
                            For Each item As schema In DirectCast(dx_GridControl.DataSource, List(Of schema))

                                Select Case item.Action
                                    Case Core.General.ImportAction.NotVisible

                                        Select Case item.FieldName
                                            Case "OID"
                                                ' OID always receives a fresh Guid, whether the row
                                                ' is NotVisible here or ReadFromColumn below; cell
                                                ' contents never supply it.
                                                obj.SetMemberValue("OID", System.Guid.NewGuid)
                                            Case "Counter"
                                                obj.SetMemberValue("Counter", 0L)
                                            Case "Created", "Updated"
                                                obj.SetMemberValue(item.FieldName, item.ColumnName)
                                            Case "CreatedBy", "UpdatedBy", "CreatedByMachine", "UpdatedByMachine"
                                                ' Audit name fields get the plain prefix here, not
                                                ' the dated text the constructor showed as their
                                                ' defaults.
                                                obj.SetMemberValue(item.FieldName, "dbMigration")
                                        End Select
                                    Case Core.General.ImportAction.ReadFromColumn
                                        ' ColumnName is used as the sheet column index, with i as
                                        ' the current data row.
                                        Dim cv As DevExpress.Spreadsheet.CellValue = sh.GetCellValue(ColumnIndex:=item.ColumnName, RowIndex:=i)
                                        Select Case item.FieldName
                                            Case "OID"
                                                obj.SetMemberValue("OID", System.Guid.NewGuid)
                                            Case "Counter"
                                                obj.SetMemberValue("Counter", CLng(cv.NumericValue))
                                            Case Else
                                                Dim pi As DevExpress.Xpo.Metadata.XPMemberInfo = infos.FindMember(item.FieldName)
                                                ' String members take the text if the cell holds
                                                ' text. Otherwise they take a numeric cell's value
                                                ' as text, so a numeric cell 12345 becomes "12345".
                                                ' Other cell kinds leave the member unset.
                                                Select Case pi.MemberType.Name
                                                    Case "String"
                                                        If Not Object.Equals(cv.TextValue, Nothing) Then
                                                            obj.SetMemberValue(item.FieldName, cv.TextValue)
                                                        Else
                                                            If cv.IsNumeric Then
                                                                obj.SetMemberValue(item.FieldName, cv.NumericValue.ToString)
                                                            End If
                                                        End If
                                                    Case Else
                                                        ' Non-string members receive TextValue directly,
                                                        ' which is Nothing for cells that do not hold text.
                                                        obj.SetMemberValue(item.FieldName, cv.TextValue)

                                                End Select


                                        End Select
                                    Case Core.General.ImportAction.Relationship
                                        ' Only a Guid key is resolved; the related object is
                                        ' fetched from the same session and assigned.
                                        If TypeOf item.ColumnName Is System.Guid Then
                                            Dim v = uow.GetObjectByKey(item.Info.MemberType, item.ColumnName)
                                            obj.SetMemberValue(item.FieldName, v)
                                        End If
                                    Case Core.General.ImportAction.DateTime
                                        Dim cv As DevExpress.Spreadsheet.CellValue = sh.GetCellValue(ColumnIndex:=item.ColumnName, RowIndex:=i)
                                        ' Searches for an object of the member's type whose
                                        ' DESCRIPTION matches the cell text, and creates one with
                                        ' that description if none is found. The new object lives
                                        ' in the shared session, so it is saved by the same commit
                                        ' as the row.
                                        If Not cv.IsEmpty Then
                                            If cv.TextValue.Length > 0 Then
                                                Dim enumItem = uow.FindObject(item.Info.MemberType, New DevExpress.Data.Filtering.BinaryOperator("DESCRIPTION", cv.TextValue, DevExpress.Data.Filtering.BinaryOperatorType.Like))
                                                If Object.Equals(enumItem, Nothing) Then
                                                    enumItem = Persistents.CreateInstance(item.Info.MemberType.FullName, True, System.Reflection.BindingFlags.Default, Nothing, {uow}, Nothing, Nothing)
                                                    DirectCast(enumItem, Data.PersistentObjects.Model.Auxiliary).SetMemberValue("DESCRIPTION", cv.TextValue)
                                                End If
                                                obj.SetMemberValue(item.FieldName, enumItem)
                                            End If
                                        End If
                                    ' No value is assigned for enumeration rows.
                                    Case Core.General.ImportAction.Enumaration

                                    Case Core.General.ImportAction.CheckCross
                                        ' Assigns the value held in the grid, which is the check
                                        ' editor's Boolean or the constructor default True.
                                        obj.SetMemberValue(item.FieldName, item.ColumnName)
                                End Select
                            Next
                            Dim lst As List(Of Tuple(Of String, String, DevExpress.Xpo.XPCustomObject)) = DirectCast(dx_GridControl_Results.DataSource, List(Of Tuple(Of String, String, DevExpress.Xpo.XPCustomObject)))
                            ' Each result row records the count of rows processed before this one,
                            ' the object's DESCRIPTION and the object itself. Focusing the newest
                            ' entry keeps it visible.
                            lst.Add(New Tuple(Of String, String, DevExpress.Xpo.XPCustomObject)(CStr(c), obj.GetMemberValue("DESCRIPTION").ToString, obj))
                            dx_GridView_Results.FocusedRowHandle = lst.Count - 1
                            ' Committing per row keeps earlier rows saved when a later row fails.
                            ' An exception anywhere in a row jumps to the next row before c and
                            ' the progress bar are updated.
                            uow.CommitChanges()
                        Catch ex As Exception
                            Continue For
                        End Try
                End Select
                c += 1
                ' The percentage is taken over data rows. For example, with LastUsedIndex 200, 50
                ' processed rows give 50 / 200 * 100 = 25. An empty sheet never enters the loop,
                ' so no division by zero happens.
                progress = CInt((c / sh.Rows.LastUsedIndex) * 100)
                ' The bar is repainted only when the whole percentage changes. DoEvents lets the
                ' form repaint and respond during the long synchronous loop.
                If CInt(dx_ProgressBarControl.EditValue) <> progress Then
                    dx_ProgressBarControl.EditValue = progress
                    dx_ProgressBarControl.Refresh()
                    Application.DoEvents()
                End If

            Next
        End If
    End Sub

    Private Sub WizardControl_SelectedPageChanged(sender As Object, e As XtraWizard.WizardPageChangedEventArgs) Handles WizardControl.SelectedPageChanged
        Select Case e.Page.Name
            Case dx_wp_Progress.Name
            Case dx_wp_Sheets.Name

            Case dx_wp_Sheets.Name

        End Select
    End Sub
End Class
