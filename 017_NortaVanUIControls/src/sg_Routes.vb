' Builds the route-planning screen for one day as a WindowsUI split group. The group holds two
' documents, one wrapping Map and one wrapping the Routes grid, and adds itself to the manager
' view's content containers. Both documents are created lazily by their property getters the first
' time the constructor reads them. The grid document's getter is also where the group's context
' actions are attached. Each action pairs a visibility predicate with a handler: the selection
' predicates read the focused view of Routes.dx_GridControl, and the sort popup rewrites the
' column sort keys of the focused master row's detail view.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraEditors.ButtonPanel
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Core
Imports NortaVan.Core.Resources
Imports DevExpress.XtraBars
Imports NortaVan.Utils
Imports DevExpress.XtraMap

Partial Public Class sg_Routes : Inherits SplitGroup

#Region "New"

    ''' <summary>
    ''' Day is kept in _CurrentDay and exposed through CurrentDay. The group is parented to the
    ''' shared UiHelper.Manager container, so it appears in the same WindowsUI view as the other
    ''' screens.
    ''' </summary>
    Public Sub New(ByVal Day As Date)
        MyBase.New(UiHelper.Manager.Container)
        Me.Name = "RoutePlanning"
        _CurrentDay = Day

        ' Reading MapDocument and then GridDocument is what creates them. The GridDocument getter
        ' also fills Me.Actions, so these two lines are where the map comes first, the grid second
        ' and the actions get registered.
        Me.Items.Add(Me.MapDocument)
        Me.Items.Add(Me.GridDocument)

        Me.Subtitle = "Δρομολόγια"

        ' The cast assumes the manager's view is a WindowsUIView and throws otherwise. Adding the
        ' group to ContentContainers is what lets that view show it.
        CType(UiHelper.Manager.View, WindowsUIView).ContentContainers.Add(Me)
        Me.Properties.Margin = New System.Windows.Forms.Padding(10)

        ' Button is the enum's zero member. Its ToString name is the key for both the caption
        ' lookup and the image lookup, so both resource managers need an entry under that name;
        ' the value is also kept in Tag.
        Dim Button As Core.General.Buttons = 0
        Dim NewButton As New WindowsUIButton
        With NewButton
            .Caption = Resources.Captions.Buttons.ResourceManager.GetString(Button.ToString)
            .Image = CType(Images.ButtonImages.ResourceManager.GetObject(Button.ToString), Image)
            .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
            .Tag = Button
        End With
        Me.Buttons.Add(NewButton)

        Me.Map.Initialize(False)
    End Sub

#End Region

#Region "Properties"

    Private WithEvents View As WindowsUIView

    Private _handle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

    Protected _OptimizeAction As DelegatePopupControlAction
    Protected _CleanButton As WindowsUIButton
    Protected _RevertButton As WindowsUIButton
    Protected _CalculateButton As WindowsUIButton
    Protected _ReportsAction As DelegatePopupControlAction
    Protected _FilesAction As DelegatePopupControlAction
    Protected _ToolsAction As DelegatePopupControlAction
    Protected _CommunicationAction As DelegatePopupControlAction
    Protected _TimoPopAction As DelegatePopupControlAction
    Protected _SmsAction As DelegatePopupMenuAction
    Protected _ProductionAction As DelegateAction

    ''' <summary>
    ''' Delegates to Routes.uow; this class keeps no unit of work of its own.
    ''' </summary>
    Private ReadOnly Property uow As oUnitOfWork
        Get
            Return Me.Routes.uow
        End Get
    End Property

    Protected _CurrentDay As Date
    Public ReadOnly Property CurrentDay As Date
        Get
            Return _CurrentDay
        End Get
    End Property

    Private _MapDocument As Document
    Public ReadOnly Property MapDocument As Document
        Get
            ' The document is created on the first read only, and later reads return the cached
            ' instance, so Map is added to the view once.
            If (_MapDocument Is Nothing) Then
                _MapDocument = CType(UiHelper.Manager.View.AddDocument(Me.Map, Nothing), Document)
                With _MapDocument
                    .Caption = "Χάρτης"
                    .ActionImageOptions.Image = Images.ButtonImages.Mapit
                End With
            End If

            Return _MapDocument
        End Get
    End Property

    Private _GridDocument As Document
    Public ReadOnly Property GridDocument As Document
        Get
            ' Object.Equals with Nothing is a null test here. Because the Actions.Add calls sit
            ' inside this branch, the actions are registered exactly once, however often the
            ' getter is read.
            If Object.Equals(_GridDocument, Nothing) Then
                _GridDocument = CType(UiHelper.Manager.View.AddDocument(Me.Routes, Nothing), Document)
                _GridDocument.Caption = "Πίνακας"
                _GridDocument.ActionImageOptions.Image = Images.ButtonImages.Design

                ' Actions are added in this order. OptimizeSelected and CleanSelected come last,
                ' after the main actions.
                With Me.Actions
                    .Add(ProductionAction)
                    .Add(SaveFirstAction)
                    .Add(ToolsAction)
                    .Add(SmsAction)
                    .Add(FilesAction)
                    .Add(ReportsAction)
                    .Add(OptimizeAction)
                    .Add(SortAction)
                    .Add(OptimizeSelected)
                    .Add(CleanSelected)

                End With
            End If

            Return _GridDocument
        End Get
    End Property

    ''' <summary>
    ''' Lazily builds a context action on the right edge that hides the bar when clicked. Visibility
    ''' comes from CanShowCleanSelectedAction, and clicks go to CleanSelectedActionFunction.
    ''' </summary>
    Private Function CleanSelected() As DelegateAction
        If Object.Equals(_CleanSelected, Nothing) Then
            _CleanSelected = New DelegateAction(AddressOf CanShowCleanSelectedAction, AddressOf CleanSelectedActionFunction)
            With _CleanSelected
                .Caption = "Καθαρισμός"
                .Type = ActionType.Context
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = Images.ButtonImages.Clear
            End With
        End If
        Return _CleanSelected
    End Function
    Private _CleanSelected As DelegateAction

    ''' <summary>
    ''' True only when the focused view is the "Appointments" level, at least two rows are selected,
    ''' and those rows form one unbroken run. For example, selected rows 3,4,5 qualify, while 3,5,6
    ''' do not.
    ''' </summary>
    Public Function CanShowCleanSelectedAction() As Boolean
        Dim _View As GridView = Routes.dx_GridControl.FocusedView
        If Object.Equals(_View.LevelName, "Appointments") AndAlso _View.SelectedRowsCount > 1 Then
            Return IsOptimized(_View.GetSelectedRows())
        Else
            Return False
        End If

    End Function

    Private Function IsOptimized(rows As Integer()) As Boolean
        ' The comparison builds Range(min, count) and checks it element by element against rows.
        ' For rows {4,5,6} that is Range(4,3) = 4,5,6, which matches; for {4,6,7} it gives 4,5,6
        ' against 4,6,7, which fails. The check is order-sensitive. With fewer than two rows the
        ' OrElse short-circuits, so Min is never called on an empty array.
        Return rows.Length < 2 OrElse Enumerable.SequenceEqual(Enumerable.Range(rows.Min(), rows.Count()), rows)
    End Function

    Public Sub CleanSelectedActionFunction()
    End Sub

    Private Function OptimizeSelected() As DelegateAction
        If Object.Equals(_OptimizeSelected, Nothing) Then
            _OptimizeSelected = New DelegateAction(AddressOf CanShowOptimizeSelectedAction, AddressOf OptimizeSelecedActionFunction)
            With _OptimizeSelected
                .Caption = "Βελτιστοποίηση"
                .Type = ActionType.Context
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = Images.ButtonImages.Sort
            End With
        End If
        Return _OptimizeSelected
    End Function
    Private _OptimizeSelected As DelegateAction

    ''' <summary>
    ''' Uses the same rule as CanShowCleanSelectedAction: the "Appointments" level, more than one
    ''' selected row, and a contiguous block of row handles.
    ''' </summary>
    Public Function CanShowOptimizeSelectedAction() As Boolean
        Dim _View As GridView = Routes.dx_GridControl.FocusedView
        If Object.Equals(_View.LevelName, "Appointments") AndAlso _View.SelectedRowsCount > 1 Then
            Return IsContinuous(_View.GetSelectedRows())
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Has the same logic as IsOptimized: the result is True for zero or one row, or when the rows
    ''' run min, min+1, ... in the order given.
    ''' </summary>
    Private Function IsContinuous(rows As Integer()) As Boolean
        Return rows.Length < 2 OrElse Enumerable.SequenceEqual(Enumerable.Range(rows.Min(), rows.Count()), rows)
    End Function

    Public Sub OptimizeSelecedActionFunction()
    End Sub

    ''' <summary>
    ''' Compares the exact runtime type, so a row whose type derives from Model.Appointment still
    ''' returns False. A CurrentRow of Nothing also returns False.
    ''' </summary>
    Public Function CanShowDetailsActions() As Boolean
        If Object.Equals(CurrentRow, Nothing) Then Return False
        Return Object.Equals(CurrentRow.GetType, GetType(Model.Appointment))
    End Function


    ''' <summary>
    ''' Created once on first access and reused afterwards. Visibility is decided by
    ''' CanShowSaveFirstActions.
    ''' </summary>
    Protected Friend ReadOnly Property SaveFirstAction As DelegateAction
        Get
            If Object.Equals(_SaveFirstAction, Nothing) Then
                _SaveFirstAction = New DelegateAction(AddressOf CanShowSaveFirstActions, AddressOf SaveFirstActionFunction)
                With _SaveFirstAction
                    .Caption = "Αποθήκευση"
                    .Type = ActionType.Context
                    .Edge = ActionEdge.Right
                    ' The two flags are combined with Or, so one click both hides the action bar
                    ' and asks it to refresh.
                    .Behavior = ActionBehavior.HideBarOnClick Or ActionBehavior.UpdateBarOnClick
                    .Image = Images.ButtonImages.Save
                End With

            End If
            Return _SaveFirstAction
        End Get
    End Property
    Private _SaveFirstAction As DelegateAction

    Public Function CanShowSaveFirstActions() As Boolean
        Return False
    End Function

    Public Sub SaveFirstActionFunction()
    End Sub

#End Region

#Region "Flys"

#Region "Leads"

#Region "Switch"

#End Region

#Region "Actions"

#Region "Sort"

    ''' <summary>
    ''' Builds the sort popup once. Its visibility follows CanShowMainActions, and its popup content
    ''' is a vertical panel with three buttons: clear, by region, and by hour.
    ''' </summary>
    Private Function SortAction() As DelegatePopupControlAction
        If Object.Equals(_SortAction, Nothing) Then
            _SortAction = New DelegatePopupControlAction(AddressOf CanShowMainActions)

            Dim Panel As New WindowsUIButtonPanel
            With Panel
                Dim ButtonClear As New WindowsUIButton With {.Caption = "Καθαρισμός"}
                Dim ButtonRegion As New WindowsUIButton With {.Caption = "Περιοχή"}
                Dim ButtonHour As New WindowsUIButton With {.Caption = "Ωρα"}

                AddHandler ButtonClear.Click, AddressOf ButtonClearSorting_Click
                AddHandler ButtonRegion.Click, AddressOf ButtonSortByRegion_Click
                AddHandler ButtonHour.Click, AddressOf ButtonSortByHour_Click

                .Buttons.Add(ButtonClear)
                .Buttons.Add(ButtonRegion)
                .Buttons.Add(ButtonHour)

                ' The panel is 90 by 210 pixels and wraps its buttons. The three buttons stack
                ' vertically inside the popup.
                .Orientation = System.Windows.Forms.Orientation.Vertical
                .Size = New System.Drawing.Size(90, 210)
                .WrapButtons = True
            End With

            With _SortAction
                .Caption = "Ταξινόμηση"
                .Type = ActionType.Context
                .Edge = ActionEdge.Right
                .Behavior = ActionBehavior.Default
                .Image = Images.ButtonImages.Sort
                .Control = Panel
            End With
        End If
        Return _SortAction
    End Function
    Protected _SortAction As DelegatePopupControlAction


    ''' <summary>
    ''' Restores the default order. Only the "Sort" column stays as a sort key, and the other three
    ''' columns are taken out of sorting with SortOrder None and SortIndex -1.
    ''' </summary>
    Private Sub ButtonClearSorting_Click(sender As Object, e As EventArgs)
        ' Expanding the focused master row's first relation (index 0) makes sure its detail view
        ' exists before GetDetailView asks for it. ButtonSortByRegion_Click and
        ' ButtonSortByHour_Click open the same way.
        MainView.ExpandMasterRow(MainView.FocusedRowHandle, 0)
        Dim _View As GridView = MainView.GetDetailView(MainView.FocusedRowHandle, 0)
        With _View
            ' ColumnByFieldName returns Nothing for an unknown field name. Each of these four
            ' field names therefore has to exist in the detail view, or the With block fails.
            With .Columns.ColumnByFieldName("Sort")
                .SortOrder = ColumnSortOrder.Ascending
                .SortIndex = 0
            End With
            With .Columns.ColumnByFieldName("ActualRegion")
                .SortOrder = ColumnSortOrder.None
                .SortIndex = -1
            End With
            With .Columns.ColumnByFieldName("Start")
                .SortOrder = ColumnSortOrder.None
                .SortIndex = -1
            End With
            With .Columns.ColumnByFieldName("Finish")
                .SortOrder = ColumnSortOrder.None
                .SortIndex = -1
            End With
        End With

    End Sub

    ''' <summary>
    ''' Makes "Sort" the primary ascending key and ActualRegion the secondary one. Rows with equal
    ''' Sort values are then ordered by region, while Start and Finish are cleared from sorting.
    ''' </summary>
    Private Sub ButtonSortByRegion_Click(sender As Object, e As EventArgs)
        MainView.ExpandMasterRow(MainView.FocusedRowHandle, 0)
        Dim _View As GridView = MainView.GetDetailView(MainView.FocusedRowHandle, 0)
        With _View
            With .Columns.ColumnByFieldName("Sort")
                .SortOrder = ColumnSortOrder.Ascending
                .SortIndex = 0
            End With
            With .Columns.ColumnByFieldName("ActualRegion")
                .SortOrder = ColumnSortOrder.Ascending
                .SortIndex = 1
            End With
            With .Columns.ColumnByFieldName("Start")
                .SortOrder = ColumnSortOrder.None
                .SortIndex = -1
            End With
            With .Columns.ColumnByFieldName("Finish")
                .SortOrder = ColumnSortOrder.None
                .SortIndex = -1
            End With
        End With
    End Sub

    ''' <summary>
    ''' Sorts by "Sort" first, then Start, then Finish, all ascending. For example, two rows with
    ''' the same Sort value and the same Start fall back to their Finish times, and ActualRegion is
    ''' cleared from sorting.
    ''' </summary>
    Private Sub ButtonSortByHour_Click(sender As Object, e As EventArgs)
        MainView.ExpandMasterRow(MainView.FocusedRowHandle, 0)
        Dim _View As GridView = MainView.GetDetailView(MainView.FocusedRowHandle, 0)
        With _View
            With .Columns.ColumnByFieldName("Sort")
                .SortOrder = ColumnSortOrder.Ascending
                .SortIndex = 0
            End With
            With .Columns.ColumnByFieldName("ActualRegion")
                .SortOrder = ColumnSortOrder.None
                .SortIndex = -1
            End With
            With .Columns.ColumnByFieldName("Start")
                .SortOrder = ColumnSortOrder.Ascending
                .SortIndex = 1
            End With
            With .Columns.ColumnByFieldName("Finish")
                .SortOrder = ColumnSortOrder.Ascending
                .SortIndex = 2
            End With
        End With
    End Sub

#End Region

#End Region

#End Region

#End Region

#Region "Details"

    Private _PinInfo As uc_PinInfos


#End Region

End Class
