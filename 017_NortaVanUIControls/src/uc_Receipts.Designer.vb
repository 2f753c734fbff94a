Partial Class uc_Receipts
    Inherits NortaVan.UI.BaseObjects.oRecordEditor

    Friend WithEvents QuickEntry As uc_QuickEntry
    Friend WithEvents dx_lci_QuickEntry As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lcg_FindCarpets As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_CustomerCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_te_CustomerCode As DevExpress.XtraEditors.ButtonEdit

    Private Sub InitializeComponent()
        dx_lcg_FindCarpets = New DevExpress.XtraLayout.LayoutControlGroup
        dx_lci_QuickEntry = New DevExpress.XtraLayout.LayoutControlItem
        QuickEntry = New uc_QuickEntry
        dx_lci_CustomerCode = New DevExpress.XtraLayout.LayoutControlItem
        dx_te_CustomerCode = New DevExpress.XtraEditors.ButtonEdit
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dx_lcg_FindCarpets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dx_lci_QuickEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dx_lci_CustomerCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dx_te_CustomerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.QuickEntry)
        Me.LayoutControl.Controls.Add(Me.dx_te_CustomerCode)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1036, 102, 600, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(694, 437)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lcg_FindCarpets, Me.dx_lci_CustomerCode})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(694, 437)
        '
        'dx_lcg_FindCarpets
        '
        Me.dx_lcg_FindCarpets.CustomizationFormText = "Αναζήτηση ειδών"
        Me.dx_lcg_FindCarpets.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_QuickEntry})
        Me.dx_lcg_FindCarpets.Location = New System.Drawing.Point(0, 56)
        Me.dx_lcg_FindCarpets.Name = "dx_lcg_FindCarpets"
        Me.dx_lcg_FindCarpets.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.dx_lcg_FindCarpets.Size = New System.Drawing.Size(674, 361)
        Me.dx_lcg_FindCarpets.Text = "Αναζήτηση ειδών"
        '
        'dx_lci_QuickEntry
        '
        Me.dx_lci_QuickEntry.Control = Me.QuickEntry
        Me.dx_lci_QuickEntry.CustomizationFormText = "dx_lci_QuickEntry"
        Me.dx_lci_QuickEntry.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_QuickEntry.MaxSize = New System.Drawing.Size(0, 80)
        Me.dx_lci_QuickEntry.MinSize = New System.Drawing.Size(104, 80)
        Me.dx_lci_QuickEntry.Name = "dx_lci_QuickEntry"
        Me.dx_lci_QuickEntry.Size = New System.Drawing.Size(664, 333)
        Me.dx_lci_QuickEntry.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_QuickEntry.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_QuickEntry.TextVisible = False
        '
        'QuickEntry
        '
        Me.QuickEntry.Keep = False
        Me.QuickEntry.Location = New System.Drawing.Point(17, 91)
        Me.QuickEntry.Name = "QuickEntry"
        Me.QuickEntry.Size = New System.Drawing.Size(660, 76)
        Me.QuickEntry.TabIndex = 3
        Me.QuickEntry.Tag = "Unbound"
        '
        'dx_lci_CustomerCode
        '
        Me.dx_lci_CustomerCode.Control = Me.dx_te_CustomerCode
        Me.dx_lci_CustomerCode.CustomizationFormText = "Κωδικός πελάτη"
        Me.dx_lci_CustomerCode.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_CustomerCode.Name = "dx_lci_CustomerCode"
        Me.dx_lci_CustomerCode.Size = New System.Drawing.Size(674, 56)
        Me.dx_lci_CustomerCode.Text = "&Κωδικός πελάτη"
        Me.dx_lci_CustomerCode.TextSize = New System.Drawing.Size(76, 13)
        '
        'dx_te_CustomerCode
        '
        Me.dx_te_CustomerCode.EditValue = ""
        Me.dx_te_CustomerCode.Location = New System.Drawing.Point(92, 12)
        Me.dx_te_CustomerCode.Name = "dx_te_CustomerCode"
        Me.dx_te_CustomerCode.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_te_CustomerCode.Properties.Appearance.Options.UseFont = True
        Me.dx_te_CustomerCode.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_te_CustomerCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_te_CustomerCode.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_te_CustomerCode.Properties.EditValueChangedDelay = 1000
        Me.dx_te_CustomerCode.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_te_CustomerCode.Size = New System.Drawing.Size(590, 52)
        Me.dx_te_CustomerCode.StyleController = Me.LayoutControl
        Me.dx_te_CustomerCode.TabIndex = 0
        Me.dx_te_CustomerCode.Tag = "Unbound"
        '
        'uc_Receipts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uc_Receipts"
        Me.Size = New System.Drawing.Size(694, 437)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dx_lcg_FindCarpets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dx_lci_QuickEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dx_lci_CustomerCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dx_te_CustomerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
