Imports DevExpress.XtraEditors.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_copy_prices
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Me.dx_chk_to = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.dx_progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_do = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Do = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.dx_lci_to = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chk_From = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.dx_lci_From = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.dx_chk_Repain = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_Repair = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_to.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_to, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_From.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_Repain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Repair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_chk_Repain)
        Me.LayoutControl.Controls.Add(Me.dx_chk_From)
        Me.LayoutControl.Controls.Add(Me.dx_sb_do)
        Me.LayoutControl.Controls.Add(Me.dx_progress)
        Me.LayoutControl.Controls.Add(Me.dx_chk_to)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1767, 241, 744, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(660, 288)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_From, Me.dx_lci_to, Me.dx_lci_progress, Me.dx_lci_Do, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.dx_lci_Repair})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.ShowTabPageCloseButton = True
        Me.LayoutControlGroup.Size = New System.Drawing.Size(660, 288)
        '
        'dx_chk_to
        '
        Me.dx_chk_to.Location = New System.Drawing.Point(12, 88)
        Me.dx_chk_to.Name = "dx_chk_to"
        Me.dx_chk_to.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chk_to.Properties.Appearance.Options.UseFont = True
        Me.dx_chk_to.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_chk_to.Properties.EditValueChangedDelay = 100
        Me.dx_chk_to.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_chk_to.Properties.SelectAllItemVisible = False
        Me.dx_chk_to.Size = New System.Drawing.Size(636, 26)
        Me.dx_chk_to.StyleController = Me.LayoutControl
        Me.dx_chk_to.TabIndex = 5
        '
        'dx_progress
        '
        Me.dx_progress.Location = New System.Drawing.Point(12, 165)
        Me.dx_progress.Name = "dx_progress"
        Me.dx_progress.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_progress.Properties.ShowTitle = True
        Me.dx_progress.Size = New System.Drawing.Size(636, 26)
        Me.dx_progress.StyleController = Me.LayoutControl
        Me.dx_progress.TabIndex = 7
        '
        'dx_lci_progress
        '
        Me.dx_lci_progress.Control = Me.dx_progress
        Me.dx_lci_progress.Location = New System.Drawing.Point(0, 153)
        Me.dx_lci_progress.MaxSize = New System.Drawing.Size(0, 30)
        Me.dx_lci_progress.MinSize = New System.Drawing.Size(54, 30)
        Me.dx_lci_progress.Name = "dx_lci_progress"
        Me.dx_lci_progress.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_progress.Size = New System.Drawing.Size(640, 30)
        Me.dx_lci_progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_progress.TextVisible = False
        '
        'dx_sb_do
        '
        Me.dx_sb_do.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sb_do.Appearance.Options.UseFont = True
        Me.dx_sb_do.Enabled = False
        Me.dx_sb_do.Location = New System.Drawing.Point(12, 210)
        Me.dx_sb_do.Name = "dx_sb_do"
        Me.dx_sb_do.Size = New System.Drawing.Size(636, 25)
        Me.dx_sb_do.StyleController = Me.LayoutControl
        Me.dx_sb_do.TabIndex = 8
        Me.dx_sb_do.Text = "Εντάξει"
        '
        'dx_lci_Do
        '
        Me.dx_lci_Do.Control = Me.dx_sb_do
        Me.dx_lci_Do.Location = New System.Drawing.Point(0, 198)
        Me.dx_lci_Do.Name = "dx_lci_Do"
        Me.dx_lci_Do.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Do.Size = New System.Drawing.Size(640, 29)
        Me.dx_lci_Do.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Do.TextVisible = False
        '
        'dx_lci_to
        '
        Me.dx_lci_to.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_to.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_to.Control = Me.dx_chk_to
        Me.dx_lci_to.Location = New System.Drawing.Point(0, 53)
        Me.dx_lci_to.Name = "dx_lci_to"
        Me.dx_lci_to.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_to.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_to.Size = New System.Drawing.Size(640, 53)
        Me.dx_lci_to.Text = "Σε τιμοκατάλογο"
        Me.dx_lci_to.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_to.TextSize = New System.Drawing.Size(114, 20)
        '
        'dx_chk_From
        '
        Me.dx_chk_From.Location = New System.Drawing.Point(12, 35)
        Me.dx_chk_From.Name = "dx_chk_From"
        Me.dx_chk_From.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chk_From.Properties.Appearance.Options.UseFont = True
        Me.dx_chk_From.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_chk_From.Properties.EditValueChangedDelay = 100
        Me.dx_chk_From.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.dx_chk_From.Properties.SelectAllItemVisible = False
        Me.dx_chk_From.Size = New System.Drawing.Size(636, 26)
        Me.dx_chk_From.StyleController = Me.LayoutControl
        Me.dx_chk_From.TabIndex = 9
        '
        'dx_lci_From
        '
        Me.dx_lci_From.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_lci_From.AppearanceItemCaption.Options.UseFont = True
        Me.dx_lci_From.Control = Me.dx_chk_From
        Me.dx_lci_From.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_From.Name = "dx_lci_From"
        Me.dx_lci_From.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_From.Size = New System.Drawing.Size(640, 53)
        Me.dx_lci_From.Text = "Από τιμοκατάλογο"
        Me.dx_lci_From.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_From.TextSize = New System.Drawing.Size(127, 20)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 183)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(640, 15)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(640, 23)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 227)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(640, 41)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'dx_chk_Repain
        '
        Me.dx_chk_Repain.Location = New System.Drawing.Point(12, 118)
        Me.dx_chk_Repain.Name = "dx_chk_Repain"
        Me.dx_chk_Repain.Properties.Caption = "Επιδιόρθωση"
        Me.dx_chk_Repain.Size = New System.Drawing.Size(636, 20)
        Me.dx_chk_Repain.StyleController = Me.LayoutControl
        Me.dx_chk_Repain.TabIndex = 10
        '
        'dx_lci_Repair
        '
        Me.dx_lci_Repair.Control = Me.dx_chk_Repain
        Me.dx_lci_Repair.Location = New System.Drawing.Point(0, 106)
        Me.dx_lci_Repair.Name = "dx_lci_Repair"
        Me.dx_lci_Repair.Size = New System.Drawing.Size(640, 24)
        Me.dx_lci_Repair.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Repair.TextVisible = False
        '
        'uc_copy_prices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_copy_prices"
        Me.Size = New System.Drawing.Size(660, 288)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_to.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_to, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_From.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_From, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_Repain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Repair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_chk_to As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents dx_sb_do As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_lci_progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Do As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_to As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents dx_chk_From As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents dx_lci_From As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dx_chk_Repain As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_lci_Repair As DevExpress.XtraLayout.LayoutControlItem
End Class
