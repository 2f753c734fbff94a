<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CleanAudits
    Inherits BaseObjects.oXtraUserControl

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
        Me.ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sli_table = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_btn_do = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_button = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_table, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_button, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_btn_do)
        Me.LayoutControl.Controls.Add(Me.ProgressBarControl)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(960, 223, 710, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.OwnerControl
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(676, 289)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_progress, Me.dx_sli_table, Me.dx_lci_button})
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
        RowDefinition2.Height = 40.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 20.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 24.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 20.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 31.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 50.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(676, 289)
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Location = New System.Drawing.Point(12, 79)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.Size = New System.Drawing.Size(652, 36)
        Me.ProgressBarControl.StyleController = Me.LayoutControl
        Me.ProgressBarControl.TabIndex = 4
        '
        'dx_lci_progress
        '
        Me.dx_lci_progress.Control = Me.ProgressBarControl
        Me.dx_lci_progress.Location = New System.Drawing.Point(0, 67)
        Me.dx_lci_progress.MaxSize = New System.Drawing.Size(0, 40)
        Me.dx_lci_progress.MinSize = New System.Drawing.Size(54, 40)
        Me.dx_lci_progress.Name = "dx_lci_progress"
        Me.dx_lci_progress.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_progress.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_progress.Size = New System.Drawing.Size(656, 40)
        Me.dx_lci_progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_progress.TextVisible = False
        '
        'dx_sli_table
        '
        Me.dx_sli_table.AllowHotTrack = False
        Me.dx_sli_table.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sli_table.AppearanceItemCaption.Options.UseFont = True
        Me.dx_sli_table.AppearanceItemCaption.Options.UseTextOptions = True
        Me.dx_sli_table.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_sli_table.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_sli_table.CustomizationFormText = " "
        Me.dx_sli_table.Location = New System.Drawing.Point(0, 127)
        Me.dx_sli_table.Name = "dx_sli_table"
        Me.dx_sli_table.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_sli_table.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_sli_table.Size = New System.Drawing.Size(656, 24)
        Me.dx_sli_table.Text = " "
        Me.dx_sli_table.TextSize = New System.Drawing.Size(4, 20)
        '
        'dx_btn_do
        '
        Me.dx_btn_do.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_btn_do.Appearance.Options.UseFont = True
        Me.dx_btn_do.Location = New System.Drawing.Point(12, 183)
        Me.dx_btn_do.Name = "dx_btn_do"
        Me.dx_btn_do.Size = New System.Drawing.Size(652, 27)
        Me.dx_btn_do.StyleController = Me.LayoutControl
        Me.dx_btn_do.TabIndex = 5
        Me.dx_btn_do.Text = "Εκκαθάριση"
        '
        'dx_lci_button
        '
        Me.dx_lci_button.Control = Me.dx_btn_do
        Me.dx_lci_button.Location = New System.Drawing.Point(0, 171)
        Me.dx_lci_button.Name = "dx_lci_button"
        Me.dx_lci_button.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_button.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_button.Size = New System.Drawing.Size(656, 31)
        Me.dx_lci_button.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_button.TextVisible = False
        '
        'uc_CleanAudits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_CleanAudits"
        Me.Size = New System.Drawing.Size(676, 289)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_table, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_button, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_btn_do As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBarControl As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_lci_progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sli_table As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_lci_button As DevExpress.XtraLayout.LayoutControlItem
End Class
