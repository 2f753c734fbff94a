<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_UpdateFromPlc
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
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions3 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions4 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Me.dx_sb_Ok = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Ok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_pbc_Progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WindowsUIButtonPanel1 = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_cbe_Round = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pbc_Progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_cbe_Round.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_cbe_Round)
        Me.LayoutControl.Controls.Add(Me.WindowsUIButtonPanel1)
        Me.LayoutControl.Controls.Add(Me.dx_pbc_Progress)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Cancel)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Ok)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(476, 532, 947, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(637, 354)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Ok, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.OptionsItemText.TextToControlDistance = 4
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 40.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 20.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 26.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 39.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 44.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 41.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(637, 354)
        '
        'dx_sb_Ok
        '
        Me.dx_sb_Ok.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Ok.Appearance.Options.UseFont = True
        Me.dx_sb_Ok.Location = New System.Drawing.Point(11, 263)
        Me.dx_sb_Ok.Margin = New System.Windows.Forms.Padding(8, 11, 8, 11)
        Me.dx_sb_Ok.Name = "dx_sb_Ok"
        Me.dx_sb_Ok.Size = New System.Drawing.Size(305, 40)
        Me.dx_sb_Ok.StyleController = Me.LayoutControl
        Me.dx_sb_Ok.TabIndex = 8
        Me.dx_sb_Ok.TabStop = False
        Me.dx_sb_Ok.Text = "Ενημέρωση"
        '
        'dx_lci_Ok
        '
        Me.dx_lci_Ok.Control = Me.dx_sb_Ok
        Me.dx_lci_Ok.Location = New System.Drawing.Point(0, 253)
        Me.dx_lci_Ok.MaxSize = New System.Drawing.Size(0, 44)
        Me.dx_lci_Ok.MinSize = New System.Drawing.Size(95, 44)
        Me.dx_lci_Ok.Name = "dx_lci_Ok"
        Me.dx_lci_Ok.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Ok.Size = New System.Drawing.Size(309, 44)
        Me.dx_lci_Ok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Ok.Text = "Εντάξει"
        Me.dx_lci_Ok.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Ok.TextVisible = False
        '
        'dx_sb_Cancel
        '
        Me.dx_sb_Cancel.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Cancel.Appearance.Options.UseFont = True
        Me.dx_sb_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.dx_sb_Cancel.Location = New System.Drawing.Point(320, 263)
        Me.dx_sb_Cancel.Margin = New System.Windows.Forms.Padding(8, 11, 8, 11)
        Me.dx_sb_Cancel.Name = "dx_sb_Cancel"
        Me.dx_sb_Cancel.Size = New System.Drawing.Size(306, 40)
        Me.dx_sb_Cancel.StyleController = Me.LayoutControl
        Me.dx_sb_Cancel.TabIndex = 9
        Me.dx_sb_Cancel.TabStop = False
        Me.dx_sb_Cancel.Text = "Ακυρο"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dx_sb_Cancel
        Me.LayoutControlItem3.Location = New System.Drawing.Point(309, 253)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 44)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(95, 44)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlItem3.Size = New System.Drawing.Size(310, 44)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Ακυρο"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'dx_pbc_Progress
        '
        Me.dx_pbc_Progress.Location = New System.Drawing.Point(11, 138)
        Me.dx_pbc_Progress.Margin = New System.Windows.Forms.Padding(8, 11, 8, 11)
        Me.dx_pbc_Progress.Name = "dx_pbc_Progress"
        Me.dx_pbc_Progress.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pbc_Progress.Properties.ShowTitle = True
        Me.dx_pbc_Progress.Size = New System.Drawing.Size(615, 36)
        Me.dx_pbc_Progress.StyleController = Me.LayoutControl
        Me.dx_pbc_Progress.TabIndex = 10
        Me.dx_pbc_Progress.TabStop = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dx_pbc_Progress
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(48, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem1.Size = New System.Drawing.Size(619, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Πρόοδος"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'WindowsUIButtonPanel1
        '
        Me.WindowsUIButtonPanel1.ButtonInterval = 20
        Me.WindowsUIButtonPanel1.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Πλήρης", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, True, True, CType(0S, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Βασική", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, False, True, CType(1S, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Διαστάσεις", True, WindowsUIButtonImageOptions3, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, False, True, CType(2S, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUISeparator(), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Νέα είδη", True, WindowsUIButtonImageOptions4, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, False, Nothing, True, False, True, CType(10S, Short), 1, False)})
        Me.WindowsUIButtonPanel1.Location = New System.Drawing.Point(11, 32)
        Me.WindowsUIButtonPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WindowsUIButtonPanel1.Name = "WindowsUIButtonPanel1"
        Me.WindowsUIButtonPanel1.Size = New System.Drawing.Size(615, 98)
        Me.WindowsUIButtonPanel1.TabIndex = 11
        Me.WindowsUIButtonPanel1.Text = "WindowsUIButtonPanel1"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem4.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem4.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlItem4.Control = Me.WindowsUIButtonPanel1
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 124)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(5, 124)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem4.Size = New System.Drawing.Size(619, 128)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Προτιμήσεις ενημέρωσης"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(175, 19)
        '
        'dx_cbe_Round
        '
        Me.dx_cbe_Round.Location = New System.Drawing.Point(240, 198)
        Me.dx_cbe_Round.Name = "dx_cbe_Round"
        Me.dx_cbe_Round.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dx_cbe_Round.Properties.Appearance.Options.UseFont = True
        Me.dx_cbe_Round.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_cbe_Round.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_cbe_Round.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_cbe_Round.Properties.Items.AddRange(New Object() {"0", "5", "10"})
        Me.dx_cbe_Round.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.dx_cbe_Round.Size = New System.Drawing.Size(76, 22)
        Me.dx_cbe_Round.StyleController = Me.LayoutControl
        Me.dx_cbe_Round.TabIndex = 12
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dx_cbe_Round
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 188)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlItem5.Size = New System.Drawing.Size(309, 26)
        Me.LayoutControlItem5.Text = "Στρογγυλοποίηση διαστάσεων ( σε εκκατοστά )"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(226, 13)
        '
        'uc_UpdateFromPlc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "uc_UpdateFromPlc"
        Me.Size = New System.Drawing.Size(637, 354)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pbc_Progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_cbe_Round.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_sb_Ok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_lci_Ok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_pbc_Progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WindowsUIButtonPanel1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_cbe_Round As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem

End Class
