<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CleanupUltraMobile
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
        Me.dx_pbc_Progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.dx_lci_Options = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Ok = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Ok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Cancel = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pbc_Progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Ok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Cancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_sb_Cancel)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Ok)
        Me.LayoutControl.Controls.Add(Me.WindowsUIButtonPanel)
        Me.LayoutControl.Controls.Add(Me.dx_pbc_Progress)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(896, 66, 600, 500)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(900, 300)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_progress, Me.dx_lci_Options, Me.dx_lci_Ok, Me.dx_lci_Cancel})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 50.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 110.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition3.Height = 10.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition4.Height = 64.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 10.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition6.Height = 60.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 50.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(900, 300)
        '
        'dx_pbc_Progress
        '
        Me.dx_pbc_Progress.Location = New System.Drawing.Point(12, 145)
        Me.dx_pbc_Progress.Name = "dx_pbc_Progress"
        Me.dx_pbc_Progress.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pbc_Progress.Properties.ShowTitle = True
        Me.dx_pbc_Progress.Size = New System.Drawing.Size(876, 60)
        Me.dx_pbc_Progress.StyleController = Me.LayoutControl
        Me.dx_pbc_Progress.TabIndex = 4
        Me.dx_pbc_Progress.TabStop = True
        '
        'dx_lci_progress
        '
        Me.dx_lci_progress.Control = Me.dx_pbc_Progress
        Me.dx_lci_progress.Location = New System.Drawing.Point(0, 133)
        Me.dx_lci_progress.MaxSize = New System.Drawing.Size(0, 80)
        Me.dx_lci_progress.MinSize = New System.Drawing.Size(54, 60)
        Me.dx_lci_progress.Name = "dx_lci_progress"
        Me.dx_lci_progress.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_progress.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_progress.Size = New System.Drawing.Size(880, 64)
        Me.dx_lci_progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_progress.TextVisible = False
        '
        'WindowsUIButtonPanel
        '
        Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(12, 41)
        Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
        Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(876, 80)
        Me.WindowsUIButtonPanel.TabIndex = 5
        Me.WindowsUIButtonPanel.TabStop = False
        '
        'dx_lci_Options
        '
        Me.dx_lci_Options.Control = Me.WindowsUIButtonPanel
        Me.dx_lci_Options.Location = New System.Drawing.Point(0, 13)
        Me.dx_lci_Options.MaxSize = New System.Drawing.Size(0, 100)
        Me.dx_lci_Options.MinSize = New System.Drawing.Size(4, 100)
        Me.dx_lci_Options.Name = "dx_lci_Options"
        Me.dx_lci_Options.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Options.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Options.Size = New System.Drawing.Size(880, 110)
        Me.dx_lci_Options.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Options.Text = "Σεζόν"
        Me.dx_lci_Options.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Options.TextSize = New System.Drawing.Size(27, 13)
        '
        'dx_sb_Ok
        '
        Me.dx_sb_Ok.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Ok.Appearance.Options.UseFont = True
        Me.dx_sb_Ok.Location = New System.Drawing.Point(12, 219)
        Me.dx_sb_Ok.Name = "dx_sb_Ok"
        Me.dx_sb_Ok.Size = New System.Drawing.Size(433, 56)
        Me.dx_sb_Ok.StyleController = Me.LayoutControl
        Me.dx_sb_Ok.TabIndex = 6
        Me.dx_sb_Ok.TabStop = False
        Me.dx_sb_Ok.Text = "Εκκαθάριση"
        '
        'dx_lci_Ok
        '
        Me.dx_lci_Ok.AllowHide = False
        Me.dx_lci_Ok.Control = Me.dx_sb_Ok
        Me.dx_lci_Ok.Location = New System.Drawing.Point(0, 207)
        Me.dx_lci_Ok.MaxSize = New System.Drawing.Size(0, 60)
        Me.dx_lci_Ok.MinSize = New System.Drawing.Size(81, 60)
        Me.dx_lci_Ok.Name = "dx_lci_Ok"
        Me.dx_lci_Ok.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Ok.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.dx_lci_Ok.Size = New System.Drawing.Size(440, 60)
        Me.dx_lci_Ok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Ok.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Ok.TextVisible = False
        '
        'dx_sb_Cancel
        '
        Me.dx_sb_Cancel.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_Cancel.Appearance.Options.UseFont = True
        Me.dx_sb_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.dx_sb_Cancel.Location = New System.Drawing.Point(455, 219)
        Me.dx_sb_Cancel.Name = "dx_sb_Cancel"
        Me.dx_sb_Cancel.Size = New System.Drawing.Size(433, 56)
        Me.dx_sb_Cancel.StyleController = Me.LayoutControl
        Me.dx_sb_Cancel.TabIndex = 7
        Me.dx_sb_Cancel.TabStop = False
        Me.dx_sb_Cancel.Text = "Ακυρο"
        '
        'dx_lci_Cancel
        '
        Me.dx_lci_Cancel.AllowHide = False
        Me.dx_lci_Cancel.Control = Me.dx_sb_Cancel
        Me.dx_lci_Cancel.Location = New System.Drawing.Point(440, 207)
        Me.dx_lci_Cancel.MaxSize = New System.Drawing.Size(0, 60)
        Me.dx_lci_Cancel.MinSize = New System.Drawing.Size(81, 60)
        Me.dx_lci_Cancel.Name = "dx_lci_Cancel"
        Me.dx_lci_Cancel.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Cancel.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Cancel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.dx_lci_Cancel.Size = New System.Drawing.Size(440, 60)
        Me.dx_lci_Cancel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Cancel.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Cancel.TextVisible = False
        '
        'uc_CleanupUltraMobile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Name = "uc_CleanupUltraMobile"
        Me.Size = New System.Drawing.Size(900, 300)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pbc_Progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Ok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Cancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_sb_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_sb_Ok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents dx_pbc_Progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_lci_progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Options As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Ok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Cancel As DevExpress.XtraLayout.LayoutControlItem
End Class
