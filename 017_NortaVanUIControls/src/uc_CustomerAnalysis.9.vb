' Adds flyout actions to the customer analysis panel that work on the carpet grid _idx_Carpets.
' Each action is a DelegateAction built once and cached in a field, pairing an enable predicate
' with a handler. The handlers read row objects from the grid, load the matching Carpet by OID in
' a unit of work, change it, commit, and refresh the row. Recalculation reruns CalculateTask on
' every visible row, lock and unlock set Finalized on selected rows, the production update copies
' scanned dimensions from a web API, and a text file of codes becomes a grid filter.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Linq
Imports System.Net.Http
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010

Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables
Imports NortaVan.UI.BaseObjects

Partial Public Class uc_CustomerAnalysis
    Inherits oFlyoutPanelControlBase

#Region " Recalculation "
    ''' <summary>
    ''' Reruns CalculateTask for every task of every row currently in the grid view, not only the
    ''' selected rows. All rows share one unit of work, which is committed once after the loop. The
    ''' data source is then rebuilt from the three stored LastFilter values, and the selection is
    ''' reapplied.
    ''' </summary>
    Private Sub RecalcActionFunction()
        Dim _currentView = TryCast(_idx_Carpets.MainView, GridView)
        Dim _InfoObj
        Dim _rowIndex As Integer
        Dim _CarpetRecalc As NortaVan.Data.PersistentObjects.Model.Carpet

        ' The cursor is restored and the view refreshed in Finally, so this happens even when the
        ' commit or the rebinding fails.
        Try
            UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            Using _uow As oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
                For _rowIndex = 0 To _currentView.RowCount - 1
                    ' A failure on one row is swallowed, so the remaining rows are still
                    ' recalculated and the rows that succeeded are still committed.
                    Try
                        _InfoObj = _currentView.GetRow(_rowIndex)
                        ' Rows that meet this state test are left untouched and are not reloaded
                        ' from the database.
                        If _InfoObj.State = CarpetStates.Returned AndAlso _InfoObj.State = CarpetStates.ReadyReturn OrElse _InfoObj.State = CarpetStates.Sended Then Continue For
                        _CarpetRecalc = _uow.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Carpet)(_InfoObj.OID)
                        For Each _task In _CarpetRecalc.CarpetDetails
                            ' A new CarpetInfos is built for each task, and each task is
                            ' recalculated against the carpet as it stands after the previous
                            ' task's calculation.
                            Dim _carpetInfos As New CarpetInfos(_CarpetRecalc)
                            _carpetInfos.CalculateTask(_task, True, Nothing, False)
                        Next
                        _currentView.RefreshRow(_rowIndex)

                    Catch ex As Exception
                    End Try
                Next
                _uow.CommitChanges()
                ' Rebinding replaces the grid rows with fresh results from FilterCarpets, so the
                ' recalculated values show even for rows that RefreshRow alone would not update.
                CurrentView.GridControl.DataSource = FilterCarpets(CType(LastFilter(0), Int16), CType(LastFilter(1), CarpetStates), CType(LastFilter(2), CarpetStates))
                ApplySelection(CurrentView.GridControl, View.Carpets)
            End Using
            ' When the active container is a CallCenter, its contact details are rebuilt so that
            ' their totals and captions reflect the new values.
            If TypeOf UiHelper.View.ActiveContentContainer Is NortaVan.UI.Controls.CallCenter Then
                With CType(UiHelper.View.ActiveContentContainer, NortaVan.UI.Controls.CallCenter).ContactDetails
                    .InitBottom()
                    .ApplyCaptions()
                End With
            End If
        Catch ex As Exception
            UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _currentView.RefreshData()
            UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
        End Try


    End Sub
