' Stand-in for the XtraGrid view painting: a plain DataGridView shows the view's rows and passes the user's acts back.
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Base

    ''' The DataGridView a view shows its rows in.
    Friend Class ViewGrid
        Inherits DataGridView

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            DoubleBuffered = True
            BorderStyle = Windows.Forms.BorderStyle.None
            BackgroundColor = SystemColors.Window
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            Dock = DockStyle.Fill
        End Sub
    End Class

    Partial Public Class ColumnView

        Private _display As Panel
        Private WithEvents _grid As ViewGrid
        Private _footer As Label
        Private _filling As Boolean
        Private ReadOnly _editedRows As New HashSet(Of Integer)

        Friend Overrides Function GetDisplayControl() As Control
            If _display Is Nothing Then
                _display = New Panel() With {.Dock = DockStyle.Fill}
                _grid = New ViewGrid()
                _footer = New Label() With {.Dock = DockStyle.Bottom, .AutoSize = False, .Height = 20, .Visible = False,
                                            .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = Windows.Forms.BorderStyle.FixedSingle}
                _display.Controls.Add(_grid)
                _display.Controls.Add(_footer)
                AddHandler _grid.HandleCreated, Sub() UpdateDisplay()
                UpdateDisplay()
            End If
            Return _display
        End Function

        Friend Function DisplayControlIfCreated() As Control
            Return _grid
        End Function

        ''' The DataGridView's place inside the GridControl, for hit tests made in the GridControl's coordinates.
        Friend Function DisplayGrid() As DataGridView
            Return _grid
        End Function

        ''' Whether the view shows a footer with the column totals.
        Friend Overridable ReadOnly Property ShowFooter As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overridable ReadOnly Property ShowIndicator As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overridable ReadOnly Property ShowColumnHeaders As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overridable ReadOnly Property CellSelect As Boolean
            Get
                Return False
            End Get
        End Property

        ''' Whether the user may type into a column's cells.
        Friend Overridable Function CanEdit(column As GridColumn) As Boolean
            Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly AndAlso
                column.OptionsColumn.AllowEdit AndAlso Not column.OptionsColumn.ReadOnly
        End Function

        ''' The editor that a cell is edited with (a GridView asks CustomRowCellEditForEditing).
        Friend Overridable Function GetCellEditor(rowHandle As Integer, column As GridColumn) As RepositoryItem
            Return column.ColumnEdit
        End Function

        Friend Overridable Sub OnUserCellClick(e As MouseEventArgs, rowHandle As Integer, column As GridColumn)
        End Sub

        Friend Overridable Sub OnUserContextMenu(location As Point)
        End Sub

        Friend Overridable Sub OnUserRowDoubleClick(rowHandle As Integer)
        End Sub

        ''' Builds the DataGridView's columns and rows from the view.
        Friend Sub UpdateDisplay()
            If _grid Is Nothing OrElse IsUpdateLocked Then Return
            EnsureData()
            _filling = True
            Try
                _grid.SuspendLayout()
                _grid.Rows.Clear()
                _grid.Columns.Clear()
                For Each col In VisibleColumns
                    Dim dc As DataGridViewColumn
                    If TypeOf col.ColumnEdit Is RepositoryItemCheckEdit OrElse (col.ColumnEdit Is Nothing AndAlso col.ColumnType Is GetType(Boolean)) Then
                        dc = New DataGridViewCheckBoxColumn()
                    Else
                        dc = New DataGridViewTextBoxColumn()
                    End If
                    dc.HeaderText = col.GetCaption()
                    dc.Name = If(String.IsNullOrEmpty(col.Name), col.FieldName, col.Name)
                    dc.Width = Math.Max(col.Width, 5)
                    dc.Tag = col
                    dc.ReadOnly = Not CanEdit(col)
                    dc.SortMode = DataGridViewColumnSortMode.Programmatic
                    dc.Frozen = col.Fixed = FixedStyle.Left
                    If col.SortOrder = ColumnSortOrder.Ascending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    If col.SortOrder = ColumnSortOrder.Descending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Descending
                    If col.AppearanceCell.Options.UseForeColor Then dc.DefaultCellStyle.ForeColor = col.AppearanceCell.ForeColor
                    If col.AppearanceCell.Options.UseBackColor Then dc.DefaultCellStyle.BackColor = col.AppearanceCell.BackColor
                    If col.AppearanceCell.Options.UseFont Then dc.DefaultCellStyle.Font = col.AppearanceCell.Font
                    _grid.Columns.Add(dc)
                Next
                _grid.RowHeadersVisible = ShowIndicator
                _grid.ColumnHeadersVisible = ShowColumnHeaders
                _grid.MultiSelect = OptionsSelection.MultiSelect
                _grid.SelectionMode = If(CellSelect, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                _grid.AllowUserToOrderColumns = True
                If _grid.Columns.Count > 0 Then
                    Dim count = RowCount
                    If count > 0 Then _grid.Rows.Add(count)
                    For h = 0 To count - 1
                        FillRow(h)
                    Next
                End If
                ShowFocusedRowCore()
                ShowSelectionCore()
            Finally
                _grid.ResumeLayout()
                _filling = False
            End Try
            UpdateFooter()
        End Sub

        Private Sub FillRow(rowHandle As Integer)
            Dim row = _grid.Rows(rowHandle)
            Dim si = GetDataSourceRowIndex(rowHandle)
            ApplyFormatRules(row, si)
            For Each cell As DataGridViewCell In row.Cells
                Dim col = CType(_grid.Columns(cell.ColumnIndex).Tag, GridColumn)
                Dim value = GetListSourceRowCellValue(si, col)
                If TypeOf cell Is DataGridViewCheckBoxCell Then
                    cell.Value = value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso Convert.ToBoolean(value)
                Else
                    cell.Value = GetDisplayText(col, si, value)
                End If
            Next
        End Sub

        ''' Gives the row, or the cells of the rule's column, the appearance of each format rule whose expression holds.
        Private Sub ApplyFormatRules(row As DataGridViewRow, listSourceRowIndex As Integer)
            row.DefaultCellStyle = Nothing
            For Each cell As DataGridViewCell In row.Cells
                cell.Style = Nothing
            Next
            Dim rules As New List(Of Tuple(Of String, DevExpress.Utils.AppearanceObject, Boolean, GridColumn, Boolean))
            For Each r In FormatRules.Where(Function(x) x.Enabled)
                ' Only expression rules take effect in this stub; other rule kinds are skipped,
                ' such as value, data bar or icon set rules, and conditions other than Expression.
                ' XtraGrid draws those kinds too.
                Dim rule = TryCast(r.Rule, DevExpress.XtraEditors.FormatConditionRuleExpression)
                If rule IsNot Nothing Then rules.Add(Tuple.Create(rule.Expression, rule.Appearance, r.ApplyToRow, If(r.ColumnApplyTo, r.Column), r.StopIfTrue))
            Next
            For Each c In FormatConditions.Where(Function(x) x.Condition = FormatConditionEnum.Expression)
                rules.Add(Tuple.Create(c.Expression, CType(c.Appearance, DevExpress.Utils.AppearanceObject), c.ApplyToRow, c.Column, False))
            Next
            For Each rule In rules
                If String.IsNullOrEmpty(rule.Item1) Then Continue For
                Dim holds As Boolean
                Try
                    holds = CriteriaEvaluation.IsTrue(Evaluate(CriteriaOperator.Parse(rule.Item1), listSourceRowIndex))
                Catch ex As Exception
                    holds = False
                End Try
                If Not holds Then Continue For
                Dim style As New DataGridViewCellStyle()
                If rule.Item2.Options.UseForeColor OrElse Not rule.Item2.ForeColor.IsEmpty Then style.ForeColor = rule.Item2.ForeColor
                If rule.Item2.Options.UseBackColor OrElse Not rule.Item2.BackColor.IsEmpty Then style.BackColor = rule.Item2.BackColor
                If rule.Item2.Options.UseFont Then style.Font = rule.Item2.Font
                If rule.Item3 OrElse rule.Item4 Is Nothing Then
                    row.DefaultCellStyle = style
                Else
                    For Each cell As DataGridViewCell In row.Cells
                        If _grid.Columns(cell.ColumnIndex).Tag Is rule.Item4 Then cell.Style = style
                    Next
                End If
                If rule.Item5 Then Exit For
            Next
        End Sub

        Private Sub UpdateDisplayRow(rowHandle As Integer)
            If _grid Is Nothing OrElse _filling Then Return
            If rowHandle < 0 OrElse rowHandle >= _grid.Rows.Count OrElse _grid.Rows.Count <> RowCount Then
                RequestDisplayUpdate()
                Return
            End If
            _filling = True
            Try
                FillRow(rowHandle)
            Finally
                _filling = False
            End Try
            UpdateFooter()
        End Sub

        Private _displayUpdatePosted As Boolean

        ''' Shows the view's state again once the current work is done.
        Friend Sub RequestDisplayUpdate()
            If _grid Is Nothing OrElse Not _grid.IsHandleCreated OrElse _displayUpdatePosted OrElse IsUpdateLocked Then Return
            _displayUpdatePosted = True
            _grid.BeginInvoke(New Action(Sub()
                                             _displayUpdatePosted = False
                                             UpdateDisplay()
                                         End Sub))
        End Sub

        Private Sub UpdateFooter()
            If _footer Is Nothing Then Return
            _footer.Visible = ShowFooter
            If Not ShowFooter Then Return
            EnsureSummaries()
            _footer.Text = String.Join("    ", Columns.Where(Function(c) c.Visible).SelectMany(
                Function(c) c.Summary.Where(Function(s) s.SummaryType <> SummaryItemType.None).
                    Select(Function(s) c.GetCaption() & ": " & s.GetDisplayText(s.SummaryValue))))
        End Sub

        Private Sub ShowFocusedRow()
            If _grid Is Nothing OrElse _filling Then Return
            _filling = True
            Try
                ShowFocusedRowCore()
            Finally
                _filling = False
            End Try
        End Sub

        Private Sub ShowFocusedRowCore()
            Dim h = _focusedRowHandle
            If h < 0 OrElse h >= _grid.Rows.Count OrElse _grid.Columns.Count = 0 Then Return
            Dim colIndex = 0
            If _focusedColumn IsNot Nothing Then
                For Each dc As DataGridViewColumn In _grid.Columns
                    If dc.Tag Is _focusedColumn Then colIndex = dc.Index
                Next
            End If
            Try
                _grid.CurrentCell = _grid.Rows(h).Cells(colIndex)
            Catch ex As InvalidOperationException
            End Try
        End Sub

        Private Sub MakeRowVisibleCore(rowHandle As Integer)
            If _grid Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= _grid.Rows.Count Then Return
            Try
                _grid.FirstDisplayedScrollingRowIndex = rowHandle
            Catch ex As InvalidOperationException
            End Try
        End Sub

        Private Sub ShowSelection()
            If _grid Is Nothing OrElse _filling Then Return
            _filling = True
            Try
                ShowSelectionCore()
            Finally
                _filling = False
            End Try
        End Sub

        Private Sub ShowSelectionCore()
            If Not OptionsSelection.MultiSelect Then Return
            Dim selected = New HashSet(Of Integer)(GetSelectedRows())
            For Each r As DataGridViewRow In _grid.Rows
                r.Selected = selected.Contains(r.Index)
            Next
        End Sub

        ''' The column a DataGridView column shows.
        Private Function ColumnAt(index As Integer) As GridColumn
            If _grid Is Nothing OrElse index < 0 OrElse index >= _grid.Columns.Count Then Return Nothing
            Return TryCast(_grid.Columns(index).Tag, GridColumn)
        End Function

        ''' What lies under a point of the GridControl: a row, a cell, a column header or nothing.
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim info As New GridHitInfo() With {.HitPoint = pt, .View = TryCast(Me, GridView)}
            FillHitInfo(info, pt)
            Return info
        End Function

        Public Function CalcHitInfo(x As Integer, y As Integer) As GridHitInfo
            Return CalcHitInfo(New Point(x, y))
        End Function

        Friend Sub FillHitInfo(info As GridHitInfo, pt As Point)
            Dim grid = DisplayGrid()
            If grid Is Nothing Then Return
            Dim local = FromGridControl(pt)
            Dim ht = grid.HitTest(local.X, local.Y)
            Dim column = If(ht.ColumnIndex >= 0 AndAlso ht.ColumnIndex < grid.Columns.Count, TryCast(grid.Columns(ht.ColumnIndex).Tag, GridColumn), Nothing)
            Select Case ht.Type
                Case DataGridViewHitTestType.Cell
                    info.SetHit(GridHitTest.RowCell, ht.RowIndex, column)
                Case DataGridViewHitTestType.RowHeader
                    info.SetHit(GridHitTest.RowIndicator, ht.RowIndex, Nothing)
                Case DataGridViewHitTestType.ColumnHeader
                    info.SetHit(GridHitTest.Column, GridControl.InvalidRowHandle, column)
                Case Else
                    If grid.ClientRectangle.Contains(local) Then info.SetHit(GridHitTest.EmptyRow, GridControl.InvalidRowHandle, Nothing)
            End Select
        End Sub

#Region "The user's acts"

        Private Sub Grid_CurrentCellChanged(sender As Object, e As EventArgs) Handles _grid.CurrentCellChanged
            If _filling OrElse _grid.CurrentCell Is Nothing Then Return
            _focusedColumn = ColumnAt(_grid.CurrentCell.ColumnIndex)
            SetFocusedRowCore(_grid.CurrentCell.RowIndex)
        End Sub

        Private Sub Grid_SelectionChanged(sender As Object, e As EventArgs) Handles _grid.SelectionChanged
            If _filling OrElse Not OptionsSelection.MultiSelect Then Return
            Dim rowHandles As New HashSet(Of Integer)
            For Each r As DataGridViewRow In _grid.SelectedRows
                rowHandles.Add(r.Index)
            Next
            For Each c As DataGridViewCell In _grid.SelectedCells
                rowHandles.Add(c.RowIndex)
            Next
            SetSelectionFromDisplay(rowHandles)
        End Sub

        Private Sub Grid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles _grid.CellBeginEdit
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing Then Return
            Dim editor = GetCellEditor(e.RowIndex, col)
            If editor IsNot Nothing AndAlso editor.ReadOnly Then e.Cancel = True
        End Sub

        Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles _grid.CellValueChanged
            If _filling OrElse e.RowIndex < 0 Then Return
            Dim col = ColumnAt(e.ColumnIndex)
            If col Is Nothing Then Return
            Dim cellValue = _grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            Dim value = ConvertTo(If(TypeOf cellValue Is String AndAlso CStr(cellValue) = "", Nothing, cellValue), col.ColumnType)
            _editedRows.Add(e.RowIndex)
            SetRowCellValueByUser(e.RowIndex, col, value)
        End Sub

        Private Sub Grid_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles _grid.CurrentCellDirtyStateChanged
            ' A check box takes its new value at once, as the user clicks it.
            If TypeOf _grid.CurrentCell Is DataGridViewCheckBoxCell Then _grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub Grid_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles _grid.RowValidated
            If _filling OrElse Not _editedRows.Remove(e.RowIndex) Then Return
            RaiseRowUpdated(e.RowIndex)
        End Sub

        Private Sub Grid_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles _grid.CellMouseClick
            If e.RowIndex < 0 Then
                If e.RowIndex = -1 AndAlso e.Button = MouseButtons.Left Then OnHeaderClick(ColumnAt(e.ColumnIndex))
                Return
            End If
            Dim cellRect = _grid.GetCellDisplayRectangle(Math.Max(e.ColumnIndex, 0), e.RowIndex, False)
            Dim args As New MouseEventArgs(e.Button, e.Clicks, cellRect.X + e.X, cellRect.Y + e.Y, e.Delta)
            OnUserCellClick(args, e.RowIndex, ColumnAt(e.ColumnIndex))
        End Sub

        ''' A click on a column header sorts by it, ascending first, then the other way.
        Private Sub OnHeaderClick(col As GridColumn)
            If col Is Nothing OrElse col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False Then Return
            Dim order = If(col.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            ' A Ctrl-click sorts like a plain click in this stub, whereas in XtraGrid a Ctrl-click
            ' on a header clears sorting by that column.
            If (Control.ModifierKeys And Keys.Shift) = 0 Then
                SortInfo.ClearAndAddRange({New GridColumnSortInfo(col, order)})
            Else
                col.SortOrder = order
            End If
        End Sub

        Private Sub Grid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles _grid.ColumnWidthChanged
            If _filling Then Return
            Dim col = TryCast(e.Column.Tag, GridColumn)
            If col IsNot Nothing Then
                _filling = True
                col.Width = e.Column.Width
                _filling = False
            End If
        End Sub

        Private Sub Grid_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles _grid.ColumnDisplayIndexChanged
            If _filling Then Return
            Dim col = TryCast(e.Column.Tag, GridColumn)
            If col IsNot Nothing Then MoveColumn(col, e.Column.DisplayIndex)
        End Sub

        Private Sub Grid_DoubleClick(sender As Object, e As EventArgs) Handles _grid.DoubleClick
            RaiseDoubleClick(e)
            GridControl?.RaiseDoubleClickFromView(e)
            If _grid.CurrentCell IsNot Nothing Then OnUserRowDoubleClick(_grid.CurrentCell.RowIndex)
        End Sub

        Private Sub Grid_Click(sender As Object, e As EventArgs) Handles _grid.Click
            RaiseClick(e)
            GridControl?.RaiseClickFromView(e)
        End Sub

        Private Sub Grid_MouseUp(sender As Object, e As MouseEventArgs) Handles _grid.MouseUp
            GridControl?.RaiseMouseFromView(ToGridControl(e), MouseEventKind.Up)
            If e.Button = MouseButtons.Right Then OnUserContextMenu(ToGridControl(e.Location))
        End Sub

        Private Sub Grid_MouseDown(sender As Object, e As MouseEventArgs) Handles _grid.MouseDown
            GridControl?.RaiseMouseFromView(ToGridControl(e), MouseEventKind.Down)
        End Sub

        Private Sub Grid_MouseMove(sender As Object, e As MouseEventArgs) Handles _grid.MouseMove
            GridControl?.RaiseMouseFromView(ToGridControl(e), MouseEventKind.Move)
        End Sub

        Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles _grid.KeyDown
            GridControl?.RaiseProcessGridKey(e)
        End Sub

        Private Sub Grid_GotFocus(sender As Object, e As EventArgs) Handles _grid.GotFocus
            GridControl?.RaiseGotFocusFromView(e)
        End Sub

        Private Sub Grid_DragEnter(sender As Object, e As DragEventArgs) Handles _grid.DragEnter
            GridControl?.RaiseDragFromView(e, MouseEventKind.DragEnter)
        End Sub

        Private Sub Grid_DragOver(sender As Object, e As DragEventArgs) Handles _grid.DragOver
            GridControl?.RaiseDragFromView(e, MouseEventKind.DragOver)
        End Sub

        Private Sub Grid_DragDrop(sender As Object, e As DragEventArgs) Handles _grid.DragDrop
            GridControl?.RaiseDragFromView(e, MouseEventKind.DragDrop)
        End Sub

        Private Sub Grid_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles _grid.DataError
            ' A value the cell cannot take is dropped silently in this stub. XtraGrid instead
            ' raises its InvalidValueException event and by default tells the user.
            e.ThrowException = False
        End Sub

        ''' A point of the DataGridView in the GridControl's coordinates.
        Friend Function ToGridControl(pt As Point) As Point
            If GridControl Is Nothing OrElse _grid Is Nothing Then Return pt
            Return GridControl.PointToClient(_grid.PointToScreen(pt))
        End Function

        Private Function ToGridControl(e As MouseEventArgs) As MouseEventArgs
            Dim pt = ToGridControl(e.Location)
            Return New MouseEventArgs(e.Button, e.Clicks, pt.X, pt.Y, e.Delta)
        End Function

        ''' A point of the GridControl in the DataGridView's coordinates.
        Friend Function FromGridControl(pt As Point) As Point
            If GridControl Is Nothing OrElse _grid Is Nothing Then Return pt
            Return _grid.PointToClient(GridControl.PointToScreen(pt))
        End Function

#End Region

    End Class

    Friend Enum MouseEventKind
        Down
        Move
        Up
        DragEnter
        DragOver
        DragDrop
    End Enum

End Namespace
