<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_SearchReceipts
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_SearchReceipts))
        Me.dx_lci_Customer = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_Search = New DevExpress.XtraEditors.TextEdit()
        Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Search = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Search = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Search.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_sb_Search)
        Me.LayoutControl.Controls.Add(Me.WindowsUIButtonPanel)
        Me.LayoutControl.Controls.Add(Me.dx_te_Search)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(583, 586)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Customer, Me.LayoutControlItem1, Me.dx_lci_Search})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 180.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 180.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
        RowDefinition1.Height = 30.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 75.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 64.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 20.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 60.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 20.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 20.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 20.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 20.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 70.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(583, 586)
        '
        'dx_lci_Customer
        '
        Me.dx_lci_Customer.Control = Me.dx_te_Search
        Me.dx_lci_Customer.Location = New System.Drawing.Point(101, 155)
        Me.dx_lci_Customer.Name = "dx_lci_Customer"
        Me.dx_lci_Customer.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Customer.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Customer.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Customer.Size = New System.Drawing.Size(360, 64)
        Me.dx_lci_Customer.Text = "Πελάτης"
        Me.dx_lci_Customer.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Customer.TextSize = New System.Drawing.Size(40, 13)
        '
        'dx_te_Search
        '
        Me.dx_te_Search.EditValue = ""
        Me.dx_te_Search.EnterMoveNextControl = True
        Me.dx_te_Search.Location = New System.Drawing.Point(113, 183)
        Me.dx_te_Search.Name = "dx_te_Search"
        Me.dx_te_Search.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_Search.Properties.Appearance.Options.UseFont = True
        Me.dx_te_Search.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_Search.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_Search.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_te_Search.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_te_Search.Properties.Mask.BeepOnError = True
        Me.dx_te_Search.Size = New System.Drawing.Size(356, 44)
        Me.dx_te_Search.StyleController = Me.LayoutControl
        Me.dx_te_Search.TabIndex = 7
        '
        'WindowsUIButtonPanel
        '
        Me.WindowsUIButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ημερομηνία", Nothing, 4, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", True, -1, True, Nothing, True, True, True, Nothing, CType(4, Short), 0, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Πελάτης", Nothing, 0, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", True, -1, False, Nothing, True, False, True, Nothing, CType(0, Short), 0, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Δελτίο", Nothing, 1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", True, -1, False, Nothing, True, False, True, Nothing, CType(1, Short), 0, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Είδος", Nothing, 2, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", True, -1, False, Nothing, True, False, True, Nothing, CType(2, Short), 0, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Δρομολόγιο", Nothing, 3, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", True, -1, False, Nothing, True, False, True, Nothing, CType(3, Short), 0, False, False)})
        Me.WindowsUIButtonPanel.Images = Me.ImageCollection1
        Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(111, 100)
        Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
        Me.WindowsUIButtonPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(360, 55)
        Me.WindowsUIButtonPanel.TabIndex = 11
        Me.WindowsUIButtonPanel.TabStop = False
        Me.WindowsUIButtonPanel.Text = "WindowsUIButtonPanel1"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("customer_16x16.png", "office2013/people/customer_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/people/customer_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "customer_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("new_16x16.png", "office2013/actions/new_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/actions/new_16x16.png"), 1)
        Me.ImageCollection1.Images.SetKeyName(1, "new_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("packageproduct_16x16.png", "office2013/support/packageproduct_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/support/packageproduct_16x16.png"), 2)
        Me.ImageCollection1.Images.SetKeyName(2, "packageproduct_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("map_16x16.png", "images/maps/map_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/maps/map_16x16.png"), 3)
        Me.ImageCollection1.Images.SetKeyName(3, "map_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("time_16x16.png", "office2013/scheduling/time_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/scheduling/time_16x16.png"), 4)
        Me.ImageCollection1.Images.SetKeyName(4, "time_16x16.png")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.WindowsUIButtonPanel
        Me.LayoutControlItem1.Location = New System.Drawing.Point(101, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 10)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(360, 75)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'dx_sb_Search
        '
        Me.dx_sb_Search.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Search.Appearance.Options.UseFont = True
        Me.dx_sb_Search.Location = New System.Drawing.Point(111, 259)
        Me.dx_sb_Search.Name = "dx_sb_Search"
        Me.dx_sb_Search.Size = New System.Drawing.Size(360, 40)
        Me.dx_sb_Search.StyleController = Me.LayoutControl
        Me.dx_sb_Search.TabIndex = 12
        Me.dx_sb_Search.Text = "Αναζήτηση"
        '
        'dx_lci_Search
        '
        Me.dx_lci_Search.Control = Me.dx_sb_Search
        Me.dx_lci_Search.Location = New System.Drawing.Point(101, 239)
        Me.dx_lci_Search.MaxSize = New System.Drawing.Size(0, 60)
        Me.dx_lci_Search.MinSize = New System.Drawing.Size(144, 60)
        Me.dx_lci_Search.Name = "dx_lci_Search"
        Me.dx_lci_Search.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Search.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Search.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_Search.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 10)
        Me.dx_lci_Search.Size = New System.Drawing.Size(360, 60)
        Me.dx_lci_Search.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Search.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Search.TextVisible = False
        '
        'uc_SearchReceipts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_SearchReceipts"
        Me.Size = New System.Drawing.Size(583, 586)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Search.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Search, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_lci_Customer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_te_Search As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents dx_sb_Search As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_Search As DevExpress.XtraLayout.LayoutControlItem

End Class