#End Region
#Region " Lock-Unlock Carpet  "
    ''' <summary>
    ''' Built on first access and then reused, so the same action instance is returned every time.
    ''' canLock decides whether it is enabled, and LockActionFunction runs on click.
    ''' </summary>
    Private ReadOnly Property LockItemsAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        Get
            If _LockItemsAction Is Nothing Then
                _LockItemsAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(AddressOf canLock, AddressOf LockActionFunction)
                With _LockItemsAction
                    .Caption() = "Κλείδωμα"
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Left
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image() = Images.ButtonImages.Lock
                End With
            End If
            Return _LockItemsAction
        End Get
    End Property


    Private ReadOnly Property UnlockItemsAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        Get
            If _UnlockItemsAction Is Nothing Then
                _UnlockItemsAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(AddressOf canUnlock, AddressOf UnlockActionFunction)
                With _UnlockItemsAction
                    .Caption() = "Ξεκλείδωμα"
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Left
                    .Behavior = ActionBehavior.HideBarOnClick
                    .Image() = Images.ButtonImages.Unlock
                End With
            End If
            Return _UnlockItemsAction
        End Get
    End Property

    ''' <summary>
    ''' Sets Finalized to True on each selected carpet. It commits after every row, so rows handled
    ''' before a failure stay saved. There is no Try here, so any error goes to the caller of the
    ''' action.
    ''' </summary>
    Public Sub LockActionFunction()
        Dim _currentView = CType(_idx_Carpets.MainView, GridView)
        Dim _carpets As NortaVan.Data.PersistentObjects.Model.Carpet
        Dim _InfoObj

        Using _uow As oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            For Each _selectedrow As Int32 In _currentView.GetSelectedRows
                _InfoObj = _currentView.GetRow(_selectedrow)
                _carpets = _uow.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Carpet)(_InfoObj.OID)
                _carpets.Finalized = True
                _uow.CommitChanges()
                ' Reloads the grid's row object so that the refreshed row shows the committed
                ' values.
                CType(_InfoObj, xtraInfo).Refresh()
                _currentView.RefreshRow(_selectedrow)
            Next
        End Using
        If TypeOf UiHelper.View.ActiveContentContainer Is NortaVan.UI.Controls.CallCenter Then
            With CType(UiHelper.View.ActiveContentContainer, NortaVan.UI.Controls.CallCenter).ContactDetails
            End With
        End If

    End Sub
    ''' <summary>
    ''' The mirror of LockActionFunction: it clears Finalized row by row, with the same per-row
    ''' commit, and then refreshes the CallCenter contact details if one is active.
    ''' </summary>
    Public Sub UnlockActionFunction()
        Dim _currentView = CType(_idx_Carpets.MainView, GridView)
        Dim _carpets As NortaVan.Data.PersistentObjects.Model.Carpet
        Dim _InfoObj
        Using _uow As oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            For Each _selectedrow As Int32 In _currentView.GetSelectedRows
                _InfoObj = _currentView.GetRow(_selectedrow)
                _carpets = _uow.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Carpet)(_InfoObj.OID)
                _carpets.Finalized = False
                _uow.CommitChanges()
                CType(_InfoObj, xtraInfo).Refresh()
                _currentView.RefreshRow(_selectedrow)
            Next
        End Using
        If TypeOf UiHelper.View.ActiveContentContainer Is NortaVan.UI.Controls.CallCenter Then
            With CType(UiHelper.View.ActiveContentContainer, NortaVan.UI.Controls.CallCenter).ContactDetails
                .InitBottom()
                .ApplyCaptions()
            End With
        End If

    End Sub
    ''' <summary>
    ''' False when nothing is selected or when any selected row is in the ReadyReturn state.
    ''' Example: selected states Sended and ReadyReturn give False.
    ''' </summary>
    Private Function canLock() As Boolean
        Dim CanExecute As Boolean = True
        Dim _currentView As GridView = CType(_idx_Carpets.MainView, GridView)
        Dim _InfoObj As xtraInfo
        If _currentView.GetSelectedRows.Count = 0 Then
            CanExecute = False
        Else
            Dim ids() = _currentView.GetSelectedRows
            For Each _selectedrow As Int32 In ids
                _InfoObj = _currentView.GetRow(_selectedrow)
                If _InfoObj.State = CarpetStates.ReadyReturn Then
                    CanExecute = False
                    Exit For
                End If
            Next
        End If
        Return CanExecute
    End Function
    ''' <summary>
    ''' True only when at least one row is selected and every selected row is in the ReadyReturn
    ''' state. It stops at the first row that is not.
    ''' </summary>
    Private Function canUnlock() As Boolean
        Dim CanExecute As Boolean = True
        Dim _currentView As GridView = CType(_idx_Carpets.MainView, GridView)
        Dim _InfoObj As xtraInfo
        If _currentView.GetSelectedRows.Count = 0 Then
            CanExecute = False
        Else
            Dim ids() = _currentView.GetSelectedRows
            For Each _selectedrow As Int32 In ids
                _InfoObj = _currentView.GetRow(_selectedrow)
                If Not _InfoObj.State = CarpetStates.ReadyReturn Then
                    CanExecute = False
                    Exit For
                End If
            Next
        End If
        Return CanExecute
    End Function

#End Region

#Region " Update From Warehouse "
    ''' <summary>
    ''' Cached like the other actions. canBulkChanges controls whether it is enabled, and a click
    ''' runs the production update through ShowCustomerActionFunction.
    ''' </summary>
    Private Function Actions_Workspace() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction

        If Object.Equals(_UpdateFromWorkspace, Nothing) Then
            _UpdateFromWorkspace = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(AddressOf canBulkChanges, AddressOf ShowCustomerActionFunction)
            With _UpdateFromWorkspace
                .Caption() = "Παραγωγή"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image() = Images.ButtonImages.Refresh
            End With
        End If

        Return _UpdateFromWorkspace
    End Function

    ''' <summary>
    ''' True when at least one grid row is selected.
    ''' </summary>
    Public Function canShowUpdateActions() As Boolean
        Dim _selectedRowsCount = (CType(_idx_Carpets.MainView, GridView)).SelectedRowsCount
        Return _selectedRowsCount > 0
    End Function
    Public Sub ShowCustomerActionFunction()
        Try

            UpdateFromWarehouse()

        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση από παραγωγή", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try

    End Sub

