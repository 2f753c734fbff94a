<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_DocBarCodeNums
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
      Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
      Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
      Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
      Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
      Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
      Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
      Me.dx_spe_From = New DevExpress.XtraEditors.SpinEdit()
      Me.dx_lci_From = New DevExpress.XtraLayout.LayoutControlItem()
      Me.dx_spe_To = New DevExpress.XtraEditors.SpinEdit()
      Me.dx_lci_To = New DevExpress.XtraLayout.LayoutControlItem()
      Me.dx_sb_Print = New DevExpress.XtraEditors.SimpleButton()
      Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
      CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.LayoutControl.SuspendLayout()
      CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dx_spe_From.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dx_spe_To.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dx_lci_To, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'LayoutControl
      '
      Me.LayoutControl.Controls.Add(Me.dx_sb_Print)
      Me.LayoutControl.Controls.Add(Me.dx_spe_To)
      Me.LayoutControl.Controls.Add(Me.dx_spe_From)
      Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(449, 45, 600, 500)
      Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
      Me.LayoutControl.OptionsView.HighlightFocusedItem = True
      Me.LayoutControl.Size = New System.Drawing.Size(389, 300)
      '
      'LayoutControlGroup
      '
      Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_From, Me.dx_lci_To, Me.LayoutControlItem3})
      Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
      Me.LayoutControlGroup.Name = "Root"
      Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
      Me.LayoutControlGroup.OptionsItemText.TextToControlDistance = 4
      ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
      ColumnDefinition1.Width = 50.0R
      ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
      ColumnDefinition2.Width = 200.0R
      ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
      ColumnDefinition3.Width = 50.0R
      Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3})
      RowDefinition1.Height = 50.0R
      RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
      RowDefinition2.Height = 89.0R
      RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
      RowDefinition3.Height = 89.0R
      RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
      RowDefinition4.Height = 67.0R
      RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
      RowDefinition5.Height = 50.0R
      RowDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
      Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5})
      Me.LayoutControlGroup.Size = New System.Drawing.Size(389, 300)
      '
      'dx_spe_From
      '
      Me.dx_spe_From.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
      Me.dx_spe_From.Location = New System.Drawing.Point(97, 59)
      Me.dx_spe_From.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
      Me.dx_spe_From.Name = "dx_spe_From"
      Me.dx_spe_From.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
      Me.dx_spe_From.Properties.Appearance.Options.UseFont = True
      Me.dx_spe_From.Properties.Appearance.Options.UseTextOptions = True
      Me.dx_spe_From.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.dx_spe_From.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.dx_spe_From.Properties.DisplayFormat.FormatString = "n0"
      Me.dx_spe_From.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
      Me.dx_spe_From.Properties.Mask.EditMask = "n0"
      Me.dx_spe_From.Properties.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
      Me.dx_spe_From.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
      Me.dx_spe_From.Size = New System.Drawing.Size(194, 54)
      Me.dx_spe_From.StyleController = Me.LayoutControl
      Me.dx_spe_From.TabIndex = 4
      '
      'dx_lci_From
      '
      Me.dx_lci_From.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
      Me.dx_lci_From.AppearanceItemCaption.Options.UseFont = True
      Me.dx_lci_From.Control = Me.dx_spe_From
      Me.dx_lci_From.Location = New System.Drawing.Point(81, 14)
      Me.dx_lci_From.Name = "dx_lci_From"
      Me.dx_lci_From.OptionsTableLayoutItem.ColumnIndex = 1
      Me.dx_lci_From.OptionsTableLayoutItem.RowIndex = 1
      Me.dx_lci_From.Size = New System.Drawing.Size(200, 89)
      Me.dx_lci_From.Text = "Από"
      Me.dx_lci_From.TextLocation = DevExpress.Utils.Locations.Left
      Me.dx_lci_From.TextSize = New System.Drawing.Size(34, 25)
      '
      'dx_spe_To
      '
      Me.dx_spe_To.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
      Me.dx_spe_To.Location = New System.Drawing.Point(97, 148)
      Me.dx_spe_To.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
      Me.dx_spe_To.Name = "dx_spe_To"
      Me.dx_spe_To.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
      Me.dx_spe_To.Properties.Appearance.Options.UseFont = True
      Me.dx_spe_To.Properties.Appearance.Options.UseTextOptions = True
      Me.dx_spe_To.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.dx_spe_To.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.dx_spe_To.Properties.DisplayFormat.FormatString = "n0"
      Me.dx_spe_To.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
      Me.dx_spe_To.Properties.Mask.EditMask = "n0"
      Me.dx_spe_To.Properties.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
      Me.dx_spe_To.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
      Me.dx_spe_To.Size = New System.Drawing.Size(194, 54)
      Me.dx_spe_To.StyleController = Me.LayoutControl
      Me.dx_spe_To.TabIndex = 5
      '
      'dx_lci_To
      '
      Me.dx_lci_To.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
      Me.dx_lci_To.AppearanceItemCaption.Options.UseFont = True
      Me.dx_lci_To.Control = Me.dx_spe_To
      Me.dx_lci_To.Location = New System.Drawing.Point(81, 103)
      Me.dx_lci_To.Name = "dx_lci_To"
      Me.dx_lci_To.OptionsTableLayoutItem.ColumnIndex = 1
      Me.dx_lci_To.OptionsTableLayoutItem.RowIndex = 2
      Me.dx_lci_To.Size = New System.Drawing.Size(200, 89)
      Me.dx_lci_To.Text = "Εως"
      Me.dx_lci_To.TextLocation = DevExpress.Utils.Locations.Left
      Me.dx_lci_To.TextSize = New System.Drawing.Size(32, 25)
      '
      'dx_sb_Print
      '
      Me.dx_sb_Print.Location = New System.Drawing.Point(97, 215)
      Me.dx_sb_Print.Margin = New System.Windows.Forms.Padding(3, 20, 3, 20)
      Me.dx_sb_Print.Name = "dx_sb_Print"
      Me.dx_sb_Print.Padding = New System.Windows.Forms.Padding(10)
      Me.dx_sb_Print.Size = New System.Drawing.Size(194, 47)
      Me.dx_sb_Print.StyleController = Me.LayoutControl
      Me.dx_sb_Print.TabIndex = 6
      Me.dx_sb_Print.Text = "Εκτύπωση"
      '
      'LayoutControlItem3
      '
      Me.LayoutControlItem3.Control = Me.dx_sb_Print
      Me.LayoutControlItem3.Location = New System.Drawing.Point(81, 192)
      Me.LayoutControlItem3.Name = "LayoutControlItem3"
      Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 1
      Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 3
      Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 10, 10)
      Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 67)
      Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem3.TextVisible = False
      '
      'uc_DocBarCodeNums
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.Name = "uc_DocBarCodeNums"
      Me.Size = New System.Drawing.Size(389, 300)
      CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
      Me.LayoutControl.ResumeLayout(False)
      CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dx_spe_From.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dx_spe_To.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dx_lci_To, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents dx_sb_Print As DevExpress.XtraEditors.SimpleButton
   Friend WithEvents dx_spe_To As DevExpress.XtraEditors.SpinEdit
   Friend WithEvents dx_spe_From As DevExpress.XtraEditors.SpinEdit
   Friend WithEvents dx_lci_From As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents dx_lci_To As DevExpress.XtraLayout.LayoutControlItem
   Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
End Class
