Partial Class uc_Excel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim CommandBarGalleryItemGroup281 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1061 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1062 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1063 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup282 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1064 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1065 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1066 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup283 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1067 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1068 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1069 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup284 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1070 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1071 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1072 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup285 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1073 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1074 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1075 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup286 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1076 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1077 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1078 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup287 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1079 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1080 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1081 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup288 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1082 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1083 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1084 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1085 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1086 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup289 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1087 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1088 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup290 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1089 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1090 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1091 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1092 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup291 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1093 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1094 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1095 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup292 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1096 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1097 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1098 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1099 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1100 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1101 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1102 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1103 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1104 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup293 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1105 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1106 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1107 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1108 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1109 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1110 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1111 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1112 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1113 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup294 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1114 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1115 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1116 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1117 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup295 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1118 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1119 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1120 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1121 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup296 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1122 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1123 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1124 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup297 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1125 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1126 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup298 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1127 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1128 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1129 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1130 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup299 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1131 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1132 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1133 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1134 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1135 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1136 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1137 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup300 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1138 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1139 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1140 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1141 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1142 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1143 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1144 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1145 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1146 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1147 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1148 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup301 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1149 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1150 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1151 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1152 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1153 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItemGroup302 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim CommandBarGalleryItem1154 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim CommandBarGalleryItem1155 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        CommandBarGalleryItemGroup281.CommandName = "InsertChartBar2DCommandGroup"
        CommandBarGalleryItem1061.CommandName = "InsertChartBarClustered2D"
        CommandBarGalleryItem1062.CommandName = "InsertChartBarStacked2D"
        CommandBarGalleryItem1063.CommandName = "InsertChartBarPercentStacked2D"
        CType(CommandBarGalleryItemGroup281, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1061, CommandBarGalleryItem1062, CommandBarGalleryItem1063})
        CommandBarGalleryItemGroup282.CommandName = "InsertChartBar3DCommandGroup"
        CommandBarGalleryItem1064.CommandName = "InsertChartBarClustered3D"
        CommandBarGalleryItem1065.CommandName = "InsertChartBarStacked3D"
        CommandBarGalleryItem1066.CommandName = "InsertChartBarPercentStacked3D"
        CType(CommandBarGalleryItemGroup282, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1064, CommandBarGalleryItem1065, CommandBarGalleryItem1066})
        CommandBarGalleryItemGroup283.CommandName = "InsertChartHorizontalCylinderCommandGroup"
        CommandBarGalleryItem1067.CommandName = "InsertChartHorizontalCylinderClustered"
        CommandBarGalleryItem1068.CommandName = "InsertChartHorizontalCylinderStacked"
        CommandBarGalleryItem1069.CommandName = "InsertChartHorizontalCylinderPercentStacked"
        CType(CommandBarGalleryItemGroup283, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1067, CommandBarGalleryItem1068, CommandBarGalleryItem1069})
        CommandBarGalleryItemGroup284.CommandName = "InsertChartHorizontalConeCommandGroup"
        CommandBarGalleryItem1070.CommandName = "InsertChartHorizontalConeClustered"
        CommandBarGalleryItem1071.CommandName = "InsertChartHorizontalConeStacked"
        CommandBarGalleryItem1072.CommandName = "InsertChartHorizontalConePercentStacked"
        CType(CommandBarGalleryItemGroup284, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1070, CommandBarGalleryItem1071, CommandBarGalleryItem1072})
        CommandBarGalleryItemGroup285.CommandName = "InsertChartHorizontalPyramidCommandGroup"
        CommandBarGalleryItem1073.CommandName = "InsertChartHorizontalPyramidClustered"
        CommandBarGalleryItem1074.CommandName = "InsertChartHorizontalPyramidStacked"
        CommandBarGalleryItem1075.CommandName = "InsertChartHorizontalPyramidPercentStacked"
        CType(CommandBarGalleryItemGroup285, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1073, CommandBarGalleryItem1074, CommandBarGalleryItem1075})
        CType(CommandBarGalleryDropDown33.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup281, CommandBarGalleryItemGroup282, CommandBarGalleryItemGroup283, CommandBarGalleryItemGroup284, CommandBarGalleryItemGroup285})
        CType(CommandBarGalleryDropDown33.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown33.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown33.Manager = Nothing
        CommandBarGalleryDropDown33.Name = "CommandBarGalleryDropDown33"
        CType(CommandBarGalleryDropDown34.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CommandBarGalleryItemGroup286.CommandName = "InsertChartArea2DCommandGroup"
        CommandBarGalleryItem1076.CommandName = "InsertChartArea"
        CommandBarGalleryItem1077.CommandName = "InsertChartStackedArea"
        CommandBarGalleryItem1078.CommandName = "InsertChartPercentStackedArea"
        CType(CommandBarGalleryItemGroup286, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1076, CommandBarGalleryItem1077, CommandBarGalleryItem1078})
        CommandBarGalleryItemGroup287.CommandName = "InsertChartArea3DCommandGroup"
        CommandBarGalleryItem1079.CommandName = "InsertChartArea3D"
        CommandBarGalleryItem1080.CommandName = "InsertChartStackedArea3D"
        CommandBarGalleryItem1081.CommandName = "InsertChartPercentStackedArea3D"
        CType(CommandBarGalleryItemGroup287, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1079, CommandBarGalleryItem1080, CommandBarGalleryItem1081})
        CType(CommandBarGalleryDropDown34.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup286, CommandBarGalleryItemGroup287})
        CType(CommandBarGalleryDropDown34.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown34.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown34.Manager = Nothing
        CommandBarGalleryDropDown34.Name = "CommandBarGalleryDropDown34"
        CType(CommandBarGalleryDropDown35.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CommandBarGalleryItemGroup288.CommandName = "InsertChartScatterCommandGroup"
        CommandBarGalleryItem1082.CommandName = "InsertChartScatterMarkers"
        CommandBarGalleryItem1083.CommandName = "InsertChartScatterSmoothLinesAndMarkers"
        CommandBarGalleryItem1084.CommandName = "InsertChartScatterSmoothLines"
        CommandBarGalleryItem1085.CommandName = "InsertChartScatterLinesAndMarkers"
        CommandBarGalleryItem1086.CommandName = "InsertChartScatterLines"
        CType(CommandBarGalleryItemGroup288, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1082, CommandBarGalleryItem1083, CommandBarGalleryItem1084, CommandBarGalleryItem1085, CommandBarGalleryItem1086})
        CommandBarGalleryItemGroup289.CommandName = "InsertChartBubbleCommandGroup"
        CommandBarGalleryItem1087.CommandName = "InsertChartBubble"
        CommandBarGalleryItem1088.CommandName = "InsertChartBubble3D"
        CType(CommandBarGalleryItemGroup289, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1087, CommandBarGalleryItem1088})
        CType(CommandBarGalleryDropDown35.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup288, CommandBarGalleryItemGroup289})
        CType(CommandBarGalleryDropDown35.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown35.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown35.Manager = Nothing
        CommandBarGalleryDropDown35.Name = "CommandBarGalleryDropDown35"
        CType(CommandBarGalleryDropDown36.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CommandBarGalleryItemGroup290.CommandName = "InsertChartStockCommandGroup"
        CommandBarGalleryItem1089.CommandName = "InsertChartStockHighLowClose"
        CommandBarGalleryItem1090.CommandName = "InsertChartStockOpenHighLowClose"
        CommandBarGalleryItem1091.CommandName = "InsertChartStockVolumeHighLowClose"
        CommandBarGalleryItem1092.CommandName = "InsertChartStockVolumeOpenHighLowClose"
        CType(CommandBarGalleryItemGroup290, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1089, CommandBarGalleryItem1090, CommandBarGalleryItem1091, CommandBarGalleryItem1092})
        CommandBarGalleryItemGroup291.CommandName = "InsertChartRadarCommandGroup"
        CommandBarGalleryItem1093.CommandName = "InsertChartRadar"
        CommandBarGalleryItem1094.CommandName = "InsertChartRadarWithMarkers"
        CommandBarGalleryItem1095.CommandName = "InsertChartRadarFilled"
        CType(CommandBarGalleryItemGroup291, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1093, CommandBarGalleryItem1094, CommandBarGalleryItem1095})
        CType(CommandBarGalleryDropDown36.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup290, CommandBarGalleryItemGroup291})
        CType(CommandBarGalleryDropDown36.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown36.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown36.Manager = Nothing
        CommandBarGalleryDropDown36.Name = "CommandBarGalleryDropDown36"
        CType(CommandBarGalleryDropDown37.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown37.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup292.CommandName = "ChartPrimaryHorizontalAxisCommandGroup"
        CommandBarGalleryItem1096.CommandName = "ChartHidePrimaryHorizontalAxis"
        CommandBarGalleryItem1096.Enabled = False
        CommandBarGalleryItem1097.CommandName = "ChartPrimaryHorizontalAxisLeftToRight"
        CommandBarGalleryItem1097.Enabled = False
        CommandBarGalleryItem1098.CommandName = "ChartPrimaryHorizontalAxisHideLabels"
        CommandBarGalleryItem1098.Enabled = False
        CommandBarGalleryItem1099.CommandName = "ChartPrimaryHorizontalAxisRightToLeft"
        CommandBarGalleryItem1099.Enabled = False
        CommandBarGalleryItem1100.CommandName = "ChartPrimaryHorizontalAxisDefault"
        CommandBarGalleryItem1100.Enabled = False
        CommandBarGalleryItem1101.CommandName = "ChartPrimaryHorizontalAxisScaleThousands"
        CommandBarGalleryItem1101.Enabled = False
        CommandBarGalleryItem1102.CommandName = "ChartPrimaryHorizontalAxisScaleMillions"
        CommandBarGalleryItem1102.Enabled = False
        CommandBarGalleryItem1103.CommandName = "ChartPrimaryHorizontalAxisScaleBillions"
        CommandBarGalleryItem1103.Enabled = False
        CommandBarGalleryItem1104.CommandName = "ChartPrimaryHorizontalAxisScaleLogarithm"
        CommandBarGalleryItem1104.Enabled = False
        CType(CommandBarGalleryItemGroup292, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1096, CommandBarGalleryItem1097, CommandBarGalleryItem1098, CommandBarGalleryItem1099, CommandBarGalleryItem1100, CommandBarGalleryItem1101, CommandBarGalleryItem1102, CommandBarGalleryItem1103, CommandBarGalleryItem1104})
        CType(CommandBarGalleryDropDown37.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup292})
        CType(CommandBarGalleryDropDown37.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown37.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown37.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown37.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown37.Manager = Nothing
        CommandBarGalleryDropDown37.Name = "CommandBarGalleryDropDown37"
        CType(CommandBarGalleryDropDown38.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown38.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup293.CommandName = "ChartPrimaryVerticalAxisCommandGroup"
        CommandBarGalleryItem1105.CommandName = "ChartHidePrimaryVerticalAxis"
        CommandBarGalleryItem1105.Enabled = False
        CommandBarGalleryItem1106.CommandName = "ChartPrimaryVerticalAxisLeftToRight"
        CommandBarGalleryItem1106.Enabled = False
        CommandBarGalleryItem1107.CommandName = "ChartPrimaryVerticalAxisHideLabels"
        CommandBarGalleryItem1107.Enabled = False
        CommandBarGalleryItem1108.CommandName = "ChartPrimaryVerticalAxisRightToLeft"
        CommandBarGalleryItem1108.Enabled = False
        CommandBarGalleryItem1109.CommandName = "ChartPrimaryVerticalAxisDefault"
        CommandBarGalleryItem1109.Enabled = False
        CommandBarGalleryItem1110.CommandName = "ChartPrimaryVerticalAxisScaleThousands"
        CommandBarGalleryItem1110.Enabled = False
        CommandBarGalleryItem1111.CommandName = "ChartPrimaryVerticalAxisScaleMillions"
        CommandBarGalleryItem1111.Enabled = False
        CommandBarGalleryItem1112.CommandName = "ChartPrimaryVerticalAxisScaleBillions"
        CommandBarGalleryItem1112.Enabled = False
        CommandBarGalleryItem1113.CommandName = "ChartPrimaryVerticalAxisScaleLogarithm"
        CommandBarGalleryItem1113.Enabled = False
        CType(CommandBarGalleryItemGroup293, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1105, CommandBarGalleryItem1106, CommandBarGalleryItem1107, CommandBarGalleryItem1108, CommandBarGalleryItem1109, CommandBarGalleryItem1110, CommandBarGalleryItem1111, CommandBarGalleryItem1112, CommandBarGalleryItem1113})
        CType(CommandBarGalleryDropDown38.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup293})
        CType(CommandBarGalleryDropDown38.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown38.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown38.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown38.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown38.Manager = Nothing
        CommandBarGalleryDropDown38.Name = "CommandBarGalleryDropDown38"
        CType(CommandBarGalleryDropDown39.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown39.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup294.CommandName = "ChartPrimaryHorizontalGridlinesCommandGroup"
        CommandBarGalleryItem1114.CommandName = "ChartPrimaryHorizontalGridlinesNone"
        CommandBarGalleryItem1114.Enabled = False
        CommandBarGalleryItem1115.CommandName = "ChartPrimaryHorizontalGridlinesMajor"
        CommandBarGalleryItem1115.Enabled = False
        CommandBarGalleryItem1116.CommandName = "ChartPrimaryHorizontalGridlinesMinor"
        CommandBarGalleryItem1116.Enabled = False
        CommandBarGalleryItem1117.CommandName = "ChartPrimaryHorizontalGridlinesMajorAndMinor"
        CommandBarGalleryItem1117.Enabled = False
        CType(CommandBarGalleryItemGroup294, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1114, CommandBarGalleryItem1115, CommandBarGalleryItem1116, CommandBarGalleryItem1117})
        CType(CommandBarGalleryDropDown39.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup294})
        CType(CommandBarGalleryDropDown39.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown39.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown39.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown39.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown39.Manager = Nothing
        CommandBarGalleryDropDown39.Name = "CommandBarGalleryDropDown39"
        CType(CommandBarGalleryDropDown40.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown40.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup295.CommandName = "ChartPrimaryVerticalGridlinesCommandGroup"
        CommandBarGalleryItem1118.CommandName = "ChartPrimaryVerticalGridlinesNone"
        CommandBarGalleryItem1118.Enabled = False
        CommandBarGalleryItem1119.CommandName = "ChartPrimaryVerticalGridlinesMajor"
        CommandBarGalleryItem1119.Enabled = False
        CommandBarGalleryItem1120.CommandName = "ChartPrimaryVerticalGridlinesMinor"
        CommandBarGalleryItem1120.Enabled = False
        CommandBarGalleryItem1121.CommandName = "ChartPrimaryVerticalGridlinesMajorAndMinor"
        CommandBarGalleryItem1121.Enabled = False
        CType(CommandBarGalleryItemGroup295, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1118, CommandBarGalleryItem1119, CommandBarGalleryItem1120, CommandBarGalleryItem1121})
        CType(CommandBarGalleryDropDown40.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup295})
        CType(CommandBarGalleryDropDown40.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown40.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown40.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown40.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown40.Manager = Nothing
        CommandBarGalleryDropDown40.Name = "CommandBarGalleryDropDown40"
        CType(CommandBarGalleryDropDown41.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown41.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup296.CommandName = "ChartTitleCommandGroup"
        CommandBarGalleryItem1122.CommandName = "ChartTitleNone"
        CommandBarGalleryItem1122.Enabled = False
        CommandBarGalleryItem1123.CommandName = "ChartTitleCenteredOverlay"
        CommandBarGalleryItem1123.Enabled = False
        CommandBarGalleryItem1124.CommandName = "ChartTitleAbove"
        CommandBarGalleryItem1124.Enabled = False
        CType(CommandBarGalleryItemGroup296, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1122, CommandBarGalleryItem1123, CommandBarGalleryItem1124})
        CType(CommandBarGalleryDropDown41.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup296})
        CType(CommandBarGalleryDropDown41.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown41.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown41.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown41.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown41.Manager = Nothing
        CommandBarGalleryDropDown41.Name = "CommandBarGalleryDropDown41"
        CType(CommandBarGalleryDropDown42.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown42.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup297.CommandName = "ChartPrimaryHorizontalAxisTitleCommandGroup"
        CommandBarGalleryItem1125.CommandName = "ChartPrimaryHorizontalAxisTitleNone"
        CommandBarGalleryItem1125.Enabled = False
        CommandBarGalleryItem1126.CommandName = "ChartPrimaryHorizontalAxisTitleBelow"
        CommandBarGalleryItem1126.Enabled = False
        CType(CommandBarGalleryItemGroup297, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1125, CommandBarGalleryItem1126})
        CType(CommandBarGalleryDropDown42.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup297})
        CType(CommandBarGalleryDropDown42.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown42.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown42.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown42.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown42.Manager = Nothing
        CommandBarGalleryDropDown42.Name = "CommandBarGalleryDropDown42"
        CType(CommandBarGalleryDropDown43.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown43.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup298.CommandName = "ChartPrimaryVerticalAxisTitleCommandGroup"
        CommandBarGalleryItem1127.CommandName = "ChartPrimaryVerticalAxisTitleNone"
        CommandBarGalleryItem1127.Enabled = False
        CommandBarGalleryItem1128.CommandName = "ChartPrimaryVerticalAxisTitleRotated"
        CommandBarGalleryItem1128.Enabled = False
        CommandBarGalleryItem1129.CommandName = "ChartPrimaryVerticalAxisTitleVertical"
        CommandBarGalleryItem1129.Enabled = False
        CommandBarGalleryItem1130.CommandName = "ChartPrimaryVerticalAxisTitleHorizontal"
        CommandBarGalleryItem1130.Enabled = False
        CType(CommandBarGalleryItemGroup298, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1127, CommandBarGalleryItem1128, CommandBarGalleryItem1129, CommandBarGalleryItem1130})
        CType(CommandBarGalleryDropDown43.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup298})
        CType(CommandBarGalleryDropDown43.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown43.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown43.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown43.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown43.Manager = Nothing
        CommandBarGalleryDropDown43.Name = "CommandBarGalleryDropDown43"
        CType(CommandBarGalleryDropDown44.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown44.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup299.CommandName = "ChartLegendCommandGroup"
        CommandBarGalleryItem1131.CommandName = "ChartLegendNone"
        CommandBarGalleryItem1131.Enabled = False
        CommandBarGalleryItem1132.CommandName = "ChartLegendAtRight"
        CommandBarGalleryItem1132.Enabled = False
        CommandBarGalleryItem1133.CommandName = "ChartLegendAtTop"
        CommandBarGalleryItem1133.Enabled = False
        CommandBarGalleryItem1134.CommandName = "ChartLegendAtLeft"
        CommandBarGalleryItem1134.Enabled = False
        CommandBarGalleryItem1135.CommandName = "ChartLegendAtBottom"
        CommandBarGalleryItem1135.Enabled = False
        CommandBarGalleryItem1136.CommandName = "ChartLegendOverlayAtRight"
        CommandBarGalleryItem1136.Enabled = False
        CommandBarGalleryItem1137.CommandName = "ChartLegendOverlayAtLeft"
        CommandBarGalleryItem1137.Enabled = False
        CType(CommandBarGalleryItemGroup299, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1131, CommandBarGalleryItem1132, CommandBarGalleryItem1133, CommandBarGalleryItem1134, CommandBarGalleryItem1135, CommandBarGalleryItem1136, CommandBarGalleryItem1137})
        CType(CommandBarGalleryDropDown44.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup299})
        CType(CommandBarGalleryDropDown44.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown44.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown44.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown44.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown44.Manager = Nothing
        CommandBarGalleryDropDown44.Name = "CommandBarGalleryDropDown44"
        CType(CommandBarGalleryDropDown45.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown45.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup300.CommandName = "ChartDataLabelsCommandGroup"
        CommandBarGalleryItem1138.CommandName = "ChartDataLabelsNone"
        CommandBarGalleryItem1138.Enabled = False
        CommandBarGalleryItem1139.CommandName = "ChartDataLabelsDefault"
        CommandBarGalleryItem1139.Enabled = False
        CommandBarGalleryItem1140.CommandName = "ChartDataLabelsCenter"
        CommandBarGalleryItem1140.Enabled = False
        CommandBarGalleryItem1141.CommandName = "ChartDataLabelsInsideEnd"
        CommandBarGalleryItem1141.Enabled = False
        CommandBarGalleryItem1142.CommandName = "ChartDataLabelsInsideBase"
        CommandBarGalleryItem1142.Enabled = False
        CommandBarGalleryItem1143.CommandName = "ChartDataLabelsOutsideEnd"
        CommandBarGalleryItem1143.Enabled = False
        CommandBarGalleryItem1144.CommandName = "ChartDataLabelsBestFit"
        CommandBarGalleryItem1144.Enabled = False
        CommandBarGalleryItem1145.CommandName = "ChartDataLabelsLeft"
        CommandBarGalleryItem1145.Enabled = False
        CommandBarGalleryItem1146.CommandName = "ChartDataLabelsRight"
        CommandBarGalleryItem1146.Enabled = False
        CommandBarGalleryItem1147.CommandName = "ChartDataLabelsAbove"
        CommandBarGalleryItem1147.Enabled = False
        CommandBarGalleryItem1148.CommandName = "ChartDataLabelsBelow"
        CommandBarGalleryItem1148.Enabled = False
        CType(CommandBarGalleryItemGroup300, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1138, CommandBarGalleryItem1139, CommandBarGalleryItem1140, CommandBarGalleryItem1141, CommandBarGalleryItem1142, CommandBarGalleryItem1143, CommandBarGalleryItem1144, CommandBarGalleryItem1145, CommandBarGalleryItem1146, CommandBarGalleryItem1147, CommandBarGalleryItem1148})
        CType(CommandBarGalleryDropDown45.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup300})
        CType(CommandBarGalleryDropDown45.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown45.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown45.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown45.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown45.Manager = Nothing
        CommandBarGalleryDropDown45.Name = "CommandBarGalleryDropDown45"
        CType(CommandBarGalleryDropDown46.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown46.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup301.CommandName = "ChartLinesCommandGroup"
        CommandBarGalleryItem1149.CommandName = "ChartLinesNone"
        CommandBarGalleryItem1149.Enabled = False
        CommandBarGalleryItem1150.CommandName = "ChartShowDropLines"
        CommandBarGalleryItem1150.Enabled = False
        CommandBarGalleryItem1151.CommandName = "ChartShowHighLowLines"
        CommandBarGalleryItem1151.Enabled = False
        CommandBarGalleryItem1152.CommandName = "ChartShowDropLinesAndHighLowLines"
        CommandBarGalleryItem1152.Enabled = False
        CommandBarGalleryItem1153.CommandName = "ChartShowSeriesLines"
        CommandBarGalleryItem1153.Enabled = False
        CType(CommandBarGalleryItemGroup301, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1149, CommandBarGalleryItem1150, CommandBarGalleryItem1151, CommandBarGalleryItem1152, CommandBarGalleryItem1153})
        CType(CommandBarGalleryDropDown46.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup301})
        CType(CommandBarGalleryDropDown46.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown46.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(CommandBarGalleryDropDown46.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(CommandBarGalleryDropDown46.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CommandBarGalleryDropDown46.Manager = Nothing
        CommandBarGalleryDropDown46.Name = "CommandBarGalleryDropDown46"
        CType(CommandBarGalleryDropDown47.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        CType(CommandBarGalleryDropDown47.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        CommandBarGalleryItemGroup302.CommandName = "ChartUpDownBarsCommandGroup"
        CommandBarGalleryItem1154.CommandName = "ChartHideUpDownBars"
        CommandBarGalleryItem1154.Enabled = False
        CommandBarGalleryItem1155.CommandName = "ChartShowUpDownBars"
        CommandBarGalleryItem1155.Enabled = False
        CType(CommandBarGalleryItemGroup302, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CommandBarGalleryItem1154, CommandBarGalleryItem1155})
        CType(CommandBarGalleryDropDown47.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {CommandBarGalleryItemGroup302})
        CType(CommandBarGalleryDropDown47.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(CommandBarGalleryDropDown47.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
    End Sub
End Class
