Imports DevExpress.Map
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_CustomersState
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
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle3 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle4 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle5 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chart_Summaries = New DevExpress.XtraCharts.ChartControl()
        Me.dx_chart_State = New DevExpress.XtraCharts.ChartControl()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_chart_Services = New DevExpress.XtraCharts.ChartControl()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MapControl = New DevExpress.XtraMap.MapControl()
        Me.ImageLayer = New DevExpress.XtraMap.ImageLayer()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_Summaries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_State, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_chart_Services, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.MapControl)
        Me.LayoutControl.Controls.Add(Me.dx_chart_Services)
        Me.LayoutControl.Controls.Add(Me.dx_chart_State)
        Me.LayoutControl.Controls.Add(Me.dx_chart_Summaries)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1170, 164, 621, 719)
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsCustomizationForm.SnapMode = DevExpress.Utils.Controls.SnapMode.OwnerControl
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(797, 576)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlItem4})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1})
        Me.LayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup.Size = New System.Drawing.Size(797, 576)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dx_chart_Summaries
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 285)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem1.Size = New System.Drawing.Size(392, 285)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'dx_chart_Summaries
        '
        Me.dx_chart_Summaries.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanges
        Me.dx_chart_Summaries.Legend.Name = "Default Legend"
        Me.dx_chart_Summaries.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_chart_Summaries.Location = New System.Drawing.Point(5, 290)
        Me.dx_chart_Summaries.Name = "dx_chart_Summaries"
        Me.dx_chart_Summaries.SelectionMode = DevExpress.XtraCharts.ElementSelectionMode.Single
        Me.dx_chart_Summaries.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.dx_chart_Summaries.Size = New System.Drawing.Size(388, 281)
        Me.dx_chart_Summaries.TabIndex = 4
        ChartTitle1.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Top
        ChartTitle1.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartTitle1.Text = "Πελάτες ανά έτος"
        Me.dx_chart_Summaries.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'dx_chart_State
        '
        Me.dx_chart_State.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_chart_State.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.BottomOutside
        Me.dx_chart_State.Legend.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_chart_State.Legend.Name = "Default Legend"
        Me.dx_chart_State.Location = New System.Drawing.Point(5, 5)
        Me.dx_chart_State.Name = "dx_chart_State"
        Me.dx_chart_State.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.dx_chart_State.Size = New System.Drawing.Size(192, 281)
        Me.dx_chart_State.TabIndex = 5
        Me.dx_chart_State.TabStop = False
        ChartTitle2.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Top
        ChartTitle2.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartTitle2.Text = "Πελάτες ανά κατάσταση"
        ChartTitle3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chart_State.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle2, ChartTitle3})
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dx_chart_State
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(196, 285)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'dx_chart_Services
        '
        Me.dx_chart_Services.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.dx_chart_Services.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.BottomOutside
        Me.dx_chart_Services.Legend.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        Me.dx_chart_Services.Legend.Name = "Default Legend"
        Me.dx_chart_Services.Location = New System.Drawing.Point(201, 5)
        Me.dx_chart_Services.Name = "dx_chart_Services"
        Me.dx_chart_Services.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.dx_chart_Services.Size = New System.Drawing.Size(192, 281)
        Me.dx_chart_Services.TabIndex = 6
        Me.dx_chart_Services.TabStop = False
        ChartTitle4.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Top
        ChartTitle4.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ChartTitle4.Text = "Πελάτες ανά εργασία"
        ChartTitle5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dx_chart_Services.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle4, ChartTitle5})
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dx_chart_Services
        Me.LayoutControlItem3.Location = New System.Drawing.Point(196, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem3.Size = New System.Drawing.Size(196, 285)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 50.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 50.0R
        Me.LayoutControlGroup1.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition3, ColumnDefinition4})
        RowDefinition2.Height = 50.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition3.Height = 50.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup1.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition2, RowDefinition3})
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(398, 576)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'MapControl
        '
        Me.MapControl.CenterPoint = New DevExpress.XtraMap.GeoPoint(CType((38.1288325R), Double), CType((22.2382351R), Double))
        Me.MapControl.Layers.Add(Me.ImageLayer)
        Me.MapControl.Location = New System.Drawing.Point(400, 2)
        Me.MapControl.Name = "MapControl"
        Me.MapControl.NavigationPanelOptions.Visible = False
        Me.MapControl.Size = New System.Drawing.Size(395, 572)
        Me.MapControl.TabIndex = 7
        Me.MapControl.ZoomLevel = 7.0R
        '
        'ImageLayer
        '
        Me.ImageLayer.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.MapControl
        Me.LayoutControlItem4.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem4.Size = New System.Drawing.Size(399, 576)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'uc_CustomersState
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_CustomersState"
        Me.Size = New System.Drawing.Size(797, 576)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_Summaries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_State, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_chart_Services, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dx_chart_Summaries As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_chart_Services As DevExpress.XtraCharts.ChartControl
    Friend WithEvents dx_chart_State As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MapControl As DevExpress.XtraMap.MapControl
    Friend WithEvents ImageLayer As DevExpress.XtraMap.ImageLayer
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem

End Class
