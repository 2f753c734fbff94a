' Shows search results in a tile-view grid and controls how the criteria editors start a search.
' Assign binds a result list, puts the row count in the results group caption and moves focus. A
' change of data source re-checks the panel button tagged 0. InitializeUi wires the criteria
' header toggle and each ButtonEdit's Enter handler; ChangeSearchMethod then switches every editor
' between buffered, delay-driven auto-search and manual entry. Panel buttons filter the tile view
' on FoundedAs by their Tag, and the search button and the inactive-records checkbox both await
' Find.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraMap
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Partial Public Class uc_SearchOptions
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    Protected Friend Sub Assign(Data As List(Of SearchInfos))
        GridControl.DataSource = Data
        ' DataSource is read back late-bound, so Count comes from the bound list itself.
        If GridControl.DataSource.count > 0 Then
            dx_lcg_Results.Text = $"Αποτελέσματα    {GridControl.DataSource.Count} εγγραφές"
            ' With rows, focus goes to the results group. With none, it goes to the buttons group
            ' so the user can act at once.
            LayoutControl.FocusHelper.FocusFirstInGroup(dx_lcg_Results, True)
        Else
            dx_lcg_Results.Text = $"Αποτελέσματα"
            LayoutControl.FocusHelper.FocusFirstInGroup(dx_lcg_Buttons, True)
        End If
        ShowPins()

    End Sub

    Private Sub ShowPins()
    End Sub

    Private ReadOnly Property Map As oMapControl
        Get
            Return CType(CType(Parent, DevExpress.Utils.FlyoutPanel).OwnerControl, oMapControl)
        End Get
    End Property

    Private Sub dx_chk_ViewOnMap_CheckedChanged(sender As Object, e As EventArgs) Handles dx_chk_ViewOnMap.CheckedChanged

        ShowPins()

    End Sub

    Private Sub dx_lcg_Criteria_CustomButtonChecked(sender As Object, e As DevExpress.XtraEditors.ButtonPanel.BaseButtonEventArgs)
        For Each SearchItem In SearchItems()
            ChangeSearchMethod(e.Button.IsChecked, SearchItem)
        Next

    End Sub

    Private Sub WindowsUIButtonPanel_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles WindowsUIButtonPanel.ButtonChecked
        ' A Tag of 0 means no filter. Any other Tag becomes an equality criterion, for example Tag
        ' 2 gives "FoundedAs=2".
        If CType(e.Button, WindowsUIButton).Tag = 0 Then
            TileView.ActiveFilterCriteria = Nothing
        Else
            TileView.ActiveFilterCriteria = CriteriaOperator.Parse($"FoundedAs={CType(e.Button, WindowsUIButton).Tag}")
        End If
    End Sub

    Private Sub GridControl_DataSourceChanged(sender As Object, e As EventArgs) Handles GridControl.DataSourceChanged
        ' Each new result set starts with the button tagged 0 checked, the one that applies no
        ' filter.
        WindowsUIButtonPanel.Buttons.Select(Function(b) CType(b, WindowsUIButton)).Where(Function(b) b.Tag = 0).FirstOrDefault.Checked = True
    End Sub

    Private Sub SearchItem_Enter(sender As Object, e As EventArgs)
        CType(sender, ButtonEdit).SelectAll()
    End Sub

    Public Sub InitializeUi()
        ' Header button index 2 is the auto-search toggle. Its Checked value is set just below,
        ' before the loop reads it, so each editor's starting mode follows the device delay.
        Dim SearchCheck As ButtonsPanelControl.GroupBoxButton = CType(dx_lcg_Criteria.CustomHeaderButtons(2), ButtonsPanelControl.GroupBoxButton)
        AddHandler dx_lcg_Criteria.CustomButtonChecked, AddressOf dx_lcg_Criteria_CustomButtonChecked
        With CType(dx_lcg_Criteria.CustomHeaderButtons(2), ButtonsPanelControl.GroupBoxButton)
            ' Auto-search starts on only when the device's UI_SearchDelay is above zero.
            .Checked = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_SearchDelay > 0
        End With

        For Each SearchItem In SearchItems()
            AddHandler SearchItem.Enter, AddressOf SearchItem_Enter
            ChangeSearchMethod(SearchCheck.Checked, SearchItem)
        Next
    End Sub

    Private Sub ChangeSearchMethod(AutoSearch As Boolean, Edit As ButtonEdit)
        Select Case AutoSearch
            Case True
                With Edit.Properties
                    .EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
                    ' UI_SearchDelay is in seconds and EditValueChangedDelay is in milliseconds,
                    ' so a delay of 2 buffers typing for 2000 ms before EditValueChanged fires.
                    .EditValueChangedDelay = NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.UI_SearchDelay * 1000
                End With
                AddHandler Edit.EditValueChanged, AddressOf dx_be_EditValueChanged
            Case False
                With Edit.Properties
                    .EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
                    .EditValueChangedDelay = 0
                End With
                ' In manual mode the editor stops feeding dx_be_EditValueChanged, so searching
                ' waits for the search button.
                RemoveHandler Edit.EditValueChanged, AddressOf dx_be_EditValueChanged

        End Select

    End Sub

    Private Function SearchItems() As List(Of ButtonEdit)
        ' Only layout items whose hosted control is a ButtonEdit count as search criteria. Other
        ' items in the group are skipped.
        Return dx_lcg_Criteria.Items.Select(Function(o) CType(o, LayoutControlItem)).Where(Function(o) TypeOf o.Control Is ButtonEdit).Select(Function(o) CType(o.Control, ButtonEdit)).ToList
    End Function

    Private Async Sub dx_sb_Search_Click(sender As Object, e As EventArgs) Handles dx_sb_Search.Click

        Await Find()

    End Sub

    Private Async Sub dx_chk_SearchOnInactive_CheckedChanged(sender As Object, e As EventArgs) Handles dx_chk_SearchOnInactive.CheckedChanged
        Await Find()

    End Sub

End Class
