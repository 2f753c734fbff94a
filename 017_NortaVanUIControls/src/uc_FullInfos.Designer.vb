Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Html
Imports DevExpress.XtraCharts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_FullInfos
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.components = New System.ComponentModel.Container()
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim SideBySideBarSeriesView1 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_FullInfos))
        Dim LineSparklineView1 As DevExpress.Sparkline.LineSparklineView = New DevExpress.Sparkline.LineSparklineView()
        Me.ChartControl = New DevExpress.XtraCharts.ChartControl()
        Me.HtmlContentControl = New DevExpress.XtraEditors.HtmlContentControl()
        Me.images = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.dx_ri_rate = New DevExpress.XtraEditors.Repository.RepositoryItemRatingControl()
        Me.dx_ri_Stats = New DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit()
        Me.ri_sms = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ri_calls = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        CType(Me.ChartControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.images, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_rate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ri_Stats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_sms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ri_calls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartControl
        '
        Me.ChartControl.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        Me.ChartControl.AutoLayout = False
        Me.ChartControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChartControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ChartControl.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Center
        Me.ChartControl.Legend.AlignmentVertical = DevExpress.XtraCharts.LegendAlignmentVertical.BottomOutside
        Me.ChartControl.Legend.Direction = DevExpress.XtraCharts.LegendDirection.LeftToRight
        Me.ChartControl.Legend.LegendID = -1
        Me.ChartControl.Legend.Name = "Default Legend"
        Me.ChartControl.Location = New System.Drawing.Point(0, 583)
        Me.ChartControl.Name = "ChartControl"
        Me.ChartControl.PaletteName = "Palette 1"
        Me.ChartControl.PaletteRepository.Add("Palette 1", New DevExpress.XtraCharts.Palette("Palette 1", DevExpress.XtraCharts.PaletteScaleMode.Repeat, New DevExpress.XtraCharts.PaletteEntry() {New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.Silver, System.Drawing.Color.Silver)}))
        Me.ChartControl.RuntimeHitTesting = True
        Me.ChartControl.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        SideBySideBarSeriesLabel1.DXFont = New DevExpress.Drawing.DXFont("Segoe UI", 15.75!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(161, Byte))})
        Me.ChartControl.SeriesTemplate.Label = SideBySideBarSeriesLabel1
        SideBySideBarSeriesView1.BarWidth = 1.0R
        Me.ChartControl.SeriesTemplate.View = SideBySideBarSeriesView1
        Me.ChartControl.Size = New System.Drawing.Size(355, 177)
        Me.ChartControl.TabIndex = 8
        Me.ChartControl.ToolTipOptions.ShowForSeries = True
        '
        'HtmlContentControl
        '
        Me.HtmlContentControl.AllowFocus = False
        Me.HtmlContentControl.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.HtmlContentControl.Appearance.Options.UseBorderColor = True
        Me.HtmlContentControl.AutoScroll = False
        Me.HtmlContentControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl.HtmlImages = Me.images
        Me.HtmlContentControl.HtmlTemplate.Styles = resources.GetString("HtmlContentControl.HtmlTemplate.Styles")
        Me.HtmlContentControl.HtmlTemplate.Template = resources.GetString("HtmlContentControl.HtmlTemplate.Template")
        Me.HtmlContentControl.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl.Name = "HtmlContentControl"
        Me.HtmlContentControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dx_ri_rate, Me.dx_ri_Stats, Me.ri_sms, Me.ri_calls})
        Me.HtmlContentControl.Size = New System.Drawing.Size(355, 573)
        Me.HtmlContentControl.TabIndex = 9
        Me.HtmlContentControl.TabStop = False
        '
        'images
        '
        Me.images.ImageSize = New System.Drawing.Size(24, 24)
        Me.images.Add("bo_scheduler", "image://svgimages/business objects/bo_scheduler.svg")
        Me.images.Add("glyph_phone", "image://svgimages/outlook inspired/glyph_phone.svg")
        Me.images.Add("glyph_message", "image://svgimages/outlook inspired/glyph_message.svg")
        Me.images.Add("bo_note", "image://svgimages/business objects/bo_note.svg")
        Me.images.Add("bo_list", "image://svgimages/business objects/bo_list.svg")
        Me.images.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        Me.images.Add("mapit", "image://svgimages/outlook inspired/mapit.svg")
        Me.images.Add("editcomment", "image://svgimages/spreadsheet/editcomment.svg")
        '
        'dx_ri_rate
        '
        Me.dx_ri_rate.AutoHeight = False
        Me.dx_ri_rate.Name = "dx_ri_rate"
        '
        'dx_ri_Stats
        '
        Me.dx_ri_Stats.Name = "dx_ri_Stats"
        LineSparklineView1.ScaleFactor = 1.0!
        Me.dx_ri_Stats.View = LineSparklineView1
        '
        'ri_sms
        '
        Me.ri_sms.AutoHeight = False
        Me.ri_sms.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.ri_sms.Name = "ri_sms"
        '
        'ri_calls
        '
        Me.ri_calls.AutoHeight = False
        Me.ri_calls.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.ri_calls.Name = "ri_calls"
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 573)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(355, 10)
        Me.SplitterControl1.TabIndex = 10
        Me.SplitterControl1.TabStop = False
        '
        'uc_FullInfos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.HtmlContentControl)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.ChartControl)
        Me.MinimumSize = New System.Drawing.Size(355, 0)
        Me.Name = "uc_FullInfos"
        Me.Size = New System.Drawing.Size(355, 760)
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.images, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_rate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ri_Stats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_sms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ri_calls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartControl As DevExpress.XtraCharts.ChartControl
    Friend WithEvents HtmlContentControl As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents images As DevExpress.Utils.SvgImageCollection
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents dx_ri_rate As DevExpress.XtraEditors.Repository.RepositoryItemRatingControl
    Friend WithEvents dx_ri_Stats As DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit
    Friend WithEvents ri_sms As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ri_calls As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

End Class
