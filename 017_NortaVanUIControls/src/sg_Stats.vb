' Hosts a statistics screen in a WindowsUI split group: a pivot grid bound to the rows of the
' current Query, with actions to export it to Excel or show a print preview. Setting Query clears
' any chosen view, passes the new query to the properties flyout, and reloads both the data and
' the layout. Setting View only restores that view's saved layout. The pivot, map, chart, property
' grid and flyouts are each built on first access of their property and then cached. Header
' buttons either refresh the data or open the properties flyout on a chosen page.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Map
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraMap
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Customization
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.Utils
Imports DevExpress.XtraCharts.Designer
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Core.Resources

Imports System.IO


Partial Public Class sg_Stats
    Inherits SplitGroup

    Public Sub New()
        ' The group is created inside the shared manager's container and then registered with the
        ' view's content containers, so that the view can navigate to it.
        MyBase.New(UiHelper.Manager.Container)
        InitializeComponent()
        Name = "Statistics"
        ' Reading Pivot here creates the grid, and the grid becomes the one document shown in this
        ' group.
        Items.Add(UiHelper.Manager.View.AddDocument(Pivot))
        Subtitle = "Στατιστικά"
        UiHelper.Manager.View.ContentContainers.Add(Me)
        Properties.Margin = New Padding(10)
        Actions.Add(ExportAction())
        Actions.Add(PreviewAction())

    End Sub

    ''' <summary>
    ''' Caches the action so that repeated calls to ExportAction return the same instance rather
    ''' than building a new one.
    ''' </summary>
    Protected _ExportAction As DelegateAction

    Private Function ExportAction() As DelegateAction

        If Equals(_ExportAction, Nothing) Then
            _ExportAction = New DelegateAction(AddressOf canShowExportActions, AddressOf ExportActionFunction)
            With _ExportAction
                .Caption = "Εξαγωγή"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Left
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = Images.ButtonImages.Mail
            End With
        End If
        Return _ExportAction
    End Function

    Sub ExportActionFunction()
        Try

            Dim Root As DirectoryInfo
            Root = New DirectoryInfo(Application.StartupPath)
            ' Root.Root is the drive root of the startup folder, so a program started from
            ' C:\App\bin writes to C:\Temp\Exports\Excel\.
            Dim Folder As String = String.Format("{0}Temp\Exports\Excel\", Root.Root)

            If Not Directory.Exists(Folder) Then Directory.CreateDirectory(Folder)

            ' Adding the current file time, counted in 100-nanosecond ticks, keeps each export of
            ' the same query from overwriting the last.
            Dim FileName As String = String.Format("{0}{1} {2}.xlsx", Folder, Query.DESCRIPTION, Date.Now.ToFileTime())

            Pivot.ExportToXlsx(FileName)

            Dim Message As String = String.Format("Δημιουργήθηκε το αρχείο {0} {1}", vbLf, FileName)

            UiHelper.ShowMessageBox("Εξαγωγή πίνακα", Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Opens Windows Explorer on the export folder so the new file can be found.
            Process.Start("explorer.exe", Folder)
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εξαγωγή πίνακα", ex.Message, MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Function canShowExportActions() As Boolean


        Return True
    End Function

    ''' <summary>
    ''' Caches the preview action, built once by PreviewAction in the same way as the export action.
    ''' </summary>
    Protected _PreviewAction As DelegateAction

    Private Function PreviewAction() As DelegateAction

        If Equals(_PreviewAction, Nothing) Then
            _PreviewAction = New DelegateAction(AddressOf canShowPreviewActions, AddressOf PreviewActionFunction)
            With _PreviewAction
                .Caption = "Προεπισκόπηση"
                .Type = ActionType.Navigation
                .Edge = ActionEdge.Left
                .Behavior = ActionBehavior.HideBarOnClick
                .Image = Images.ButtonImages.Preview
            End With
        End If
        Return _PreviewAction
    End Function

    Sub PreviewActionFunction()
        Try
            Pivot.ShowPrintPreview()

        Catch ex As Exception
            UiHelper.ShowMessageBox("Προεπισκόπηση πίνακα", ex.Message, MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Function canShowPreviewActions() As Boolean


        Return True
    End Function

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sg_Stats))
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ανανέωση", CType(resources.GetObject("$this.Buttons"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Πίνακας", CType(resources.GetObject("$this.Buttons1"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", True, -1, True, Nothing, True, False, False, Nothing, Nothing, -1, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Προβολές", CType(resources.GetObject("$this.Buttons2"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Πεδία", CType(resources.GetObject("$this.Buttons3"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
        Me.ExcludeFromSearch = True
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


#Region "Map"
    Private _Map As MapControl
    ''' <summary>
    ''' Builds the map once: an OpenStreetMap image layer, an empty vector layer, and a vector layer
    ''' filled from the shapefile. It opens at zoom 11 over a fixed centre point, with the
    ''' navigation panel hidden.
    ''' </summary>
    Private ReadOnly Property Map() As MapControl
        Get
            If Equals(_Map, Nothing) Then
                _Map = New MapControl()
                _Map.NavigationPanelOptions.Visible = False
                ' The layers are added between BeginInit and EndInit, so the map applies its whole
                ' setup in one pass.
                _Map.BeginInit()

                Dim imageLayer As New ImageLayer()
                Me._Map.Layers.Add(imageLayer)
                Dim dataProvider As New OpenStreetMapDataProvider()
                imageLayer.DataProvider = dataProvider

                Dim layer As New VectorItemsLayer()
                _Map.Layers.Add(layer)
                Dim layer2 As New VectorItemsLayer()
                layer2.Data = Me.CreateData()
                Me._Map.Layers.Add(layer2)

                _Map.ZoomLevel = 11
                _Map.CenterPoint = New GeoPoint(38, 23.8)


                _Map.EndInit()
            End If
            Return _Map
        End Get
    End Property


    Private Function CreateData() As MapDataAdapterBase
        ' The shapefile path resolves against the entry assembly's file URI. For an exe at
        ' C:\App\x.exe, "./Data/GIS/..." becomes C:\App\Data\GIS\...
        Dim startupPath As New Uri(System.Reflection.Assembly.GetEntryAssembly().Location)
        Dim shapefileUri As String = "./Data/GIS/oria_dhmwn_kallikraths/oria_dhmwn_kallikraths.shp"

        Dim dataAdapter As New ShapefileDataAdapter() With {
            .FileUri = New Uri(startupPath, shapefileUri)}
        Return dataAdapter

    End Function

    Private Function CreateGDPColorizer() As ChoroplethColorizer
        Return Nothing

    End Function
#End Region

#Region "Pivot"

    Private WithEvents _Pivot As PivotGridControl

    ''' <summary>
    ''' Creates the pivot on first access with the Excel-style customization form and all context
    ''' menus enabled, and hooks double-click to open field properties.
    ''' </summary>
    Private ReadOnly Property Pivot() As PivotGridControl
        Get
            If Equals(_Pivot, Nothing) Then
                _Pivot = New PivotGridControl
                With _Pivot.OptionsCustomization
                    .CustomizationFormLayout = CustomizationFormLayout.StackedSideBySide
                    .CustomizationFormStyle = CustomizationFormStyle.Excel2007
                End With

                With _Pivot
                    .OptionsMenu.EnableFieldValueMenu = True
                    .OptionsMenu.EnableFormatRulesMenu = True
                    .OptionsMenu.EnableHeaderAreaMenu = True
                    .OptionsMenu.EnableHeaderMenu = True
                End With

                AddHandler _Pivot.DoubleClick, AddressOf Pivot_DoubleClick
            End If
            Return _Pivot
        End Get
    End Property

    Private Sub Pivot_DoubleClick(sender As Object, e As EventArgs)
        Dim sender_Pivot As PivotGridControl = DirectCast(sender, PivotGridControl)
        ' The screen mouse position is converted to pivot coordinates so the hit test can tell
        ' which element lies under the cursor.
        Dim Hit As PivotGridHitInfo = sender_Pivot.CalcHitInfo(sender_Pivot.PointToClient(Control.MousePosition))

        ' Only a double-click on a field header opens the flyout; clicks on cells or empty space
        ' do nothing.
        If Not Hit.HeaderField Is Nothing Then
            With Fly_Props
                .PropertyGrid.SelectedObject = Hit.HeaderField
                .dx_Page_FieldProperties.Subtitle = Hit.HeaderField.Caption
                .WindowsUIView.ActivateContainer(.dx_Page_FieldProperties)
            End With
            Fly_Props.ShowPopup()
        End If

    End Sub

#End Region


    Private WithEvents _Chart As ChartControl

    Private ReadOnly Property Chart() As ChartControl
        Get
            If Equals(_Chart, Nothing) Then
                _Chart = New ChartControl
            End If
            Return _Chart

        End Get
    End Property

    Private WithEvents _PropertyGrid As PropertyGridControl


    Private ReadOnly Property PropertyGrid() As PropertyGridControl
        Get
            If Equals(_PropertyGrid, Nothing) Then
                _PropertyGrid = New PropertyGridControl With {
                    .Dock = DockStyle.Fill
                }
                With _PropertyGrid.OptionsView
                    .ShowRootCategories = False
                End With
            End If

            Return _PropertyGrid
        End Get
    End Property

    Private WithEvents _Fly_Properties As FlyoutPanel
    ''' <summary>
    ''' Creates a 320-pixel flyout holding the property grid on first access. It is anchored to the
    ''' manager's container's top right and closes when the user clicks outside it.
    ''' </summary>
    Public ReadOnly Property Fly_Properties() As FlyoutPanel
        Get
            If Equals(_Fly_Properties, Nothing) Then
                _Fly_Properties = New FlyoutPanel
                _Fly_Properties.Controls.Add(PropertyGrid)
                With _Fly_Properties
                    .Width = 320

                    .OwnerControl = UiHelper.Manager.ContainerControl
                    .Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.TopRight
                    .Options.CloseOnOuterClick = True

                    .LookAndFeel.SetDefaultStyle()


                End With

            End If

            Return _Fly_Properties
        End Get
    End Property

    Private WithEvents _Fly_Props As fp_PivotProperties
    ''' <summary>
    ''' On creation the flyout receives this group, the pivot and whatever Query holds at that
    ''' moment; the Query setter sends it the new query again on each change.
    ''' </summary>
    Public ReadOnly Property Fly_Props() As fp_PivotProperties
        Get
            If Equals(_Fly_Props, Nothing) Then
                _Fly_Props = New fp_PivotProperties
                With _Fly_Props
                    .OwnerControl = UiHelper.Manager.ContainerControl
                    .Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.TopRight
                    .Options.CloseOnOuterClick = True
                    .AssignData(Me, Pivot, Query)
                End With

            End If

            Return _Fly_Props
        End Get
    End Property


    Private _Query As Model.Query
    Protected Friend Property Query() As Model.Query
        Get
            Return _Query
        End Get
        Set(ByVal value As Model.Query)
            ' _View is cleared before the data loads, so the layout applied next is the new
            ' query's default and not the previous query's view.
            _Query = value
            _View = Nothing
            Fly_Props.AssignData(Me, Pivot, Query)
            InitializeData()
        End Set
    End Property

    Private _View As Model.PivotLayout
    Protected Friend Property View As Model.PivotLayout
        Get

            ' With no view chosen, the query's default layout is used, so reading View needs Query
            ' to be set.
            If Not Equals(_View, Nothing) Then
                Return _View
            Else
                Return Query.DefaultPivotLayout
            End If

        End Get
        Set(ByVal value As Model.PivotLayout)
            _View = value
            ' Passing Nothing makes ApplyLayout fall back to View, which is the value just stored.
            ' The data source is left as it is.
            ApplyLayout(Nothing)
        End Set
    End Property

    Private Sub ApplySubTitle()
        ' Table holds a full type name, and the namespace prefix is stripped to get the resource
        ' key. For example, NortaVan.Data.PersistentObjects.Model.Carpet becomes Carpet. A missing
        ' key leaves that part of the subtitle empty.
        Dim Table As String = NortaVan.Core.Resources.Tables.ResourceManager.GetString(Query.Table.Replace("NortaVan.Data.PersistentObjects.Model.", ""))

        Dim ViewName As String = Nothing
        ' With a view named Default, the subtitle ends in "… / description / Default". Without a
        ' view, ViewName stays Nothing and the text ends after the description.
        If Not Equals(View, Nothing) Then
            ViewName = String.Format("/ {0}", View.Name)
        Else
            ViewName = Nothing

        End If
        Subtitle = String.Format("Στατιστικά / {0} / {1} {2}", Table, Query.DESCRIPTION, ViewName)
    End Sub


    ''' <summary>
    ''' Binds the pivot to the current query's rows and shows them in the current view's layout.
    ''' </summary>
    Private Sub InitializeData()
        Pivot.DataSource = GetData()
        ApplyLayout(Nothing)
    End Sub

    ''' <summary>
    ''' Restores the saved pivot layout of Layout, or of View when Layout is Nothing. Without a saved
    ''' layout the pivot shows every field of the data source. The subtitle follows the view.
    ''' </summary>
    Private Sub ApplyLayout(ByVal Layout As Model.PivotLayout)
        ' If() picks the given layout when it is not Nothing, otherwise the current View.
        Dim crntLayout As Model.PivotLayout = If(Layout, View)
        If Not Equals(crntLayout, Nothing) AndAlso Not Equals(crntLayout.Data, Nothing) Then
            Using crntStream As New MemoryStream(crntLayout.Data)
                ' FullLayout restores every layout option stored in the saved bytes, not just
                ' field positions.
                Pivot.RestoreLayoutFromStream(crntStream, DevExpress.Utils.OptionsLayoutBase.FullLayout)
            End Using
        Else
            Pivot.RetrieveFields()
        End If
        ApplySubTitle()
    End Sub

    Protected Function GetData() As Object
        ' Runs the query's text through the shared session, using the class information derived
        ' from the same query to materialize the rows.
        Return dbHelper.Session.GetObjectsFromQuery(dbHelper.ClassInfosFromQuery(Query), Query.QueryTxt)
    End Function


    Private Sub sg_Stats_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles Me.ButtonClick

        ' Buttons are matched by their position in the list built in InitializeComponent: refresh,
        ' table, views and fields.
        Select Case Me.Buttons.IndexOf(e.Button)
            Case 0
                ' Refresh rebinds the data but keeps the current layout, and returns early so that
                ' no flyout opens.
                Pivot.DataSource = GetData()
                Exit Sub

            Case 1
                With Fly_Props
                    ' Showing the pivot itself in the property grid lets its own settings be
                    ' edited.
                    .PropertyGrid.SelectedObject = Pivot
                    .WindowsUIView.ActivateContainer(.dx_Page_FieldProperties)
                End With


            Case 2
                With Fly_Props
                    .WindowsUIView.ActivateContainer(.dx_tc_Views)
                End With

            Case 3
                With Fly_Props
                    .WindowsUIView.ActivateContainer(.dx_tc_Fields)
                End With

        End Select

        ' Every case except refresh reaches this line, so the flyout opens on whichever page was
        ' just activated.
        Fly_Props.ShowPopup()

    End Sub


    Private Sub _Pivot_PopupMenuShowing(sender As Object, e As DevExpress.XtraPivotGrid.PopupMenuShowingEventArgs) Handles _Pivot.PopupMenuShowing
        Dim HT As PivotGridHitTest = e.HitInfo.HitTest
    End Sub
End Class
