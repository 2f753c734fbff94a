<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlyRouteGroups
    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlyRouteGroups))
        Me.dx_tc_MonthRoutes = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.dx_tc_Months = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.dx_tc_Years = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.dx_pg_Geocode = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        Me.dx_pg_AppEditor = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tc_MonthRoutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tc_Months, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tc_Years, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pg_Geocode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pg_AppEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.InsertGalleryImage("find_32x32.png", "grayscaleimages/find/find_32x32.png", DevExpress.Images.ImageResourceCache.Default.GetImage("grayscaleimages/find/find_32x32.png"), 0)
        Me.ImageCollection.Images.SetKeyName(0, "find_32x32.png")
        '
        'WindowsUIView
        '
        Me.WindowsUIView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.dx_tc_MonthRoutes, Me.dx_tc_Months, Me.dx_tc_Years, Me.dx_pg_Geocode, Me.dx_pg_AppEditor})
        Me.WindowsUIView.PageProperties.HeaderOffset = -20
        Me.WindowsUIView.PageProperties.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.WindowsUIView.SearchPanelProperties.Enabled = False
        Me.WindowsUIView.TileContainerProperties.AllowDrag = False
        Me.WindowsUIView.TileContainerProperties.AllowDragTilesBetweenGroups = False
        Me.WindowsUIView.TileContainerProperties.AllowSelectedItem = True
        Me.WindowsUIView.TileContainerProperties.ColumnCount = 3
        Me.WindowsUIView.TileContainerProperties.HeaderOffset = -20
        Me.WindowsUIView.TileContainerProperties.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
        Me.WindowsUIView.TileContainerProperties.ItemSize = 110
        Me.WindowsUIView.TileContainerProperties.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.WindowsUIView.TileContainerProperties.Orientation = System.Windows.Forms.Orientation.Vertical
        '
        'dx_tc_MonthRoutes
        '
        Me.dx_tc_MonthRoutes.Caption = "Δρομολόγια"
        Me.dx_tc_MonthRoutes.Name = "dx_tc_MonthRoutes"
        Me.dx_tc_MonthRoutes.Parent = Me.dx_tc_Months
        Me.dx_tc_MonthRoutes.Position = 1
        '
        'dx_tc_Months
        '
        Me.dx_tc_Months.ActivationTarget = Me.dx_tc_MonthRoutes
        Me.dx_tc_Months.Caption = "Μήνες"
        Me.dx_tc_Months.Name = "dx_tc_Months"
        Me.dx_tc_Months.Parent = Me.dx_tc_Years
        Me.dx_tc_Months.Properties.ItemSize = New System.Nullable(Of Integer)(110)
        '
        'dx_tc_Years
        '
        Me.dx_tc_Years.ActivationTarget = Me.dx_tc_Months
        Me.dx_tc_Years.Caption = "Ετη"
        Me.dx_tc_Years.Name = "dx_tc_Years"
        Me.dx_tc_Years.Properties.ItemSize = New System.Nullable(Of Integer)(110)
        '
        'dx_pg_Geocode
        '
        Me.dx_pg_Geocode.Document = Nothing
        Me.dx_pg_Geocode.Name = "dx_pg_Geocode"
        '
        'dx_pg_AppEditor
        '
        Me.dx_pg_AppEditor.Document = Nothing
        Me.dx_pg_AppEditor.Name = "dx_pg_AppEditor"
        '
        'FlyRouteGroups
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "FlyRouteGroups"
        Me.Options.CloseOnOuterClick = True
        Me.OptionsBeakPanel.BackColor = System.Drawing.Color.Transparent
        Me.Size = New System.Drawing.Size(400, 544)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tc_MonthRoutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tc_Months, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tc_Years, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pg_Geocode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pg_AppEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_tc_MonthRoutes As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents dx_tc_Months As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents dx_tc_Years As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer

    Friend WithEvents dx_pg_Geocode As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents dx_pg_AppEditor As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
End Class
