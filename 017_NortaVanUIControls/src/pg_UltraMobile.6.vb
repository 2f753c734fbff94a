' Supports a page that shows scanned carpet records in a banded grid held by the "UltraMobile"
' content container. The export method, the data loader and the double-click handler all find that
' grid by looking up the container, so they depend on it being registered under that key. A
' double-click on a row opens an editor for the linked carpet object, and RefreshValue or
' CancelChanges runs when that editor closes, bringing the same container back into view. Two
' flyout dialogs are also built here: one passes the rows chosen in the grid to an update control,
' and one hosts a cleanup control. Setting either display flag stores it and then reloads the
' data.
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.XtraBars.Docking2010.Views
Imports NortaVan
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports System.Device.Location
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.UltraMobile
Imports DevExpress.DashboardCommon.Native
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraSpreadsheet
Imports System.Windows.Forms.ListBox
Imports NortaVan.Data.Tables

Partial Public Class pg_UltraMobile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

#Region "Paths"

    Private Sub ExportUltraMobile()

        ' The company's sync folder is checked only for Nothing, and a missing folder stops the
        ' export before any wait form is shown.
        If Equals(CType(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice, Device).Branch.Company.App_SynchPath, Nothing) Then
            ShowMessageBox("Εξαγωγή εγγραφών", "Δεν έχει οριστεί φάκελος για την εξαγωγή των αρχείων")
            Exit Sub
        End If

        Try

            Dim _Path As String
            Dim _FileName As String

            ' The wait form must be closed on every path, so the Finally block closes it, but only
            ' if it is actually visible.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(Manager.MdiParent, True, True, "Εξαγωγή δεδομένων", "Παρακαλώ περιμένετε...")

            _Path = CType(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice, Device).Branch.Company.App_SynchPath

            ' The name ends in a timestamp accurate to the minute, such as
            ' ScannedCarpets_yyyyMMdd_HHmm.xlsx. Two exports in the same minute therefore get the
            ' same file name.
            _FileName = String.Format("{0}\{1}_{2:yyyyMMdd_HHmm}.xlsx", _Path, "ScannedCarpets", DateTime.Now)

            ' The grid is found through the view's "UltraMobile" container and not through this
            ' page's own fields, so the export follows whatever that container's document holds.
            Dim _Page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page = UiHelper.View.ContentContainers("UltraMobile")
            Dim _Document As BaseDocument = _Page.Document
            Dim _Control As UC_UltraMobile = _Document.Control
            Dim _Grid As DevExpress.XtraGrid.GridControl = _Control.GridControl
            _Grid.MainView.ExportToXlsx(_FileName)
            _Grid = Nothing

            _Page = Nothing

            ' Explorer opens the folder, not the file, so the user can find the new workbook.
            Process.Start("explorer.exe", _Path)

        Catch ex As Exception

            ShowMessageBox("Εξαγωγή αναφοράς", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
        End Try

    End Sub

#End Region

#Region "Events"

    ' -------------------------- //// Grid Double Click Event //// -------------------------- ' 
    Sub IndexGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim _Grid As DevExpress.XtraGrid.GridControl = sender
        Dim _View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = _Grid.MainView
        Dim _Control As DevExpress.XtraEditors.XtraUserControl = _View.GridControl.Parent
        ' The mouse position is changed from screen coordinates to grid coordinates because
        ' CalcHitInfo expects grid-relative points.
        Dim _GridLocation As Point = _View.GridControl.PointToClient(System.Windows.Forms.Control.MousePosition)
        Dim _info As DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo = _View.CalcHitInfo(_GridLocation)

        ' Only hits on a row or cell that belong to a band go on. Double-clicks on headers, empty
        ' space or unbanded areas do nothing.
        If (_info.InRow OrElse _info.InRowCell) AndAlso Not Equals(_info.Band, Nothing) Then
            ' The band's Name decides which object opens. The message and PLC bands open the row's
            ' UltraCarpet, and the carpet and storage bands open its Carpet. A null link skips the
            ' editor.
            Select Case _info.Band.Name

                Case "dx_GridBand_Mess", "dx_GridBand_PLC"
                    If Not Equals(_View.GetFocusedRow.UltraCarpet, Nothing) Then
                        ' RefreshValue runs after a save and CancelChanges runs after a cancel.
                        ' Both bring the UltraMobile container back.
                        Editors.ShowEditor(Me, _View.GetFocusedRow.UltraCarpet.ClassInfo, _View.GetFocusedRow.UltraCarpet.OID, New NortaVan.UI.BaseObjects.EditorPage.DoAfter(AddressOf RefreshValue), New NortaVan.UI.BaseObjects.EditorPage.DoAfter(AddressOf CancelChanges), Nothing, True, False)
                    End If

                Case "dx_GridBand_Carpet", "dx_GridBand_Storage"
                    If Not Equals(_View.GetFocusedRow.Carpet, Nothing) Then
                        Editors.ShowEditor(Me, _View.GetFocusedRow.Carpet.ClassInfo, _View.GetFocusedRow.Carpet.OID, New NortaVan.UI.BaseObjects.EditorPage.DoAfter(AddressOf RefreshValue), New NortaVan.UI.BaseObjects.EditorPage.DoAfter(AddressOf CancelChanges), Nothing, True, False)
                    End If

            End Select
        End If

    End Sub

#End Region

#Region "Tabs"

    Public Sub RefreshValue(ByRef Row As Object)

        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers("UltraMobile"))

        ' The focused row is read again here. This assumes focus has not moved while the editor
        ' was open.
        Dim _ScannedCarpet As CheckUltraCarpet = GridView.GetFocusedRow
        If Not Equals(_ScannedCarpet.Carpet, Nothing) Then
            ' Reloading the carpet from the data layer lets the grid show the values the editor
            ' just saved.
            _ScannedCarpet.Carpet.Reload()
        End If

        _ScannedCarpet = Nothing

    End Sub

    Public Sub CancelChanges(ByRef Row As Object)

        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers("UltraMobile"))

    End Sub

