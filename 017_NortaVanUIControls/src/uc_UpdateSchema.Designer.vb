<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_UpdateSchema
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_UpdateSchema))
        Me.dx_pbc_progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_li_Progress = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.dx_sb_Update = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_sb_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_tgsw_Auxiliary = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_tgsw_DemoData = New DevExpress.XtraEditors.ToggleSwitch()
        Me.dx_esi_Footer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.dx_rg_Cities = New DevExpress.XtraEditors.RadioGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.dx_lbl_Progress = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lbl_Auxiliary_Caption = New DevExpress.XtraEditors.LabelControl()
        Me.dx_lbl_DemoData_Caption = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dx_pbc_progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_li_Progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgsw_Auxiliary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_tgsw_DemoData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_esi_Footer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_rg_Cities.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dx_pbc_progress
        '
        Me.dx_pbc_progress.Location = New System.Drawing.Point(179, 116)
        Me.dx_pbc_progress.Name = "dx_pbc_progress"
        Me.dx_pbc_progress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pbc_progress.Properties.ShowTitle = True
        Me.dx_pbc_progress.Size = New System.Drawing.Size(364, 25)
        Me.dx_pbc_progress.TabIndex = 5
        '
        'dx_li_Progress
        '
        Me.dx_li_Progress.Location = New System.Drawing.Point(0, 10)
        Me.dx_li_Progress.MaxSize = New System.Drawing.Size(0, 30)
        Me.dx_li_Progress.MinSize = New System.Drawing.Size(104, 30)
        Me.dx_li_Progress.Name = "dx_li_Progress"
        Me.dx_li_Progress.Size = New System.Drawing.Size(520, 30)
        Me.dx_li_Progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'dx_sb_Update
        '
        Me.dx_sb_Update.Location = New System.Drawing.Point(179, 174)
        Me.dx_sb_Update.Name = "dx_sb_Update"
        Me.dx_sb_Update.Size = New System.Drawing.Size(172, 22)
        Me.dx_sb_Update.TabIndex = 6
        Me.dx_sb_Update.Text = "Ενημέρωση"
        '
        'dx_sb_Cancel
        '
        Me.dx_sb_Cancel.Location = New System.Drawing.Point(357, 174)
        Me.dx_sb_Cancel.Name = "dx_sb_Cancel"
        Me.dx_sb_Cancel.Size = New System.Drawing.Size(186, 22)
        Me.dx_sb_Cancel.TabIndex = 7
        Me.dx_sb_Cancel.Text = "Ακύρο"
        '
        'dx_tgsw_Auxiliary
        '
        Me.dx_tgsw_Auxiliary.Location = New System.Drawing.Point(180, 14)
        Me.dx_tgsw_Auxiliary.Name = "dx_tgsw_Auxiliary"
        Me.dx_tgsw_Auxiliary.Properties.OffText = "Off"
        Me.dx_tgsw_Auxiliary.Properties.OnText = "On"
        Me.dx_tgsw_Auxiliary.Size = New System.Drawing.Size(171, 18)
        Me.dx_tgsw_Auxiliary.TabIndex = 8
        Me.dx_tgsw_Auxiliary.TabStop = False
        '
        'dx_tgsw_DemoData
        '
        Me.dx_tgsw_DemoData.Location = New System.Drawing.Point(371, 14)
        Me.dx_tgsw_DemoData.Name = "dx_tgsw_DemoData"
        Me.dx_tgsw_DemoData.Properties.OffText = "Off"
        Me.dx_tgsw_DemoData.Properties.OnText = "On"
        Me.dx_tgsw_DemoData.Size = New System.Drawing.Size(172, 18)
        Me.dx_tgsw_DemoData.TabIndex = 9
        Me.dx_tgsw_DemoData.TabStop = False
        '
        'dx_esi_Footer
        '
        Me.dx_esi_Footer.Location = New System.Drawing.Point(0, 40)
        Me.dx_esi_Footer.Name = "dx_esi_Footer"
        Me.dx_esi_Footer.Size = New System.Drawing.Size(520, 300)
        '
        'dx_rg_Cities
        '
        Me.dx_rg_Cities.EditValue = CShort(0)
        Me.dx_rg_Cities.Location = New System.Drawing.Point(179, 71)
        Me.dx_rg_Cities.Name = "dx_rg_Cities"
        Me.dx_rg_Cities.Properties.Columns = 2
        Me.dx_rg_Cities.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Αθήνα"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), "Θεσσαλονίκη"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3, Short), "Πάτρα"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(4, Short), "Ηράκλειο"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Αλλη")})
        Me.dx_rg_Cities.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.dx_rg_Cities.Size = New System.Drawing.Size(364, 39)
        Me.dx_rg_Cities.TabIndex = 10
        Me.dx_rg_Cities.TabStop = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(13, 16)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(160, 180)
        Me.PictureEdit1.TabIndex = 30
        '
        'dx_lbl_Progress
        '
        Me.dx_lbl_Progress.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.dx_lbl_Progress.Location = New System.Drawing.Point(179, 147)
        Me.dx_lbl_Progress.Name = "dx_lbl_Progress"
        Me.dx_lbl_Progress.Size = New System.Drawing.Size(364, 21)
        Me.dx_lbl_Progress.TabIndex = 31
        '
        'dx_lbl_Auxiliary_Caption
        '
        Me.dx_lbl_Auxiliary_Caption.Location = New System.Drawing.Point(180, 39)
        Me.dx_lbl_Auxiliary_Caption.Name = "dx_lbl_Auxiliary_Caption"
        Me.dx_lbl_Auxiliary_Caption.Size = New System.Drawing.Size(96, 13)
        Me.dx_lbl_Auxiliary_Caption.TabIndex = 32
        Me.dx_lbl_Auxiliary_Caption.Text = "Εισαγωγή υποδομής"
        '
        'dx_lbl_DemoData_Caption
        '
        Me.dx_lbl_DemoData_Caption.Location = New System.Drawing.Point(371, 39)
        Me.dx_lbl_DemoData_Caption.Name = "dx_lbl_DemoData_Caption"
        Me.dx_lbl_DemoData_Caption.Size = New System.Drawing.Size(148, 13)
        Me.dx_lbl_DemoData_Caption.TabIndex = 33
        Me.dx_lbl_DemoData_Caption.Text = "Εισαγωγή δεδομένων επίδειξης"
        '
        'uc_UpdateSchema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.dx_lbl_DemoData_Caption)
        Me.Controls.Add(Me.dx_lbl_Auxiliary_Caption)
        Me.Controls.Add(Me.dx_lbl_Progress)
        Me.Controls.Add(Me.dx_rg_Cities)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.dx_tgsw_Auxiliary)
        Me.Controls.Add(Me.dx_tgsw_DemoData)
        Me.Controls.Add(Me.dx_pbc_progress)
        Me.Controls.Add(Me.dx_sb_Cancel)
        Me.Controls.Add(Me.dx_sb_Update)
        Me.Name = "uc_UpdateSchema"
        Me.Size = New System.Drawing.Size(552, 206)
        CType(Me.dx_pbc_progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_li_Progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgsw_Auxiliary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_tgsw_DemoData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_esi_Footer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_rg_Cities.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dx_pbc_progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_sb_Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_sb_Update As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_li_Progress As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dx_tgsw_DemoData As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents dx_tgsw_Auxiliary As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents dx_esi_Footer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dx_rg_Cities As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dx_lbl_Progress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lbl_Auxiliary_Caption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dx_lbl_DemoData_Caption As DevExpress.XtraEditors.LabelControl

End Class
