<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CalculateKeeping
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim RangeControlRange1 As DevExpress.XtraEditors.RangeControlRange = New DevExpress.XtraEditors.RangeControlRange()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Me.RangeControl1 = New DevExpress.XtraEditors.RangeControl()
        Me.DateTimeChartRangeControlClient1 = New DevExpress.XtraEditors.DateTimeChartRangeControlClient()
        Me.dx_pbc_Main = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.dx_sbtn_Do = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.WindowsUIButtonPanel = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.dx_lci_Do = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Progress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RangeControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTimeChartRangeControlClient1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_pbc_Main.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.WindowsUIButtonPanel)
        Me.LayoutControl.Controls.Add(Me.RangeControl1)
        Me.LayoutControl.Controls.Add(Me.dx_sbtn_Do)
        Me.LayoutControl.Controls.Add(Me.dx_pbc_Main)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1068, 272, 710, 620))
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = CType(15, DevExpress.Utils.Controls.SnapMode)
        Me.LayoutControl.OptionsItemText.TextAlignMode = CType(1, DevExpress.XtraLayout.TextAlignMode)
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(861, 469)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.LayoutControlItem1, Me.SimpleLabelItem2, Me.dx_lci_Do, Me.dx_lci_Progress, Me.LayoutControlItem2})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = CType(2, DevExpress.XtraLayout.TextAlignModeGroup)
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 25.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 25.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 25.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 25.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
        RowDefinition1.Height = 65.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition2.Height = 20.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition3.Height = 90.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 20.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition5.Height = 59.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 38.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 60.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 97.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(861, 469)
        '
        'RangeControl1
        '
        Me.RangeControl1.Client = Me.DateTimeChartRangeControlClient1
        Me.RangeControl1.Location = New System.Drawing.Point(12, 97)
        Me.RangeControl1.Name = "RangeControl1"
        RangeControlRange1.Maximum = New Date(2016, 10, 11, 0, 0, 0, 0)
        RangeControlRange1.Minimum = New Date(2016, 10, 2, 0, 0, 0, 0)
        RangeControlRange1.Owner = Me.RangeControl1
        Me.RangeControl1.SelectedRange = RangeControlRange1
        Me.RangeControl1.Size = New System.Drawing.Size(837, 86)
        Me.RangeControl1.StyleController = Me.LayoutControl
        Me.RangeControl1.TabIndex = 8
        Me.RangeControl1.Text = "RangeControl1"
        '
        'dx_pbc_Main
        '
        Me.dx_pbc_Main.Location = New System.Drawing.Point(12, 266)
        Me.dx_pbc_Main.Name = "dx_pbc_Main"
        Me.dx_pbc_Main.Properties.AllowFocused = False
        Me.dx_pbc_Main.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_pbc_Main.Properties.ShowTitle = True
        Me.dx_pbc_Main.Size = New System.Drawing.Size(837, 34)
        Me.dx_pbc_Main.StyleController = Me.LayoutControl
        Me.dx_pbc_Main.TabIndex = 4
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AllowHtmlStringInCaption = True
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SimpleLabelItem1.CustomizationFormText = "Συμπληρώστε προσεκτικά τα παρακάτω στοιχεία και κάντε κλίκ στο "" Υπολογισμός "" για" &
    " να υπολογίσετε την αξία της φύλαξης για τους πελάτες που έδωσαν χαλιά στην επιλε" &
    "γμένη περίοδο"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.MaxSize = New System.Drawing.Size(0, 50)
        Me.SimpleLabelItem1.MinSize = New System.Drawing.Size(1362, 50)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.OptionsTableLayoutItem.ColumnSpan = 4
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(841, 65)
        Me.SimpleLabelItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem1.Text = "Συμπληρώστε προσεκτικά τα παρακάτω στοιχεία και κάντε κλίκ στο "" Υπολογισμός "" για" &
    " να υπολογίσετε την αξία της φύλαξης για τους πελάτες που έδωσαν χαλιά στην επιλε" &
    "γμένη περίοδο"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(961, 42)
        '
        'dx_sbtn_Do
        '
        Me.dx_sbtn_Do.AllowFocus = False
        Me.dx_sbtn_Do.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_sbtn_Do.Appearance.Options.UseFont = True
        Me.dx_sbtn_Do.Location = New System.Drawing.Point(222, 310)
        Me.dx_sbtn_Do.Name = "dx_sbtn_Do"
        Me.dx_sbtn_Do.Size = New System.Drawing.Size(416, 44)
        Me.dx_sbtn_Do.StyleController = Me.LayoutControl
        Me.dx_sbtn_Do.TabIndex = 7
        Me.dx_sbtn_Do.Text = "Υπολογισμός"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.RangeControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 90)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(54, 90)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 4
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem1.Size = New System.Drawing.Size(841, 90)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 65)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsTableLayoutItem.ColumnSpan = 4
        Me.SimpleLabelItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(841, 20)
        Me.SimpleLabelItem2.Text = " "
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(4, 21)
        '
        'WindowsUIButtonPanel
        '
        Me.WindowsUIButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Συνολικά ανά πελάτη", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, True, True, CType(0, Short), 0, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Ανά δελτίο πελάτη", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, False, Nothing, True, False, True, CType(1, Short), 0, False)})
        Me.WindowsUIButtonPanel.Location = New System.Drawing.Point(222, 207)
        Me.WindowsUIButtonPanel.Name = "WindowsUIButtonPanel"
        Me.WindowsUIButtonPanel.Size = New System.Drawing.Size(416, 55)
        Me.WindowsUIButtonPanel.TabIndex = 9
        Me.WindowsUIButtonPanel.Text = "WindowsUIButtonPanel1"
        '
        'dx_lci_Do
        '
        Me.dx_lci_Do.Control = Me.dx_sbtn_Do
        Me.dx_lci_Do.Location = New System.Drawing.Point(210, 292)
        Me.dx_lci_Do.MaxSize = New System.Drawing.Size(0, 60)
        Me.dx_lci_Do.MinSize = New System.Drawing.Size(81, 60)
        Me.dx_lci_Do.Name = "dx_lci_Do"
        Me.dx_lci_Do.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Do.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Do.OptionsTableLayoutItem.RowIndex = 6
        Me.dx_lci_Do.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 8, 8)
        Me.dx_lci_Do.Size = New System.Drawing.Size(420, 60)
        Me.dx_lci_Do.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Do.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Do.TextVisible = False
        '
        'dx_lci_Progress
        '
        Me.dx_lci_Progress.Control = Me.dx_pbc_Main
        Me.dx_lci_Progress.Location = New System.Drawing.Point(0, 254)
        Me.dx_lci_Progress.MaxSize = New System.Drawing.Size(0, 56)
        Me.dx_lci_Progress.MinSize = New System.Drawing.Size(54, 36)
        Me.dx_lci_Progress.Name = "dx_lci_Progress"
        Me.dx_lci_Progress.OptionsTableLayoutItem.ColumnSpan = 4
        Me.dx_lci_Progress.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_Progress.Size = New System.Drawing.Size(841, 38)
        Me.dx_lci_Progress.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_Progress.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Progress.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.WindowsUIButtonPanel
        Me.LayoutControlItem2.Location = New System.Drawing.Point(210, 195)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 4
        Me.LayoutControlItem2.Size = New System.Drawing.Size(420, 59)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'uc_CalculateKeeping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Name = "uc_CalculateKeeping"
        Me.Size = New System.Drawing.Size(861, 469)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RangeControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTimeChartRangeControlClient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_pbc_Main.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_pbc_Main As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents dx_sbtn_Do As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RangeControl1 As DevExpress.XtraEditors.RangeControl
    Friend WithEvents DateTimeChartRangeControlClient1 As DevExpress.XtraEditors.DateTimeChartRangeControlClient
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents dx_lci_Do As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Progress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
End Class
