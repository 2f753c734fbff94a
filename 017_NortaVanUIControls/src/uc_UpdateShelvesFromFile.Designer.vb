<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_UpdateShelvesFromFile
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
        components = New ComponentModel.Container()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_UpdateShelvesFromFile))
        Me.dx_progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_wubp_Options = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_sb_Update = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_be_File = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_be_File.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_be_File)
        Me.LayoutControl.Controls.Add(Me.dx_sb_Update)
        Me.LayoutControl.Controls.Add(Me.dx_wubp_Options)
        Me.LayoutControl.Controls.Add(Me.dx_progress)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(410, 267)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_progress, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 100.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 59.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 24.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 50.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 50.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 100.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition5, RowDefinition4, RowDefinition6})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(410, 267)
        '
        'dx_progress
        '
        Me.dx_progress.Location = New System.Drawing.Point(12, 127)
        Me.dx_progress.Name = "dx_progress"
        Me.dx_progress.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_progress.Properties.ShowTitle = True
        Me.dx_progress.Size = New System.Drawing.Size(386, 46)
        Me.dx_progress.StyleController = Me.LayoutControl
        Me.dx_progress.TabIndex = 4
        '
        'dx_lci_progress
        '
        Me.dx_lci_progress.Control = Me.dx_progress
        Me.dx_lci_progress.Location = New System.Drawing.Point(0, 115)
        Me.dx_lci_progress.MaxSize = New System.Drawing.Size(0, 50)
        Me.dx_lci_progress.MinSize = New System.Drawing.Size(54, 50)
        Me.dx_lci_progress.Name = "dx_lci_progress"
        Me.dx_lci_progress.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_progress.Size = New System.Drawing.Size(390, 50)
        Me.dx_lci_progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_progress.TextVisible = False
        '
        'dx_wubp_Options
        '
        Me.dx_wubp_Options.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("New Land", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, CType(0, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Zebra", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, CType(1, Short), 0, False)})
        Me.dx_wubp_Options.Enabled = False
        Me.dx_wubp_Options.Location = New System.Drawing.Point(12, 44)
        Me.dx_wubp_Options.Name = "dx_wubp_Options"
        Me.dx_wubp_Options.Size = New System.Drawing.Size(386, 55)
        Me.dx_wubp_Options.TabIndex = 5
        Me.dx_wubp_Options.Text = "WindowsUIButtonPanel1"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dx_wubp_Options
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem2.Size = New System.Drawing.Size(390, 59)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'dx_sb_Update
        '
        Me.dx_sb_Update.Location = New System.Drawing.Point(12, 177)
        Me.dx_sb_Update.Name = "dx_sb_Update"
        Me.dx_sb_Update.Size = New System.Drawing.Size(386, 46)
        Me.dx_sb_Update.StyleController = Me.LayoutControl
        Me.dx_sb_Update.TabIndex = 6
        Me.dx_sb_Update.Text = "Ενημέρωση"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dx_sb_Update
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 50)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(79, 50)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 4
        Me.LayoutControlItem3.Size = New System.Drawing.Size(390, 50)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'dx_be_File
        '
        Me.BehaviorManager.SetBehaviors(Me.dx_be_File, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.OpenFileBehavior.Create(GetType(DevExpress.XtraEditors.Behaviors.OpenFileBehaviorSourceForButtonEdit), True, DevExpress.Utils.Behaviors.Common.FileIconSize.Default, CType(resources.GetObject("dx_be_File.Behaviors"), System.Drawing.Image), Nothing, DevExpress.Utils.Behaviors.Common.CompletionMode.FileNameOnly, Nothing, "Αρχείο κειμένου (*.txt)|*.txt|Ολα τα αρχεία (*.*)|*.", DevExpress.Utils.CommonDialogs.FileBrowserStyle.NativeThemed)})
        Me.dx_be_File.Location = New System.Drawing.Point(12, 103)
        Me.dx_be_File.Name = "dx_be_File"
        Me.dx_be_File.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_be_File.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.dx_be_File.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.dx_be_File.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dx_be_File.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dx_be_File.Size = New System.Drawing.Size(386, 20)
        Me.dx_be_File.StyleController = Me.LayoutControl
        Me.dx_be_File.TabIndex = 7
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dx_be_File
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem1.Size = New System.Drawing.Size(390, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'uc_UpdateShelvesFromFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_UpdateShelvesFromFile"
        Me.Size = New System.Drawing.Size(410, 267)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_be_File.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_sb_Update As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_wubp_Options As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents dx_progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_lci_progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BehaviorManager As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents dx_be_File As DevExpress.XtraEditors.ButtonEdit
End Class
