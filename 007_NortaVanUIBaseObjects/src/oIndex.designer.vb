<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class oIndex
    Inherits oXtraUserControl

    Protected Friend WithEvents FilteringUIContext As DevExpress.Utils.Filtering.FilteringUIContext
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ReportGenerator As DevExpress.XtraReports.ReportGeneration.ReportGenerator
    Friend WithEvents XpBindingSource As DevExpress.Xpo.XPBindingSource

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_lci_Grid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilteringUIContext = New DevExpress.Utils.Filtering.FilteringUIContext(Me.components)
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ReportGenerator = New DevExpress.XtraReports.ReportGeneration.ReportGenerator(Me.components)
        Me.XpBindingSource = New DevExpress.Xpo.XPBindingSource(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilteringUIContext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInLayoutControl
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(660, 408)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Grid})
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.Size = New System.Drawing.Size(660, 408)
        '
        'GridControl
        '
        Me.GridControl.DataSource = Me.XpBindingSource
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(636, 384)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsFind.FindDelay = 500
        Me.GridView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.GridView.OptionsFind.SearchInPreview = True
        Me.GridView.OptionsFind.ShowClearButton = False
        Me.GridView.OptionsFind.ShowCloseButton = False
        Me.GridView.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridView.OptionsLayout.Columns.StoreAppearance = True
        Me.GridView.OptionsLayout.StoreAllOptions = True
        Me.GridView.OptionsLayout.StoreAppearance = True
        Me.GridView.OptionsLayout.StoreFormatRules = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.WaitAnimationOptions = DevExpress.XtraEditors.WaitAnimationOptions.Indicator
        '
        'dx_lci_Grid
        '
        Me.dx_lci_Grid.Control = Me.GridControl
        Me.dx_lci_Grid.CustomizationFormText = "dx_lci_Grid"
        Me.dx_lci_Grid.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Grid.Name = "dx_lci_Grid"
        Me.dx_lci_Grid.Size = New System.Drawing.Size(640, 388)
        Me.dx_lci_Grid.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Grid.TextVisible = False
        '
        'BarManager
        '
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.Form = Me
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager
        Me.barDockControlTop.Size = New System.Drawing.Size(660, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 408)
        Me.barDockControlBottom.Manager = Me.BarManager
        Me.barDockControlBottom.Size = New System.Drawing.Size(660, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 408)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(660, 0)
        Me.barDockControlRight.Manager = Me.BarManager
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 408)
        '
        'oIndex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "oIndex"
        Me.Size = New System.Drawing.Size(660, 408)
        Me.Controls.SetChildIndex(Me.barDockControlTop, 0)
        Me.Controls.SetChildIndex(Me.barDockControlBottom, 0)
        Me.Controls.SetChildIndex(Me.barDockControlRight, 0)
        Me.Controls.SetChildIndex(Me.barDockControlLeft, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilteringUIContext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Public WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents dx_lci_Grid As DevExpress.XtraLayout.LayoutControlItem
End Class
