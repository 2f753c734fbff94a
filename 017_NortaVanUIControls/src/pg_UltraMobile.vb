' Shows scanned carpet rows (CheckUltraCarpet) in a banded grid inside the app's document view and
' attaches toolbar buttons and navigation actions to them. The constructor builds the
' uc_UltraMobile view and stores it as the page's Document. The Grid and GridView properties reach
' back through Document to that view, so they work only after the constructor has run. Action
' handlers read all rows or the selected rows from the grid, change persistent objects through
' unit-of-work sessions, commit them, and then call LoadData to refresh the grid.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.Data.Extensions
Imports DevExpress.Docs
Imports DevExpress.Dialogs.Core
Imports DevExpress.Dialogs.Internal
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraEditors
imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraExport
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.MobilePoint
imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Collections
imports NortaVan.Data.PersistentObjects.Model
imports NortaVan.Data.Tables
Imports NortaVan.Orbit.Webservice

Partial Public Class pg_UltraMobile
    Inherits Page

''' <summary>
''' Created on the first read of the uow property and then reused for the page's lifetime; the
''' clean-shelf action loads and commits objects through this one session.
''' </summary>
Private _uow As oUnitOfWork
Private _HistoryAction As DelegateAction = Nothing
Protected _PrintAction As DelegateAction
Protected _DeleteAction As DelegateAction
Protected _CleanShefAction As DelegateAction
Protected _UpdateShelvesAction As DelegateAction
Private _Exports As DelegatePopupMenuAction
Private _Exports_Siore As DelegateAction
Private _Exports_Excel As DelegateAction
Private _Exports_Codes As DelegateAction
Private _Imports As DelegatePopupMenuAction
Private _Import_RalvoRix As DelegateAction
Private _Import_Siore As DelegateAction
Private _ItemsFromFile As DelegateAction
Private _ShowArchived As Boolean = False
Private _ShowCollaborators As Boolean = False
Private _handle As IOverlaySplashScreenHandle = Nothing

Private taskHelper As TaskHelperClass
Private SioreHelper As ExportSioreHelperClass
Private buttonImage As System.Drawing.Image
Private hotButtonImage As Image
Private overlayLabel As OverlayTextPainter
Private overlayButton As OverlayImagePainter

''' <summary>
''' Casts the Document's control to uc_UltraMobile to reach its grid; the cast throws if Document is
''' unset or holds another control type.
''' </summary>
Private ReadOnly Property Grid As GridControl
Get
Return CType(CType(MyBase.Document, BaseDocument).Control, uc_UltraMobile).GridControl
End Get
End Property

''' <summary>
''' Assumes the grid's MainView is a BandedGridView; the selection and delete logic rely on this
''' cast.
''' </summary>
Private ReadOnly Property GridView As BandedGridView
Get
Return CType(Grid.MainView, BandedGridView)
End Get
End Property

Private ReadOnly Property uow As oUnitOfWork
Get
If _uow Is Nothing Then _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
Return _uow
End Get
End Property

''' <summary>
''' Document must be assigned before the actions are added, because their enable predicates read the
''' grid through Document.
''' </summary>
Public Sub New()
Name = "UltraMobile"
Subtitle = "Αρχείο Ultra Mobile"
Dim _View As New uc_UltraMobile
Document = UiHelper.View.AddDocument(_View)
Call InitButtons()
With Me.Actions
.Add(HistoryAction)
.Add(PrintAction)
.Add(DeleteAction)
.Add(CleanShefAction)
.Add(UpdateShelvesAction)
.Add(Actions_Workspace)
.Add(Actions_Imports)
.Add(Actions_Exports)
End With
' Double-clicks on the grid are routed to IndexGrid_DoubleClick.
AddHandler _View.GridControl.DoubleClick, AddressOf IndexGrid_DoubleClick
End Sub

Private Sub InitButtons()
Buttons.Clear()
Buttons.Add(New WindowsUIButton With {.Caption = NortaVan.Core.Resources.Captions.Buttons.Open, .Image = NortaVan.Core.Resources.Images.ButtonImages.Open, .Tag = "Open", .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText})
Buttons.Add(New WindowsUIButton With {.Caption = NortaVan.Core.Resources.Captions.Buttons.Refresh, .Image = NortaVan.Core.Resources.Images.ButtonImages.Refresh, .Tag = "Refresh", .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText})
Buttons.Add(New WindowsUIButton With {.Caption = "Ελεγχος", .Image = NortaVan.Core.Resources.Images.ButtonImages.Apply, .Tag = "Check", .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText})
Buttons.Add(New WindowsUIButton With {.Caption = "Ενημέρωση", .Image = NortaVan.Core.Resources.Images.ButtonImages.Apply, .Tag = "Update", .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText})
End Sub

