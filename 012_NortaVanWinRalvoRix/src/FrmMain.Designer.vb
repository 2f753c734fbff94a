<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.DocManager = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.WindowsView = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me.components)
        Me.LoginPage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        Me.ConnectDocument = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me.components)
        Me.ProductionPage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        Me.ProductionDocument = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me.components)
        Me.ConfigDocument = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me.components)
        Me.ConfigTile = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me.components)
        Me.CategoriesTile = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me.components)
        Me.ProductionTile = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me.components)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ToastManager = New DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager(Me.components)
        Me.DockingManager = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DebugDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DebugContainer = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.HtmlPanel = New DevExpress.XtraEditors.HtmlContentControl()
        Me.RegistersDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.RegistersContainer = New DevExpress.XtraBars.Docking.ControlContainer()
        CType(Me.DocManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoginPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductionPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductionDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfigDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfigTile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoriesTile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductionTile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToastManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockingManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DebugDockPanel.SuspendLayout()
        Me.DebugContainer.SuspendLayout()
        CType(Me.HtmlPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RegistersDockPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DocManager
        '
        Me.DocManager.ContainerControl = Me
        Me.DocManager.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocManager.View = Me.WindowsView
        Me.DocManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.WindowsView})
        '
        'WindowsView
        '
        Me.WindowsView.AddTileWhenCreatingDocument = DevExpress.Utils.DefaultBoolean.[False]
        Me.WindowsView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.LoginPage, Me.ProductionPage})
        Me.WindowsView.Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.ProductionDocument, Me.ConfigDocument, Me.ConnectDocument})
        Me.WindowsView.Tiles.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.ConfigTile, Me.CategoriesTile, Me.ProductionTile})
        '
        'LoginPage
        '
        Me.LoginPage.Caption = "RalvoRix"
        Me.LoginPage.Document = Me.ConnectDocument
        Me.LoginPage.Name = "Login"
        Me.LoginPage.Subtitle = "Επιλογές σύνδεσης"
        '
        'ConnectDocument
        '
        Me.ConnectDocument.Caption = "Σύνδεση"
        Me.ConnectDocument.ControlName = "uc_Connect"
        Me.ConnectDocument.ExcludeFromSearch = True
        '
        'ProductionPage
        '
        WindowsUIButtonImageOptions1.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
        WindowsUIButtonImageOptions1.SvgImage = CType(resources.GetObject("WindowsUIButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        WindowsUIButtonImageOptions2.Location = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText
        WindowsUIButtonImageOptions2.SvgImage = CType(resources.GetObject("WindowsUIButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ProductionPage.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ετικέτα", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, True, True, CType(0, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Debug", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, False, True, CType(1, Short), 1, False)})
        Me.ProductionPage.Caption = "NortaVan"
        Me.ProductionPage.Document = Me.ProductionDocument
        Me.ProductionPage.Name = "Production"
        Me.ProductionPage.Subtitle = "Διαχείριση παραγωγής"
        '
        'ProductionDocument
        '
        Me.ProductionDocument.Caption = "Ημερήσια παραγωγή"
        Me.ProductionDocument.ControlName = "uc_Production"
        Me.ProductionDocument.ExcludeFromSearch = True
        Me.ProductionDocument.Header = ""
        '
        'ConfigDocument
        '
        Me.ConfigDocument.Caption = "Γενικές ρυθμίσεις"
        Me.ConfigDocument.ControlName = "uc_Config"
        Me.ConfigDocument.Header = ""
        '
        'ConfigTile
        '
        Me.ConfigTile.Appearances.Normal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ConfigTile.Appearances.Normal.BorderColor = System.Drawing.Color.DimGray
        Me.ConfigTile.Appearances.Normal.ForeColor = System.Drawing.Color.DimGray
        Me.ConfigTile.Appearances.Normal.Options.UseBackColor = True
        Me.ConfigTile.Appearances.Normal.Options.UseBorderColor = True
        Me.ConfigTile.Appearances.Normal.Options.UseForeColor = True
        Me.ConfigTile.Document = Me.ConfigDocument
        TileItemElement1.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI Light", 15.58333!)
        TileItemElement1.Appearance.Hovered.Options.UseFont = True
        TileItemElement1.Appearance.Hovered.Options.UseTextOptions = True
        TileItemElement1.Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement1.Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI Light", 15.58333!)
        TileItemElement1.Appearance.Normal.Options.UseFont = True
        TileItemElement1.Appearance.Normal.Options.UseTextOptions = True
        TileItemElement1.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement1.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileItemElement1.Appearance.Selected.Font = New System.Drawing.Font("Segoe UI Light", 15.58333!)
        TileItemElement1.Appearance.Selected.Options.UseFont = True
        TileItemElement1.Appearance.Selected.Options.UseTextOptions = True
        TileItemElement1.Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement1.Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement1.ImageOptions.ImageLocation = New System.Drawing.Point(-1, -1)
        TileItemElement1.MaxWidth = 149
        TileItemElement1.Text = "Ρυθμίσεις"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement1.TextLocation = New System.Drawing.Point(140, -1)
        TileItemElement2.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        TileItemElement2.Appearance.Hovered.Options.UseFont = True
        TileItemElement2.Appearance.Hovered.Options.UseTextOptions = True
        TileItemElement2.Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement2.Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        TileItemElement2.Appearance.Normal.Options.UseFont = True
        TileItemElement2.Appearance.Normal.Options.UseTextOptions = True
        TileItemElement2.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement2.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileItemElement2.Appearance.Selected.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        TileItemElement2.Appearance.Selected.Options.UseFont = True
        TileItemElement2.Appearance.Selected.Options.UseTextOptions = True
        TileItemElement2.Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement2.Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement2.ImageOptions.ImageLocation = New System.Drawing.Point(-1, -1)
        TileItemElement2.MaxWidth = 149
        TileItemElement2.Text = "Κάντε κλίκ εδώ για να αλλάξετε τις ρυθμίσεις της εφαρμογής"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement2.TextLocation = New System.Drawing.Point(140, 30)
        TileItemElement3.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 7.5625!)
        TileItemElement3.Appearance.Hovered.Options.UseFont = True
        TileItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.5625!)
        TileItemElement3.Appearance.Normal.Options.UseFont = True
        TileItemElement3.Appearance.Selected.Font = New System.Drawing.Font("Tahoma", 7.5625!)
        TileItemElement3.Appearance.Selected.Options.UseFont = True
        TileItemElement3.ImageOptions.Image = My.Resources.Resources.Settings
        TileItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement3.ImageOptions.ImageLocation = New System.Drawing.Point(2, 6)
        TileItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileItemElement3.ImageOptions.ImageSize = New System.Drawing.Size(128, 128)
        TileItemElement3.MaxWidth = 0
        TileItemElement3.TextLocation = New System.Drawing.Point(-1, -1)
        Me.ConfigTile.Elements.Add(TileItemElement1)
        Me.ConfigTile.Elements.Add(TileItemElement2)
        Me.ConfigTile.Elements.Add(TileItemElement3)
        Me.ConfigTile.Group = "Ρυθμίσεις"
        Me.ConfigTile.Name = "dx_Tile_Config"
        Me.ConfigTile.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ConfigTile.Properties.ItemSize = CType(DevExpress.XtraEditors.TileItemSize.Wide, Nullable(Of DevExpress.XtraEditors.TileItemSize))
        '
        'CategoriesTile
        '
        TileItemElement4.Text = "Κατηγορίες Ειδών"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.CategoriesTile.Elements.Add(TileItemElement4)
        Me.CategoriesTile.Group = "Ρυθμίσεις"
        Me.CategoriesTile.Name = "dx_tile_Categories"
        Me.CategoriesTile.Properties.ItemSize = CType(DevExpress.XtraEditors.TileItemSize.Medium, Nullable(Of DevExpress.XtraEditors.TileItemSize))
        Me.CategoriesTile.Visible = CType(False, Nullable(Of Boolean))
        '
        'ProductionTile
        '
        Me.ProductionTile.Appearances.Normal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ProductionTile.Appearances.Normal.BorderColor = System.Drawing.Color.Gray
        Me.ProductionTile.Appearances.Normal.ForeColor = System.Drawing.Color.DimGray
        Me.ProductionTile.Appearances.Normal.Options.UseBackColor = True
        Me.ProductionTile.Appearances.Normal.Options.UseBorderColor = True
        Me.ProductionTile.Appearances.Normal.Options.UseForeColor = True
        Me.ProductionTile.Document = Me.ProductionDocument
        TileItemElement5.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI Light", 15.58333!)
        TileItemElement5.Appearance.Hovered.Options.UseFont = True
        TileItemElement5.Appearance.Hovered.Options.UseTextOptions = True
        TileItemElement5.Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement5.Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI Light", 15.58333!)
        TileItemElement5.Appearance.Normal.Options.UseFont = True
        TileItemElement5.Appearance.Normal.Options.UseTextOptions = True
        TileItemElement5.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement5.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileItemElement5.Appearance.Selected.Font = New System.Drawing.Font("Segoe UI Light", 15.58333!)
        TileItemElement5.Appearance.Selected.Options.UseFont = True
        TileItemElement5.Appearance.Selected.Options.UseTextOptions = True
        TileItemElement5.Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement5.Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement5.ImageOptions.ImageLocation = New System.Drawing.Point(-1, -1)
        TileItemElement5.MaxWidth = 149
        TileItemElement5.Text = "Εγγραφές"
        TileItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement5.TextLocation = New System.Drawing.Point(140, -1)
        TileItemElement6.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        TileItemElement6.Appearance.Hovered.Options.UseFont = True
        TileItemElement6.Appearance.Hovered.Options.UseTextOptions = True
        TileItemElement6.Appearance.Hovered.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement6.Appearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        TileItemElement6.Appearance.Normal.Options.UseFont = True
        TileItemElement6.Appearance.Normal.Options.UseTextOptions = True
        TileItemElement6.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement6.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileItemElement6.Appearance.Selected.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        TileItemElement6.Appearance.Selected.Options.UseFont = True
        TileItemElement6.Appearance.Selected.Options.UseTextOptions = True
        TileItemElement6.Appearance.Selected.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileItemElement6.Appearance.Selected.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement6.ImageOptions.ImageLocation = New System.Drawing.Point(-1, -1)
        TileItemElement6.MaxWidth = 149
        TileItemElement6.Text = "Κάντε κλίκ εδώ για να δείτε την λίστα με τα καταχωρημένα είδη"
        TileItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement6.TextLocation = New System.Drawing.Point(140, 30)
        TileItemElement7.Appearance.Hovered.Font = New System.Drawing.Font("Tahoma", 7.5625!)
        TileItemElement7.Appearance.Hovered.Options.UseFont = True
        TileItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.5625!)
        TileItemElement7.Appearance.Normal.Options.UseFont = True
        TileItemElement7.Appearance.Selected.Font = New System.Drawing.Font("Tahoma", 7.5625!)
        TileItemElement7.Appearance.Selected.Options.UseFont = True
        TileItemElement7.ImageOptions.Image = My.Resources.Resources.Router
        TileItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement7.ImageOptions.ImageLocation = New System.Drawing.Point(2, 6)
        TileItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileItemElement7.ImageOptions.ImageSize = New System.Drawing.Size(128, 128)
        TileItemElement7.MaxWidth = 0
        TileItemElement7.TextLocation = New System.Drawing.Point(-1, -1)
        Me.ProductionTile.Elements.Add(TileItemElement5)
        Me.ProductionTile.Elements.Add(TileItemElement6)
        Me.ProductionTile.Elements.Add(TileItemElement7)
        Me.ProductionTile.Group = "Δεδομένα"
        Me.ProductionTile.Name = "dx_tile_Production"
        Me.ProductionTile.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ProductionTile.Properties.ItemSize = CType(DevExpress.XtraEditors.TileItemSize.Wide, Nullable(Of DevExpress.XtraEditors.TileItemSize))
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 1000
        '
        'TrayIcon
        '
        Me.TrayIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TrayIcon.BalloonTipTitle = "RalvoRix by LorlaTor"
        Me.TrayIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.TrayIcon.Visible = True
        '
        'ToastManager
        '
        Me.ToastManager.ApplicationId = "9f3bfc47-052b-40c5-b52e-db49db68e398"
        '
        'DockingManager
        '
        Me.DockingManager.Form = Me
        Me.DockingManager.HiddenPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DebugDockPanel})
        Me.DockingManager.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'DebugDockPanel
        '
        Me.DebugDockPanel.Controls.Add(Me.DebugContainer)
        Me.DebugDockPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DebugDockPanel.ID = New System.Guid("a6204d18-61f1-4723-831c-c7e0b52001bd")
        Me.DebugDockPanel.Location = New System.Drawing.Point(1042, 0)
        Me.DebugDockPanel.Name = "dx_dp_Debug"
        Me.DebugDockPanel.Options.AllowDockAsTabbedDocument = False
        Me.DebugDockPanel.Options.AllowDockBottom = False
        Me.DebugDockPanel.Options.AllowDockFill = False
        Me.DebugDockPanel.Options.AllowDockLeft = False
        Me.DebugDockPanel.Options.AllowDockTop = False
        Me.DebugDockPanel.Options.AllowFloating = False
        Me.DebugDockPanel.Options.ShowCloseButton = False
        Me.DebugDockPanel.Options.ShowMaximizeButton = False
        Me.DebugDockPanel.Options.ShowMinimizeButton = False
        Me.DebugDockPanel.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DebugDockPanel.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DebugDockPanel.SavedIndex = 0
        Me.DebugDockPanel.Size = New System.Drawing.Size(200, 697)
        Me.DebugDockPanel.Text = "Καταχωρητές"
        Me.DebugDockPanel.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        '
        'DebugContainer
        '
        Me.DebugContainer.Controls.Add(Me.HtmlPanel)
        Me.DebugContainer.Location = New System.Drawing.Point(4, 26)
        Me.DebugContainer.Name = "ControlContainer1"
        Me.DebugContainer.Size = New System.Drawing.Size(193, 668)
        Me.DebugContainer.TabIndex = 0
        '
        'HtmlPanel
        '
        Me.HtmlPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlPanel.HtmlTemplate.Styles = resources.GetString("HtmlContentControl.HtmlTemplate.Styles")
        Me.HtmlPanel.HtmlTemplate.Template = resources.GetString("HtmlContentControl.HtmlTemplate.Template")
        Me.HtmlPanel.Location = New System.Drawing.Point(0, 0)
        Me.HtmlPanel.Name = "HtmlContentControl"
        Me.HtmlPanel.Size = New System.Drawing.Size(193, 668)
        Me.HtmlPanel.TabIndex = 1
        '
        'RegistersDockPanel
        '
        Me.RegistersDockPanel.Controls.Add(Me.RegistersContainer)
        Me.RegistersDockPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.RegistersDockPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.RegistersDockPanel.ID = New System.Guid("bb5aca1c-e144-45db-9088-0a423ead9b39")
        Me.RegistersDockPanel.Location = New System.Drawing.Point(521, 63)
        Me.RegistersDockPanel.Name = "dx_dp_Registers"
        Me.RegistersDockPanel.Options.AllowDockBottom = False
        Me.RegistersDockPanel.Options.AllowDockFill = False
        Me.RegistersDockPanel.Options.AllowDockLeft = False
        Me.RegistersDockPanel.Options.AllowDockTop = False
        Me.RegistersDockPanel.Options.AllowFloating = False
        Me.RegistersDockPanel.Options.FloatOnDblClick = False
        Me.RegistersDockPanel.Options.ResizeDirection = DevExpress.XtraBars.Docking.Helpers.ResizeDirection.Left
        Me.RegistersDockPanel.Options.ShowCloseButton = False
        Me.RegistersDockPanel.Options.ShowMaximizeButton = False
        Me.RegistersDockPanel.Options.ShowMinimizeButton = False
        Me.RegistersDockPanel.OriginalSize = New System.Drawing.Size(200, 200)
        Me.RegistersDockPanel.Size = New System.Drawing.Size(200, 570)
        Me.RegistersDockPanel.Text = "Καταχωρητές"
        '
        'RegistersContainer
        '
        Me.RegistersContainer.Location = New System.Drawing.Point(3, 26)
        Me.RegistersContainer.Name = "DockPanel1_Container"
        Me.RegistersContainer.Size = New System.Drawing.Size(194, 541)
        Me.RegistersContainer.TabIndex = 0
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1242, 697)
        Me.Controls.Add(Me.RegistersDockPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.IconOptions.Icon = CType(resources.GetObject("FrmMain.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.Text = "RalvoRix"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DocManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoginPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectDocument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductionPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductionDocument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfigDocument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfigTile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoriesTile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductionTile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToastManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockingManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DebugDockPanel.ResumeLayout(False)
        Me.DebugContainer.ResumeLayout(False)
        CType(Me.HtmlPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RegistersDockPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DocManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents WindowsView As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
    Friend WithEvents ConfigTile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents CategoriesTile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents ProductionTile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ProductionDocument As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents ConfigDocument As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents LoginPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents ConnectDocument As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents ProductionPage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents ToastManager As DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager
    Friend WithEvents DockingManager As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DebugDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DebugContainer As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents RegistersDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents RegistersContainer As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents HtmlPanel As DevExpress.XtraEditors.HtmlContentControl

End Class
