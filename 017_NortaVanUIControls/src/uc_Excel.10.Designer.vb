Partial Class uc_Excel
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim SpreadsheetCommandGalleryItemGroup149 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem865 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem866 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem867 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem868 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup150 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem869 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem870 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem871 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup151 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem872 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem873 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem874 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem875 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem876 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem877 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem878 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem879 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem880 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup152 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem881 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem882 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem883 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem884 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem885 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem886 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem887 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem888 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem889 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup153 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem890 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem891 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem892 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem893 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup154 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem894 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem895 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem896 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem897 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup155 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem898 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem899 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem900 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup156 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem901 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem902 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup157 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem903 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem904 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem905 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem906 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup158 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem907 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem908 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem909 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem910 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem911 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem912 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem913 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup159 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem914 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem915 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem916 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem917 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem918 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem919 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem920 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem921 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem922 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem923 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem924 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        '
        'SpreadsheetCommandGalleryItemGroup149
        '
        SpreadsheetCommandGalleryItemGroup149.CommandName = "InsertChartStockCommandGroup"
        SpreadsheetCommandGalleryItem865.Caption = "High-Low-Close"
        SpreadsheetCommandGalleryItem865.CommandName = "InsertChartStockHighLowClose"
        SpreadsheetCommandGalleryItem865.Description = "Requires three series of values in order High, Low and Close."
        SpreadsheetCommandGalleryItem865.Hint = "Requires three series of values in order High, Low and Close."
        SpreadsheetCommandGalleryItem866.Caption = "Open-High-Low-Close"
        SpreadsheetCommandGalleryItem866.CommandName = "InsertChartStockOpenHighLowClose"
        SpreadsheetCommandGalleryItem866.Description = "Requires four series of values in order Open, High, Low and Close."
        SpreadsheetCommandGalleryItem866.Hint = "Requires four series of values in order Open, High, Low and Close."
        SpreadsheetCommandGalleryItem867.Caption = "Volume-High-Low-Close"
        SpreadsheetCommandGalleryItem867.CommandName = "InsertChartStockVolumeHighLowClose"
        SpreadsheetCommandGalleryItem867.Description = "Requires four series of values in order Volume, High, Low and Close."
        SpreadsheetCommandGalleryItem867.Hint = "Requires four series of values in order Volume, High, Low and Close."
        SpreadsheetCommandGalleryItem868.Caption = "Volume-Open-High-Low-Close"
        SpreadsheetCommandGalleryItem868.CommandName = "InsertChartStockVolumeOpenHighLowClose"
        SpreadsheetCommandGalleryItem868.Description = "Requires five series of values in order Volume, Open, High, Low and Close."
        SpreadsheetCommandGalleryItem868.Hint = "Requires five series of values in order Volume, Open, High, Low and Close."
        SpreadsheetCommandGalleryItemGroup149.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem865, SpreadsheetCommandGalleryItem866, SpreadsheetCommandGalleryItem867, SpreadsheetCommandGalleryItem868})
        SpreadsheetCommandGalleryItemGroup150.CommandName = "InsertChartRadarCommandGroup"
        SpreadsheetCommandGalleryItem869.Caption = "Radar"
        SpreadsheetCommandGalleryItem869.CommandName = "InsertChartRadar"
        SpreadsheetCommandGalleryItem869.Description = "Display values relative to a center point." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use it when the categories are not directly comparable."
        SpreadsheetCommandGalleryItem869.Hint = "Display values relative to a center point." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use it when the categories are not directly comparable."
        SpreadsheetCommandGalleryItem870.Caption = "Radar with Markers"
        SpreadsheetCommandGalleryItem870.CommandName = "InsertChartRadarWithMarkers"
        SpreadsheetCommandGalleryItem870.Description = "Display values relative to a center point." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use it when the categories are not directly comparable."
        SpreadsheetCommandGalleryItem870.Hint = "Display values relative to a center point." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use it when the categories are not directly comparable."
        SpreadsheetCommandGalleryItem871.Caption = "Filled Radar"
        SpreadsheetCommandGalleryItem871.CommandName = "InsertChartRadarFilled"
        SpreadsheetCommandGalleryItem871.Description = "Display values relative to a center point." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use it when the categories are not directly comparable and there is only one " &
            "series."
        SpreadsheetCommandGalleryItem871.Hint = "Display values relative to a center point." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use it when the categories are not directly comparable and there is only one " &
            "series."
        SpreadsheetCommandGalleryItemGroup150.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem869, SpreadsheetCommandGalleryItem870, SpreadsheetCommandGalleryItem871})
        Me.CommandBarGalleryDropDown12.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup149, SpreadsheetCommandGalleryItemGroup150})
        Me.CommandBarGalleryDropDown12.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown12.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown12.Manager = Nothing
        Me.CommandBarGalleryDropDown12.Name = "CommandBarGalleryDropDown12"
        Me.CommandBarGalleryDropDown13.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown13.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup151
        '
        SpreadsheetCommandGalleryItemGroup151.CommandName = "ChartPrimaryHorizontalAxisCommandGroup"
        SpreadsheetCommandGalleryItem872.Caption = "None"
        SpreadsheetCommandGalleryItem872.CommandName = "ChartHidePrimaryHorizontalAxis"
        SpreadsheetCommandGalleryItem872.Description = "Do not display axis."
        SpreadsheetCommandGalleryItem872.Hint = "Do not display axis."
        SpreadsheetCommandGalleryItem873.Caption = "Show Left to Right Axis"
        SpreadsheetCommandGalleryItem873.CommandName = "ChartPrimaryHorizontalAxisLeftToRight"
        SpreadsheetCommandGalleryItem873.Description = "Display Axis Left to Right with Labels"
        SpreadsheetCommandGalleryItem873.Hint = "Display Axis Left to Right with Labels"
        SpreadsheetCommandGalleryItem874.Caption = "Show Axis without Labeling"
        SpreadsheetCommandGalleryItem874.CommandName = "ChartPrimaryHorizontalAxisHideLabels"
        SpreadsheetCommandGalleryItem874.Description = "Display Axis without labels or tick marks"
        SpreadsheetCommandGalleryItem874.Hint = "Display Axis without labels or tick marks"
        SpreadsheetCommandGalleryItem875.Caption = "Show Right to Left Axis"
        SpreadsheetCommandGalleryItem875.CommandName = "ChartPrimaryHorizontalAxisRightToLeft"
        SpreadsheetCommandGalleryItem875.Description = "Display Axis Right to Left with Labels"
        SpreadsheetCommandGalleryItem875.Hint = "Display Axis Right to Left with Labels"
        SpreadsheetCommandGalleryItem876.Caption = "Show Default Axis"
        SpreadsheetCommandGalleryItem876.CommandName = "ChartPrimaryHorizontalAxisDefault"
        SpreadsheetCommandGalleryItem876.Description = "Display Axis with default order and labels"
        SpreadsheetCommandGalleryItem876.Hint = "Display Axis with default order and labels"
        SpreadsheetCommandGalleryItem877.Caption = "Show Axis in Thousands"
        SpreadsheetCommandGalleryItem877.CommandName = "ChartPrimaryHorizontalAxisScaleThousands"
        SpreadsheetCommandGalleryItem877.Description = "Display Axis with numbers represented in Thousands"
        SpreadsheetCommandGalleryItem877.Hint = "Display Axis with numbers represented in Thousands"
        SpreadsheetCommandGalleryItem878.Caption = "Show Axis in Millions"
        SpreadsheetCommandGalleryItem878.CommandName = "ChartPrimaryHorizontalAxisScaleMillions"
        SpreadsheetCommandGalleryItem878.Description = "Display Axis with numbers represented in Millions"
        SpreadsheetCommandGalleryItem878.Hint = "Display Axis with numbers represented in Millions"
        SpreadsheetCommandGalleryItem879.Caption = "Show Axis in Billions"
        SpreadsheetCommandGalleryItem879.CommandName = "ChartPrimaryHorizontalAxisScaleBillions"
        SpreadsheetCommandGalleryItem879.Description = "Display Axis with numbers represented in Billions"
        SpreadsheetCommandGalleryItem879.Hint = "Display Axis with numbers represented in Billions"
        SpreadsheetCommandGalleryItem880.Caption = "Show Axis in Log Scale"
        SpreadsheetCommandGalleryItem880.CommandName = "ChartPrimaryHorizontalAxisScaleLogarithm"
        SpreadsheetCommandGalleryItem880.Description = "Display Axis using a log 10 base scale"
        SpreadsheetCommandGalleryItem880.Hint = "Display Axis using a log 10 base scale"
        SpreadsheetCommandGalleryItemGroup151.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem872, SpreadsheetCommandGalleryItem873, SpreadsheetCommandGalleryItem874, SpreadsheetCommandGalleryItem875, SpreadsheetCommandGalleryItem876, SpreadsheetCommandGalleryItem877, SpreadsheetCommandGalleryItem878, SpreadsheetCommandGalleryItem879, SpreadsheetCommandGalleryItem880})
        Me.CommandBarGalleryDropDown13.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup151})
        Me.CommandBarGalleryDropDown13.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown13.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown13.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown13.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown13.Manager = Nothing
        Me.CommandBarGalleryDropDown13.Name = "CommandBarGalleryDropDown13"
        Me.CommandBarGalleryDropDown14.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown14.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup152
        '
        SpreadsheetCommandGalleryItemGroup152.CommandName = "ChartPrimaryVerticalAxisCommandGroup"
        SpreadsheetCommandGalleryItem881.Caption = "None"
        SpreadsheetCommandGalleryItem881.CommandName = "ChartHidePrimaryVerticalAxis"
        SpreadsheetCommandGalleryItem881.Description = "Do not display axis."
        SpreadsheetCommandGalleryItem881.Hint = "Do not display axis."
        SpreadsheetCommandGalleryItem882.Caption = "Show Left to Right Axis"
        SpreadsheetCommandGalleryItem882.CommandName = "ChartPrimaryVerticalAxisLeftToRight"
        SpreadsheetCommandGalleryItem882.Description = "Display Axis Left to Right with Labels"
        SpreadsheetCommandGalleryItem882.Hint = "Display Axis Left to Right with Labels"
        SpreadsheetCommandGalleryItem883.Caption = "Show Axis without Labeling"
        SpreadsheetCommandGalleryItem883.CommandName = "ChartPrimaryVerticalAxisHideLabels"
        SpreadsheetCommandGalleryItem883.Description = "Display Axis without labels or tick marks"
        SpreadsheetCommandGalleryItem883.Hint = "Display Axis without labels or tick marks"
        SpreadsheetCommandGalleryItem884.Caption = "Show Right to Left Axis"
        SpreadsheetCommandGalleryItem884.CommandName = "ChartPrimaryVerticalAxisRightToLeft"
        SpreadsheetCommandGalleryItem884.Description = "Display Axis Right to Left with Labels"
        SpreadsheetCommandGalleryItem884.Hint = "Display Axis Right to Left with Labels"
        SpreadsheetCommandGalleryItem885.Caption = "Show Default Axis"
        SpreadsheetCommandGalleryItem885.CommandName = "ChartPrimaryVerticalAxisDefault"
        SpreadsheetCommandGalleryItem885.Description = "Display Axis with default order and labels"
        SpreadsheetCommandGalleryItem885.Hint = "Display Axis with default order and labels"
        SpreadsheetCommandGalleryItem886.Caption = "Show Axis in Thousands"
        SpreadsheetCommandGalleryItem886.CommandName = "ChartPrimaryVerticalAxisScaleThousands"
        SpreadsheetCommandGalleryItem886.Description = "Display Axis with numbers represented in Thousands"
        SpreadsheetCommandGalleryItem886.Hint = "Display Axis with numbers represented in Thousands"
        SpreadsheetCommandGalleryItem887.Caption = "Show Axis in Millions"
        SpreadsheetCommandGalleryItem887.CommandName = "ChartPrimaryVerticalAxisScaleMillions"
        SpreadsheetCommandGalleryItem887.Description = "Display Axis with numbers represented in Millions"
        SpreadsheetCommandGalleryItem887.Hint = "Display Axis with numbers represented in Millions"
        SpreadsheetCommandGalleryItem888.Caption = "Show Axis in Billions"
        SpreadsheetCommandGalleryItem888.CommandName = "ChartPrimaryVerticalAxisScaleBillions"
        SpreadsheetCommandGalleryItem888.Description = "Display Axis with numbers represented in Billions"
        SpreadsheetCommandGalleryItem888.Hint = "Display Axis with numbers represented in Billions"
        SpreadsheetCommandGalleryItem889.Caption = "Show Axis in Log Scale"
        SpreadsheetCommandGalleryItem889.CommandName = "ChartPrimaryVerticalAxisScaleLogarithm"
        SpreadsheetCommandGalleryItem889.Description = "Display Axis using a log 10 base scale"
        SpreadsheetCommandGalleryItem889.Hint = "Display Axis using a log 10 base scale"
        SpreadsheetCommandGalleryItemGroup152.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem881, SpreadsheetCommandGalleryItem882, SpreadsheetCommandGalleryItem883, SpreadsheetCommandGalleryItem884, SpreadsheetCommandGalleryItem885, SpreadsheetCommandGalleryItem886, SpreadsheetCommandGalleryItem887, SpreadsheetCommandGalleryItem888, SpreadsheetCommandGalleryItem889})
        Me.CommandBarGalleryDropDown14.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup152})
        Me.CommandBarGalleryDropDown14.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown14.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown14.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown14.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown14.Manager = Nothing
        Me.CommandBarGalleryDropDown14.Name = "CommandBarGalleryDropDown14"
        Me.CommandBarGalleryDropDown15.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown15.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup153
        '
        SpreadsheetCommandGalleryItemGroup153.CommandName = "ChartPrimaryHorizontalGridlinesCommandGroup"
        SpreadsheetCommandGalleryItem890.Caption = "None"
        SpreadsheetCommandGalleryItem890.CommandName = "ChartPrimaryHorizontalGridlinesNone"
        SpreadsheetCommandGalleryItem890.Description = "Do not display Horizontal Gridlines"
        SpreadsheetCommandGalleryItem890.Hint = "Do not display Horizontal Gridlines"
        SpreadsheetCommandGalleryItem891.Caption = "Major Gridlines"
        SpreadsheetCommandGalleryItem891.CommandName = "ChartPrimaryHorizontalGridlinesMajor"
        SpreadsheetCommandGalleryItem891.Description = "Display Horizontal Gridlines for Major units"
        SpreadsheetCommandGalleryItem891.Hint = "Display Horizontal Gridlines for Major units"
        SpreadsheetCommandGalleryItem892.Caption = "Minor Gridlines"
        SpreadsheetCommandGalleryItem892.CommandName = "ChartPrimaryHorizontalGridlinesMinor"
        SpreadsheetCommandGalleryItem892.Description = "Display Horizontal Gridlines for Minor units"
        SpreadsheetCommandGalleryItem892.Hint = "Display Horizontal Gridlines for Minor units"
        SpreadsheetCommandGalleryItem893.Caption = "Major & Minor Gridlines"
        SpreadsheetCommandGalleryItem893.CommandName = "ChartPrimaryHorizontalGridlinesMajorAndMinor"
        SpreadsheetCommandGalleryItem893.Description = "Display Horizontal Gridlines for Major and Minor units"
        SpreadsheetCommandGalleryItem893.Hint = "Display Horizontal Gridlines for Major and Minor units"
        SpreadsheetCommandGalleryItemGroup153.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem890, SpreadsheetCommandGalleryItem891, SpreadsheetCommandGalleryItem892, SpreadsheetCommandGalleryItem893})
        Me.CommandBarGalleryDropDown15.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup153})
        Me.CommandBarGalleryDropDown15.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown15.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown15.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown15.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown15.Manager = Nothing
        Me.CommandBarGalleryDropDown15.Name = "CommandBarGalleryDropDown15"
        Me.CommandBarGalleryDropDown16.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown16.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup154
        '
        SpreadsheetCommandGalleryItemGroup154.CommandName = "ChartPrimaryVerticalGridlinesCommandGroup"
        SpreadsheetCommandGalleryItem894.Caption = "None"
        SpreadsheetCommandGalleryItem894.CommandName = "ChartPrimaryVerticalGridlinesNone"
        SpreadsheetCommandGalleryItem894.Description = "Do not display Vertical Gridlines"
        SpreadsheetCommandGalleryItem894.Hint = "Do not display Vertical Gridlines"
        SpreadsheetCommandGalleryItem895.Caption = "Major Gridlines"
        SpreadsheetCommandGalleryItem895.CommandName = "ChartPrimaryVerticalGridlinesMajor"
        SpreadsheetCommandGalleryItem895.Description = "Display Vertical Gridlines for Major units"
        SpreadsheetCommandGalleryItem895.Hint = "Display Vertical Gridlines for Major units"
        SpreadsheetCommandGalleryItem896.Caption = "Minor Gridlines"
        SpreadsheetCommandGalleryItem896.CommandName = "ChartPrimaryVerticalGridlinesMinor"
        SpreadsheetCommandGalleryItem896.Description = "Display Vertical Gridlines for Minor units"
        SpreadsheetCommandGalleryItem896.Hint = "Display Vertical Gridlines for Minor units"
        SpreadsheetCommandGalleryItem897.Caption = "Major & Minor Gridlines"
        SpreadsheetCommandGalleryItem897.CommandName = "ChartPrimaryVerticalGridlinesMajorAndMinor"
        SpreadsheetCommandGalleryItem897.Description = "Display Vertical Gridlines for Major and Minor units"
        SpreadsheetCommandGalleryItem897.Hint = "Display Vertical Gridlines for Major and Minor units"
        SpreadsheetCommandGalleryItemGroup154.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem894, SpreadsheetCommandGalleryItem895, SpreadsheetCommandGalleryItem896, SpreadsheetCommandGalleryItem897})
        Me.CommandBarGalleryDropDown16.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup154})
        Me.CommandBarGalleryDropDown16.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown16.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown16.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown16.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown16.Manager = Nothing
        Me.CommandBarGalleryDropDown16.Name = "CommandBarGalleryDropDown16"
        Me.CommandBarGalleryDropDown17.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown17.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup155
        '
        SpreadsheetCommandGalleryItemGroup155.CommandName = "ChartTitleCommandGroup"
        SpreadsheetCommandGalleryItem898.Caption = "None"
        SpreadsheetCommandGalleryItem898.CommandName = "ChartTitleNone"
        SpreadsheetCommandGalleryItem898.Description = "Do not display a chart Title"
        SpreadsheetCommandGalleryItem898.Hint = "Do not display a chart Title"
        SpreadsheetCommandGalleryItem899.Caption = "Centered Overlay Title"
        SpreadsheetCommandGalleryItem899.CommandName = "ChartTitleCenteredOverlay"
        SpreadsheetCommandGalleryItem899.Description = "Overlay centered Title on chart without resizing chart"
        SpreadsheetCommandGalleryItem899.Hint = "Overlay centered Title on chart without resizing chart"
        SpreadsheetCommandGalleryItem900.Caption = "Above Chart"
        SpreadsheetCommandGalleryItem900.CommandName = "ChartTitleAbove"
        SpreadsheetCommandGalleryItem900.Description = "Display Title at top of chart area and resize chart"
        SpreadsheetCommandGalleryItem900.Hint = "Display Title at top of chart area and resize chart"
        SpreadsheetCommandGalleryItemGroup155.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem898, SpreadsheetCommandGalleryItem899, SpreadsheetCommandGalleryItem900})
        Me.CommandBarGalleryDropDown17.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup155})
        Me.CommandBarGalleryDropDown17.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown17.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown17.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown17.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown17.Manager = Nothing
        Me.CommandBarGalleryDropDown17.Name = "CommandBarGalleryDropDown17"
        Me.CommandBarGalleryDropDown18.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown18.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup156
        '
        SpreadsheetCommandGalleryItemGroup156.CommandName = "ChartPrimaryHorizontalAxisTitleCommandGroup"
        SpreadsheetCommandGalleryItem901.Caption = "None"
        SpreadsheetCommandGalleryItem901.CommandName = "ChartPrimaryHorizontalAxisTitleNone"
        SpreadsheetCommandGalleryItem901.Description = "Do not display an Axis Title"
        SpreadsheetCommandGalleryItem901.Hint = "Do not display an Axis Title"
        SpreadsheetCommandGalleryItem902.Caption = "Title Below Axis"
        SpreadsheetCommandGalleryItem902.CommandName = "ChartPrimaryHorizontalAxisTitleBelow"
        SpreadsheetCommandGalleryItem902.Description = "Display Title below Horizontal Axis and resize chart"
        SpreadsheetCommandGalleryItem902.Hint = "Display Title below Horizontal Axis and resize chart"
        SpreadsheetCommandGalleryItemGroup156.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem901, SpreadsheetCommandGalleryItem902})
        Me.CommandBarGalleryDropDown18.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup156})
        Me.CommandBarGalleryDropDown18.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown18.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown18.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown18.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown18.Manager = Nothing
        Me.CommandBarGalleryDropDown18.Name = "CommandBarGalleryDropDown18"
        Me.CommandBarGalleryDropDown19.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown19.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup157
        '
        SpreadsheetCommandGalleryItemGroup157.CommandName = "ChartPrimaryVerticalAxisTitleCommandGroup"
        SpreadsheetCommandGalleryItem903.Caption = "None"
        SpreadsheetCommandGalleryItem903.CommandName = "ChartPrimaryVerticalAxisTitleNone"
        SpreadsheetCommandGalleryItem903.Description = "Do not display an Axis Title"
        SpreadsheetCommandGalleryItem903.Hint = "Do not display an Axis Title"
        SpreadsheetCommandGalleryItem904.Caption = "Rotated Title"
        SpreadsheetCommandGalleryItem904.CommandName = "ChartPrimaryVerticalAxisTitleRotated"
        SpreadsheetCommandGalleryItem904.Description = "Display Rotated Axis Title and resize chart"
        SpreadsheetCommandGalleryItem904.Hint = "Display Rotated Axis Title and resize chart"
        SpreadsheetCommandGalleryItem905.Caption = "Vertical Title"
        SpreadsheetCommandGalleryItem905.CommandName = "ChartPrimaryVerticalAxisTitleVertical"
        SpreadsheetCommandGalleryItem905.Description = "Display Axis Title with vertical text and resize chart"
        SpreadsheetCommandGalleryItem905.Hint = "Display Axis Title with vertical text and resize chart"
        SpreadsheetCommandGalleryItem906.Caption = "Horizontal Title"
        SpreadsheetCommandGalleryItem906.CommandName = "ChartPrimaryVerticalAxisTitleHorizontal"
        SpreadsheetCommandGalleryItem906.Description = "Display Axis Title horizontally and resize chart"
        SpreadsheetCommandGalleryItem906.Hint = "Display Axis Title horizontally and resize chart"
        SpreadsheetCommandGalleryItemGroup157.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem903, SpreadsheetCommandGalleryItem904, SpreadsheetCommandGalleryItem905, SpreadsheetCommandGalleryItem906})
        Me.CommandBarGalleryDropDown19.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup157})
        Me.CommandBarGalleryDropDown19.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown19.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown19.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown19.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown19.Manager = Nothing
        Me.CommandBarGalleryDropDown19.Name = "CommandBarGalleryDropDown19"
        '
        'CommandBarGalleryDropDown20
        '
        Me.CommandBarGalleryDropDown20.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown20.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup158
        '
        SpreadsheetCommandGalleryItemGroup158.CommandName = "ChartLegendCommandGroup"
        SpreadsheetCommandGalleryItem907.Caption = "None"
        SpreadsheetCommandGalleryItem907.CommandName = "ChartLegendNone"
        SpreadsheetCommandGalleryItem907.Description = "Turn off Legend"
        SpreadsheetCommandGalleryItem907.Hint = "Turn off Legend"
        SpreadsheetCommandGalleryItem908.Caption = "Show Legend at Right"
        SpreadsheetCommandGalleryItem908.CommandName = "ChartLegendAtRight"
        SpreadsheetCommandGalleryItem908.Description = "Show Legend and align right"
        SpreadsheetCommandGalleryItem908.Hint = "Show Legend and align right"
        SpreadsheetCommandGalleryItem909.Caption = "Show Legend at Top"
        SpreadsheetCommandGalleryItem909.CommandName = "ChartLegendAtTop"
        SpreadsheetCommandGalleryItem909.Description = "Show Legend and align top"
        SpreadsheetCommandGalleryItem909.Hint = "Show Legend and align top"
        SpreadsheetCommandGalleryItem910.Caption = "Show Legend at Left"
        SpreadsheetCommandGalleryItem910.CommandName = "ChartLegendAtLeft"
        SpreadsheetCommandGalleryItem910.Description = "Show Legend and align left"
        SpreadsheetCommandGalleryItem910.Hint = "Show Legend and align left"
        SpreadsheetCommandGalleryItem911.Caption = "Show Legend at Bottom"
        SpreadsheetCommandGalleryItem911.CommandName = "ChartLegendAtBottom"
        SpreadsheetCommandGalleryItem911.Description = "Show Legend and align bottom"
        SpreadsheetCommandGalleryItem911.Hint = "Show Legend and align bottom"
        SpreadsheetCommandGalleryItem912.Caption = "Overlay Legend at Right"
        SpreadsheetCommandGalleryItem912.CommandName = "ChartLegendOverlayAtRight"
        SpreadsheetCommandGalleryItem912.Description = "Show Legend at right of the chart without resizing"
        SpreadsheetCommandGalleryItem912.Hint = "Show Legend at right of the chart without resizing"
        SpreadsheetCommandGalleryItem913.Caption = "Overlay Legend at Left"
        SpreadsheetCommandGalleryItem913.CommandName = "ChartLegendOverlayAtLeft"
        SpreadsheetCommandGalleryItem913.Description = "Show Legend at left of the chart without resizing"
        SpreadsheetCommandGalleryItem913.Hint = "Show Legend at left of the chart without resizing"
        SpreadsheetCommandGalleryItemGroup158.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem907, SpreadsheetCommandGalleryItem908, SpreadsheetCommandGalleryItem909, SpreadsheetCommandGalleryItem910, SpreadsheetCommandGalleryItem911, SpreadsheetCommandGalleryItem912, SpreadsheetCommandGalleryItem913})
        Me.CommandBarGalleryDropDown20.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup158})
        Me.CommandBarGalleryDropDown20.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown20.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown20.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown20.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown20.Manager = Nothing
        Me.CommandBarGalleryDropDown20.Name = "CommandBarGalleryDropDown20"
        '
        'CommandBarGalleryDropDown21
        '
        Me.CommandBarGalleryDropDown21.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown21.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        '
        'SpreadsheetCommandGalleryItemGroup159
        '
        SpreadsheetCommandGalleryItemGroup159.CommandName = "ChartDataLabelsCommandGroup"
        SpreadsheetCommandGalleryItem914.Caption = "None"
        SpreadsheetCommandGalleryItem914.CommandName = "ChartDataLabelsNone"
        SpreadsheetCommandGalleryItem914.Description = "Turn off Data Labels for selection"
        SpreadsheetCommandGalleryItem914.Hint = "Turn off Data Labels for selection"
        SpreadsheetCommandGalleryItem915.Caption = "Show"
        SpreadsheetCommandGalleryItem915.CommandName = "ChartDataLabelsDefault"
        SpreadsheetCommandGalleryItem915.Description = "Turn on Data Labels for selection"
        SpreadsheetCommandGalleryItem915.Hint = "Turn on Data Labels for selection"
        SpreadsheetCommandGalleryItem916.Caption = "Center"
        SpreadsheetCommandGalleryItem916.CommandName = "ChartDataLabelsCenter"
        SpreadsheetCommandGalleryItem916.Description = "Display Data Labels and position centered on the data point(s)"
        SpreadsheetCommandGalleryItem916.Hint = "Display Data Labels and position centered on the data point(s)"
        SpreadsheetCommandGalleryItem917.Caption = "Inside End"
        SpreadsheetCommandGalleryItem917.CommandName = "ChartDataLabelsInsideEnd"
        SpreadsheetCommandGalleryItem917.Description = "Display Data Labels and position inside the end of data point(s)"
        SpreadsheetCommandGalleryItem917.Hint = "Display Data Labels and position inside the end of data point(s)"
        SpreadsheetCommandGalleryItem918.Caption = "Inside Base"
        SpreadsheetCommandGalleryItem918.CommandName = "ChartDataLabelsInsideBase"
        SpreadsheetCommandGalleryItem918.Description = "Display Data Labels and position inside the base of data point(s)"
        SpreadsheetCommandGalleryItem918.Hint = "Display Data Labels and position inside the base of data point(s)"
        SpreadsheetCommandGalleryItem919.Caption = "Outside End"
        SpreadsheetCommandGalleryItem919.CommandName = "ChartDataLabelsOutsideEnd"
        SpreadsheetCommandGalleryItem919.Description = "Display Data Labels and position outside the end of data point(s)"
        SpreadsheetCommandGalleryItem919.Hint = "Display Data Labels and position outside the end of data point(s)"
        SpreadsheetCommandGalleryItem920.Caption = "Best Fit"
        SpreadsheetCommandGalleryItem920.CommandName = "ChartDataLabelsBestFit"
        SpreadsheetCommandGalleryItem920.Description = "Display Data Labels and position with Best Fit"
        SpreadsheetCommandGalleryItem920.Hint = "Display Data Labels and position with Best Fit"
        SpreadsheetCommandGalleryItem921.Caption = "Left"
        SpreadsheetCommandGalleryItem921.CommandName = "ChartDataLabelsLeft"
        SpreadsheetCommandGalleryItem921.Description = "Display Data Labels and position left of the data point(s)"
        SpreadsheetCommandGalleryItem921.Hint = "Display Data Labels and position left of the data point(s)"
        SpreadsheetCommandGalleryItem922.Caption = "Right"
        SpreadsheetCommandGalleryItem922.CommandName = "ChartDataLabelsRight"
        SpreadsheetCommandGalleryItem922.Description = "Display Data Labels and position right of the data point(s)"
        SpreadsheetCommandGalleryItem922.Hint = "Display Data Labels and position right of the data point(s)"
        SpreadsheetCommandGalleryItem923.Caption = "Above"
        SpreadsheetCommandGalleryItem923.CommandName = "ChartDataLabelsAbove"
        SpreadsheetCommandGalleryItem923.Description = "Display Data Labels and position above data point(s)"
        SpreadsheetCommandGalleryItem923.Hint = "Display Data Labels and position above data point(s)"
        SpreadsheetCommandGalleryItem924.Caption = "Below"
        SpreadsheetCommandGalleryItem924.CommandName = "ChartDataLabelsBelow"
        SpreadsheetCommandGalleryItem924.Description = "Display Data Labels and position below data point(s)"
        SpreadsheetCommandGalleryItem924.Hint = "Display Data Labels and position below data point(s)"
        SpreadsheetCommandGalleryItemGroup159.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem914, SpreadsheetCommandGalleryItem915, SpreadsheetCommandGalleryItem916, SpreadsheetCommandGalleryItem917, SpreadsheetCommandGalleryItem918, SpreadsheetCommandGalleryItem919, SpreadsheetCommandGalleryItem920, SpreadsheetCommandGalleryItem921, SpreadsheetCommandGalleryItem922, SpreadsheetCommandGalleryItem923, SpreadsheetCommandGalleryItem924})
        Me.CommandBarGalleryDropDown21.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup159})
        Me.CommandBarGalleryDropDown21.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown21.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown21.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown21.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown21.Manager = Nothing
        Me.CommandBarGalleryDropDown21.Name = "CommandBarGalleryDropDown21"
        '
        'CommandBarGalleryDropDown22
        '
        Me.CommandBarGalleryDropDown22.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown22.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
    End Sub
End Class
