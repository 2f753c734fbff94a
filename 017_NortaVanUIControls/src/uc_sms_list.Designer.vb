<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_sms_list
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
        Me.components = New System.ComponentModel.Container()
        Me.dx_me_MessageTemplate = New DevExpress.XtraEditors.MemoEdit()
        Me.dx_lci_MessageTemplate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_lci_Grid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReportGenerator = New DevExpress.XtraReports.ReportGeneration.ReportGenerator(Me.components)
        Me.dx_me_vMessageTemplate = New DevExpress.XtraEditors.MemoEdit()
        Me.dx_lci_vMessageTemplate = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_me_MessageTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_MessageTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_me_vMessageTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_vMessageTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_me_vMessageTemplate)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.dx_me_MessageTemplate)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(900, 511)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_MessageTemplate, Me.dx_lci_Grid, Me.dx_lci_vMessageTemplate})
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.Size = New System.Drawing.Size(900, 511)
        '
        'dx_me_MessageTemplate
        '
        Me.dx_me_MessageTemplate.Location = New System.Drawing.Point(12, 28)
        Me.dx_me_MessageTemplate.Name = "dx_me_MessageTemplate"
        Me.dx_me_MessageTemplate.Properties.ReadOnly = True
        Me.dx_me_MessageTemplate.Size = New System.Drawing.Size(436, 76)
        Me.dx_me_MessageTemplate.StyleController = Me.LayoutControl
        Me.dx_me_MessageTemplate.TabIndex = 4
        Me.dx_me_MessageTemplate.TabStop = False
        '
        'dx_lci_MessageTemplate
        '
        Me.dx_lci_MessageTemplate.Control = Me.dx_me_MessageTemplate
        Me.dx_lci_MessageTemplate.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_MessageTemplate.MaxSize = New System.Drawing.Size(0, 96)
        Me.dx_lci_MessageTemplate.MinSize = New System.Drawing.Size(100, 96)
        Me.dx_lci_MessageTemplate.Name = "dx_lci_MessageTemplate"
        Me.dx_lci_MessageTemplate.Size = New System.Drawing.Size(440, 96)
        Me.dx_lci_MessageTemplate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.dx_lci_MessageTemplate.Text = "Κείμενο προτύπου - SMS"
        Me.dx_lci_MessageTemplate.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_MessageTemplate.TextSize = New System.Drawing.Size(116, 13)
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(12, 124)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(876, 375)
        Me.GridControl.TabIndex = 5
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView.OptionsFilter.UseNewCustomFilterDialog = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInPrintExport = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.RowHeight = 35
        '
        'dx_lci_Grid
        '
        Me.dx_lci_Grid.Control = Me.GridControl
        Me.dx_lci_Grid.Location = New System.Drawing.Point(0, 96)
        Me.dx_lci_Grid.Name = "dx_lci_Grid"
        Me.dx_lci_Grid.Size = New System.Drawing.Size(880, 395)
        Me.dx_lci_Grid.Text = "Πελάτες"
        Me.dx_lci_Grid.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Grid.TextSize = New System.Drawing.Size(39, 13)
        '
        'ReportGenerator
        '
        '
        'dx_me_vMessageTemplate
        '
        Me.dx_me_vMessageTemplate.Location = New System.Drawing.Point(452, 28)
        Me.dx_me_vMessageTemplate.Name = "dx_me_vMessageTemplate"
        Me.dx_me_vMessageTemplate.Properties.ReadOnly = True
        Me.dx_me_vMessageTemplate.Size = New System.Drawing.Size(436, 76)
        Me.dx_me_vMessageTemplate.StyleController = Me.LayoutControl
        Me.dx_me_vMessageTemplate.TabIndex = 6
        '
        'dx_lci_vMessageTemplate
        '
        Me.dx_lci_vMessageTemplate.Control = Me.dx_me_vMessageTemplate
        Me.dx_lci_vMessageTemplate.Location = New System.Drawing.Point(440, 0)
        Me.dx_lci_vMessageTemplate.Name = "dx_lci_vMessageTemplate"
        Me.dx_lci_vMessageTemplate.Size = New System.Drawing.Size(440, 96)
        Me.dx_lci_vMessageTemplate.Text = "Κείμενο προτύπου - Viber"
        Me.dx_lci_vMessageTemplate.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_vMessageTemplate.TextSize = New System.Drawing.Size(120, 13)
        '
        'uc_sms_list
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_sms_list"
        Me.Size = New System.Drawing.Size(900, 511)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_me_MessageTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_MessageTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_me_vMessageTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_vMessageTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

End Sub

    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Protected Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Protected Friend WithEvents dx_me_MessageTemplate As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dx_lci_MessageTemplate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Grid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReportGenerator As DevExpress.XtraReports.ReportGeneration.ReportGenerator
    Friend WithEvents dx_me_vMessageTemplate As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dx_lci_vMessageTemplate As DevExpress.XtraLayout.LayoutControlItem
End Class
