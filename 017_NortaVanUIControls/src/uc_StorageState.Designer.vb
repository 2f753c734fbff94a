<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_StorageState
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
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim DoughnutSeriesLabel2 As DevExpress.XtraCharts.DoughnutSeriesLabel = New DevExpress.XtraCharts.DoughnutSeriesLabel()
        Dim DoughnutSeriesView2 As DevExpress.XtraCharts.DoughnutSeriesView = New DevExpress.XtraCharts.DoughnutSeriesView()
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle3 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim DoughnutSeriesLabel3 As DevExpress.XtraCharts.DoughnutSeriesLabel = New DevExpress.XtraCharts.DoughnutSeriesLabel()
        Dim DoughnutSeriesView3 As DevExpress.XtraCharts.DoughnutSeriesView = New DevExpress.XtraCharts.DoughnutSeriesView()
        Dim ChartTitle4 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle5 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle6 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle7 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle8 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Me.dx_chart_Storage = New DevExpress.XtraCharts.ChartControl()
        Me.dx_lci_Storage = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chart_Summaries = New DevExpress.XtraCharts.ChartControl()
        Me.dx_chart_Categories = New DevExpress.XtraCharts.ChartControl()
        Me.dx_lci_chart_itemspercategory = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_lci_Chart_Summaries = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chart_Collaborators = New DevExpress.XtraCharts.ChartControl()
        Me.dx_lci_Collaborators = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chart_Keeping = New DevExpress.XtraCharts.ChartControl()
        Me.dx_lci_Keeping = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chart_InStore = New DevExpress.XtraCharts.ChartControl()
        Me.dx_lci_Stock = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_Storage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DoughnutSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DoughnutSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Storage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_Summaries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DoughnutSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DoughnutSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_chart_itemspercategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Chart_Summaries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_Collaborators, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Collaborators, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_Keeping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Keeping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_InStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Stock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.dx_chart_InStore)
        Me.LayoutControl.Controls.Add(Me.dx_chart_Keeping)
        Me.LayoutControl.Controls.Add(Me.dx_chart_Collaborators)
        Me.LayoutControl.Controls.Add(Me.dx_chart_Summaries)
        Me.LayoutControl.Controls.Add(Me.dx_chart_Categories)
        Me.LayoutControl.Controls.Add(Me.dx_chart_Storage)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(171, 103, 726, 620)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.All
        Me.LayoutControl.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.LayoutControl.OptionsSerialization.DiscardOldItems = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(1163, 698)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Storage, Me.dx_lci_chart_itemspercategory, Me.dx_lci_Chart_Summaries, Me.dx_lci_Collaborators, Me.dx_lci_Keeping, Me.dx_lci_Stock})
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(1163, 698)
        '
        'dx_chart_Storage
        '
        Me.dx_chart_Storage.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_chart_Storage.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Center
        Me.dx_chart_Storage.Legend.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_chart_Storage.Legend.Name = "Default Legend"
        Me.dx_chart_Storage.Location = New System.Drawing.Point(719, 232)
        Me.dx_chart_Storage.Name = "dx_chart_Storage"
        Me.dx_chart_Storage.Padding.Bottom = 0
        Me.dx_chart_Storage.Padding.Left = 0
        Me.dx_chart_Storage.Padding.Right = 0
        Me.dx_chart_Storage.Padding.Top = 0
        DoughnutSeriesLabel2.Border.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        DoughnutSeriesLabel2.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        DoughnutSeriesLabel2.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Empty
        DoughnutSeriesLabel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DoughnutSeriesLabel2.Position = DevExpress.XtraCharts.PieSeriesLabelPosition.Inside
        DoughnutSeriesLabel2.TextColor = System.Drawing.Color.White
        Series1.Label = DoughnutSeriesLabel2
        Series1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[False]
        Series1.LegendTextPattern = "{A}"
        Series1.Name = "Quantity"
        DoughnutSeriesView2.ExplodeMode = DevExpress.XtraCharts.PieExplodeMode.UsePoints
        Series1.View = DoughnutSeriesView2
        Me.dx_chart_Storage.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.dx_chart_Storage.Size = New System.Drawing.Size(442, 226)
        Me.dx_chart_Storage.TabIndex = 4
        Me.dx_chart_Storage.TabStop = False
        ChartTitle1.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Bottom
        ChartTitle1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartTitle1.Text = "Κατάσταση αποθήκης"
        ChartTitle2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chart_Storage.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1, ChartTitle2})
        '
        'dx_lci_Storage
        '
        Me.dx_lci_Storage.AllowHide = False
        Me.dx_lci_Storage.Control = Me.dx_chart_Storage
        Me.dx_lci_Storage.Location = New System.Drawing.Point(717, 230)
        Me.dx_lci_Storage.Name = "dx_lci_Storage"
        Me.dx_lci_Storage.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Storage.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Storage.Size = New System.Drawing.Size(446, 230)
        Me.dx_lci_Storage.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Storage.TextVisible = False
        '
        'dx_chart_Summaries
        '
        Me.dx_chart_Summaries.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        Me.dx_chart_Summaries.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_chart_Summaries.EmptyChartText.Text = "Δεν υπάρχουν δεδομένα"
        Me.dx_chart_Summaries.Legend.Name = "Default Legend"
        Me.dx_chart_Summaries.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_chart_Summaries.Location = New System.Drawing.Point(2, 2)
        Me.dx_chart_Summaries.Name = "dx_chart_Summaries"
        Me.dx_chart_Summaries.SelectionMode = DevExpress.XtraCharts.ElementSelectionMode.Single
        Me.dx_chart_Summaries.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.dx_chart_Summaries.Size = New System.Drawing.Size(713, 456)
        Me.dx_chart_Summaries.TabIndex = 5
        ChartTitle3.Text = "Σύνολα ποσοτήτων"
        Me.dx_chart_Summaries.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle3})
        '
        'dx_chart_Categories
        '
        Me.dx_chart_Categories.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_chart_Categories.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.Center
        Me.dx_chart_Categories.Legend.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_chart_Categories.Legend.Name = "Default Legend"
        Me.dx_chart_Categories.Location = New System.Drawing.Point(719, 2)
        Me.dx_chart_Categories.Name = "dx_chart_Categories"
        DoughnutSeriesLabel3.Border.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        DoughnutSeriesLabel3.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Empty
        DoughnutSeriesLabel3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DoughnutSeriesLabel3.LineLength = 5
        DoughnutSeriesLabel3.Position = DevExpress.XtraCharts.PieSeriesLabelPosition.Radial
        DoughnutSeriesLabel3.TextColor = System.Drawing.Color.Black
        Series2.Label = DoughnutSeriesLabel3
        Series2.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[False]
        Series2.LegendTextPattern = "{A}"
        Series2.Name = "Quantity"
        Series2.TopNOptions.Enabled = True
        Series2.View = DoughnutSeriesView3
        Me.dx_chart_Categories.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2}
        Me.dx_chart_Categories.Size = New System.Drawing.Size(442, 226)
        Me.dx_chart_Categories.TabIndex = 5
        Me.dx_chart_Categories.TabStop = False
        ChartTitle4.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Bottom
        ChartTitle4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartTitle4.Text = "Είδη ανά κατηγορία"
        ChartTitle5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chart_Categories.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle4, ChartTitle5})
        '
        'dx_lci_chart_itemspercategory
        '
        Me.dx_lci_chart_itemspercategory.Control = Me.dx_chart_Categories
        Me.dx_lci_chart_itemspercategory.Location = New System.Drawing.Point(717, 0)
        Me.dx_lci_chart_itemspercategory.Name = "dx_lci_chart_itemspercategory"
        Me.dx_lci_chart_itemspercategory.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_chart_itemspercategory.Size = New System.Drawing.Size(446, 230)
        Me.dx_lci_chart_itemspercategory.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_chart_itemspercategory.TextVisible = False
        '
        'dx_lci_Chart_Summaries
        '
        Me.dx_lci_Chart_Summaries.Control = Me.dx_chart_Summaries
        Me.dx_lci_Chart_Summaries.Location = New System.Drawing.Point(0, 0)
        Me.dx_lci_Chart_Summaries.Name = "dx_lci_Chart_Summaries"
        Me.dx_lci_Chart_Summaries.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Chart_Summaries.OptionsTableLayoutItem.RowSpan = 2
        Me.dx_lci_Chart_Summaries.Size = New System.Drawing.Size(717, 460)
        Me.dx_lci_Chart_Summaries.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Chart_Summaries.TextVisible = False
        '
        'dx_chart_Collaborators
        '
        Me.dx_chart_Collaborators.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        Me.dx_chart_Collaborators.Legend.Name = "Default Legend"
        Me.dx_chart_Collaborators.Location = New System.Drawing.Point(2, 462)
        Me.dx_chart_Collaborators.Name = "dx_chart_Collaborators"
        Me.dx_chart_Collaborators.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.dx_chart_Collaborators.Size = New System.Drawing.Size(405, 234)
        Me.dx_chart_Collaborators.TabIndex = 6
        ChartTitle6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartTitle6.Text = "Ποσότητες ανά συνεργάτη"
        Me.dx_chart_Collaborators.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle6})
        '
        'dx_lci_Collaborators
        '
        Me.dx_lci_Collaborators.Control = Me.dx_chart_Collaborators
        Me.dx_lci_Collaborators.Location = New System.Drawing.Point(0, 460)
        Me.dx_lci_Collaborators.Name = "dx_lci_Collaborators"
        Me.dx_lci_Collaborators.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Collaborators.Size = New System.Drawing.Size(409, 238)
        Me.dx_lci_Collaborators.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Collaborators.TextVisible = False
        '
        'dx_chart_Keeping
        '
        Me.dx_chart_Keeping.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        Me.dx_chart_Keeping.Legend.Name = "Default Legend"
        Me.dx_chart_Keeping.Location = New System.Drawing.Point(411, 462)
        Me.dx_chart_Keeping.Name = "dx_chart_Keeping"
        Me.dx_chart_Keeping.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.dx_chart_Keeping.Size = New System.Drawing.Size(304, 234)
        Me.dx_chart_Keeping.TabIndex = 7
        ChartTitle7.Font = New System.Drawing.Font("Tahoma", 11.25!)
        ChartTitle7.Text = "Φύλαξη - Επιστροφή"
        Me.dx_chart_Keeping.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle7})
        '
        'dx_lci_Keeping
        '
        Me.dx_lci_Keeping.Control = Me.dx_chart_Keeping
        Me.dx_lci_Keeping.Location = New System.Drawing.Point(409, 460)
        Me.dx_lci_Keeping.Name = "dx_lci_Keeping"
        Me.dx_lci_Keeping.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Keeping.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Keeping.Size = New System.Drawing.Size(308, 238)
        Me.dx_lci_Keeping.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Keeping.TextVisible = False
        '
        'dx_chart_InStore
        '
        Me.dx_chart_InStore.Legend.Name = "Default Legend"
        Me.dx_chart_InStore.Location = New System.Drawing.Point(719, 462)
        Me.dx_chart_InStore.Name = "dx_chart_InStore"
        Me.dx_chart_InStore.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.dx_chart_InStore.Size = New System.Drawing.Size(442, 234)
        Me.dx_chart_InStore.TabIndex = 8
        ChartTitle8.Font = New System.Drawing.Font("Tahoma", 11.25!)
        ChartTitle8.Text = "Υπόλοιπα στην αποθήκη"
        Me.dx_chart_InStore.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle8})
        '
        'dx_lci_Stock
        '
        Me.dx_lci_Stock.Control = Me.dx_chart_InStore
        Me.dx_lci_Stock.Location = New System.Drawing.Point(717, 460)
        Me.dx_lci_Stock.Name = "dx_lci_Stock"
        Me.dx_lci_Stock.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_Stock.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_Stock.Size = New System.Drawing.Size(446, 238)
        Me.dx_lci_Stock.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Stock.TextVisible = False
        '
        'uc_StorageState
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.MinimumSize = New System.Drawing.Size(645, 600)
        Me.Name = "uc_StorageState"
        Me.Size = New System.Drawing.Size(1163, 698)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DoughnutSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DoughnutSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_Storage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Storage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_Summaries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DoughnutSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DoughnutSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_chart_itemspercategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Chart_Summaries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_Collaborators, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Collaborators, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_Keeping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Keeping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_InStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Stock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_chart_Summaries As DevExpress.XtraCharts.ChartControl
    Friend WithEvents dx_chart_Storage As DevExpress.XtraCharts.ChartControl
    Friend WithEvents dx_lci_Storage As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_chart_Categories As DevExpress.XtraCharts.ChartControl
    Friend WithEvents dx_lci_chart_itemspercategory As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Chart_Summaries As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_chart_Collaborators As DevExpress.XtraCharts.ChartControl
    Friend WithEvents dx_lci_Collaborators As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_chart_Keeping As DevExpress.XtraCharts.ChartControl
    Friend WithEvents dx_lci_Keeping As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_chart_InStore As DevExpress.XtraCharts.ChartControl
    Friend WithEvents dx_lci_Stock As DevExpress.XtraLayout.LayoutControlItem
End Class