''' <summary>
''' Dispatches on the button's Tag string, so each Tag set in InitButtons must match a Case here
''' exactly; the Update and TableCleanup results are cast to Form and shown modally.
''' </summary>
Private Sub pg_UltraMobile_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles Me.ButtonClick
Select Case CType(e.Button, WindowsUIButton).Tag
Case "Open" : OpenUltraMobile()
' Uses the same LoadData arguments as the refresh that follows a delete or a cleanup.
Case "Refresh" : LoadData(Date.MinValue, Nothing, False)
Case "Check" : CheckRows()
Case "Update"
	Dim z = UpdateUltraMobile()
	CType(z, Form).ShowDialog()
Case "UpdateShelves" : UpdateShelvesFromUltraMobile()
Case "TableCleanup"
	Dim z = CleanupUltraMobile
	CType(z, Form).ShowDialog()
End Select
End Sub

''' <summary>
''' Builds a folder under the startup path, e.g. C:\App becomes
''' C:\App\Layouts\IndexPage\ScannedCarpets\Reports.
''' </summary>
Private ReadOnly Property ReportsPath As String
Get
Return String.Format("{0}\Layouts\IndexPage\ScannedCarpets\Reports", Application.StartupPath)
End Get
End Property

#Region "Actions"

Private ReadOnly Property HistoryAction As DelegateAction
Get
' Created lazily, and its predicate returns True, so history is offered regardless of the grid's
' contents.
If _HistoryAction Is Nothing Then
	_HistoryAction = New DelegateAction(Function() True, AddressOf HistoryActionFunction) With {.Caption = "Ιστορικό", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick}
End If
Return _HistoryAction
End Get
End Property
''' <summary>
''' Opens the history page for the "ScannedCarpets" key with this page as its parent; any failure is
''' only shown in a message box.
''' </summary>
Public Sub HistoryActionFunction()
Try
Dim z As New NortaVan.UI.BaseObjects.HistoryPage(Me.Manager, "ScannedCarpets", Nothing)
z.Parent = Me
UiHelper.View.ActivateContainer(z)
Catch ex As Exception
XtraMessageBox.Show(ex.Message)
End Try
End Sub

#Region "Print Actions"