#End Region

#Region "Mesaurements"

    Private Function UpdateUltraMobile() As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog
        Dim _FlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {.Caption = "Ενημέρωση αποθήκης"}

        Dim _SelectedCarpets As New List(Of CheckUltraCarpet)
        ' Rows are picked only when a filter is active. With several rows selected, only those are
        ' used. With zero or one selected, every visible row is used, because RowCount counts only
        ' rows that pass the filter. Without a filter, the whole data source is passed, cast to a
        ' list.
        If (CType(Grid.MainView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).ActiveFilter.Count > 0) Then

            Dim _BandedGridView = CType(Grid.MainView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
            If GridView.GetSelectedRows().Count > 1 Then
                For I As Integer = 0 To _BandedGridView.GetSelectedRows().Count - 1
                    _SelectedCarpets.Add(_BandedGridView.GetRow(_BandedGridView.GetSelectedRows()(I)))
                Next
            Else
                For I As Integer = 0 To _BandedGridView.RowCount - 1
                    _SelectedCarpets.Add(_BandedGridView.GetRow(I))
                Next
            End If
            _BandedGridView = Nothing
        Else
            _SelectedCarpets = Grid.DataSource
        End If


        Dim _Control As New uc_UpdateUltraMobile(_SelectedCarpets) With {.Width = 800, .Height = 555}
        ' UpdateFromUltraMobile is registered as the handler for the control's UpdateConfirmed
        ' event, so it is wired to whatever the control raises when the user confirms.
        AddHandler _Control.UpdateConfirmed, AddressOf UpdateFromUltraMobile
        ' The dialog's owner is the first open form in the application.
        Dim _Dialog As New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Application.OpenForms(0), _FlyoutAction, _Control)

        Return _Dialog

    End Function

#End Region

#Region "Mesaurements"

    Private ReadOnly Property CleanupUltraMobile As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog
        Get
            Dim _Dialog As DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog = Nothing
            ' _Dialog is always Nothing at this point, so every read of the property builds a new
            ' control and a new dialog.
            If Equals(_Dialog, Nothing) Then

                Dim _FlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {.Caption = "Εκκαθάριση αρχείου μετρήσεων"}

                Dim _Control As New uc_CleanupUltraMobile() With {.Width = 900, .Height = 400}
                _Dialog = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Application.OpenForms(0), _FlyoutAction, _Control)

            End If

            Return _Dialog

        End Get
    End Property

#End Region

#Region "Functions"

    Overloads Sub LoadData(ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)

        Try

            Dim _ScannedCarpets As New List(Of NortaVan.Data.PersistentObjects.Model.ScannedCarpet)
            Dim _Page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page = UiHelper.View.ContentContainers("UltraMobile")
            Dim _Document As DevExpress.XtraBars.Docking2010.Views.BaseDocument = _Page.Document
            Dim _Control As uc_UltraMobile = _Document.Control
            Dim _Grid As DevExpress.XtraGrid.GridControl = _Control.GridControl


            _Grid = Nothing
            _Page = Nothing

        Catch ex As Exception
            ' Any failure while resolving the UltraMobile page, its document or its control is
            ' shown in a message box and does not propagate.
            ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Properties"

    Public Property ShowArchived As Boolean
        Get
            Return _ShowArchived
        End Get
        Set(value As Boolean)
            _ShowArchived = value
            ' Each assignment reloads data through the three-argument LoadData overload, even when
            ' the value is unchanged.
            LoadData(DateTime.MinValue, Nothing, False)
        End Set
    End Property

    Public Property ShowCollaborators As Boolean
        Get
            Return _ShowCollaborators
        End Get
        Set(value As Boolean)
            _ShowCollaborators = value
            ' Like ShowArchived, this setter stores the flag first and then reloads, so the reload
            ' sees the new value.
            LoadData(DateTime.MinValue, Nothing, False)
        End Set
    End Property

#End Region

End Class
