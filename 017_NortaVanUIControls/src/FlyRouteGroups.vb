' Builds a year, month and day drill-down over appointment dates from three tile containers, and
' on a day click reloads every route's map layer for that date. Load seeds the shared CurrentYear,
' CurrentMonth and CurrentDay fields from today. InitializeYears, InitializeMonths and
' InitializeDays each rebuild one container from the distinct appointment dates, newest first. A
' year or month click updates its field and rebuilds the level below it. A day click stamps the
' date on each Route in the owning grid's data source, reloads that route's PlanLayer and
' refreshes the grid.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraMap
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.PersistentObjects.Model
Public Class FlyRouteGroups
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' These fields stay at -1 until Load runs, so reading Day before then makes the Date
    ''' constructor throw ArgumentOutOfRangeException.
    ''' </summary>
    Private CurrentYear As Int32 = -1
    Private CurrentMonth As Int32 = -1
    Private CurrentDay As Int32 = -1
    ''' <summary>
    ''' The fields must be set before the Initialize calls, because the month and day queries filter
    ''' on CurrentYear and CurrentMonth.
    ''' </summary>
    Private Sub FlyRoutes_Load(sender As Object, e As EventArgs) Handles Me.Load
        WindowsUIView.ActivateContainer(dx_tc_MonthRoutes)
        CurrentYear = Today.Year
        CurrentMonth = Today.Month
        CurrentDay = Today.Day
        InitializeYears()
        InitializeMonths()
        InitializeDays()
        dx_tc_Months.Caption = CurrentYear
        dx_tc_MonthRoutes.Caption = $"{MonthName(CurrentMonth)} {CurrentYear}"
        ' The handler is attached at runtime rather than with Handles, and it prunes the actions
        ' of every content container the view customizes.
        AddHandler WindowsUIView.ContentContainerActionCustomization, AddressOf ContentContainerActionCustomization
    End Sub

    Private Sub WindowsUIView_DocumentActivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs) Handles WindowsUIView.DocumentActivated
    End Sub

    Private Sub ContentContainerActionCustomization(sender As Object, e As ContentContainerActionCustomizationEventArgs)
        ' The loop runs backwards because e.Remove shrinks e.Actions, and a forward loop would
        ' skip the item after each removal. The empty cases keep the action. The match is on the
        ' exact type, so subclasses of the three delegate actions are removed too.
        For I As Integer = e.Actions.Count - 1 To 0 Step -1
            Dim behaviour As IContentContainerAction = e.Actions(I)
            Select Case behaviour.GetType
                Case GetType(DelegateAction)
                Case GetType(DelegatePopupMenuAction)
                Case GetType(DelegatePopupControlAction)
                Case Else
                    e.Remove(behaviour)
            End Select
        Next
    End Sub



    ''' <summary>
    ''' The query is created once on dbHelper.Session and reused by InitializeYears, InitializeDays
    ''' and the per-day counts. InitializeMonths builds its own query instead.
    ''' </summary>
    Protected Friend ReadOnly Property Query As XPQuery(Of Appointment)
        Get
            If Equals(_Query, Nothing) Then _Query = New XPQuery(Of Appointment)(dbHelper.Session)
            Return _Query
        End Get
    End Property
    Private _Query As XPQuery(Of Appointment)

    Private ReadOnly Property Day As Date
        Get
            Return New Date(CurrentYear, CurrentMonth, CurrentDay)
        End Get
    End Property

    ''' <summary>
    ''' This resolves against whatever container is active at call time, and the implicit conversion
    ''' fails at runtime if that container is not an sg_Routes.
    ''' </summary>
    Protected Friend ReadOnly Property Page As sg_Routes
        Get
            Return UiHelper.View.ActiveContentContainer
        End Get
    End Property

    Protected Friend ReadOnly Property Map As oMapControl
        Get
            Return Page.Map
        End Get
    End Property

    ''' <summary>
    ''' The page is created and added to ContentContainers once, on first access, wrapping a
    ''' document built from AppEditor.
    ''' </summary>
    Protected Friend ReadOnly Property AppEdit As Page
        Get
            If Equals(_AppEdit, Nothing) Then
                _AppEdit = New Page
                _AppEdit.Caption = "Ραντεβού"
                _AppEdit.Properties.Margin = New Padding(5)
                _AppEdit.Document = WindowsUIView.AddDocument(AppEditor, Nothing)
                WindowsUIView.ContentContainers.Add(_AppEdit)
            End If
            Return _AppEdit
        End Get
    End Property
    Private _AppEdit As Page
    Private ReadOnly Property AppEditor As oRecordEditor
        Get
            ' The editor is built from the class info registered under "Appointment".
            If Equals(_AppEditor, Nothing) Then _AppEditor = New oRecordEditor(dbHelper.ClassInfos("Appointment"), Nothing, False)
            Return _AppEditor
        End Get
    End Property
    Private _AppEditor As oRecordEditor

    Private Sub InitializeYears()
        dx_tc_Years.Items.Clear()
        Try
            ' If there are no appointments, the list is empty and dx_tc_Years ends up with no
            ' tiles. An exception shows a message box instead of propagating.
            Dim Years As List(Of Int32) = (From app As Appointment In Query Select app.DoDate.Year Distinct).ToList
            For Each Year As Int32 In (From DayOfYear As Int32 In Years Order By DayOfYear Descending Select DayOfYear)
                ' The Tag holds the year as an Int32, and dx_tc_Years_Click reads it back into
                ' CurrentYear.
                Dim GroupTile As New Tile With {.Tag = Year}
                GroupTile.Properties.ItemSize = TileItemSize.Medium
                Dim textTile As New TileItemElement()
                With textTile
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .Text = Year
                End With
                GroupTile.Elements.Add(textTile)
                dx_tc_Years.Items.Add(GroupTile)
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση ημερομηνιών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dx_tc_Years_Click(sender As Object, e As TileClickEventArgs) Handles dx_tc_Years.Click
        ' Only the month list is rebuilt here. CurrentMonth and the day tiles keep their old
        ' values until a month tile is clicked.
        CurrentYear = e.Tile.Tag
        dx_tc_Months.Caption = e.Tile.Tag
        InitializeMonths()
    End Sub

    Private Sub InitializeMonths()
        dx_tc_Months.Items.Clear()
        Try
            ' Months come back as numbers 1 to 12, and MonthName(Month, False) turns each into its
            ' full name for the tile text.
            Dim Months As List(Of Int32) = (From app As Appointment In New XPQuery(Of Appointment)(dbHelper.Session) Where app.DoDate.Year = CurrentYear Select app.DoDate.Month Distinct).ToList
            For Each Month As Int32 In (From Month_ As Int32 In Months Order By Month_ Descending Select Month_)
                Dim GroupTile As New Tile With {.Tag = Month}
                GroupTile.Properties.ItemSize = TileItemSize.Small
                Dim textTile As New TileItemElement()
                With textTile
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .Text = MonthName(Month, False)
                End With
                GroupTile.Elements.Add(textTile)
                dx_tc_Months.Items.Add(GroupTile)
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση ημερομηνιών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dx_tc_Months_Click(sender As Object, e As TileClickEventArgs) Handles dx_tc_Months.Click
        CurrentMonth = e.Tile.Tag
        ' For example, month 3 in the current year gives a caption of the full name of the third
        ' month followed by the year.
        dx_tc_MonthRoutes.Caption = $"{MonthName(CurrentMonth)} {CurrentYear}"
        InitializeDays()
    End Sub

    Private Sub InitializeDays()
        Try
            dx_tc_MonthRoutes.Items.Clear()
            Dim Days As List(Of Int32) = (From app As Appointment In Query Where app.DoDate.Year = CurrentYear And app.DoDate.Month = CurrentMonth Select app.DoDate.Day Distinct).ToList
            For Each day_ As Int32 In (From DayOfyear As Int32 In Days Order By DayOfyear Descending Select DayOfyear)
                Dim DayTile As New Tile With {.Tag = day_}
                DayTile.Properties.ItemSize = TileItemSize.Small
                Dim textTile As New TileItemElement With {.TextAlignment = TileItemContentAlignment.MiddleRight}
                ' The format "ddd d" yields the abbreviated weekday name and the day number in the
                ' current culture.
                textTile.Text = New Date(CurrentYear, CurrentMonth, day_).ToString("ddd d")
                DayTile.Elements.Add(textTile)
                ' This overwrites the integer Tag set above with a full Date, which is what
                ' dx_tc_MonthRoutes_Click converts with CDate.
                DayTile.Tag = New Date(CurrentYear, CurrentMonth, day_)

                Dim countTile As New TileItemElement
                With countTile
                    .Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 20.75!)
                    .Appearance.Normal.Options.UseFont = True
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    ' Each tile issues its own count query. It matches DoDate exactly against
                    ' midnight of that day, whereas the day list above groups only by the Day
                    ' component.
                    .Text = Query.Where(Function(app As Appointment) app.DoDate = New Date(CurrentYear, CurrentMonth, day_)).Count
                End With
                DayTile.Elements.Add(countTile)

                dx_tc_MonthRoutes.Items.Add(DayTile)
            Next
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση ημερομηνιών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dx_tc_MonthRoutes_Click(sender As Object, e As TileClickEventArgs) Handles dx_tc_MonthRoutes.Click
        Try
            ' The wait form is shown over the parent form and closed in the Finally block, whether
            ' the reload succeeds or fails.
            SplashScreenManager.ShowDefaultWaitForm(Me.ParentForm, True, True, "Φόρτωση δεδομένων στον χάρτη", "Φορτώνει παρακαλώ περιμένετε...")
            Dim RouteDay As Date = CDate(e.Tile.Tag)
            ' BeginInit and EndInit bracket the layer reloads so the map applies them as one
            ' batch.
            Map.BeginInit()
            For Each Route As Route In Datasource
                Route.AppDay = RouteDay
                ' Each route's layer is looked up by its OID string, and the CType throws if that
                ' layer is not a PlanLayer.
                With CType(Map.Layers(Route.OID.ToString), PlanLayer)
                    ' Clearing the adapter's data source before LoadRoute forces the layer to
                    ' rebuild from the route's new AppDay.
                    .Adapter.DataSource = Nothing
                    .LoadRoute(False, False)
                End With
            Next
            Map.EndInit()
            dx_views_main.RefreshData()
            UiHelper.View.ActiveContentContainer.Subtitle = $"Δρομολόγια :{RouteDay.ToLongDateString}"
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση δρομολογίου ημέρας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The nested checks make sure CloseDefaultWaitForm is only called when a default
            ' splash manager exists and its form is visible.
            If SplashScreenManager.Default IsNot Nothing Then If SplashScreenManager.Default.IsSplashFormVisible Then SplashScreenManager.CloseDefaultWaitForm()
        End Try
    End Sub

    Private ReadOnly Property dx_views_main As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            ' This works only while the control's OwnerControl is a uc_Routes; otherwise the cast
            ' throws.
            Return CType(OwnerControl, uc_Routes).dx_views_main
        End Get
    End Property
    ''' <summary>
    ''' The value is typed Object, so the For Each in dx_tc_MonthRoutes_Click relies on late binding
    ''' and on each item being a Route.
    ''' </summary>
    Private ReadOnly Property Datasource As Object
        Get
            Return dx_views_main.GridControl.DataSource
        End Get
    End Property

    Private Sub dx_tc_DayRoutes_SelectedItemChanged(sender As Object, e As TileItemEventArgs)
    End Sub
End Class
