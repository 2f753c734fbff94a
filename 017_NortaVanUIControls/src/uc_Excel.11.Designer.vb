Partial Class uc_Excel
    Inherits DevExpress.XtraEditors.XtraUserControl

    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim ChartLinesGroup As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim ChartLinesNoneItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim DropLinesItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim HighLowLinesItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim DropAndHighLowLinesItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SeriesLinesItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim UpDownBarsGroup As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim HideUpDownBarsItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim ShowUpDownBarsItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim ErrorBarsGroup As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim ErrorBarsNoneItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim ErrorBarsStandardErrorItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim ErrorBarsPercentageItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim ErrorBarsStandardDeviationItem As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        ChartLinesGroup.CommandName = "ChartLinesCommandGroup"
        ChartLinesNoneItem.Caption = "None"
        ChartLinesNoneItem.CommandName = "ChartLinesNone"
        ChartLinesNoneItem.Description = "Do not show Drop Lines, High-Low Lines or Series Lines"
        ChartLinesNoneItem.Hint = "Do not show Drop Lines, High-Low Lines or Series Lines"
        DropLinesItem.Caption = "Drop Lines"
        DropLinesItem.CommandName = "ChartShowDropLines"
        DropLinesItem.Description = "Show Drop Lines on an Area or Line Chart"
        DropLinesItem.Hint = "Show Drop Lines on an Area or Line Chart"
        HighLowLinesItem.Caption = "High-Low Lines"
        HighLowLinesItem.CommandName = "ChartShowHighLowLines"
        HighLowLinesItem.Description = "Show High-Low Lines on a 2D Line Chart"
        HighLowLinesItem.Hint = "Show High-Low Lines on a 2D Line Chart"
        DropAndHighLowLinesItem.Caption = "Drop and High-Low Lines"
        DropAndHighLowLinesItem.CommandName = "ChartShowDropLinesAndHighLowLines"
        DropAndHighLowLinesItem.Description = "Show Drop Lines and High-Low Lines on a 2D Line Chart"
        DropAndHighLowLinesItem.Hint = "Show Drop Lines and High-Low Lines on a 2D Line Chart"
        SeriesLinesItem.Caption = "Series Lines"
        SeriesLinesItem.CommandName = "ChartShowSeriesLines"
        SeriesLinesItem.Description = "Show Series Lines on a 2D stacked Bar/Column Pie or Pie or Bar of Pie Chart"
        SeriesLinesItem.Hint = "Show Series Lines on a 2D stacked Bar/Column Pie or Pie or Bar of Pie Chart"
        ChartLinesGroup.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartLinesNoneItem, DropLinesItem, HighLowLinesItem, DropAndHighLowLinesItem, SeriesLinesItem})
        Me.CommandBarGalleryDropDown22.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartLinesGroup})
        Me.CommandBarGalleryDropDown22.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown22.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown22.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown22.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown22.Manager = Nothing
        Me.CommandBarGalleryDropDown22.Name = "CommandBarGalleryDropDown22"
        Me.CommandBarGalleryDropDown23.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown23.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        UpDownBarsGroup.CommandName = "ChartUpDownBarsCommandGroup"
        HideUpDownBarsItem.Caption = "None"
        HideUpDownBarsItem.CommandName = "ChartHideUpDownBars"
        HideUpDownBarsItem.Description = "Do not show Up/Down Bars"
        HideUpDownBarsItem.Hint = "Do not show Up/Down Bars"
        ShowUpDownBarsItem.Caption = "Up/Down Bars"
        ShowUpDownBarsItem.CommandName = "ChartShowUpDownBars"
        ShowUpDownBarsItem.Description = "Show Up/Down Bars on a Line Chart"
        ShowUpDownBarsItem.Hint = "Show Up/Down Bars on a Line Chart"
        UpDownBarsGroup.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {HideUpDownBarsItem, ShowUpDownBarsItem})
        Me.CommandBarGalleryDropDown23.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {UpDownBarsGroup})
        Me.CommandBarGalleryDropDown23.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown23.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown23.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown23.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown23.Manager = Nothing
        Me.CommandBarGalleryDropDown23.Name = "CommandBarGalleryDropDown23"
        Me.CommandBarGalleryDropDown24.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown24.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        ErrorBarsGroup.CommandName = "ChartErrorBarsCommandGroup"
        ErrorBarsNoneItem.Caption = "None"
        ErrorBarsNoneItem.CommandName = "ChartErrorBarsNone"
        ErrorBarsNoneItem.Description = "Removes the Error Bars for the selected series or all Error Bars if none are selected"
        ErrorBarsNoneItem.Hint = "Removes the Error Bars for the selected series or all Error Bars if none are selected"
        ErrorBarsStandardErrorItem.Caption = "Error Bars with Standard Error"
        ErrorBarsStandardErrorItem.CommandName = "ChartErrorBarsStandardError"
        ErrorBarsStandardErrorItem.Description = "Displays Error Bars for the selected chart series using Standard Error"
        ErrorBarsStandardErrorItem.Hint = "Displays Error Bars for the selected chart series using Standard Error"
        ErrorBarsPercentageItem.Caption = "Error Bars with Percentage"
        ErrorBarsPercentageItem.CommandName = "ChartErrorBarsPercentage"
        ErrorBarsPercentageItem.Description = "Displays Error Bars for the selected chart series with 5% value"
        ErrorBarsPercentageItem.Hint = "Displays Error Bars for the selected chart series with 5% value"
        ErrorBarsStandardDeviationItem.Caption = "Error Bars with Standard Deviation"
        ErrorBarsStandardDeviationItem.CommandName = "ChartErrorBarsStandardDeviation"
        ErrorBarsStandardDeviationItem.Description = "Displays Error Bars for the selected chart series with 1 standard deviation"
        ErrorBarsStandardDeviationItem.Hint = "Displays Error Bars for the selected chart series with 1 standard deviation"
        ErrorBarsGroup.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ErrorBarsNoneItem, ErrorBarsStandardErrorItem, ErrorBarsPercentageItem, ErrorBarsStandardDeviationItem})
        Me.CommandBarGalleryDropDown24.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ErrorBarsGroup})
        Me.CommandBarGalleryDropDown24.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown24.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown24.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown24.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown24.Manager = Nothing
        Me.CommandBarGalleryDropDown24.Name = "CommandBarGalleryDropDown24"
        '
        'SpreadsheetFormulaBarControl1
        '
        Me.SpreadsheetFormulaBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetFormulaBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.SpreadsheetFormulaBarControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.SpreadsheetFormulaBarControl1.MinimumSize = New System.Drawing.Size(0, 20)
        Me.SpreadsheetFormulaBarControl1.Name = "SpreadsheetFormulaBarControl1"
        Me.SpreadsheetFormulaBarControl1.Size = New System.Drawing.Size(1108, 24)
        Me.SpreadsheetFormulaBarControl1.SpreadsheetControl = Me.SpreadsheetControl
        Me.SpreadsheetFormulaBarControl1.TabIndex = 0
        '
        'SpreadsheetNameBoxControl1
        '
        Me.SpreadsheetNameBoxControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SpreadsheetNameBoxControl1.EditValue = "A1"
        Me.SpreadsheetNameBoxControl1.Location = New System.Drawing.Point(0, 0)
        Me.SpreadsheetNameBoxControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.SpreadsheetNameBoxControl1.MinimumSize = New System.Drawing.Size(0, 32)
        Me.SpreadsheetNameBoxControl1.Name = "SpreadsheetNameBoxControl1"
        Me.SpreadsheetNameBoxControl1.Properties.AutoHeight = False
        Me.SpreadsheetNameBoxControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SpreadsheetNameBoxControl1.Size = New System.Drawing.Size(145, 32)
        Me.SpreadsheetNameBoxControl1.SpreadsheetControl = Me.SpreadsheetControl
        Me.SpreadsheetNameBoxControl1.TabIndex = 0
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 126)
        Me.SplitContainerControl1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SpreadsheetNameBoxControl1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SpreadsheetFormulaBarControl1)
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1263, 24)
        Me.SplitContainerControl1.SplitterPosition = 145
        Me.SplitContainerControl1.TabIndex = 8
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 150)
        Me.SplitterControl1.MinSize = 20
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(1263, 10)
        Me.SplitterControl1.TabIndex = 7
        Me.SplitterControl1.TabStop = False
        '
        'SpreadsheetBarController1
        '
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem119)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem120)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem121)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem122)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem123)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem2)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem3)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem5)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem6)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem7)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem8)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem9)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem10)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem11)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem12)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem13)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem14)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem15)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeFontNameItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeFontSizeItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem16)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem17)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem2)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem3)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem4)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem18)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem19)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem20)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem21)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem22)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem23)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem24)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem25)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem26)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem27)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem28)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem29)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem30)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeBorderLineColorItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeBorderLineStyleItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeCellFillColorItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeFontColorItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem5)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem6)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem7)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem8)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem9)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem10)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem31)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem32)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem11)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem12)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem33)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem34)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem35)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem2)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeNumberFormatItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem36)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem37)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem38)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem39)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem40)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem41)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem3)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem42)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem43)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem44)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem45)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem46)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem47)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem48)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem49)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem50)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem51)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem52)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem4)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem53)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem54)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem55)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem56)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem57)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem58)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem5)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem2)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem3)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem59)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem60)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem61)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem6)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem62)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem7)
        Me.SpreadsheetBarController1.BarItems.Add(Me.GalleryFormatAsTableItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.GalleryChangeStyleItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem63)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem64)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem65)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem66)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem67)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem68)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem69)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem70)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem8)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem71)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem72)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem73)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem74)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem75)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem76)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem9)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem77)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem78)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem79)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem80)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem81)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem82)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem83)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem84)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem85)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem86)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem87)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem10)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem88)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem89)
        Me.SpreadsheetBarController1.BarItems.Add(Me.ChangeSheetTabColorItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem90)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem13)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem91)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem11)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem92)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem93)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem94)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem95)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem96)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem12)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem97)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem98)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem99)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem100)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem13)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem101)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem102)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem103)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem104)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem105)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem106)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem14)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem107)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem108)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem14)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem109)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem110)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem15)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem111)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem112)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem113)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem114)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem115)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem116)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem117)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem16)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem118)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem124)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem125)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem4)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem5)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem6)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem7)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem8)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem9)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem10)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem126)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem127)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem15)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem16)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem17)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem128)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem17)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem18)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem19)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem18)
        Me.SpreadsheetBarController1.BarItems.Add(Me.PageSetupPaperKindItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem129)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem130)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem131)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem19)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem132)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem20)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem21)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem22)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem23)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem133)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem134)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem20)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem135)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem136)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem21)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem22)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsFinancialItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsLogicalItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsTextItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsDateAndTimeItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsLookupAndReferenceItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsMathAndTrigonometryItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsStatisticalItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsEngineeringItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsInformationItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsCompatibilityItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.FunctionsWebItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem23)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem137)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem138)
        Me.SpreadsheetBarController1.BarItems.Add(Me.DefinedNameListItem1)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem139)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem24)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem25)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarCheckItem26)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem24)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem140)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem141)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem142)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem143)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarButtonItem144)
        Me.SpreadsheetBarController1.BarItems.Add(Me.SpreadsheetCommandBarSubItem25)
    End Sub
End Class