Private Function PrintAction() As DelegateAction
' Created once and enabled through canShowMainActions.
If _PrintAction Is Nothing Then
_PrintAction = New DelegateAction(New Func(Of Boolean)(AddressOf canShowMainActions), AddressOf PrintActionFunction) With {
.Caption = "Εκτύπωση",
.Type = ActionType.Navigation,
.Edge = ActionEdge.Right,
.Behavior = ActionBehavior.HideBarOnClick,
.Image = NortaVan.Core.Resources.Images.ButtonImages.Print
}
End If
Return _PrintAction
End Function
''' <summary>
''' Returns True only when the main view has at least one visible row.
''' </summary>
Public Function canShowMainActions() As Boolean
Dim _V = CType(CType(MyBase.Document, BaseDocument).Control, uc_UltraMobile)
Dim _GridView = _V.GridControl.MainView
Return _GridView.RowCount <> 0
End Function
''' <summary>
''' Collects every visible row, in display order, as the report's data source; with zero rows the
''' loop does not run and the list stays empty.
''' </summary>
Sub PrintActionFunction()
Dim _List As New List(Of CheckUltraCarpet)
With CType(CType(Document, BaseDocument).Control, uc_UltraMobile)
With CType(.GridControl.MainView, BandedGridView)
	For i = 0 To .RowCount - 1
		_List.Add(CType(.GetRow(i), CheckUltraCarpet))
	Next
End With
End With
' Report layouts are looked up in this folder and passed as a DirectoryInfo together with an empty
' parameter array.
Dim FolderPath As String = String.Format("{0}\Layouts\Reports\ScannedCarpets\", Application.StartupPath)
Dim _Params = New DevExpress.XtraReports.Parameters.Parameter() {}
Dim _Tag = New NortaVan.UI.BaseObjects.ObjectReportTag With {
.DataSource = _List,
.Dir = New DirectoryInfo(FolderPath),
.Parameters = _Params
}
UiHelper.ShowPreviewGroup(Me, _Tag, False)
End Sub

#End Region

#Region "Delete Actions"

Private Function DeleteAction() As DelegateAction
' Enabled only while at least one row is selected.
If _DeleteAction Is Nothing Then
_DeleteAction = New DelegateAction(New Func(Of Boolean)(AddressOf canShowDeleteAction), AddressOf DeleteActionFunction) With {.Caption = "Διαγραφή", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick, .Image = NortaVan.Core.Resources.Images.ButtonImages.Delete}
End If
Return _DeleteAction
End Function
Public Function canShowDeleteAction() As Boolean
Return GridView.SelectedRowsCount <> 0
End Function
Sub DeleteActionFunction()
Dim _List As New List(Of CheckUltraCarpet)
' Asks for confirmation first, showing how many rows are selected; nothing is deleted unless the
' user answers Yes.
If UiHelper.ShowMessageBox("Διαγραφή εγγραφών", String.Format("Θέλετε να διαγραφούν {0} επιλεγμένες εγγραφές ?", GridView.GetSelectedRows.Count), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
Try
	MyBase.Document.Control.FindForm.Cursor = Cursors.WaitCursor
	Dim _Rows = GridView.GetSelectedRows
	' Row handles are processed from highest to lowest, so removing one row cannot shift the
	' handles of rows not yet visited.
	Dim _Selected = (From z In _Rows Order By z Descending Select z).ToList
	GridView.GridControl.SuspendLayout()
	For Each i In _Selected
		With CType(GridView.GetRow(i), CheckUltraCarpet)
			' Each carpet is deleted and committed in its own session, so rows handled before a
			' failure stay deleted.
			Dim _Session = CType(.UltraCarpet.Session, oUnitOfWork)
			.UltraCarpet.Delete()
			_Session.CommitChanges()
		End With
	Next
	GridView.GridControl.ResumeLayout()
Catch ex As Exception
	GridView.GridControl.ResumeLayout()
	UiHelper.ShowMessageBox("Διαγραφή εγγραφών", ex.Message, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
Finally
	' Runs whether or not the loop failed: it reloads the grid so that deleted rows disappear, and
	' it restores the cursor.
	GridView.GridControl.ResumeLayout()
	LoadData(Date.MinValue, Nothing, False)
	MyBase.Document.Control.FindForm.Cursor = Cursors.Default
End Try

End If
End Sub

Private Function FilteredRows() As List(Of CheckUltraCarpet)
Dim _List As New List(Of CheckUltraCarpet)
Return _List
End Function

#End Region

#Region "CleanSheaf Actions"

Private Function CleanShefAction() As DelegateAction
If _CleanShefAction Is Nothing Then
' Reuses canShowDeleteAction, so it is enabled only while rows are selected.
_CleanShefAction = New DelegateAction(New Func(Of Boolean)(AddressOf canShowDeleteAction), AddressOf CleanShelfActionFunction) With {.Caption = "Καθαρισμός", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick, .Image = NortaVan.Core.Resources.Images.ButtonImages.Clear}
End If
Return _CleanShefAction
End Function

''' <summary>
''' Moves each selected carpet to one shared Shelf and clears its Placed value, after the user
''' confirms.
''' </summary>
Sub CleanShelfActionFunction()
Dim _List As New List(Of CheckUltraCarpet)
Dim _Caption = "Καθαρισμός θέσης ειδών"
With CType(CType(MyBase.Document, BaseDocument).Control, uc_UltraMobile)
With CType(.GridControl.MainView, BandedGridView)
	If UiHelper.ShowMessageBox(_Caption, String.Format("Θέλετε να μηδενιστούν οι θέσεις σε {0} επιλεγμένες εγγραφές ?", .GetSelectedRows.Count), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
		Try
			MyBase.Document.Control.FindForm.Cursor = Cursors.WaitCursor
			Dim _Rows = .GetSelectedRows
			Dim _Selected = (From z In _Rows Order By z Descending Select z).ToList
			' Looks up the Shelf keyed by Guid.Empty in the shared unit of work; if no such shelf
			' exists, an error is shown and no row is changed.
			Dim _O = uow.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Shelf), Guid.Empty)
			If Not _O Is Nothing Then
				For Each i In _Selected
					' Re-fetches each carpet by OID into the shared unit of work, so the edits are
					' tracked by the same session that commits them; each row is committed on its
					' own.
					Dim _U = uow.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.ScannedCarpet), CType(.GetRow(i), CheckUltraCarpet).UltraCarpet.OID)
					_U.Shelf = _O
					_U.Placed = Nothing
					uow.CommitChanges()
				Next
			Else
				UiHelper.ShowMessageBox(_Caption, "Δεν βρέθηκε η μηδενική θέση", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
			End If
		Catch ex As Exception
			UiHelper.ShowMessageBox(_Caption, ex.Message, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
		Finally
			' Reloads the grid and restores the cursor on every path, including after an error.
			LoadData(Date.MinValue, Nothing, False)
			MyBase.Document.Control.FindForm.Cursor = Cursors.Default
		End Try

	End If
End With
End With
End Sub

#End Region

#Region "Shelves actions"

Private Function UpdateShelvesAction() As DelegateAction
If _UpdateShelvesAction Is Nothing Then
' Runs SynchShelvesWithOrbitFunction when triggered; whether it is offered is decided by
' canSynchWithOrbitFunction.
_UpdateShelvesAction = New DelegateAction(New Func(Of Boolean)(AddressOf canSynchWithOrbitFunction), AddressOf SynchShelvesWithOrbitFunction) With {.Caption = "Ενημέρωση ραφιών", .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick, .Image = NortaVan.Core.Resources.Images.ButtonImages.Wizard}
End If
Return _UpdateShelvesAction
End Function
''' <summary>
''' Returns False in every case, so this action's predicate never enables it.
''' </summary>
Public Function canSynchWithOrbitFunction() As Boolean
Return False
End Function

#End Region

#End Region


End Class
