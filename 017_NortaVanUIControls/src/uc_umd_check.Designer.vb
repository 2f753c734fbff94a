Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_umd_check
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
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition12 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition13 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition14 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_pbc = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_Progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lcg_Options = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_Keeping = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chk_Keeping = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lcg_Buttons = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.dx_lci_Buttons = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Check = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Cancel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lcg_Captions = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sli_Title = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pbc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Keeping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_Keeping.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Buttons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Buttons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Cancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lcg_Captions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_sli_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_sb_Cancel)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Check)
        Me.LayoutControl.Controls.Add(Me.dx_chk_Keeping)
        Me.LayoutControl.Controls.Add(Me.dx_pbc)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(866, -891, 710, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.EnableIndentsInGroupsWithoutBorders = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(680, 353)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Progress, Me.dx_lcg_Options, Me.dx_lcg_Buttons, Me.dx_lcg_Captions, Me.dx_sli_Title})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 100.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 40.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition3.Height = 17.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 158.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 52.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(680, 353)
        '
        'dx_pbc
        '
        Me.dx_pbc.Location = New System.Drawing.Point(12, 83)
        Me.dx_pbc.Name = "dx_pbc"
        Me.dx_pbc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pbc.Properties.ShowTitle = True
        Me.dx_pbc.Size = New System.Drawing.Size(656, 26)
        Me.dx_pbc.StyleController = Me.LayoutControl
        Me.dx_pbc.TabIndex = 4
        '
        'dx_lci_Progress
        '
        Me.dx_lci_Progress.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dx_lci_Progress.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dx_lci_Progress.Control = Me.dx_pbc
        Me.dx_lci_Progress.Location = New System.Drawing.Point(0, 66)
        Me.dx_lci_Progress.Name = "dx_lci_Progress"
        Me.dx_lci_Progress.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Progress.Size = New System.Drawing.Size(660, 40)
        Me.dx_lci_Progress.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.dx_lci_Progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Progress.TextToControlDistance = 0
        Me.dx_lci_Progress.TextVisible = False
        '
        'dx_lcg_Options
        '
        Me.dx_lcg_Options.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Keeping})
        Me.dx_lcg_Options.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Options.Location = New System.Drawing.Point(0, 123)
        Me.dx_lcg_Options.Name = "dx_lcg_Options"
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 100.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 100.0R
        Me.dx_lcg_Options.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition2, ColumnDefinition3})
        RowDefinition6.Height = 24.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 20.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 20.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 20.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 29.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.dx_lcg_Options.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10})
        Me.dx_lcg_Options.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lcg_Options.Size = New System.Drawing.Size(660, 158)
        Me.dx_lcg_Options.Text = "Επιλογές ενημέρωσης"
        '
        'dx_lci_Keeping
        '
        Me.dx_lci_Keeping.Control = Me.dx_chk_Keeping
        Me.dx_lci_Keeping.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Keeping.Name = "dx_lci_Keeping"
        Me.dx_lci_Keeping.Size = New System.Drawing.Size(318, 24)
        Me.dx_lci_Keeping.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Keeping.TextVisible = False
        '
        'dx_chk_Keeping
        '
        Me.dx_chk_Keeping.Location = New System.Drawing.Point(24, 168)
        Me.dx_chk_Keeping.Name = "dx_chk_Keeping"
        Me.dx_chk_Keeping.Properties.Caption = "Φύλαξη"
        Me.dx_chk_Keeping.Size = New System.Drawing.Size(314, 20)
        Me.dx_chk_Keeping.StyleController = Me.LayoutControl
        Me.dx_chk_Keeping.TabIndex = 6
        '
        'dx_lcg_Buttons
        '
        Me.dx_lcg_Buttons.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Buttons, Me.dx_lci_Cancel})
        Me.dx_lcg_Buttons.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Buttons.Location = New System.Drawing.Point(0, 281)
        Me.dx_lcg_Buttons.Name = "dx_lcg_Buttons"
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 100.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 100.0R
        Me.dx_lcg_Buttons.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition4, ColumnDefinition5})
        RowDefinition11.Height = 46.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.dx_lcg_Buttons.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition11})
        Me.dx_lcg_Buttons.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lcg_Buttons.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lcg_Buttons.Size = New System.Drawing.Size(660, 52)
        Me.dx_lcg_Buttons.TextVisible = False
        '
        'dx_lci_Buttons
        '
        Me.dx_lci_Buttons.Control = Me.dx_sb_Check
        Me.dx_lci_Buttons.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Buttons.Name = "dx_lci_Buttons"
        Me.dx_lci_Buttons.Size = New System.Drawing.Size(327, 46)
        Me.dx_lci_Buttons.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.dx_lci_Buttons.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Buttons.TextVisible = False
        '
        'dx_sb_Check
        '
        Me.dx_sb_Check.Location = New System.Drawing.Point(25, 306)
        Me.dx_sb_Check.Name = "dx_sb_Check"
        Me.dx_sb_Check.Size = New System.Drawing.Size(303, 22)
        Me.dx_sb_Check.StyleController = Me.LayoutControl
        Me.dx_sb_Check.TabIndex = 7
        Me.dx_sb_Check.Text = "Ενημέρωση"
        '
        'dx_lci_Cancel
        '
        Me.dx_lci_Cancel.Control = Me.dx_sb_Cancel
        Me.dx_lci_Cancel.Location = New System.Drawing.Point(327, 0)
        Me.dx_lci_Cancel.Name = "dx_lci_Cancel"
        Me.dx_lci_Cancel.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Cancel.Size = New System.Drawing.Size(327, 46)
        Me.dx_lci_Cancel.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.dx_lci_Cancel.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Cancel.TextVisible = False
        '
        'dx_sb_Cancel
        '
        Me.dx_sb_Cancel.Location = New System.Drawing.Point(352, 306)
        Me.dx_sb_Cancel.Name = "dx_sb_Cancel"
        Me.dx_sb_Cancel.Size = New System.Drawing.Size(303, 22)
        Me.dx_sb_Cancel.StyleController = Me.LayoutControl
        Me.dx_sb_Cancel.TabIndex = 8
        Me.dx_sb_Cancel.Text = "Ακυρο"
        '
        'dx_lcg_Captions
        '
        Me.dx_lcg_Captions.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3})
        Me.dx_lcg_Captions.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.dx_lcg_Captions.Location = New System.Drawing.Point(0, 0)
        Me.dx_lcg_Captions.Name = "dx_lcg_Captions"
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition6.Width = 100.0R
        Me.dx_lcg_Captions.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition6})
        RowDefinition12.Height = 25.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition13.Height = 17.0R
        RowDefinition13.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition14.Height = 18.0R
        RowDefinition14.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.dx_lcg_Captions.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition12, RowDefinition13, RowDefinition14})
        Me.dx_lcg_Captions.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.dx_lcg_Captions.Size = New System.Drawing.Size(660, 66)
        Me.dx_lcg_Captions.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem1.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.UseTextPaddings
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(654, 25)
        Me.SimpleLabelItem1.Text = "ΠΡΟΣΟΧΗ"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(72, 21)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem2.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.UseTextPaddings
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 25)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(654, 17)
        Me.SimpleLabelItem2.Text = "Δημιουργήστε αντίγραφο ασφαλείας της βάσης δεδομένων πρίν προχωρήσετε στην ενημέρ" &
    "ωση"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(502, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem3.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem3.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem3.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.UseTextPaddings
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 42)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.OptionsTableLayoutItem.RowIndex = 2
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(654, 18)
        Me.SimpleLabelItem3.Text = "Επιλέξτε προσεκτικά τις παραμέτρους ενημέρωσης"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(262, 13)
        '
        'dx_sli_Title
        '
        Me.dx_sli_Title.AllowHotTrack = False
        Me.dx_sli_Title.Location = New System.Drawing.Point(0, 106)
        Me.dx_sli_Title.Name = "dx_sli_Title"
        Me.dx_sli_Title.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_sli_Title.Size = New System.Drawing.Size(660, 17)
        Me.dx_sli_Title.Text = " "
        Me.dx_sli_Title.TextSize = New System.Drawing.Size(3, 13)
        '
        'uc_umd_check
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_umd_check"
        Me.Size = New System.Drawing.Size(680, 353)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pbc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Keeping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_Keeping.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Buttons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Buttons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Cancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lcg_Captions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_sli_Title, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_sb_Cancel As SimpleButton
    Friend WithEvents dx_sb_Check As SimpleButton
    Friend WithEvents dx_chk_Keeping As CheckEdit
    Friend WithEvents dx_pbc As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_lci_Progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lcg_Options As XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_Keeping As XtraLayout.LayoutControlItem
    Friend WithEvents dx_lcg_Buttons As XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_Buttons As XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Cancel As XtraLayout.LayoutControlItem
    Friend WithEvents dx_lcg_Captions As XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sli_Title As DevExpress.XtraLayout.SimpleLabelItem

End Class
