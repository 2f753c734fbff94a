<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Store
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.dx_lci_Buttons = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_Search = New DevExpress.XtraEditors.MRUEdit()
        Me.dx_lci_Search = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraUserControl = New DevExpress.XtraEditors.XtraUserControl()
        Me.DocumentManager = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.WindowsUIView = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me.components)
        Me.dx_PageGroup_Main = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.PageGroup(Me.components)
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FullInfos = New NortaVan.UI.Controls.uc_FullInfos()
        Me.dx_lci_Infos = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Buttons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Search.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_PageGroup_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Infos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.XtraUserControl)
        Me.LayoutControl.Controls.Add(Me.dx_te_Search)
        Me.LayoutControl.Controls.Add(Me.FullInfos)
        Me.LayoutControl.Controls.Add(Me.WindowsUIButtonPanel)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(796, 175, 600, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(1206, 751)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Buttons, Me.dx_lci_Infos, Me.dx_lci_Search, Me.LayoutControlItem1})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 365.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 270.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 90.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2})
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1206, 751)
        '
        'WindowsUIButtonPanel
        '
        Me.WindowsUIButtonPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.WindowsUIButtonPanel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(367, 663)
        Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
        Me.WindowsUIButtonPanel.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(567, 86)
        Me.WindowsUIButtonPanel.TabIndex = 5
        Me.WindowsUIButtonPanel.Text = "WindowsUIButtonPanel1"
        '
        'dx_lci_Buttons
        '
        Me.dx_lci_Buttons.Control = Me.WindowsUIButtonPanel
        Me.dx_lci_Buttons.Location = New System.Drawing.Point(365, 661)
        Me.dx_lci_Buttons.MaxSize = New System.Drawing.Size(0, 90)
        Me.dx_lci_Buttons.MinSize = New System.Drawing.Size(4, 90)
        Me.dx_lci_Buttons.Name = "dx_lci_Buttons"
        Me.dx_lci_Buttons.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Buttons.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Buttons.Size = New System.Drawing.Size(571, 90)
        Me.dx_lci_Buttons.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Buttons.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Buttons.TextVisible = False
        '
        'dx_te_Search
        '
        Me.dx_te_Search.Location = New System.Drawing.Point(948, 673)
        Me.dx_te_Search.Name = "dx_te_Search"
        Me.dx_te_Search.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_Search.Properties.Appearance.Options.UseFont = True
        Me.dx_te_Search.Properties.AutoHeight = False
        SerializableAppearanceObject1.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        SerializableAppearanceObject1.Options.UseFont = True
        SerializableAppearanceObject2.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        SerializableAppearanceObject2.Options.UseFont = True
        SerializableAppearanceObject3.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        SerializableAppearanceObject3.Options.UseFont = True
        SerializableAppearanceObject4.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        SerializableAppearanceObject4.Options.UseFont = True
        Me.dx_te_Search.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.dx_te_Search.Properties.NullText = "Για αναζήτηση κάντε κλίκ εδώ"
        Me.dx_te_Search.Properties.ValidateOnEnterKey = False
        Me.dx_te_Search.Size = New System.Drawing.Size(246, 50)
        Me.dx_te_Search.StyleController = Me.LayoutControl
        Me.dx_te_Search.TabIndex = 12
        Me.dx_te_Search.TabStop = False
        '
        'dx_lci_Search
        '
        Me.dx_lci_Search.Control = Me.dx_te_Search
        Me.dx_lci_Search.Location = New System.Drawing.Point(936, 661)
        Me.dx_lci_Search.Name = "dx_lci_Search"
        Me.dx_lci_Search.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Search.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Search.Size = New System.Drawing.Size(270, 90)
        Me.dx_lci_Search.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.dx_lci_Search.Text = "Αναζήτηση"
        Me.dx_lci_Search.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.dx_lci_Search.TextSize = New System.Drawing.Size(52, 13)
        '
        'XtraUserControl
        '
        Me.XtraUserControl.Location = New System.Drawing.Point(367, 2)
        Me.XtraUserControl.Name = "XtraUserControl"
        Me.XtraUserControl.Size = New System.Drawing.Size(837, 657)
        Me.XtraUserControl.TabIndex = 0
        '
        'DocumentManager
        '
        Me.DocumentManager.ContainerControl = Me.XtraUserControl
        Me.DocumentManager.View = Me.WindowsUIView
        Me.DocumentManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.WindowsUIView})
        '
        'WindowsUIView
        '
        Me.WindowsUIView.AddTileWhenCreatingDocument = DevExpress.Utils.DefaultBoolean.[False]
        Me.WindowsUIView.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.dx_PageGroup_Main})
        Me.WindowsUIView.DocumentSelectorProperties.ItemSortMode = DevExpress.XtraBars.Docking2010.Customization.ItemSortMode.ByProperty
        Me.WindowsUIView.DocumentSelectorProperties.ShowPreview = False
        Me.WindowsUIView.PageGroupProperties.HeaderOffset = -30
        Me.WindowsUIView.PageGroupProperties.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.WindowsUIView.PageGroupProperties.SwitchDocumentAnimationFrameInterval = 5000
        Me.WindowsUIView.PageGroupProperties.SwitchDocumentAnimationFramesCount = 500
        Me.WindowsUIView.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.[True]
        Me.WindowsUIView.UseSnappingEmulation = DevExpress.Utils.DefaultBoolean.[True]
        Me.WindowsUIView.UseSplashScreen = DevExpress.Utils.DefaultBoolean.[True]
        Me.WindowsUIView.UseTransitionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        '
        'dx_PageGroup_Main
        '
        Me.dx_PageGroup_Main.Caption = ""
        Me.dx_PageGroup_Main.ExcludeFromSearch = True
        Me.dx_PageGroup_Main.Name = "PageGroup"
        Me.dx_PageGroup_Main.Properties.AllowHtmlDrawHeaders = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_PageGroup_Main.Properties.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.dx_PageGroup_Main.Subtitle = ""
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.XtraUserControl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(365, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem1.Size = New System.Drawing.Size(841, 661)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'FullInfos
        '
        Me.FullInfos.Customer = Nothing
        Me.FullInfos.Location = New System.Drawing.Point(2, 2)
        Me.FullInfos.Name = "FullInfos"
        Me.FullInfos.Size = New System.Drawing.Size(361, 747)
        Me.FullInfos.TabIndex = 10
        '
        'dx_lci_Infos
        '
        Me.dx_lci_Infos.Control = Me.FullInfos
        Me.dx_lci_Infos.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Infos.Name = "dx_lci_Infos"
        Me.dx_lci_Infos.OptionsTableLayoutItem.RowSpan = 2
        Me.dx_lci_Infos.Size = New System.Drawing.Size(365, 751)
        Me.dx_lci_Infos.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Infos.TextVisible = False
        '
        'uc_Store
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Name = "uc_Store"
        Me.Size = New System.Drawing.Size(1206, 751)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Buttons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Search.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_PageGroup_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Infos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents dx_lci_Buttons As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FullInfos As uc_FullInfos
    Friend WithEvents dx_lci_Infos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_te_Search As DevExpress.XtraEditors.MRUEdit
    Friend WithEvents dx_lci_Search As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraUserControl As DevExpress.XtraEditors.XtraUserControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DocumentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents WindowsUIView As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
    Friend WithEvents dx_PageGroup_Main As DevExpress.XtraBars.Docking2010.Views.WindowsUI.PageGroup
End Class
