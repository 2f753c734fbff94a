Partial Class uc_SearchOptions
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions2 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim ButtonImageOptions3 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_SearchOptions))
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan3 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan4 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions3 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions4 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions5 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions6 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions7 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Me.colCounter = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colLogo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colCodeAndName = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colRegion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colHomePhone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colMobilePhone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.col_Date = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colAddress = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.dx_chk_SearchOnInactive = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_Discontinued = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Name = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_Names = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lcg_Criteria = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_Address = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_Address = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_Counter = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_Counter = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_Phones = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_Phones = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_AreaCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_AreaCode = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_Region = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_Region = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_Remarks = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_Remarks = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_ViewOnMap = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chk_ViewOnMap = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_Docs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_Docs = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_lci_Code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_code = New DevExpress.XtraEditors.ButtonEdit()
        Me.dx_cli_Search = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Search = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.TileView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colWorkPhone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colOtherPhone = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFoundAs = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFullName = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colLat = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colLon = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colReceipts = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colDeliveries = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colGeocoded = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFoundedAs = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colGroupCaption = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.dx_lci_Results = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lcg_Results = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_sb_Clear = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_cli_Clear = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lcg_Buttons = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.dx_lci_wbp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AdornerUIManager = New DevExpress.Utils.VisualEffects.AdornerUIManager(Me.components)
        Me.Guide1 = New DevExpress.Utils.VisualEffects.Guide()
        Me.Guide2 = New DevExpress.Utils.VisualEffects.Guide()
        Me.Guide3 = New DevExpress.Utils.VisualEffects.Guide()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_SearchOnInactive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Discontinued, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_Names.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Criteria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Address, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_Address.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Counter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_Counter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Phones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_Phones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_AreaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_AreaCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Region, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_Region.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Remarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_Remarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_ViewOnMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_ViewOnMap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Docs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_Docs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cli_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cli_Clear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Buttons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_wbp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdornerUIManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.WindowsUIButtonPanel)
        Me.LayoutControl.Controls.Add(Me.dx_chk_ViewOnMap)
        Me.LayoutControl.Controls.Add(Me.dx_be_Region)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Clear)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.dx_be_AreaCode)
        Me.LayoutControl.Controls.Add(Me.dx_be_Counter)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Search)
        Me.LayoutControl.Controls.Add(Me.dx_be_code)
        Me.LayoutControl.Controls.Add(Me.dx_be_Docs)
        Me.LayoutControl.Controls.Add(Me.dx_be_Remarks)
        Me.LayoutControl.Controls.Add(Me.dx_be_Address)
        Me.LayoutControl.Controls.Add(Me.dx_be_Phones)
        Me.LayoutControl.Controls.Add(Me.dx_chk_SearchOnInactive)
        Me.LayoutControl.Controls.Add(Me.dx_be_Names)
        Me.LayoutControl.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Docs, Me.dx_lci_Code, Me.dx_lcg_Buttons})
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1007, 121, 722, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.Always
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.CustomSize
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(418, 760)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lcg_Criteria, Me.dx_lcg_Results, Me.dx_lci_wbp})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 2, 2)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(418, 760)
        '
        'colCounter
        '
        Me.colCounter.FieldName = "Counter"
        Me.colCounter.Name = "colCounter"
        Me.colCounter.Visible = True
        Me.colCounter.VisibleIndex = 0
        '
        'colLogo
        '
        Me.colLogo.FieldName = "Customer.Branch.Icon"
        Me.colLogo.ImageOptions.Alignment = System.Drawing.StringAlignment.Center
        Me.colLogo.MaxWidth = 60
        Me.colLogo.MinWidth = 60
        Me.colLogo.Name = "colLogo"
        Me.colLogo.OptionsColumn.AllowSize = False
        Me.colLogo.OptionsColumn.FixedWidth = True
        Me.colLogo.Visible = True
        Me.colLogo.VisibleIndex = 18
        Me.colLogo.Width = 60
        '
        'colCodeAndName
        '
        Me.colCodeAndName.AppearanceCell.Options.UseTextOptions = True
        Me.colCodeAndName.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.colCodeAndName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colCodeAndName.Caption = "Ονοματεπώνυμο"
        Me.colCodeAndName.FieldName = "FullName"
        Me.colCodeAndName.Name = "colCodeAndName"
        Me.colCodeAndName.Visible = True
        Me.colCodeAndName.VisibleIndex = 14
        '
        'colRegion
        '
        Me.colRegion.AppearanceCell.Options.UseTextOptions = True
        Me.colRegion.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.colRegion.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colRegion.Caption = "Περιοχή"
        Me.colRegion.FieldName = "Region"
        Me.colRegion.MinWidth = 150
        Me.colRegion.Name = "colRegion"
        Me.colRegion.Visible = True
        Me.colRegion.VisibleIndex = 1
        '
        'colHomePhone
        '
        Me.colHomePhone.AppearanceCell.Options.UseTextOptions = True
        Me.colHomePhone.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.colHomePhone.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colHomePhone.Caption = "Τηλέφωνο"
        Me.colHomePhone.FieldName = "HomePhone"
        Me.colHomePhone.Name = "colHomePhone"
        Me.colHomePhone.Visible = True
        Me.colHomePhone.VisibleIndex = 3
        '
        'colMobilePhone
        '
        Me.colMobilePhone.AppearanceCell.Options.UseTextOptions = True
        Me.colMobilePhone.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.colMobilePhone.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colMobilePhone.Caption = "Κινητό"
        Me.colMobilePhone.FieldName = "MobilePhone"
        Me.colMobilePhone.Name = "colMobilePhone"
        Me.colMobilePhone.Visible = True
        Me.colMobilePhone.VisibleIndex = 5
        '
        'col_Date
        '
        Me.col_Date.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.col_Date.AppearanceCell.Options.UseFont = True
        Me.col_Date.AppearanceCell.Options.UseTextOptions = True
        Me.col_Date.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.col_Date.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.col_Date.Caption = "Ημερομηνία"
        Me.col_Date.FieldName = "OrderDate"
        Me.col_Date.Name = "col_Date"
        Me.col_Date.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.col_Date.Visible = True
        Me.col_Date.VisibleIndex = 17
        '
        'colAddress
        '
        Me.colAddress.AppearanceCell.Options.UseTextOptions = True
        Me.colAddress.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.colAddress.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colAddress.Caption = "Διεύθυνση"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.MinWidth = 150
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 2
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        Me.RepositoryItemImageEdit1.ShowMenu = False
        Me.RepositoryItemImageEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'dx_chk_SearchOnInactive
        '
        Me.dx_chk_SearchOnInactive.AutoSizeInLayoutControl = True
        Me.dx_chk_SearchOnInactive.EnterMoveNextControl = True
        Me.dx_chk_SearchOnInactive.Location = New System.Drawing.Point(340, 170)
        Me.dx_chk_SearchOnInactive.Name = "dx_chk_SearchOnInactive"
        Me.dx_chk_SearchOnInactive.Properties.Caption = ""
        Me.dx_chk_SearchOnInactive.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch3Style
        Me.dx_chk_SearchOnInactive.Properties.FullFocusRect = True
        Me.dx_chk_SearchOnInactive.Size = New System.Drawing.Size(22, 22)
        Me.dx_chk_SearchOnInactive.StyleController = Me.LayoutControl
        Me.dx_chk_SearchOnInactive.TabIndex = 4
        Me.dx_chk_SearchOnInactive.TabStop = False
        '
        'dx_lci_Discontinued
        '
        Me.dx_lci_Discontinued.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_lci_Discontinued.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lci_Discontinued.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lci_Discontinued.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_lci_Discontinued.Control = Me.dx_chk_SearchOnInactive
        Me.dx_lci_Discontinued.Location = New System.Drawing.Point(321, 126)
        Me.dx_lci_Discontinued.Name = "dx_lci_Discontinued"
        Me.dx_lci_Discontinued.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lci_Discontinued.Size = New System.Drawing.Size(49, 42)
        Me.dx_lci_Discontinued.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Discontinued.Text = "Ανενεργοί"
        Me.dx_lci_Discontinued.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Discontinued.TextSize = New System.Drawing.Size(49, 13)
        '
        'dx_lci_Name
        '
        Me.dx_lci_Name.Control = Me.dx_be_Names
        Me.dx_lci_Name.Location = New System.Drawing.Point(0, 42)
        Me.dx_lci_Name.Name = "dx_lci_Name"
        Me.dx_lci_Name.Size = New System.Drawing.Size(406, 42)
        Me.dx_lci_Name.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Name.TextVisible = False
        '
        'dx_be_Names
        '
        Me.dx_be_Names.Location = New System.Drawing.Point(8, 86)
        Me.dx_be_Names.Name = "dx_be_Names"
        Me.dx_be_Names.Properties.AdvancedModeOptions.Label = "Ονοματεπώνυμο / Επωνυμία"
        Me.dx_be_Names.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Names.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dx_be_Names.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Names.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_Names.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, SerializableAppearanceObject14, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_Names.Properties.EditValueChangedDelay = 1000
        Me.dx_be_Names.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_be_Names.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_Names.Size = New System.Drawing.Size(402, 38)
        Me.dx_be_Names.StyleController = Me.LayoutControl
        Me.dx_be_Names.TabIndex = 0
        '
        'dx_lcg_Criteria
        '
        Me.dx_lcg_Criteria.AppearanceGroup.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lcg_Criteria.AppearanceGroup.Options.UseFont = True
        Me.dx_lcg_Criteria.CaptionImageOptions.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lcg_Criteria.CaptionImageOptions.SvgImage = CType(resources.GetObject("dx_lcg_Criteria.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ButtonImageOptions1.Location = DevExpress.XtraEditors.ButtonPanel.ImageLocation.Default
        ButtonImageOptions1.SvgImage = CType(resources.GetObject("ButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ButtonImageOptions2.Location = DevExpress.XtraEditors.ButtonPanel.ImageLocation.Default
        ButtonImageOptions2.SvgImage = CType(resources.GetObject("ButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ButtonImageOptions3.SvgImage = CType(resources.GetObject("ButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_lcg_Criteria.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Button", False, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, CType(0, Short), -1), New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Button", False, ButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, CType(1, Short), -1), New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Αυτόματα", False, ButtonImageOptions3, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, True, True, CType(99, Short), 0)})
        Me.dx_lcg_Criteria.ExpandButtonVisible = True
        Me.dx_lcg_Criteria.ExpandOnDoubleClick = True
        Me.dx_lcg_Criteria.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.dx_lcg_Criteria.HeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.dx_lcg_Criteria.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Address, Me.dx_lci_Counter, Me.dx_lci_Phones, Me.dx_lci_AreaCode, Me.dx_lci_Region, Me.dx_lci_Name, Me.dx_lci_Remarks, Me.dx_lci_Discontinued, Me.dx_lci_ViewOnMap})
        Me.dx_lcg_Criteria.Location = New System.Drawing.Point(0, 0)
        Me.dx_lcg_Criteria.Name = "dx_lcg_Criteria"
        Me.dx_lcg_Criteria.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 2, 2)
        Me.dx_lcg_Criteria.ShowInCustomizationForm = False
        Me.dx_lcg_Criteria.Size = New System.Drawing.Size(412, 212)
        Me.dx_lcg_Criteria.StartNewLine = True
        Me.dx_lcg_Criteria.Text = "Αναζήτηση πελάτη"
        '
        'dx_lci_Address
        '
        Me.dx_lci_Address.Control = Me.dx_be_Address
        Me.dx_lci_Address.Location = New System.Drawing.Point(0, 84)
        Me.dx_lci_Address.Name = "dx_lci_Address"
        Me.dx_lci_Address.Size = New System.Drawing.Size(198, 42)
        Me.dx_lci_Address.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Address.TextVisible = False
        '
        'dx_be_Address
        '
        Me.dx_be_Address.Location = New System.Drawing.Point(8, 128)
        Me.dx_be_Address.Name = "dx_be_Address"
        Me.dx_be_Address.Properties.AdvancedModeOptions.Label = "Διεύθυνση"
        Me.dx_be_Address.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Address.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dx_be_Address.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Address.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions8.SvgImage = CType(resources.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_Address.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, SerializableAppearanceObject16, SerializableAppearanceObject17, SerializableAppearanceObject18, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_Address.Properties.EditValueChangedDelay = 1000
        Me.dx_be_Address.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_be_Address.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_Address.Size = New System.Drawing.Size(194, 38)
        Me.dx_be_Address.StyleController = Me.LayoutControl
        Me.dx_be_Address.TabIndex = 2
        '
        'dx_lci_Counter
        '
        Me.dx_lci_Counter.Control = Me.dx_be_Counter
        Me.dx_lci_Counter.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Counter.Name = "dx_lci_Counter"
        Me.dx_lci_Counter.Size = New System.Drawing.Size(210, 42)
        Me.dx_lci_Counter.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Counter.TextVisible = False
        '
        'dx_be_Counter
        '
        Me.dx_be_Counter.Location = New System.Drawing.Point(8, 44)
        Me.dx_be_Counter.Name = "dx_be_Counter"
        Me.dx_be_Counter.Properties.AdvancedModeOptions.Label = "Κωδικός  / Δελτίο / Είδος"
        Me.dx_be_Counter.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Counter.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dx_be_Counter.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Counter.Properties.Appearance.Options.UseFont = True
        Me.dx_be_Counter.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_be_Counter.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_Counter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_Counter.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.dx_be_Counter.Properties.MaskSettings.Set("mask", "\d?\d?\d?\d?\d?\d?\d?\d?\d?\d?\d?\d?")
        Me.dx_be_Counter.Properties.MaskSettings.Set("MaskManagerSignature", "ignoreMaskBlank=True")
        Me.dx_be_Counter.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_Counter.Size = New System.Drawing.Size(206, 38)
        Me.dx_be_Counter.StyleController = Me.LayoutControl
        Me.dx_be_Counter.TabIndex = 9
        '
        'dx_lci_Phones
        '
        Me.dx_lci_Phones.Control = Me.dx_be_Phones
        Me.dx_lci_Phones.Location = New System.Drawing.Point(210, 0)
        Me.dx_lci_Phones.Name = "dx_lci_Phones"
        Me.dx_lci_Phones.Size = New System.Drawing.Size(196, 42)
        Me.dx_lci_Phones.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Phones.TextVisible = False
        '
        'dx_be_Phones
        '
        Me.dx_be_Phones.EditValue = ""
        Me.dx_be_Phones.Location = New System.Drawing.Point(218, 44)
        Me.dx_be_Phones.Name = "dx_be_Phones"
        Me.dx_be_Phones.Properties.AdvancedModeOptions.Label = "Τηλέφωνα"
        Me.dx_be_Phones.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Phones.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dx_be_Phones.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Phones.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions9.SvgImage = CType(resources.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_Phones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, SerializableAppearanceObject20, SerializableAppearanceObject21, SerializableAppearanceObject22, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_Phones.Properties.EditValueChangedDelay = 1000
        Me.dx_be_Phones.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_be_Phones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_Phones.Size = New System.Drawing.Size(192, 38)
        Me.dx_be_Phones.StyleController = Me.LayoutControl
        Me.dx_be_Phones.TabIndex = 1
        '
        'dx_lci_AreaCode
        '
        Me.dx_lci_AreaCode.Control = Me.dx_be_AreaCode
        Me.dx_lci_AreaCode.Location = New System.Drawing.Point(337, 84)
        Me.dx_lci_AreaCode.Name = "dx_lci_AreaCode"
        Me.dx_lci_AreaCode.Size = New System.Drawing.Size(69, 42)
        Me.dx_lci_AreaCode.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_AreaCode.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_AreaCode.TextVisible = False
        '
        'dx_be_AreaCode
        '
        Me.dx_be_AreaCode.Location = New System.Drawing.Point(345, 128)
        Me.dx_be_AreaCode.Name = "dx_be_AreaCode"
        Me.dx_be_AreaCode.Properties.AdvancedModeOptions.Label = "Τ.Κ."
        Me.dx_be_AreaCode.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_AreaCode.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dx_be_AreaCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_AreaCode.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_AreaCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, SerializableAppearanceObject26, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_AreaCode.Properties.EditValueChangedDelay = 1000
        Me.dx_be_AreaCode.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_be_AreaCode.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.dx_be_AreaCode.Properties.MaskSettings.[Set]("mask", "\d\d\d\d\d")
        Me.dx_be_AreaCode.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_AreaCode.Size = New System.Drawing.Size(65, 38)
        Me.dx_be_AreaCode.StyleController = Me.LayoutControl
        Me.dx_be_AreaCode.TabIndex = 10
        '
        'dx_lci_Region
        '
        Me.dx_lci_Region.Control = Me.dx_be_Region
        Me.dx_lci_Region.Location = New System.Drawing.Point(198, 84)
        Me.dx_lci_Region.Name = "dx_lci_Region"
        Me.dx_lci_Region.Size = New System.Drawing.Size(139, 42)
        Me.dx_lci_Region.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Region.TextVisible = False
        '
        'dx_be_Region
        '
        Me.dx_be_Region.Location = New System.Drawing.Point(206, 128)
        Me.dx_be_Region.Name = "dx_be_Region"
        Me.dx_be_Region.Properties.AdvancedModeOptions.Label = "Περιοχή"
        Me.dx_be_Region.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Region.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dx_be_Region.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Region.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_Region.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_Region.Properties.EditValueChangedDelay = 1000
        Me.dx_be_Region.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_be_Region.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_Region.Size = New System.Drawing.Size(135, 38)
        Me.dx_be_Region.StyleController = Me.LayoutControl
        Me.dx_be_Region.TabIndex = 13
        '
        'dx_lci_Remarks
        '
        Me.dx_lci_Remarks.Control = Me.dx_be_Remarks
        Me.dx_lci_Remarks.Location = New System.Drawing.Point(0, 126)
        Me.dx_lci_Remarks.Name = "dx_lci_Remarks"
        Me.dx_lci_Remarks.Size = New System.Drawing.Size(321, 42)
        Me.dx_lci_Remarks.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Remarks.TextVisible = False
        '
        'dx_be_Remarks
        '
        Me.dx_be_Remarks.Location = New System.Drawing.Point(8, 170)
        Me.dx_be_Remarks.Name = "dx_be_Remarks"
        Me.dx_be_Remarks.Properties.AdvancedModeOptions.Label = "Παρατηρήσεις"
        Me.dx_be_Remarks.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Remarks.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dx_be_Remarks.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_be_Remarks.Properties.Appearance.Options.UseFont = True
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_Remarks.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject31, SerializableAppearanceObject32, SerializableAppearanceObject33, SerializableAppearanceObject34, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_Remarks.Properties.EditValueChangedDelay = 1000
        Me.dx_be_Remarks.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_be_Remarks.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_Remarks.Size = New System.Drawing.Size(317, 38)
        Me.dx_be_Remarks.StyleController = Me.LayoutControl
        Me.dx_be_Remarks.TabIndex = 3
        '
        'dx_lci_ViewOnMap
        '
        Me.dx_lci_ViewOnMap.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lci_ViewOnMap.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_lci_ViewOnMap.Control = Me.dx_chk_ViewOnMap
        Me.dx_lci_ViewOnMap.Location = New System.Drawing.Point(370, 126)
        Me.dx_lci_ViewOnMap.Name = "dx_lci_ViewOnMap"
        Me.dx_lci_ViewOnMap.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lci_ViewOnMap.Size = New System.Drawing.Size(36, 42)
        Me.dx_lci_ViewOnMap.Text = "Χάρτης"
        Me.dx_lci_ViewOnMap.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_ViewOnMap.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_ViewOnMap.TextVisible = False
        '
        'dx_chk_ViewOnMap
        '
        Me.dx_chk_ViewOnMap.AutoSizeInLayoutControl = True
        Me.dx_chk_ViewOnMap.Location = New System.Drawing.Point(376, 171)
        Me.dx_chk_ViewOnMap.Name = "dx_chk_ViewOnMap"
        Me.dx_chk_ViewOnMap.Properties.Caption = ""
        Me.dx_chk_ViewOnMap.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox2
        Me.dx_chk_ViewOnMap.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Red
        Me.dx_chk_ViewOnMap.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Silver
        Me.dx_chk_ViewOnMap.Properties.ImageOptions.SvgImageChecked = CType(resources.GetObject("dx_chk_ViewOnMap.Properties.ImageOptions.SvgImageChecked"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_chk_ViewOnMap.Properties.ImageOptions.SvgImageUnchecked = CType(resources.GetObject("dx_chk_ViewOnMap.Properties.ImageOptions.SvgImageUnchecked"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_chk_ViewOnMap.Size = New System.Drawing.Size(36, 36)
        Me.dx_chk_ViewOnMap.StyleController = Me.LayoutControl
        Me.dx_chk_ViewOnMap.TabIndex = 14
        '
        'dx_lci_Docs
        '
        Me.dx_lci_Docs.Control = Me.dx_be_Docs
        Me.dx_lci_Docs.Location = New System.Drawing.Point(0, 152)
        Me.dx_lci_Docs.Name = "dx_lci_Docs"
        Me.dx_lci_Docs.Size = New System.Drawing.Size(154, 38)
        Me.dx_lci_Docs.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Docs.TextVisible = False
        Me.dx_lci_Docs.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'dx_be_Docs
        '
        Me.dx_be_Docs.EnterMoveNextControl = True
        Me.dx_be_Docs.Location = New System.Drawing.Point(10, 183)
        Me.dx_be_Docs.Name = "dx_be_Docs"
        Me.dx_be_Docs.Properties.AdvancedModeOptions.Label = "Δελτίο"
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_Docs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject35, SerializableAppearanceObject36, SerializableAppearanceObject37, SerializableAppearanceObject38, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_Docs.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.dx_be_Docs.Properties.MaskSettings.Set("mask", "\d?\d?\d?\d?\d?\d?\d?\d?")
        Me.dx_be_Docs.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_Docs.Size = New System.Drawing.Size(150, 34)
        Me.dx_be_Docs.StyleController = Me.LayoutControl
        Me.dx_be_Docs.TabIndex = 5
        '
        'dx_lci_Code
        '
        Me.dx_lci_Code.Control = Me.dx_be_code
        Me.dx_lci_Code.Location = New System.Drawing.Point(0, 152)
        Me.dx_lci_Code.Name = "dx_lci_Code"
        Me.dx_lci_Code.Size = New System.Drawing.Size(304, 38)
        Me.dx_lci_Code.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Code.TextVisible = False
        Me.dx_lci_Code.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'dx_be_code
        '
        Me.dx_be_code.EnterMoveNextControl = True
        Me.dx_be_code.Location = New System.Drawing.Point(10, 183)
        Me.dx_be_code.Name = "dx_be_code"
        Me.dx_be_code.Properties.AdvancedModeOptions.Label = "Κωδικός είδους"
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_be_code.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject39, SerializableAppearanceObject40, SerializableAppearanceObject41, SerializableAppearanceObject42, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.dx_be_code.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegularMaskManager))
        Me.dx_be_code.Properties.MaskSettings.Set("mask", "\d?\d?\d?\d?\d?\d?\d?\d?\d?\d?\d?\d?")
        Me.dx_be_code.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_be_code.Size = New System.Drawing.Size(300, 34)
        Me.dx_be_code.StyleController = Me.LayoutControl
        Me.dx_be_code.TabIndex = 6
        '
        'dx_cli_Search
        '
        Me.dx_cli_Search.Control = Me.dx_sb_Search
        Me.dx_cli_Search.Location = New System.Drawing.Point(0, 0)
        Me.dx_cli_Search.MaxSize = New System.Drawing.Size(0, 60)
        Me.dx_cli_Search.MinSize = New System.Drawing.Size(140, 49)
        Me.dx_cli_Search.Name = "dx_cli_Search"
        Me.dx_cli_Search.Size = New System.Drawing.Size(195, 54)
        Me.dx_cli_Search.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.dx_cli_Search.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_cli_Search.TextVisible = False
        '
        'dx_sb_Search
        '
        Me.dx_sb_Search.ImageOptions.SvgImage = CType(resources.GetObject("dx_sb_Search.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_sb_Search.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_sb_Search.Location = New System.Drawing.Point(15, 211)
        Me.dx_sb_Search.Name = "dx_sb_Search"
        Me.dx_sb_Search.Size = New System.Drawing.Size(191, 50)
        Me.dx_sb_Search.StyleController = Me.LayoutControl
        Me.dx_sb_Search.TabIndex = 7
        Me.dx_sb_Search.Text = "Αναζήτηση"
        '
        'GridControl
        '
        Me.GridControl.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridControl.Location = New System.Drawing.Point(6, 284)
        Me.GridControl.MainView = Me.TileView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemImageEdit1})
        Me.GridControl.Size = New System.Drawing.Size(406, 471)
        Me.GridControl.TabIndex = 11
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView})
        '
        'TileView
        '
        Me.TileView.Appearance.ItemFocused.BackColor = System.Drawing.Color.Orange
        Me.TileView.Appearance.ItemFocused.Options.UseBackColor = True
        Me.TileView.Appearance.ItemSelected.BackColor = System.Drawing.Color.Orange
        Me.TileView.Appearance.ItemSelected.Options.UseBackColor = True
        Me.TileView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCounter, Me.colRegion, Me.colAddress, Me.colHomePhone, Me.colWorkPhone, Me.colMobilePhone, Me.colOtherPhone, Me.colFoundAs, Me.colFullName, Me.colLat, Me.colLon, Me.colReceipts, Me.colDeliveries, Me.colGeocoded, Me.colCodeAndName, Me.colFoundedAs, Me.colGroupCaption, Me.col_Date, Me.colLogo})
        Me.TileView.ColumnSet.CheckedColumn = Me.colGeocoded
        Me.TileView.ColumnSet.GroupColumn = Me.colGroupCaption
        Me.TileView.GridControl = Me.GridControl
        Me.TileView.Name = "TileView"
        Me.TileView.OptionsFind.AllowFindPanel = False
        Me.TileView.OptionsFind.AllowMruItems = False
        Me.TileView.OptionsFind.ShowFindButton = False
        Me.TileView.OptionsTiles.ColumnCount = 1
        Me.TileView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileView.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView.OptionsTiles.IndentBetweenItems = 0
        Me.TileView.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Outer
        Me.TileView.OptionsTiles.ItemSize = New System.Drawing.Size(390, 80)
        Me.TileView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.TileView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileView.OptionsTiles.RowCount = 0
        Me.TileView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colGroupCaption, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.col_Date, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCodeAndName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'TileColumn1
        '
        TableColumnDefinition1.Length.Value = 77.0R
        '
        'TileColumn2
        '
        TableColumnDefinition2.Length.Value = 92.0R
        '
        'TileColumn3
        '
        TableColumnDefinition3.Length.Value = 86.0R
        '
        'TileColumn4
        '
        TableColumnDefinition4.Length.Value = 61.0R
        '
        'TileColumn5
        '
        TableColumnDefinition5.Length.Value = 74.0R
        Me.TileView.TileColumns.Add(TableColumnDefinition1)
        Me.TileView.TileColumns.Add(TableColumnDefinition2)
        Me.TileView.TileColumns.Add(TableColumnDefinition3)
        Me.TileView.TileColumns.Add(TableColumnDefinition4)
        Me.TileView.TileColumns.Add(TableColumnDefinition5)
        '
        'TileRow1
        '
        TableRowDefinition1.Length.Value = 28.0R
        '
        'TileRow2
        '
        TableRowDefinition2.Length.Value = 23.0R
        '
        'TileRow3
        '
        TableRowDefinition3.Length.Value = 23.0R
        Me.TileView.TileRows.Add(TableRowDefinition1)
        Me.TileView.TileRows.Add(TableRowDefinition2)
        Me.TileView.TileRows.Add(TableRowDefinition3)
        TableSpan1.RowIndex = 1
        TableSpan1.RowSpan = 2
        TableSpan2.ColumnIndex = 1
        TableSpan2.ColumnSpan = 4
        TableSpan3.ColumnIndex = 3
        TableSpan3.ColumnSpan = 2
        TableSpan3.RowIndex = 1
        TableSpan4.ColumnIndex = 1
        TableSpan4.ColumnSpan = 2
        TableSpan4.RowIndex = 1
        Me.TileView.TileSpans.Add(TableSpan1)
        Me.TileView.TileSpans.Add(TableSpan2)
        Me.TileView.TileSpans.Add(TableSpan3)
        Me.TileView.TileSpans.Add(TableSpan4)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TileViewItemElement1.Appearance.Normal.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        TileViewItemElement1.Column = Me.colCounter
        TileViewItemElement1.Text = "colCounter"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Column = Me.colLogo
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.ImageOptions.ImageSize = New System.Drawing.Size(50, 50)
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "colLogo"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Width = 60
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement3.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        TileViewItemElement3.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement3.Column = Me.colCodeAndName
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.Text = "colCodeAndName"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Column = Me.colRegion
        TileViewItemElement4.ColumnIndex = 3
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.Text = "colRegion"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.colHomePhone
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.RowIndex = 2
        TileViewItemElement5.Text = "colHomePhone"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.colMobilePhone
        TileViewItemElement6.ColumnIndex = 2
        TileViewItemElement6.RowIndex = 2
        TileViewItemElement6.Text = "colMobilePhone"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement7.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TileViewItemElement7.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        TileViewItemElement7.Appearance.Normal.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        TileViewItemElement7.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement7.Column = Me.col_Date
        TileViewItemElement7.ColumnIndex = 4
        TileViewItemElement7.RowIndex = 2
        TileViewItemElement7.Text = "col_Date"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.Column = Me.colAddress
        TileViewItemElement8.ColumnIndex = 1
        TileViewItemElement8.RowIndex = 1
        TileViewItemElement8.Text = "colAddress"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        Me.TileView.TileTemplate.Add(TileViewItemElement1)
        Me.TileView.TileTemplate.Add(TileViewItemElement2)
        Me.TileView.TileTemplate.Add(TileViewItemElement3)
        Me.TileView.TileTemplate.Add(TileViewItemElement4)
        Me.TileView.TileTemplate.Add(TileViewItemElement5)
        Me.TileView.TileTemplate.Add(TileViewItemElement6)
        Me.TileView.TileTemplate.Add(TileViewItemElement7)
        Me.TileView.TileTemplate.Add(TileViewItemElement8)
        '
        'colWorkPhone
        '
        Me.colWorkPhone.AppearanceCell.Options.UseTextOptions = True
        Me.colWorkPhone.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.colWorkPhone.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colWorkPhone.FieldName = "WorkPhone"
        Me.colWorkPhone.Name = "colWorkPhone"
        Me.colWorkPhone.Visible = True
        Me.colWorkPhone.VisibleIndex = 4
        '
        'colOtherPhone
        '
        Me.colOtherPhone.AppearanceCell.Options.UseTextOptions = True
        Me.colOtherPhone.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.colOtherPhone.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colOtherPhone.FieldName = "OtherPhone"
        Me.colOtherPhone.Name = "colOtherPhone"
        Me.colOtherPhone.Visible = True
        Me.colOtherPhone.VisibleIndex = 6
        '
        'colFoundAs
        '
        Me.colFoundAs.FieldName = "FoundAs"
        Me.colFoundAs.Name = "colFoundAs"
        Me.colFoundAs.Visible = True
        Me.colFoundAs.VisibleIndex = 7
        '
        'colFullName
        '
        Me.colFullName.FieldName = "FullName"
        Me.colFullName.Name = "colFullName"
        Me.colFullName.Visible = True
        Me.colFullName.VisibleIndex = 8
        '
        'colLat
        '
        Me.colLat.FieldName = "Lat"
        Me.colLat.Name = "colLat"
        Me.colLat.Visible = True
        Me.colLat.VisibleIndex = 9
        '
        'colLon
        '
        Me.colLon.FieldName = "Lon"
        Me.colLon.Name = "colLon"
        Me.colLon.Visible = True
        Me.colLon.VisibleIndex = 10
        '
        'colReceipts
        '
        Me.colReceipts.FieldName = "Receipts"
        Me.colReceipts.Name = "colReceipts"
        Me.colReceipts.Visible = True
        Me.colReceipts.VisibleIndex = 11
        '
        'colDeliveries
        '
        Me.colDeliveries.FieldName = "Deliveries"
        Me.colDeliveries.Name = "colDeliveries"
        Me.colDeliveries.Visible = True
        Me.colDeliveries.VisibleIndex = 12
        '
        'colGeocoded
        '
        Me.colGeocoded.FieldName = "Geocoded"
        Me.colGeocoded.Name = "colGeocoded"
        Me.colGeocoded.Visible = True
        Me.colGeocoded.VisibleIndex = 13
        '
        'colFoundedAs
        '
        Me.colFoundedAs.Caption = "Βρέθηκε ως .."
        Me.colFoundedAs.FieldName = "FoundedAs"
        Me.colFoundedAs.FieldNameSortGroup = "FoundedAs"
        Me.colFoundedAs.Name = "colFoundedAs"
        Me.colFoundedAs.Visible = True
        Me.colFoundedAs.VisibleIndex = 15
        '
        'colGroupCaption
        '
        Me.colGroupCaption.Caption = "Τίτλος ομάδας"
        Me.colGroupCaption.FieldName = "Caption"
        Me.colGroupCaption.Name = "colGroupCaption"
        Me.colGroupCaption.Visible = True
        Me.colGroupCaption.VisibleIndex = 16
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject43, SerializableAppearanceObject44, SerializableAppearanceObject45, SerializableAppearanceObject46, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Αγνωστο", CType(0, Short), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Κωδικός", CType(1, Short), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Πελάτης", CType(2, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Χαλί", CType(3, Short), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Παραλαβή", CType(4, Short), 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Παράδοση", CType(5, Short), 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'dx_lci_Results
        '
        Me.dx_lci_Results.Control = Me.GridControl
        Me.dx_lci_Results.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Results.Name = "dx_lci_Results"
        Me.dx_lci_Results.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lci_Results.Size = New System.Drawing.Size(406, 471)
        Me.dx_lci_Results.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Results.TextVisible = False
        '
        'dx_lcg_Results
        '
        Me.dx_lcg_Results.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Results})
        Me.dx_lcg_Results.Location = New System.Drawing.Point(0, 258)
        Me.dx_lcg_Results.Name = "dx_lcg_Results"
        Me.dx_lcg_Results.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lcg_Results.Size = New System.Drawing.Size(412, 498)
        Me.dx_lcg_Results.Text = "Αποτελέσματα"
        '
        'dx_sb_Clear
        '
        Me.dx_sb_Clear.ImageOptions.SvgImage = CType(resources.GetObject("dx_sb_Clear.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_sb_Clear.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.dx_sb_Clear.Location = New System.Drawing.Point(210, 211)
        Me.dx_sb_Clear.Name = "dx_sb_Clear"
        Me.dx_sb_Clear.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_sb_Clear.Size = New System.Drawing.Size(193, 50)
        Me.dx_sb_Clear.StyleController = Me.LayoutControl
        Me.dx_sb_Clear.TabIndex = 12
        Me.dx_sb_Clear.Text = "Καθαρισμός"
        '
        'dx_cli_Clear
        '
        Me.dx_cli_Clear.Control = Me.dx_sb_Clear
        Me.dx_cli_Clear.Location = New System.Drawing.Point(195, 0)
        Me.dx_cli_Clear.MaxSize = New System.Drawing.Size(0, 103)
        Me.dx_cli_Clear.MinSize = New System.Drawing.Size(140, 49)
        Me.dx_cli_Clear.Name = "dx_cli_Clear"
        Me.dx_cli_Clear.Size = New System.Drawing.Size(197, 54)
        Me.dx_cli_Clear.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.dx_cli_Clear.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_cli_Clear.TextVisible = False
        '
        'dx_lcg_Buttons
        '
        Me.dx_lcg_Buttons.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_cli_Search, Me.dx_cli_Clear})
        Me.dx_lcg_Buttons.Location = New System.Drawing.Point(0, 198)
        Me.dx_lcg_Buttons.Name = "dx_lcg_Buttons"
        Me.dx_lcg_Buttons.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 6, 6)
        Me.dx_lcg_Buttons.Size = New System.Drawing.Size(412, 72)
        Me.dx_lcg_Buttons.TextVisible = False
        Me.dx_lcg_Buttons.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.ImageSize = New System.Drawing.Size(24, 24)
        Me.SvgImageCollection1.Add("removedataitems", "image://svgimages/dashboards/removedataitems.svg")
        Me.SvgImageCollection1.Add("listnumbers", "image://svgimages/format/listnumbers.svg")
        Me.SvgImageCollection1.Add("customers", "image://svgimages/outlook inspired/customers.svg")
        Me.SvgImageCollection1.Add("barcodeshowtext", "image://svgimages/reports/barcodeshowtext.svg")
        Me.SvgImageCollection1.Add("movedown", "image://svgimages/arrows/movedown.svg")
        Me.SvgImageCollection1.Add("moveup", "image://svgimages/arrows/moveup.svg")
        Me.SvgImageCollection1.Add("zoom", "image://svgimages/dashboards/zoom.svg")
        '
        'WindowsUIButtonPanel
        '
        WindowsUIButtonImageOptions1.ImageIndex = 0
        WindowsUIButtonImageOptions2.ImageIndex = 1
        WindowsUIButtonImageOptions3.ImageIndex = 2
        WindowsUIButtonImageOptions4.ImageIndex = 3
        WindowsUIButtonImageOptions5.ImageIndex = 4
        WindowsUIButtonImageOptions6.ImageIndex = 5
        WindowsUIButtonImageOptions7.ImageIndex = 6
        Me.WindowsUIButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ολα", False, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "Ολα", -1, True, Nothing, True, True, True, CType(0, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("α/α", False, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "Κωδικός πελάτη", -1, True, Nothing, True, False, True, CType(1, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Γενικά", False, WindowsUIButtonImageOptions3, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "Γενικά στοιχεία πελάτη", -1, True, Nothing, True, False, True, CType(2, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Κωδικός", False, WindowsUIButtonImageOptions4, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "Κωδικός είδους", -1, True, Nothing, True, False, True, CType(3, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Παραλαβή", False, WindowsUIButtonImageOptions5, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "Δελτίο παραλαβής", -1, True, Nothing, True, False, True, CType(4, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Παράδοση", False, WindowsUIButtonImageOptions6, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "Δελτίο παράδοσης", -1, True, Nothing, True, False, True, CType(5, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Λοιπά", False, WindowsUIButtonImageOptions7, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "Λοιπά στοιχεία", -1, True, Nothing, True, False, True, CType(6, Short), 0, False)})
        Me.WindowsUIButtonPanel.Images = Me.SvgImageCollection1
        Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(6, 217)
        Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
        Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(406, 40)
        Me.WindowsUIButtonPanel.TabIndex = 15
        '
        'dx_lci_wbp
        '
        Me.dx_lci_wbp.Control = Me.WindowsUIButtonPanel
        Me.dx_lci_wbp.Location = New System.Drawing.Point(0, 212)
        Me.dx_lci_wbp.Name = "dx_lci_wbp"
        Me.dx_lci_wbp.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.dx_lci_wbp.Size = New System.Drawing.Size(412, 46)
        Me.dx_lci_wbp.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_wbp.TextVisible = False
        '
        'AdornerUIManager
        '
        Me.AdornerUIManager.Elements.Add(Me.Guide1)
        Me.AdornerUIManager.Elements.Add(Me.Guide2)
        Me.AdornerUIManager.Elements.Add(Me.Guide3)
        Me.AdornerUIManager.Owner = Me
        '
        'Guide1
        '
        Me.Guide1.TargetElement = Me.dx_lcg_Criteria
        Me.Guide1.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Center
        '
        'Guide2
        '
        Me.Guide2.TabIndex = 1
        Me.Guide2.TargetElement = Me.dx_lcg_Buttons
        Me.Guide2.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Center
        '
        'Guide3
        '
        Me.Guide3.TabIndex = 2
        Me.Guide3.TargetElement = Me.dx_lcg_Results
        Me.Guide3.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Center
        '
        'uc_SearchOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "uc_SearchOptions"
        Me.Size = New System.Drawing.Size(418, 760)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_SearchOnInactive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Discontinued, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_Names.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Criteria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Address, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_Address.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Counter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_Counter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Phones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_Phones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_AreaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_AreaCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Region, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_Region.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Remarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_Remarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_ViewOnMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_ViewOnMap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Docs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_Docs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cli_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Results, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Results, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cli_Clear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Buttons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_wbp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdornerUIManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