#End Region

#Region "Load Id's from file"
    ''' <summary>
    ''' The enable predicate always returns True, so this action is available even with no
    ''' selection. Any error from reading the file or parsing the filter is shown in a message box.
    ''' </summary>
    Private Function Actions_ItemsFromFile() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
        If Object.Equals(_ItemsFromFile, Nothing) Then
            _ItemsFromFile = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(Function() True,
                                 Sub()
                                     Try
                                         OpenFilterFile()
                                     Catch ex As Exception
                                         UiHelper.ShowMessageBox("Αναζήτηση ειδών από αρχείο κειμένου", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                     End Try

                                 End Sub)
            With _ItemsFromFile
                .Caption() = "Αρχείο ειδών"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image() = Images.ButtonImages.Refresh
            End With
        End If
        Return _ItemsFromFile
    End Function

    Private Sub OpenFilterFile()
        Dim dialog As New DevExpress.XtraEditors.XtraOpenFileDialog
        With dialog
            .Title = "Επιλογή αρχείου ειδών προς φόρτωση"
            .Filter = "Αρχεία κειμένου (*.txt)|*.txt"
            .RestoreDirectory = True

        End With

        If dialog.ShowDialog = DialogResult.OK Then

            Dim _selstr As String = String.Format("[Code] in (")
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(dialog.FileName)
            Dim id As Long
            Dim nos As Integer = 0
            ' Empty lines are skipped and do not count toward nos. Every other line counts, but
            ' only lines that parse as integers are added to the list.
            Do While sr.Peek() >= 0
                Dim line = sr.ReadLine()
                If Not String.IsNullOrEmpty(line) Then
                    Try
                        nos = nos + 1
                        If Integer.TryParse(line, id) Then
                            _selstr = String.Format("{0}{1},", _selstr, id)
                        End If
                    Catch ex As Exception
                    End Try
                Else
                    Continue Do
                End If

            Loop
            sr.Close()
            ' Removes the comma left after the last appended code. When the file has no non-empty
            ' lines nothing is trimmed and the list stays empty.
            If nos > 0 Then
                _selstr = _selstr.Substring(0, _selstr.Length - 1)
            End If
            _selstr = String.Format("{0}{1}", _selstr, ")")
            ' Setting ActiveFilterCriteria replaces any filter already on the grid view.
            CType(idx_Carpets.MainView, GridView).ActiveFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(_selstr)
        End If
    End Sub

#End Region

#Region " Update From Warehouse "
    ''' <summary>
    ''' Sends the OIDs of the selected rows to the production API and receives scanned carpets. For
    ''' each selected carpet whose code matches a scanned carpet, it copies the scanned width and
    ''' length, but only when the stored area is zero. It then reruns the task calculations and
    ''' commits. The wait form stays up throughout and is closed in Finally.
    ''' </summary>
    Private Sub UpdateFromWarehouse()
        Dim _InfoObj
        Dim _uri As String
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(UiHelper.Manager.ContainerControl, True, True, "Φόρτωση δεδομένων", "Παρακαλώ περιμένετε...")
            Dim _currentView = CType(_idx_Carpets.MainView, GridView)
            Dim ids As String = ""
            For Each _seletedrow As Int32 In _currentView.GetSelectedRows
                _InfoObj = _currentView.GetRow(_seletedrow)
                ' Every OID is added with a leading comma. Example: OIDs 5 and 9 give ",5,9",
                ' which Substring(1) turns into "5,9" and then into the request
                ' api/Carpets?ids=5,9. With no selected rows the string is empty, Substring
                ' throws, and the error appears in the message box.
                ids = String.Format("{0},{1}", ids, _InfoObj.OID)
            Next
            ids = ids.Substring(1, ids.Length - 1)
            _uri = String.Format("api/Carpets?ids={0}", ids)
            ' Reading .Result blocks the UI thread until the HTTP call and the body
            ' deserialization finish. EnsureSuccessStatusCode turns a non-success status into an
            ' exception that the outer Catch reports.
            Dim response = ProductionHelper.Client.GetAsync(_uri).Result
            response.EnsureSuccessStatusCode()
            Dim scannedCarpets As List(Of NortaVan.Data.PersistentObjects.Model.ScannedCarpet) = response.Content.ReadAsAsync(Of IEnumerable(Of NortaVan.Data.PersistentObjects.Model.ScannedCarpet))().Result.ToList()
            Dim _scannedCarpet As NortaVan.Data.PersistentObjects.Model.ScannedCarpet
            Dim r As NortaVan.Data.PersistentObjects.Model.Carpet
            For Each _selectedrow As Int32 In _currentView.GetSelectedRows
                _InfoObj = _currentView.GetRow(_selectedrow)
                ' Each row gets a new unit of work. The Using block below disposes that unit of
                ' work through the carpet's Session.
                r = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(Of NortaVan.Data.PersistentObjects.Model.Carpet)(_InfoObj.OID)
                ' Matches on Code rather than OID and takes the first scanned carpet with that
                ' code. Rows with no match are skipped.
                _scannedCarpet = (From c In scannedCarpets Where c.Code = r.Code Select c).FirstOrDefault
                If Object.Equals(_scannedCarpet, Nothing) Then Continue For

                Using uow = CType(r.Session, oUnitOfWork)
                    Try
                        Dim rcarpet As NortaVan.Data.PersistentObjects.Model.Carpet = CType(uow.GetObjectByKey(r.ClassInfo, r.OID), NortaVan.Data.PersistentObjects.Model.Carpet)
                        ' Updates only carpets with no stored area. Example: a stored 0 x 3 carpet
                        ' has area 0, and scanned values of 2 x 3 give 6, so the dimensions are
                        ' copied. If the scanned area is also 0, nothing changes.
                        If rcarpet.Width * rcarpet.Length = 0 AndAlso (rcarpet.Width * rcarpet.Length <> _scannedCarpet.Length * _scannedCarpet.Width) Then
                            rcarpet.Width = _scannedCarpet.Width
                            rcarpet.Length = _scannedCarpet.Length

                            For Each _task In rcarpet.CarpetDetails
                                Dim _carpetInfos As New CarpetInfos(rcarpet)
                                _carpetInfos.CalculateTask(_task, True, Nothing, False)
                            Next
                            ' Marks the carpet's dimensions as having come from the production
                            ' update.
                            rcarpet.UpdatedFrom = UpdatedFrom.GVA
                        End If

                        ' Commits and refreshes the row only when the unit of work holds pending
                        ' changes, so unmatched or unchanged carpets cause no database write.
                        If uow.GetObjectsToSave.Count > 0 Then
                            uow.CommitChanges()
                            _currentView.RefreshRow(_selectedrow)
                        End If
                    Catch ex As Exception
                        ' The row's changes are dropped and the error is rethrown. The outer Catch
                        ' then shows it, so the loop stops, and rows that were committed before
                        ' stay saved.
                        uow.DropChanges()
                        Throw ex
                    End Try

                End Using
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση από παραγωγη", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing Then
                If DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Enable check for a container action. It returns False when no grid row is selected and
    ''' otherwise defers to canBulkChanges.
    ''' </summary>
    Private Function canEx(container As IContentContainer) As Boolean
        Dim _noSelection As Boolean = CType(_idx_Carpets.MainView, GridView).SelectedRowsCount = 0
        If _noSelection Then Return False
        Return canBulkChanges()
    End Function

#End Region

End Class
