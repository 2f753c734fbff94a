<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_UpdateFromApi
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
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
        Me.dx_chk_Categories = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_Categories = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chk_dims = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_Dimensions = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chk_shelves = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_Shelves = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_btn_Update = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_button = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_pbc_Progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.dx_lci_progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chk_Years = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_Years = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chk_Add = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_Add = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_Categories.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_dims.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Dimensions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_shelves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Shelves, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pbc_Progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_Years.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Years, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chk_Add.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Add, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_chk_Add)
        Me.LayoutControl.Controls.Add(Me.dx_chk_Years)
        Me.LayoutControl.Controls.Add(Me.dx_pbc_Progress)
        Me.LayoutControl.Controls.Add(Me.dx_btn_Update)
        Me.LayoutControl.Controls.Add(Me.dx_chk_shelves)
        Me.LayoutControl.Controls.Add(Me.dx_chk_dims)
        Me.LayoutControl.Controls.Add(Me.dx_chk_Categories)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(764, 120, 710, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.OwnerControl
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(456, 264)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Categories, Me.dx_lci_Dimensions, Me.dx_lci_Shelves, Me.dx_lci_button, Me.dx_lci_progress, Me.dx_lci_Years, Me.dx_lci_Add})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 200.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 200.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 50.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 30.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 30.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 30.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 50.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 34.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 50.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7})
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(456, 264)
        '
        'dx_chk_Categories
        '
        Me.dx_chk_Categories.Location = New System.Drawing.Point(3, 48)
        Me.dx_chk_Categories.Name = "dx_chk_Categories"
        Me.dx_chk_Categories.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chk_Categories.Properties.Appearance.Options.UseFont = True
        Me.dx_chk_Categories.Properties.Caption = "Κατηγορίες"
        Me.dx_chk_Categories.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.dx_chk_Categories.Size = New System.Drawing.Size(194, 24)
        Me.dx_chk_Categories.StyleController = Me.LayoutControl
        Me.dx_chk_Categories.TabIndex = 4
        Me.dx_chk_Categories.TabStop = False
        '
        'dx_lci_Categories
        '
        Me.dx_lci_Categories.Control = Me.dx_chk_Categories
        Me.dx_lci_Categories.Location = New System.Drawing.Point(0, 45)
        Me.dx_lci_Categories.Name = "dx_lci_Categories"
        Me.dx_lci_Categories.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Categories.Size = New System.Drawing.Size(200, 30)
        Me.dx_lci_Categories.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Categories.TextVisible = False
        '
        'dx_chk_dims
        '
        Me.dx_chk_dims.Location = New System.Drawing.Point(3, 78)
        Me.dx_chk_dims.Name = "dx_chk_dims"
        Me.dx_chk_dims.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chk_dims.Properties.Appearance.Options.UseFont = True
        Me.dx_chk_dims.Properties.Caption = "Διαστάσεις"
        Me.dx_chk_dims.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.dx_chk_dims.Size = New System.Drawing.Size(194, 24)
        Me.dx_chk_dims.StyleController = Me.LayoutControl
        Me.dx_chk_dims.TabIndex = 5
        Me.dx_chk_dims.TabStop = False
        '
        'dx_lci_Dimensions
        '
        Me.dx_lci_Dimensions.Control = Me.dx_chk_dims
        Me.dx_lci_Dimensions.Location = New System.Drawing.Point(0, 75)
        Me.dx_lci_Dimensions.Name = "dx_lci_Dimensions"
        Me.dx_lci_Dimensions.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Dimensions.Size = New System.Drawing.Size(200, 30)
        Me.dx_lci_Dimensions.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Dimensions.TextVisible = False
        '
        'dx_chk_shelves
        '
        Me.dx_chk_shelves.Location = New System.Drawing.Point(3, 108)
        Me.dx_chk_shelves.Name = "dx_chk_shelves"
        Me.dx_chk_shelves.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chk_shelves.Properties.Appearance.Options.UseFont = True
        Me.dx_chk_shelves.Properties.Caption = "Θέση"
        Me.dx_chk_shelves.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.dx_chk_shelves.Size = New System.Drawing.Size(194, 24)
        Me.dx_chk_shelves.StyleController = Me.LayoutControl
        Me.dx_chk_shelves.TabIndex = 6
        Me.dx_chk_shelves.TabStop = False
        '
        'dx_lci_Shelves
        '
        Me.dx_lci_Shelves.Control = Me.dx_chk_shelves
        Me.dx_lci_Shelves.Location = New System.Drawing.Point(0, 105)
        Me.dx_lci_Shelves.Name = "dx_lci_Shelves"
        Me.dx_lci_Shelves.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_Shelves.Size = New System.Drawing.Size(200, 30)
        Me.dx_lci_Shelves.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Shelves.TextVisible = False
        '
        'dx_btn_Update
        '
        Me.dx_btn_Update.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_btn_Update.Appearance.Options.UseFont = True
        Me.dx_btn_Update.Location = New System.Drawing.Point(3, 188)
        Me.dx_btn_Update.Name = "dx_btn_Update"
        Me.dx_btn_Update.Size = New System.Drawing.Size(450, 28)
        Me.dx_btn_Update.StyleController = Me.LayoutControl
        Me.dx_btn_Update.TabIndex = 7
        Me.dx_btn_Update.Text = "Ενημέρωση"
        '
        'dx_lci_button
        '
        Me.dx_lci_button.Control = Me.dx_btn_Update
        Me.dx_lci_button.Location = New System.Drawing.Point(0, 185)
        Me.dx_lci_button.Name = "dx_lci_button"
        Me.dx_lci_button.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_button.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_button.Size = New System.Drawing.Size(456, 34)
        Me.dx_lci_button.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_button.TextVisible = False
        '
        'dx_pbc_Progress
        '
        Me.dx_pbc_Progress.Location = New System.Drawing.Point(2, 140)
        Me.dx_pbc_Progress.MinimumSize = New System.Drawing.Size(0, 40)
        Me.dx_pbc_Progress.Name = "dx_pbc_Progress"
        Me.dx_pbc_Progress.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pbc_Progress.Properties.ShowTitle = True
        Me.dx_pbc_Progress.Size = New System.Drawing.Size(452, 40)
        Me.dx_pbc_Progress.StyleController = Me.LayoutControl
        Me.dx_pbc_Progress.TabIndex = 8
        '
        'dx_lci_progress
        '
        Me.dx_lci_progress.Control = Me.dx_pbc_Progress
        Me.dx_lci_progress.Location = New System.Drawing.Point(0, 135)
        Me.dx_lci_progress.Name = "dx_lci_progress"
        Me.dx_lci_progress.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_progress.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_progress.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.dx_lci_progress.Size = New System.Drawing.Size(456, 50)
        Me.dx_lci_progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_progress.TextVisible = False
        '
        'dx_chk_Years
        '
        Me.dx_chk_Years.Location = New System.Drawing.Point(203, 108)
        Me.dx_chk_Years.Name = "dx_chk_Years"
        Me.dx_chk_Years.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_chk_Years.Properties.Appearance.Options.UseFont = True
        Me.dx_chk_Years.Properties.Caption = "Ολα τα έτη"
        Me.dx_chk_Years.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.dx_chk_Years.Size = New System.Drawing.Size(250, 24)
        Me.dx_chk_Years.StyleController = Me.LayoutControl
        Me.dx_chk_Years.TabIndex = 9
        Me.dx_chk_Years.TabStop = False
        '
        'dx_lci_Years
        '
        Me.dx_lci_Years.Control = Me.dx_chk_Years
        Me.dx_lci_Years.Location = New System.Drawing.Point(200, 105)
        Me.dx_lci_Years.Name = "dx_lci_Years"
        Me.dx_lci_Years.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Years.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_Years.Size = New System.Drawing.Size(256, 30)
        Me.dx_lci_Years.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Years.TextVisible = False
        '
        'dx_chk_Add
        '
        Me.dx_chk_Add.Enabled = False
        Me.dx_chk_Add.Location = New System.Drawing.Point(203, 78)
        Me.dx_chk_Add.Name = "dx_chk_Add"
        Me.dx_chk_Add.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.dx_chk_Add.Properties.Appearance.Options.UseFont = True
        Me.dx_chk_Add.Properties.Caption = "Καταχώρηση νέων"
        Me.dx_chk_Add.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.dx_chk_Add.Size = New System.Drawing.Size(250, 24)
        Me.dx_chk_Add.StyleController = Me.LayoutControl
        Me.dx_chk_Add.TabIndex = 10
        Me.dx_chk_Add.TabStop = False
        '
        'dx_lci_Add
        '
        Me.dx_lci_Add.Control = Me.dx_chk_Add
        Me.dx_lci_Add.Location = New System.Drawing.Point(200, 75)
        Me.dx_lci_Add.Name = "dx_lci_Add"
        Me.dx_lci_Add.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Add.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Add.Size = New System.Drawing.Size(256, 30)
        Me.dx_lci_Add.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Add.TextVisible = False
        '
        'uc_UpdateFromApi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_UpdateFromApi"
        Me.Size = New System.Drawing.Size(456, 264)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_Categories.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_dims.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Dimensions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_shelves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Shelves, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pbc_Progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_Years.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Years, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chk_Add.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Add, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_pbc_Progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents dx_btn_Update As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_chk_shelves As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_chk_dims As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_chk_Categories As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_lci_Categories As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Dimensions As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Shelves As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_button As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_chk_Years As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_lci_Years As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_chk_Add As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_lci_Add As DevExpress.XtraLayout.LayoutControlItem
End Class
