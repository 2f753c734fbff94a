<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_SearchCarpets
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
    Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
    Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
    Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
    Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
    Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
    Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
    Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
    Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
    Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
    Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
    Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
    Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
    Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
    Dim WindowsUIButtonImageOptions3 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
    Dim WindowsUIButtonImageOptions4 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
    Me.dx_sb_Search = New DevExpress.XtraEditors.SimpleButton()
    Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.dx_te_year = New DevExpress.XtraEditors.SpinEdit()
    Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.dx_te_Code = New DevExpress.XtraEditors.SpinEdit()
    Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
    Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.dx_gle_Collaborator = New DevExpress.XtraEditors.GridLookUpEdit()
    Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.dx_lci_Button = New DevExpress.XtraLayout.LayoutControlItem()
    Me.dx_chk_Create = New DevExpress.XtraEditors.CheckEdit()
    Me.dx_lci_Create = New DevExpress.XtraLayout.LayoutControlItem()
    CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.LayoutControl.SuspendLayout()
    CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dx_te_year.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dx_te_Code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dx_gle_Collaborator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dx_lci_Button, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dx_chk_Create.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dx_lci_Create, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LayoutControl
    '
    Me.LayoutControl.Controls.Add(Me.dx_chk_Create)
    Me.LayoutControl.Controls.Add(Me.WindowsUIButtonPanel)
    Me.LayoutControl.Controls.Add(Me.dx_sb_Search)
    Me.LayoutControl.Controls.Add(Me.dx_te_year)
    Me.LayoutControl.Controls.Add(Me.dx_te_Code)
    Me.LayoutControl.Controls.Add(Me.dx_gle_Collaborator)
    Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(817, 367, 600, 500))
    Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
    Me.LayoutControl.OptionsView.HighlightFocusedItem = True
    Me.LayoutControl.Size = New System.Drawing.Size(734, 607)
    '
    'LayoutControlGroup
    '
    Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.dx_lci_Button, Me.dx_lci_Create})
    Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
    Me.LayoutControlGroup.Name = "Root"
    Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
    Me.LayoutControlGroup.OptionsItemText.TextToControlDistance = 4
    ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
    ColumnDefinition1.Width = 50.0R
    ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
    ColumnDefinition2.Width = 129.0R
    ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
    ColumnDefinition3.Width = 129.0R
    ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
    ColumnDefinition4.Width = 50.0R
    Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
    RowDefinition1.Height = 30.0R
    RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
    RowDefinition2.Height = 63.0R
    RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
    RowDefinition3.Height = 73.0R
    RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
    RowDefinition4.Height = 73.0R
    RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
    RowDefinition5.Height = 73.0R
    RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
    RowDefinition6.Height = 42.0R
    RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
    RowDefinition7.Height = 49.0R
    RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
    RowDefinition8.Height = 70.0R
    RowDefinition8.SizeType = System.Windows.Forms.SizeType.Percent
    Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8})
    Me.LayoutControlGroup.Size = New System.Drawing.Size(734, 607)
    '
    'dx_sb_Search
    '
    Me.dx_sb_Search.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.dx_sb_Search.Appearance.Options.UseFont = True
    Me.dx_sb_Search.Location = New System.Drawing.Point(238, 406)
    Me.dx_sb_Search.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.dx_sb_Search.Name = "dx_sb_Search"
    Me.dx_sb_Search.Size = New System.Drawing.Size(258, 33)
    Me.dx_sb_Search.StyleController = Me.LayoutControl
    Me.dx_sb_Search.TabIndex = 5
    Me.dx_sb_Search.Text = "Αναζήτηση"
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
    Me.LayoutControlItem3.Control = Me.dx_te_year
    Me.LayoutControlItem3.Location = New System.Drawing.Point(228, 127)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 1
    Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnSpan = 2
    Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 2
    Me.LayoutControlItem3.Size = New System.Drawing.Size(258, 73)
    Me.LayoutControlItem3.Text = "Ετος"
    Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 21)
    '
    'dx_te_year
    '
    Me.dx_te_year.EditValue = New Decimal(New Integer() {2000, 0, 0, 0})
    Me.dx_te_year.EnterMoveNextControl = True
    Me.dx_te_year.Location = New System.Drawing.Point(240, 164)
    Me.dx_te_year.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.dx_te_year.Name = "dx_te_year"
    Me.dx_te_year.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.dx_te_year.Properties.Appearance.Options.UseFont = True
    Me.dx_te_year.Properties.Appearance.Options.UseTextOptions = True
    Me.dx_te_year.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.dx_te_year.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.dx_te_year.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.dx_te_year.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
    Me.dx_te_year.Properties.Mask.EditMask = "0000"
    Me.dx_te_year.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.dx_te_year.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
    Me.dx_te_year.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
    Me.dx_te_year.Size = New System.Drawing.Size(254, 44)
    Me.dx_te_year.StyleController = Me.LayoutControl
    Me.dx_te_year.TabIndex = 1
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
    Me.LayoutControlItem4.Control = Me.dx_te_Code
    Me.LayoutControlItem4.Location = New System.Drawing.Point(228, 273)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 1
    Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnSpan = 2
    Me.LayoutControlItem4.OptionsTableLayoutItem.RowIndex = 4
    Me.LayoutControlItem4.Size = New System.Drawing.Size(258, 73)
    Me.LayoutControlItem4.Text = "Κωδικός"
    Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(59, 21)
    '
    'dx_te_Code
    '
    Me.dx_te_Code.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.dx_te_Code.EnterMoveNextControl = True
    Me.dx_te_Code.Location = New System.Drawing.Point(240, 310)
    Me.dx_te_Code.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.dx_te_Code.Name = "dx_te_Code"
    Me.dx_te_Code.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.dx_te_Code.Properties.Appearance.Options.UseFont = True
    Me.dx_te_Code.Properties.Appearance.Options.UseTextOptions = True
    Me.dx_te_Code.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.dx_te_Code.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.dx_te_Code.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
    Me.dx_te_Code.Properties.Mask.EditMask = "00000"
    Me.dx_te_Code.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.dx_te_Code.Properties.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
    Me.dx_te_Code.Size = New System.Drawing.Size(254, 44)
    Me.dx_te_Code.StyleController = Me.LayoutControl
    Me.dx_te_Code.TabIndex = 3
    '
    'WindowsUIButtonPanel
    '
    Me.WindowsUIButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Bar Code", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, False, Nothing, True, False, True, CType(3, Short), Nothing, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Κωδικός", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, True, True, CType(0, Short), Nothing, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Πελάτης", True, WindowsUIButtonImageOptions3, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, False, Nothing, True, False, True, CType(1, Short), Nothing, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Δελτίο", True, WindowsUIButtonImageOptions4, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, False, Nothing, True, False, True, CType(2, Short), Nothing, False)})
    Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(242, 78)
    Me.WindowsUIButtonPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
    Me.WindowsUIButtonPanel.Padding = New System.Windows.Forms.Padding(7, 8, 7, 8)
    Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(250, 55)
    Me.WindowsUIButtonPanel.TabIndex = 0
    Me.WindowsUIButtonPanel.TabStop = False
    Me.WindowsUIButtonPanel.Text = "WindowsUIButtonPanel1"
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.WindowsUIButtonPanel
    Me.LayoutControlItem2.Location = New System.Drawing.Point(228, 64)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 1
    Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnSpan = 2
    Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 1
    Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
    Me.LayoutControlItem2.Size = New System.Drawing.Size(258, 63)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem2.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!)
    Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
    Me.LayoutControlItem1.Control = Me.dx_gle_Collaborator
    Me.LayoutControlItem1.Location = New System.Drawing.Point(228, 200)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 1
    Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 2
    Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 3
    Me.LayoutControlItem1.Size = New System.Drawing.Size(258, 73)
    Me.LayoutControlItem1.Text = "Συνεργάτης"
    Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(83, 21)
    '
    'dx_gle_Collaborator
    '
    Me.dx_gle_Collaborator.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.dx_gle_Collaborator.EnterMoveNextControl = True
    Me.dx_gle_Collaborator.Location = New System.Drawing.Point(240, 237)
    Me.dx_gle_Collaborator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.dx_gle_Collaborator.Name = "dx_gle_Collaborator"
    Me.dx_gle_Collaborator.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.dx_gle_Collaborator.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.dx_gle_Collaborator.Properties.Appearance.Options.UseFont = True
    Me.dx_gle_Collaborator.Properties.Appearance.Options.UseTextOptions = True
    Me.dx_gle_Collaborator.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.dx_gle_Collaborator.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.dx_gle_Collaborator.Properties.NullText = ""
    Me.dx_gle_Collaborator.Properties.PopupView = Me.GridLookUpEdit1View
    Me.dx_gle_Collaborator.Size = New System.Drawing.Size(254, 44)
    Me.dx_gle_Collaborator.StyleController = Me.LayoutControl
    Me.dx_gle_Collaborator.TabIndex = 2
    '
    'GridLookUpEdit1View
    '
    Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
    Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
    '
    'dx_lci_Button
    '
    Me.dx_lci_Button.Control = Me.dx_sb_Search
    Me.dx_lci_Button.Location = New System.Drawing.Point(228, 388)
    Me.dx_lci_Button.MaxSize = New System.Drawing.Size(0, 49)
    Me.dx_lci_Button.MinSize = New System.Drawing.Size(83, 49)
    Me.dx_lci_Button.Name = "dx_lci_Button"
    Me.dx_lci_Button.OptionsTableLayoutItem.ColumnIndex = 1
    Me.dx_lci_Button.OptionsTableLayoutItem.ColumnSpan = 2
    Me.dx_lci_Button.OptionsTableLayoutItem.RowIndex = 6
    Me.dx_lci_Button.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 8, 8)
    Me.dx_lci_Button.Size = New System.Drawing.Size(258, 49)
    Me.dx_lci_Button.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.dx_lci_Button.TextSize = New System.Drawing.Size(0, 0)
    Me.dx_lci_Button.TextVisible = False
    '
    'dx_chk_Create
    '
    Me.dx_chk_Create.EditValue = True
    Me.dx_chk_Create.Location = New System.Drawing.Point(240, 366)
    Me.dx_chk_Create.Name = "dx_chk_Create"
    Me.dx_chk_Create.Properties.Caption = "Να δημιουργηθεί εφόσον δεν υπάρχει"
    Me.dx_chk_Create.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
    Me.dx_chk_Create.Size = New System.Drawing.Size(254, 22)
    Me.dx_chk_Create.StyleController = Me.LayoutControl
    Me.dx_chk_Create.TabIndex = 4
    Me.dx_chk_Create.TabStop = False
    '
    'dx_lci_Create
    '
    Me.dx_lci_Create.Control = Me.dx_chk_Create
    Me.dx_lci_Create.Location = New System.Drawing.Point(228, 346)
    Me.dx_lci_Create.Name = "dx_lci_Create"
    Me.dx_lci_Create.OptionsTableLayoutItem.ColumnIndex = 1
    Me.dx_lci_Create.OptionsTableLayoutItem.ColumnSpan = 2
    Me.dx_lci_Create.OptionsTableLayoutItem.RowIndex = 5
    Me.dx_lci_Create.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 10)
    Me.dx_lci_Create.Size = New System.Drawing.Size(258, 42)
    Me.dx_lci_Create.TextSize = New System.Drawing.Size(0, 0)
    Me.dx_lci_Create.TextVisible = False
    '
    'uc_SearchCarpets
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.Name = "uc_SearchCarpets"
    Me.Size = New System.Drawing.Size(734, 607)
    CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
    Me.LayoutControl.ResumeLayout(False)
    CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dx_te_year.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dx_te_Code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dx_gle_Collaborator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dx_lci_Button, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dx_chk_Create.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dx_lci_Create, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
  Public WithEvents dx_sb_Search As DevExpress.XtraEditors.SimpleButton
  Public WithEvents dx_te_year As DevExpress.XtraEditors.SpinEdit
  Public WithEvents dx_te_Code As DevExpress.XtraEditors.SpinEdit
  Public WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents dx_gle_Collaborator As DevExpress.XtraEditors.GridLookUpEdit
  Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents dx_chk_Create As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents dx_lci_Button As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents dx_lci_Create As DevExpress.XtraLayout.LayoutControlItem
End Class
