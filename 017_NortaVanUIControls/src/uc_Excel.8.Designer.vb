Partial Class uc_Excel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim CommandGalleryItemGroupImpl213 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1291 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1292 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1293 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1294 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandGalleryItemGroupImpl214 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1295 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1296 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1297 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1298 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1299 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1300 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandGalleryItemGroupImpl215 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1301 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1302 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1303 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1304 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1305 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1306 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandGalleryItemGroupImpl216 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1307 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1308 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1309 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1310 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1311 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1312 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1313 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1314 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1315 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1316 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1317 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1318 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandGalleryItemGroupImpl217 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1319 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1320 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1321 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1322 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1323 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1324 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1325 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandGalleryItemGroupImpl218 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1326 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1327 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1328 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1329 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1330 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandGalleryItemGroupImpl219 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1331 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1332 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1333 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandGalleryItemGroupImpl220 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1334 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1335 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1336 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1337 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem1338 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        CType(CommandBarGalleryDropDown47.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Left
        CType(CommandBarGalleryDropDown47.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown47.Manager = Nothing
        CommandBarGalleryDropDown47.Name = "CommandBarGalleryDropDown47"
        CType(CommandBarGalleryDropDown48.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown48.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandGalleryItemGroupImpl213.CommandName = "ChartErrorBarsCommandGroup"
        SpreadsheetCommandGalleryItem1291.CommandName = "ChartErrorBarsNone"
        SpreadsheetCommandGalleryItem1291.Enabled = False
        SpreadsheetCommandGalleryItem1292.CommandName = "ChartErrorBarsStandardError"
        SpreadsheetCommandGalleryItem1292.Enabled = False
        SpreadsheetCommandGalleryItem1293.CommandName = "ChartErrorBarsPercentage"
        SpreadsheetCommandGalleryItem1293.Enabled = False
        SpreadsheetCommandGalleryItem1294.CommandName = "ChartErrorBarsStandardDeviation"
        SpreadsheetCommandGalleryItem1294.Enabled = False
        CommandGalleryItemGroupImpl213.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1291, SpreadsheetCommandGalleryItem1292, SpreadsheetCommandGalleryItem1293, SpreadsheetCommandGalleryItem1294})
        CType(CommandBarGalleryDropDown48.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandGalleryItemGroupImpl213})
        CType(CommandBarGalleryDropDown48.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown48.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        CType(CommandBarGalleryDropDown48.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Left
        CType(CommandBarGalleryDropDown48.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown48.Manager = Nothing
        CommandBarGalleryDropDown48.Name = "CommandBarGalleryDropDown48"
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ColumnCount = 1
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).DrawImageBackground = False
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(65, 46)
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.Horizontal
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemSize = New System.Drawing.Size(136, 26)
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).RowCount = 14
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ShowGroupCaption = False
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ShowItemText = True
        CType(CommandBarGalleryDropDown1.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown1.Manager = Nothing
        CommandBarGalleryDropDown1.Name = "CommandBarGalleryDropDown1"
        CType(CommandBarGalleryDropDown2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CommandGalleryItemGroupImpl214.CommandName = "ConditionalFormattingDataBarsGradientFillCommandGroup"
        SpreadsheetCommandGalleryItem1295.Caption = "Blue Data Bar (Gradient)"
        SpreadsheetCommandGalleryItem1295.CommandName = "ConditionalFormattingDataBarGradientBlue"
        SpreadsheetCommandGalleryItem1295.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1295.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1296.Caption = "Green Data Bar (Gradient)"
        SpreadsheetCommandGalleryItem1296.CommandName = "ConditionalFormattingDataBarGradientGreen"
        SpreadsheetCommandGalleryItem1296.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1296.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1297.Caption = "Red Data Bar (Gradient)"
        SpreadsheetCommandGalleryItem1297.CommandName = "ConditionalFormattingDataBarGradientRed"
        SpreadsheetCommandGalleryItem1297.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1297.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1298.Caption = "Orange Data Bar (Gradient)"
        SpreadsheetCommandGalleryItem1298.CommandName = "ConditionalFormattingDataBarGradientOrange"
        SpreadsheetCommandGalleryItem1298.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1298.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1299.Caption = "Light Blue Data Bar (Gradient)"
        SpreadsheetCommandGalleryItem1299.CommandName = "ConditionalFormattingDataBarGradientLightBlue"
        SpreadsheetCommandGalleryItem1299.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1299.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1300.Caption = "Purple Data Bar (Gradient)"
        SpreadsheetCommandGalleryItem1300.CommandName = "ConditionalFormattingDataBarGradientPurple"
        SpreadsheetCommandGalleryItem1300.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1300.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        CommandGalleryItemGroupImpl214.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1295, SpreadsheetCommandGalleryItem1296, SpreadsheetCommandGalleryItem1297, SpreadsheetCommandGalleryItem1298, SpreadsheetCommandGalleryItem1299, SpreadsheetCommandGalleryItem1300})
        CommandGalleryItemGroupImpl215.CommandName = "ConditionalFormattingDataBarsSolidFillCommandGroup"
        SpreadsheetCommandGalleryItem1301.Caption = "Blue Data Bar (Solid)"
        SpreadsheetCommandGalleryItem1301.CommandName = "ConditionalFormattingDataBarSolidBlue"
        SpreadsheetCommandGalleryItem1301.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1301.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1302.Caption = "Green Data Bar (Solid)"
        SpreadsheetCommandGalleryItem1302.CommandName = "ConditionalFormattingDataBarSolidGreen"
        SpreadsheetCommandGalleryItem1302.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1302.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1303.Caption = "Red Data Bar (Solid)"
        SpreadsheetCommandGalleryItem1303.CommandName = "ConditionalFormattingDataBarSolidRed"
        SpreadsheetCommandGalleryItem1303.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1303.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1304.Caption = "Orange Data Bar (Solid)"
        SpreadsheetCommandGalleryItem1304.CommandName = "ConditionalFormattingDataBarSolidOrange"
        SpreadsheetCommandGalleryItem1304.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1304.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1305.Caption = "Light Blue Data Bar (Solid)"
        SpreadsheetCommandGalleryItem1305.CommandName = "ConditionalFormattingDataBarSolidLightBlue"
        SpreadsheetCommandGalleryItem1305.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1305.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1306.Caption = "Purple Data Bar (Solid)"
        SpreadsheetCommandGalleryItem1306.CommandName = "ConditionalFormattingDataBarSolidPurple"
        SpreadsheetCommandGalleryItem1306.Description = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        SpreadsheetCommandGalleryItem1306.Hint = "View a colored data bar in the cell. The length of the data bar represents the v" &
    "alue in the cell. A longer bar represents a higher value."
        CommandGalleryItemGroupImpl215.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1301, SpreadsheetCommandGalleryItem1302, SpreadsheetCommandGalleryItem1303, SpreadsheetCommandGalleryItem1304, SpreadsheetCommandGalleryItem1305, SpreadsheetCommandGalleryItem1306})
        CType(CommandBarGalleryDropDown2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandGalleryItemGroupImpl214, CommandGalleryItemGroupImpl215})
        CType(CommandBarGalleryDropDown2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown2.Manager = Nothing
        CommandBarGalleryDropDown2.Name = "CommandBarGalleryDropDown2"
        CType(CommandBarGalleryDropDown3.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CommandGalleryItemGroupImpl216.CommandName = "ConditionalFormattingColorScalesCommandGroup"
        SpreadsheetCommandGalleryItem1307.Caption = "Green - Yellow - Red Color Scale"
        SpreadsheetCommandGalleryItem1307.CommandName = "ConditionalFormattingColorScaleGreenYellowRed"
        SpreadsheetCommandGalleryItem1307.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1307.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1308.Caption = "Red - Yellow - Green Color Scale"
        SpreadsheetCommandGalleryItem1308.CommandName = "ConditionalFormattingColorScaleRedYellowGreen"
        SpreadsheetCommandGalleryItem1308.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1308.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1309.Caption = "Green - White - Red Color Scale"
        SpreadsheetCommandGalleryItem1309.CommandName = "ConditionalFormattingColorScaleGreenWhiteRed"
        SpreadsheetCommandGalleryItem1309.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1309.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1310.Caption = "Red - White - Green Color Scale"
        SpreadsheetCommandGalleryItem1310.CommandName = "ConditionalFormattingColorScaleRedWhiteGreen"
        SpreadsheetCommandGalleryItem1310.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1310.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1311.Caption = "Blue - White - Red Color Scale"
        SpreadsheetCommandGalleryItem1311.CommandName = "ConditionalFormattingColorScaleBlueWhiteRed"
        SpreadsheetCommandGalleryItem1311.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1311.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1312.Caption = "Red - White - Blue Color Scale"
        SpreadsheetCommandGalleryItem1312.CommandName = "ConditionalFormattingColorScaleRedWhiteBlue"
        SpreadsheetCommandGalleryItem1312.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1312.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1313.Caption = "White - Red Color Scale"
        SpreadsheetCommandGalleryItem1313.CommandName = "ConditionalFormattingColorScaleWhiteRed"
        SpreadsheetCommandGalleryItem1313.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1313.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1314.Caption = "Red - White Color Scale"
        SpreadsheetCommandGalleryItem1314.CommandName = "ConditionalFormattingColorScaleRedWhite"
        SpreadsheetCommandGalleryItem1314.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1314.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1315.Caption = "Green - White Color Scale"
        SpreadsheetCommandGalleryItem1315.CommandName = "ConditionalFormattingColorScaleGreenWhite"
        SpreadsheetCommandGalleryItem1315.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1315.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1316.Caption = "White - Green Color Scale"
        SpreadsheetCommandGalleryItem1316.CommandName = "ConditionalFormattingColorScaleWhiteGreen"
        SpreadsheetCommandGalleryItem1316.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1316.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1317.Caption = "Green - Yellow Color Scale"
        SpreadsheetCommandGalleryItem1317.CommandName = "ConditionalFormattingColorScaleGreenYellow"
        SpreadsheetCommandGalleryItem1317.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1317.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1318.Caption = "Yellow - Green Color Scale"
        SpreadsheetCommandGalleryItem1318.CommandName = "ConditionalFormattingColorScaleYellowGreen"
        SpreadsheetCommandGalleryItem1318.Description = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        SpreadsheetCommandGalleryItem1318.Hint = "Displays a two or three color gradient in a range of cells. The shade of the col" &
    "or represents the value in the cell."
        CommandGalleryItemGroupImpl216.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1307, SpreadsheetCommandGalleryItem1308, SpreadsheetCommandGalleryItem1309, SpreadsheetCommandGalleryItem1310, SpreadsheetCommandGalleryItem1311, SpreadsheetCommandGalleryItem1312, SpreadsheetCommandGalleryItem1313, SpreadsheetCommandGalleryItem1314, SpreadsheetCommandGalleryItem1315, SpreadsheetCommandGalleryItem1316, SpreadsheetCommandGalleryItem1317, SpreadsheetCommandGalleryItem1318})
        CType(CommandBarGalleryDropDown3.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandGalleryItemGroupImpl216})
        CType(CommandBarGalleryDropDown3.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown3.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown3.Manager = Nothing
        CommandBarGalleryDropDown3.Name = "CommandBarGalleryDropDown3"
        CType(CommandBarGalleryDropDown4.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CommandGalleryItemGroupImpl217.CommandName = "ConditionalFormattingIconSetsDirectionalCommandGroup"
        SpreadsheetCommandGalleryItem1319.Caption = "3 Arrows (Colored)"
        SpreadsheetCommandGalleryItem1319.CommandName = "ConditionalFormattingIconSetArrows3Colored"
        SpreadsheetCommandGalleryItem1319.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1319.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1320.Caption = "3 Arrows (Gray)"
        SpreadsheetCommandGalleryItem1320.CommandName = "ConditionalFormattingIconSetArrows3Grayed"
        SpreadsheetCommandGalleryItem1320.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1320.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1321.Caption = "4 Arrows (Colored)"
        SpreadsheetCommandGalleryItem1321.CommandName = "ConditionalFormattingIconSetArrows4Colored"
        SpreadsheetCommandGalleryItem1321.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1321.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1322.Caption = "4 Arrows (Gray)"
        SpreadsheetCommandGalleryItem1322.CommandName = "ConditionalFormattingIconSetArrows4Grayed"
        SpreadsheetCommandGalleryItem1322.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1322.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1323.Caption = "5 Arrows (Colored)"
        SpreadsheetCommandGalleryItem1323.CommandName = "ConditionalFormattingIconSetArrows5Colored"
        SpreadsheetCommandGalleryItem1323.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1323.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1324.Caption = "5 Arrows (Gray)"
        SpreadsheetCommandGalleryItem1324.CommandName = "ConditionalFormattingIconSetArrows5Grayed"
        SpreadsheetCommandGalleryItem1324.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1324.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1325.Caption = "3 Triangles"
        SpreadsheetCommandGalleryItem1325.CommandName = "ConditionalFormattingIconSetTriangles3"
        SpreadsheetCommandGalleryItem1325.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1325.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        CommandGalleryItemGroupImpl217.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1319, SpreadsheetCommandGalleryItem1320, SpreadsheetCommandGalleryItem1321, SpreadsheetCommandGalleryItem1322, SpreadsheetCommandGalleryItem1323, SpreadsheetCommandGalleryItem1324, SpreadsheetCommandGalleryItem1325})
        CommandGalleryItemGroupImpl218.CommandName = "ConditionalFormattingIconSetsShapesCommandGroup"
        SpreadsheetCommandGalleryItem1326.Caption = "3 Traffic Lights ()"
        SpreadsheetCommandGalleryItem1326.CommandName = "ConditionalFormattingIconSetTrafficLights3"
        SpreadsheetCommandGalleryItem1326.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1326.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1327.Caption = "3 Traffic Lights (Rimmed)"
        SpreadsheetCommandGalleryItem1327.CommandName = "ConditionalFormattingIconSetTrafficLights3Rimmed"
        SpreadsheetCommandGalleryItem1327.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1327.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1328.Caption = "4 Traffic Lights"
        SpreadsheetCommandGalleryItem1328.CommandName = "ConditionalFormattingIconSetTrafficLights4"
        SpreadsheetCommandGalleryItem1328.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1328.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1329.Caption = "3 Signs"
        SpreadsheetCommandGalleryItem1329.CommandName = "ConditionalFormattingIconSetSigns3"
        SpreadsheetCommandGalleryItem1329.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1329.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1330.Caption = "Red To Black"
        SpreadsheetCommandGalleryItem1330.CommandName = "ConditionalFormattingIconSetRedToBlack"
        SpreadsheetCommandGalleryItem1330.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1330.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        CommandGalleryItemGroupImpl218.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1326, SpreadsheetCommandGalleryItem1327, SpreadsheetCommandGalleryItem1328, SpreadsheetCommandGalleryItem1329, SpreadsheetCommandGalleryItem1330})
        CommandGalleryItemGroupImpl219.CommandName = "ConditionalFormattingIconSetsIndicatorsCommandGroup"
        SpreadsheetCommandGalleryItem1331.Caption = "3 Symbols (Circled)"
        SpreadsheetCommandGalleryItem1331.CommandName = "ConditionalFormattingIconSetSymbols3Circled"
        SpreadsheetCommandGalleryItem1331.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1331.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1332.Caption = "3 Symbols (Uncircled)"
        SpreadsheetCommandGalleryItem1332.CommandName = "ConditionalFormattingIconSetSymbols3"
        SpreadsheetCommandGalleryItem1332.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1332.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1333.Caption = "3 Flags"
        SpreadsheetCommandGalleryItem1333.CommandName = "ConditionalFormattingIconSetFlags3"
        SpreadsheetCommandGalleryItem1333.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1333.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        CommandGalleryItemGroupImpl219.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1331, SpreadsheetCommandGalleryItem1332, SpreadsheetCommandGalleryItem1333})
        CommandGalleryItemGroupImpl220.CommandName = "ConditionalFormattingIconSetsRatingsCommandGroup"
        SpreadsheetCommandGalleryItem1334.Caption = "3 Stars"
        SpreadsheetCommandGalleryItem1334.CommandName = "ConditionalFormattingIconSetStars3"
        SpreadsheetCommandGalleryItem1334.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1334.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1335.Caption = "4 Ratings"
        SpreadsheetCommandGalleryItem1335.CommandName = "ConditionalFormattingIconSetRatings4"
        SpreadsheetCommandGalleryItem1335.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1335.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1336.Caption = "5 Ratings"
        SpreadsheetCommandGalleryItem1336.CommandName = "ConditionalFormattingIconSetRatings5"
        SpreadsheetCommandGalleryItem1336.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1336.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1337.Caption = "5 Quarters"
        SpreadsheetCommandGalleryItem1337.CommandName = "ConditionalFormattingIconSetQuarters5"
        SpreadsheetCommandGalleryItem1337.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1337.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1338.Caption = "5 Boxes"
        SpreadsheetCommandGalleryItem1338.CommandName = "ConditionalFormattingIconSetBoxes5"
        SpreadsheetCommandGalleryItem1338.Description = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        SpreadsheetCommandGalleryItem1338.Hint = "Display an icon from the above icon set in each cell. Each icon represents a val" &
    "ue in the cell."
        CommandGalleryItemGroupImpl220.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1334, SpreadsheetCommandGalleryItem1335, SpreadsheetCommandGalleryItem1336, SpreadsheetCommandGalleryItem1337, SpreadsheetCommandGalleryItem1338})
        CType(CommandBarGalleryDropDown4.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandGalleryItemGroupImpl217, CommandGalleryItemGroupImpl218, CommandGalleryItemGroupImpl219, CommandGalleryItemGroupImpl220})
        CType(CommandBarGalleryDropDown4.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown4.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown4.Manager = Nothing
        CommandBarGalleryDropDown4.Name = "CommandBarGalleryDropDown4"
        CType(CommandBarGalleryDropDown5.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown5.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ColumnCount = 7
        CType(CommandBarGalleryDropDown5.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).DrawImageBackground = False
        CType(CommandBarGalleryDropDown5.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.Horizontal
        CType(CommandBarGalleryDropDown5.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemSize = New System.Drawing.Size(73, 58)
        CType(CommandBarGalleryDropDown5.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).RowCount = 10
        CommandBarGalleryDropDown5.Manager = Nothing
        CommandBarGalleryDropDown5.Name = "CommandBarGalleryDropDown5"
        CType(CommandBarGalleryDropDown6.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
    End Sub
End Class
