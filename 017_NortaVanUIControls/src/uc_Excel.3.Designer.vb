Partial Class uc_Excel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim SpreadsheetCommandGalleryItemGroup1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem22 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem23 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem24 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem25 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem26 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem27 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem28 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem29 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem30 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem31 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem32 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem33 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem34 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem35 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem36 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem37 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem38 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem39 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem40 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem41 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem42 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem43 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem44 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem45 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem46 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem47 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem48 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem49 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem50 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem51 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem52 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem53 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Me.SpreadsheetCommandBarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem63), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem64), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem65), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem66), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem67), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem68), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem69), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem70)})
        Me.SpreadsheetCommandBarSubItem8.Name = "SpreadsheetCommandBarSubItem8"
        '
        'SpreadsheetCommandBarButtonItem63
        '
        Me.SpreadsheetCommandBarButtonItem63.CommandName = "InsertCells"
        Me.SpreadsheetCommandBarButtonItem63.Id = 105
        Me.SpreadsheetCommandBarButtonItem63.Name = "SpreadsheetCommandBarButtonItem63"
        '
        'SpreadsheetCommandBarButtonItem64
        '
        Me.SpreadsheetCommandBarButtonItem64.CommandName = "InsertSheetRows"
        Me.SpreadsheetCommandBarButtonItem64.Id = 106
        Me.SpreadsheetCommandBarButtonItem64.Name = "SpreadsheetCommandBarButtonItem64"
        '
        'SpreadsheetCommandBarButtonItem65
        '
        Me.SpreadsheetCommandBarButtonItem65.CommandName = "InsertSheetColumns"
        Me.SpreadsheetCommandBarButtonItem65.Id = 107
        Me.SpreadsheetCommandBarButtonItem65.Name = "SpreadsheetCommandBarButtonItem65"
        '
        'SpreadsheetCommandBarButtonItem66
        '
        Me.SpreadsheetCommandBarButtonItem66.CommandName = "InsertTableRowsAbove"
        Me.SpreadsheetCommandBarButtonItem66.Id = 108
        Me.SpreadsheetCommandBarButtonItem66.Name = "SpreadsheetCommandBarButtonItem66"
        '
        'SpreadsheetCommandBarButtonItem67
        '
        Me.SpreadsheetCommandBarButtonItem67.CommandName = "InsertTableRowBelow"
        Me.SpreadsheetCommandBarButtonItem67.Id = 109
        Me.SpreadsheetCommandBarButtonItem67.Name = "SpreadsheetCommandBarButtonItem67"
        '
        'SpreadsheetCommandBarButtonItem68
        '
        Me.SpreadsheetCommandBarButtonItem68.CommandName = "InsertTableColumnsToTheLeft"
        Me.SpreadsheetCommandBarButtonItem68.Id = 110
        Me.SpreadsheetCommandBarButtonItem68.Name = "SpreadsheetCommandBarButtonItem68"
        '
        'SpreadsheetCommandBarButtonItem69
        '
        Me.SpreadsheetCommandBarButtonItem69.CommandName = "InsertTableColumnToTheRight"
        Me.SpreadsheetCommandBarButtonItem69.Id = 111
        Me.SpreadsheetCommandBarButtonItem69.Name = "SpreadsheetCommandBarButtonItem69"
        '
        'SpreadsheetCommandBarButtonItem70
        '
        Me.SpreadsheetCommandBarButtonItem70.CommandName = "InsertSheet"
        Me.SpreadsheetCommandBarButtonItem70.Id = 112
        Me.SpreadsheetCommandBarButtonItem70.Name = "SpreadsheetCommandBarButtonItem70"
        '
        'SpreadsheetCommandBarSubItem9
        '
        Me.SpreadsheetCommandBarSubItem9.CommandName = "RemoveCellsCommandGroup"
        Me.SpreadsheetCommandBarSubItem9.Id = 113
        Me.SpreadsheetCommandBarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem71), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem72), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem73), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem74), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem75), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem76)})
        Me.SpreadsheetCommandBarSubItem9.Name = "SpreadsheetCommandBarSubItem9"
        '
        'SpreadsheetCommandBarButtonItem71
        '
        Me.SpreadsheetCommandBarButtonItem71.CommandName = "RemoveCells"
        Me.SpreadsheetCommandBarButtonItem71.Id = 114
        Me.SpreadsheetCommandBarButtonItem71.Name = "SpreadsheetCommandBarButtonItem71"
        '
        'SpreadsheetCommandBarButtonItem72
        '
        Me.SpreadsheetCommandBarButtonItem72.CommandName = "RemoveSheetRows"
        Me.SpreadsheetCommandBarButtonItem72.Id = 115
        Me.SpreadsheetCommandBarButtonItem72.Name = "SpreadsheetCommandBarButtonItem72"
        '
        'SpreadsheetCommandBarButtonItem73
        '
        Me.SpreadsheetCommandBarButtonItem73.CommandName = "RemoveSheetColumns"
        Me.SpreadsheetCommandBarButtonItem73.Id = 116
        Me.SpreadsheetCommandBarButtonItem73.Name = "SpreadsheetCommandBarButtonItem73"
        '
        'SpreadsheetCommandBarButtonItem74
        '
        Me.SpreadsheetCommandBarButtonItem74.CommandName = "RemoveTableRows"
        Me.SpreadsheetCommandBarButtonItem74.Id = 117
        Me.SpreadsheetCommandBarButtonItem74.Name = "SpreadsheetCommandBarButtonItem74"
        '
        'SpreadsheetCommandBarButtonItem75
        '
        Me.SpreadsheetCommandBarButtonItem75.CommandName = "RemoveTableColumns"
        Me.SpreadsheetCommandBarButtonItem75.Id = 118
        Me.SpreadsheetCommandBarButtonItem75.Name = "SpreadsheetCommandBarButtonItem75"
        '
        'SpreadsheetCommandBarButtonItem76
        '
        Me.SpreadsheetCommandBarButtonItem76.CommandName = "RemoveSheet"
        Me.SpreadsheetCommandBarButtonItem76.Id = 119
        Me.SpreadsheetCommandBarButtonItem76.Name = "SpreadsheetCommandBarButtonItem76"
        '
        'SpreadsheetCommandBarSubItem11
        '
        Me.SpreadsheetCommandBarSubItem11.CommandName = "FormatCommandGroup"
        Me.SpreadsheetCommandBarSubItem11.Id = 120
        Me.SpreadsheetCommandBarSubItem11.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem77), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem78), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem79), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem80), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem81), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarSubItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem88), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem89), New DevExpress.XtraBars.LinkPersistInfo(Me.ChangeSheetTabColorItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem90), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem91)})
        Me.SpreadsheetCommandBarSubItem11.Name = "SpreadsheetCommandBarSubItem11"
        '
        'SpreadsheetCommandBarButtonItem77
        '
        Me.SpreadsheetCommandBarButtonItem77.CommandName = "FormatRowHeight"
        Me.SpreadsheetCommandBarButtonItem77.Id = 121
        Me.SpreadsheetCommandBarButtonItem77.Name = "SpreadsheetCommandBarButtonItem77"
        '
        'SpreadsheetCommandBarButtonItem78
        '
        Me.SpreadsheetCommandBarButtonItem78.CommandName = "FormatAutoFitRowHeight"
        Me.SpreadsheetCommandBarButtonItem78.Id = 122
        Me.SpreadsheetCommandBarButtonItem78.Name = "SpreadsheetCommandBarButtonItem78"
        '
        'SpreadsheetCommandBarButtonItem79
        '
        Me.SpreadsheetCommandBarButtonItem79.CommandName = "FormatColumnWidth"
        Me.SpreadsheetCommandBarButtonItem79.Id = 123
        Me.SpreadsheetCommandBarButtonItem79.Name = "SpreadsheetCommandBarButtonItem79"
        '
        'SpreadsheetCommandBarButtonItem80
        '
        Me.SpreadsheetCommandBarButtonItem80.CommandName = "FormatAutoFitColumnWidth"
        Me.SpreadsheetCommandBarButtonItem80.Id = 124
        Me.SpreadsheetCommandBarButtonItem80.Name = "SpreadsheetCommandBarButtonItem80"
        '
        'SpreadsheetCommandBarButtonItem81
        '
        Me.SpreadsheetCommandBarButtonItem81.CommandName = "FormatDefaultColumnWidth"
        Me.SpreadsheetCommandBarButtonItem81.Id = 125
        Me.SpreadsheetCommandBarButtonItem81.Name = "SpreadsheetCommandBarButtonItem81"
        '
        'SpreadsheetCommandBarSubItem10
        '
        Me.SpreadsheetCommandBarSubItem10.CommandName = "HideAndUnhideCommandGroup"
        Me.SpreadsheetCommandBarSubItem10.Id = 132
        Me.SpreadsheetCommandBarSubItem10.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem82), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem83), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem84), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem85), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem86), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem87)})
        Me.SpreadsheetCommandBarSubItem10.Name = "SpreadsheetCommandBarSubItem10"
        '
        'SpreadsheetCommandBarButtonItem82
        '
        Me.SpreadsheetCommandBarButtonItem82.CommandName = "HideRows"
        Me.SpreadsheetCommandBarButtonItem82.Id = 126
        Me.SpreadsheetCommandBarButtonItem82.Name = "SpreadsheetCommandBarButtonItem82"
        '
        'SpreadsheetCommandBarButtonItem83
        '
        Me.SpreadsheetCommandBarButtonItem83.CommandName = "HideColumns"
        Me.SpreadsheetCommandBarButtonItem83.Id = 127
        Me.SpreadsheetCommandBarButtonItem83.Name = "SpreadsheetCommandBarButtonItem83"
        '
        'SpreadsheetCommandBarButtonItem84
        '
        Me.SpreadsheetCommandBarButtonItem84.CommandName = "HideSheet"
        Me.SpreadsheetCommandBarButtonItem84.Id = 128
        Me.SpreadsheetCommandBarButtonItem84.Name = "SpreadsheetCommandBarButtonItem84"
        '
        'SpreadsheetCommandBarButtonItem85
        '
        Me.SpreadsheetCommandBarButtonItem85.CommandName = "UnhideRows"
        Me.SpreadsheetCommandBarButtonItem85.Id = 129
        Me.SpreadsheetCommandBarButtonItem85.Name = "SpreadsheetCommandBarButtonItem85"
        '
        'SpreadsheetCommandBarButtonItem86
        '
        Me.SpreadsheetCommandBarButtonItem86.CommandName = "UnhideColumns"
        Me.SpreadsheetCommandBarButtonItem86.Id = 130
        Me.SpreadsheetCommandBarButtonItem86.Name = "SpreadsheetCommandBarButtonItem86"
        '
        'SpreadsheetCommandBarButtonItem87
        '
        Me.SpreadsheetCommandBarButtonItem87.CommandName = "UnhideSheet"
        Me.SpreadsheetCommandBarButtonItem87.Id = 131
        Me.SpreadsheetCommandBarButtonItem87.Name = "SpreadsheetCommandBarButtonItem87"
        '
        'SpreadsheetCommandBarButtonItem88
        '
        Me.SpreadsheetCommandBarButtonItem88.CommandName = "RenameSheet"
        Me.SpreadsheetCommandBarButtonItem88.Id = 133
        Me.SpreadsheetCommandBarButtonItem88.Name = "SpreadsheetCommandBarButtonItem88"
        '
        'SpreadsheetCommandBarButtonItem89
        '
        Me.SpreadsheetCommandBarButtonItem89.CommandName = "MoveOrCopySheet"
        Me.SpreadsheetCommandBarButtonItem89.Id = 134
        Me.SpreadsheetCommandBarButtonItem89.Name = "SpreadsheetCommandBarButtonItem89"
        '
        'ChangeSheetTabColorItem1
        '
        Me.ChangeSheetTabColorItem1.ActAsDropDown = True
        Me.ChangeSheetTabColorItem1.Id = 135
        Me.ChangeSheetTabColorItem1.Name = "ChangeSheetTabColorItem1"
        '
        'SpreadsheetCommandBarButtonItem90
        '
        Me.SpreadsheetCommandBarButtonItem90.CommandName = "ReviewProtectSheet"
        Me.SpreadsheetCommandBarButtonItem90.Id = 136
        Me.SpreadsheetCommandBarButtonItem90.Name = "SpreadsheetCommandBarButtonItem90"
        '
        'SpreadsheetCommandBarCheckItem13
        '
        Me.SpreadsheetCommandBarCheckItem13.CommandName = "FormatCellLocked"
        Me.SpreadsheetCommandBarCheckItem13.Id = 137
        Me.SpreadsheetCommandBarCheckItem13.Name = "SpreadsheetCommandBarCheckItem13"
        '
        'SpreadsheetCommandBarButtonItem91
        '
        Me.SpreadsheetCommandBarButtonItem91.CommandName = "FormatCellsContextMenuItem"
        Me.SpreadsheetCommandBarButtonItem91.Id = 138
        Me.SpreadsheetCommandBarButtonItem91.Name = "SpreadsheetCommandBarButtonItem91"
        '
        'SpreadsheetCommandBarSubItem12
        '
        Me.SpreadsheetCommandBarSubItem12.CommandName = "EditingAutoSumCommandGroup"
        Me.SpreadsheetCommandBarSubItem12.Id = 139
        Me.SpreadsheetCommandBarSubItem12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem92), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem93), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem94), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem95), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem96)})
        Me.SpreadsheetCommandBarSubItem12.Name = "SpreadsheetCommandBarSubItem12"
        Me.SpreadsheetCommandBarSubItem12.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem92
        '
        Me.SpreadsheetCommandBarButtonItem92.CommandName = "FunctionsInsertSum"
        Me.SpreadsheetCommandBarButtonItem92.Id = 140
        Me.SpreadsheetCommandBarButtonItem92.Name = "SpreadsheetCommandBarButtonItem92"
        '
        'SpreadsheetCommandBarButtonItem93
        '
        Me.SpreadsheetCommandBarButtonItem93.CommandName = "FunctionsInsertAverage"
        Me.SpreadsheetCommandBarButtonItem93.Id = 141
        Me.SpreadsheetCommandBarButtonItem93.Name = "SpreadsheetCommandBarButtonItem93"
        '
        'SpreadsheetCommandBarButtonItem94
        '
        Me.SpreadsheetCommandBarButtonItem94.CommandName = "FunctionsInsertCountNumbers"
        Me.SpreadsheetCommandBarButtonItem94.Id = 142
        Me.SpreadsheetCommandBarButtonItem94.Name = "SpreadsheetCommandBarButtonItem94"
        '
        'SpreadsheetCommandBarButtonItem95
        '
        Me.SpreadsheetCommandBarButtonItem95.CommandName = "FunctionsInsertMax"
        Me.SpreadsheetCommandBarButtonItem95.Id = 143
        Me.SpreadsheetCommandBarButtonItem95.Name = "SpreadsheetCommandBarButtonItem95"
        '
        'SpreadsheetCommandBarButtonItem96
        '
        Me.SpreadsheetCommandBarButtonItem96.CommandName = "FunctionsInsertMin"
        Me.SpreadsheetCommandBarButtonItem96.Id = 144
        Me.SpreadsheetCommandBarButtonItem96.Name = "SpreadsheetCommandBarButtonItem96"
        '
        'SpreadsheetCommandBarSubItem13
        '
        Me.SpreadsheetCommandBarSubItem13.CommandName = "EditingFillCommandGroup"
        Me.SpreadsheetCommandBarSubItem13.Id = 145
        Me.SpreadsheetCommandBarSubItem13.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem97), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem98), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem99), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem100)})
        Me.SpreadsheetCommandBarSubItem13.Name = "SpreadsheetCommandBarSubItem13"
        Me.SpreadsheetCommandBarSubItem13.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem97
        '
        Me.SpreadsheetCommandBarButtonItem97.CommandName = "EditingFillDown"
        Me.SpreadsheetCommandBarButtonItem97.Id = 146
        Me.SpreadsheetCommandBarButtonItem97.Name = "SpreadsheetCommandBarButtonItem97"
        '
        'SpreadsheetCommandBarButtonItem98
        '
        Me.SpreadsheetCommandBarButtonItem98.CommandName = "EditingFillRight"
        Me.SpreadsheetCommandBarButtonItem98.Id = 147
        Me.SpreadsheetCommandBarButtonItem98.Name = "SpreadsheetCommandBarButtonItem98"
        '
        'SpreadsheetCommandBarButtonItem99
        '
        Me.SpreadsheetCommandBarButtonItem99.CommandName = "EditingFillUp"
        Me.SpreadsheetCommandBarButtonItem99.Id = 148
        Me.SpreadsheetCommandBarButtonItem99.Name = "SpreadsheetCommandBarButtonItem99"
        '
        'SpreadsheetCommandBarButtonItem100
        '
        Me.SpreadsheetCommandBarButtonItem100.CommandName = "EditingFillLeft"
        Me.SpreadsheetCommandBarButtonItem100.Id = 149
        Me.SpreadsheetCommandBarButtonItem100.Name = "SpreadsheetCommandBarButtonItem100"
        '
        'SpreadsheetCommandBarSubItem14
        '
        Me.SpreadsheetCommandBarSubItem14.CommandName = "FormatClearCommandGroup"
        Me.SpreadsheetCommandBarSubItem14.Id = 150
        Me.SpreadsheetCommandBarSubItem14.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem101), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem102), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem103), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem104), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem105), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem106)})
        Me.SpreadsheetCommandBarSubItem14.Name = "SpreadsheetCommandBarSubItem14"
        Me.SpreadsheetCommandBarSubItem14.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem101
        '
        Me.SpreadsheetCommandBarButtonItem101.CommandName = "FormatClearAll"
        Me.SpreadsheetCommandBarButtonItem101.Id = 151
        Me.SpreadsheetCommandBarButtonItem101.Name = "SpreadsheetCommandBarButtonItem101"
        '
        'SpreadsheetCommandBarButtonItem102
        '
        Me.SpreadsheetCommandBarButtonItem102.CommandName = "FormatClearFormats"
        Me.SpreadsheetCommandBarButtonItem102.Id = 152
        Me.SpreadsheetCommandBarButtonItem102.Name = "SpreadsheetCommandBarButtonItem102"
        '
        'SpreadsheetCommandBarButtonItem103
        '
        Me.SpreadsheetCommandBarButtonItem103.CommandName = "FormatClearContents"
        Me.SpreadsheetCommandBarButtonItem103.Id = 153
        Me.SpreadsheetCommandBarButtonItem103.Name = "SpreadsheetCommandBarButtonItem103"
        '
        'SpreadsheetCommandBarButtonItem104
        '
        Me.SpreadsheetCommandBarButtonItem104.CommandName = "FormatClearComments"
        Me.SpreadsheetCommandBarButtonItem104.Id = 154
        Me.SpreadsheetCommandBarButtonItem104.Name = "SpreadsheetCommandBarButtonItem104"
        '
        'SpreadsheetCommandBarButtonItem105
        '
        Me.SpreadsheetCommandBarButtonItem105.CommandName = "FormatClearHyperlinks"
        Me.SpreadsheetCommandBarButtonItem105.Id = 155
        Me.SpreadsheetCommandBarButtonItem105.Name = "SpreadsheetCommandBarButtonItem105"
        '
        'SpreadsheetCommandBarButtonItem106
        '
        Me.SpreadsheetCommandBarButtonItem106.CommandName = "FormatRemoveHyperlinks"
        Me.SpreadsheetCommandBarButtonItem106.Id = 156
        Me.SpreadsheetCommandBarButtonItem106.Name = "SpreadsheetCommandBarButtonItem106"
        '
        'SpreadsheetCommandBarSubItem15
        '
        Me.SpreadsheetCommandBarSubItem15.CommandName = "EditingSortAndFilterCommandGroup"
        Me.SpreadsheetCommandBarSubItem15.Id = 157
        Me.SpreadsheetCommandBarSubItem15.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem107), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem108), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem109), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem110)})
        Me.SpreadsheetCommandBarSubItem15.Name = "SpreadsheetCommandBarSubItem15"
        '
        'SpreadsheetCommandBarButtonItem107
        '
        Me.SpreadsheetCommandBarButtonItem107.CommandName = "DataSortAscending"
        Me.SpreadsheetCommandBarButtonItem107.Id = 158
        Me.SpreadsheetCommandBarButtonItem107.Name = "SpreadsheetCommandBarButtonItem107"
        '
        'SpreadsheetCommandBarButtonItem108
        '
        Me.SpreadsheetCommandBarButtonItem108.CommandName = "DataSortDescending"
        Me.SpreadsheetCommandBarButtonItem108.Id = 159
        Me.SpreadsheetCommandBarButtonItem108.Name = "SpreadsheetCommandBarButtonItem108"
        '
        'SpreadsheetCommandBarCheckItem14
        '
        Me.SpreadsheetCommandBarCheckItem14.CommandName = "DataFilterToggle"
        Me.SpreadsheetCommandBarCheckItem14.Id = 160
        Me.SpreadsheetCommandBarCheckItem14.Name = "SpreadsheetCommandBarCheckItem14"
        '
        'SpreadsheetCommandBarButtonItem109
        '
        Me.SpreadsheetCommandBarButtonItem109.CommandName = "DataFilterClear"
        Me.SpreadsheetCommandBarButtonItem109.Id = 161
        Me.SpreadsheetCommandBarButtonItem109.Name = "SpreadsheetCommandBarButtonItem109"
        '
        'SpreadsheetCommandBarButtonItem110
        '
        Me.SpreadsheetCommandBarButtonItem110.CommandName = "DataFilterReApply"
        Me.SpreadsheetCommandBarButtonItem110.Id = 162
        Me.SpreadsheetCommandBarButtonItem110.Name = "SpreadsheetCommandBarButtonItem110"
        '
        'SpreadsheetCommandBarSubItem16
        '
        Me.SpreadsheetCommandBarSubItem16.CommandName = "EditingFindAndSelectCommandGroup"
        Me.SpreadsheetCommandBarSubItem16.Id = 163
        Me.SpreadsheetCommandBarSubItem16.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem111), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem112), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem113), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem114), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem115), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem116), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem117)})
        Me.SpreadsheetCommandBarSubItem16.Name = "SpreadsheetCommandBarSubItem16"
        '
        'SpreadsheetCommandBarButtonItem111
        '
        Me.SpreadsheetCommandBarButtonItem111.CommandName = "EditingFind"
        Me.SpreadsheetCommandBarButtonItem111.Id = 164
        Me.SpreadsheetCommandBarButtonItem111.Name = "SpreadsheetCommandBarButtonItem111"
        '
        'SpreadsheetCommandBarButtonItem112
        '
        Me.SpreadsheetCommandBarButtonItem112.CommandName = "EditingReplace"
        Me.SpreadsheetCommandBarButtonItem112.Id = 165
        Me.SpreadsheetCommandBarButtonItem112.Name = "SpreadsheetCommandBarButtonItem112"
        '
        'SpreadsheetCommandBarButtonItem113
        '
        Me.SpreadsheetCommandBarButtonItem113.CommandName = "EditingSelectFormulas"
        Me.SpreadsheetCommandBarButtonItem113.Id = 166
        Me.SpreadsheetCommandBarButtonItem113.Name = "SpreadsheetCommandBarButtonItem113"
        '
        'SpreadsheetCommandBarButtonItem114
        '
        Me.SpreadsheetCommandBarButtonItem114.CommandName = "EditingSelectComments"
        Me.SpreadsheetCommandBarButtonItem114.Id = 167
        Me.SpreadsheetCommandBarButtonItem114.Name = "SpreadsheetCommandBarButtonItem114"
        '
        'SpreadsheetCommandBarButtonItem115
        '
        Me.SpreadsheetCommandBarButtonItem115.CommandName = "EditingSelectConditionalFormatting"
        Me.SpreadsheetCommandBarButtonItem115.Id = 168
        Me.SpreadsheetCommandBarButtonItem115.Name = "SpreadsheetCommandBarButtonItem115"
        '
        'SpreadsheetCommandBarButtonItem116
        '
        Me.SpreadsheetCommandBarButtonItem116.CommandName = "EditingSelectConstants"
        Me.SpreadsheetCommandBarButtonItem116.Id = 169
        Me.SpreadsheetCommandBarButtonItem116.Name = "SpreadsheetCommandBarButtonItem116"
        '
        'SpreadsheetCommandBarButtonItem117
        '
        Me.SpreadsheetCommandBarButtonItem117.CommandName = "EditingSelectDataValidation"
        Me.SpreadsheetCommandBarButtonItem117.Id = 170
        Me.SpreadsheetCommandBarButtonItem117.Name = "SpreadsheetCommandBarButtonItem117"
        '
        'SpreadsheetCommandBarButtonItem118
        '
        Me.SpreadsheetCommandBarButtonItem118.CommandName = "InsertPivotTable"
        Me.SpreadsheetCommandBarButtonItem118.Id = 171
        Me.SpreadsheetCommandBarButtonItem118.Name = "SpreadsheetCommandBarButtonItem118"
        '
        'SpreadsheetCommandBarButtonItem124
        '
        Me.SpreadsheetCommandBarButtonItem124.CommandName = "InsertTable"
        Me.SpreadsheetCommandBarButtonItem124.Id = 172
        Me.SpreadsheetCommandBarButtonItem124.Name = "SpreadsheetCommandBarButtonItem124"
        '
        'SpreadsheetCommandBarButtonItem125
        '
        Me.SpreadsheetCommandBarButtonItem125.CommandName = "InsertPicture"
        Me.SpreadsheetCommandBarButtonItem125.Id = 173
        Me.SpreadsheetCommandBarButtonItem125.Name = "SpreadsheetCommandBarButtonItem125"
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem4
        '
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.CommandName = "InsertChartColumnCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.DropDownControl = Me.CommandBarGalleryDropDown56
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.Id = 174
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem4"
        '
        'CommandBarGalleryDropDown56
        '
        Me.CommandBarGalleryDropDown56.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup1.CommandName = "InsertChartColumn2DCommandGroup"
        SpreadsheetCommandGalleryItem1.CommandName = "InsertChartColumnClustered2D"
        SpreadsheetCommandGalleryItem2.CommandName = "InsertChartColumnStacked2D"
        SpreadsheetCommandGalleryItem3.CommandName = "InsertChartColumnPercentStacked2D"
        SpreadsheetCommandGalleryItemGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1, SpreadsheetCommandGalleryItem2, SpreadsheetCommandGalleryItem3})
        SpreadsheetCommandGalleryItemGroup2.CommandName = "InsertChartColumn3DCommandGroup"
        SpreadsheetCommandGalleryItem4.CommandName = "InsertChartColumnClustered3D"
        SpreadsheetCommandGalleryItem5.CommandName = "InsertChartColumnStacked3D"
        SpreadsheetCommandGalleryItem6.CommandName = "InsertChartColumnPercentStacked3D"
        SpreadsheetCommandGalleryItem7.CommandName = "InsertChartColumn3D"
        SpreadsheetCommandGalleryItemGroup2.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem4, SpreadsheetCommandGalleryItem5, SpreadsheetCommandGalleryItem6, SpreadsheetCommandGalleryItem7})
        SpreadsheetCommandGalleryItemGroup3.CommandName = "InsertChartCylinderCommandGroup"
        SpreadsheetCommandGalleryItem8.CommandName = "InsertChartCylinderClustered"
        SpreadsheetCommandGalleryItem9.CommandName = "InsertChartCylinderStacked"
        SpreadsheetCommandGalleryItem10.CommandName = "InsertChartCylinderPercentStacked"
        SpreadsheetCommandGalleryItem11.CommandName = "InsertChartCylinder"
        SpreadsheetCommandGalleryItemGroup3.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem8, SpreadsheetCommandGalleryItem9, SpreadsheetCommandGalleryItem10, SpreadsheetCommandGalleryItem11})
        SpreadsheetCommandGalleryItemGroup4.CommandName = "InsertChartConeCommandGroup"
        SpreadsheetCommandGalleryItem12.CommandName = "InsertChartConeClustered"
        SpreadsheetCommandGalleryItem13.CommandName = "InsertChartConeStacked"
        SpreadsheetCommandGalleryItem14.CommandName = "InsertChartConePercentStacked"
        SpreadsheetCommandGalleryItem15.CommandName = "InsertChartCone"
        SpreadsheetCommandGalleryItemGroup4.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem12, SpreadsheetCommandGalleryItem13, SpreadsheetCommandGalleryItem14, SpreadsheetCommandGalleryItem15})
        SpreadsheetCommandGalleryItemGroup5.CommandName = "InsertChartPyramidCommandGroup"
        SpreadsheetCommandGalleryItem16.CommandName = "InsertChartPyramidClustered"
        SpreadsheetCommandGalleryItem17.CommandName = "InsertChartPyramidStacked"
        SpreadsheetCommandGalleryItem18.CommandName = "InsertChartPyramidPercentStacked"
        SpreadsheetCommandGalleryItem19.CommandName = "InsertChartPyramid"
        SpreadsheetCommandGalleryItemGroup5.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem16, SpreadsheetCommandGalleryItem17, SpreadsheetCommandGalleryItem18, SpreadsheetCommandGalleryItem19})
        Me.CommandBarGalleryDropDown56.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup1, SpreadsheetCommandGalleryItemGroup2, SpreadsheetCommandGalleryItemGroup3, SpreadsheetCommandGalleryItemGroup4, SpreadsheetCommandGalleryItemGroup5})
        Me.CommandBarGalleryDropDown56.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown56.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown56.Name = "CommandBarGalleryDropDown56"
        Me.CommandBarGalleryDropDown56.Ribbon = Me.RibbonControl
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem5
        '
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.CommandName = "InsertChartLineCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.DropDownControl = Me.CommandBarGalleryDropDown57
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.Id = 175
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem5"
        '
        'CommandBarGalleryDropDown57
        '
        Me.CommandBarGalleryDropDown57.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup6.CommandName = "InsertChartLine2DCommandGroup"
        SpreadsheetCommandGalleryItem20.CommandName = "InsertChartLine"
        SpreadsheetCommandGalleryItem21.CommandName = "InsertChartStackedLine"
        SpreadsheetCommandGalleryItem22.CommandName = "InsertChartPercentStackedLine"
        SpreadsheetCommandGalleryItem23.CommandName = "InsertChartLineWithMarkers"
        SpreadsheetCommandGalleryItem24.CommandName = "InsertChartStackedLineWithMarkers"
        SpreadsheetCommandGalleryItem25.CommandName = "InsertChartPercentStackedLineWithMarkers"
        SpreadsheetCommandGalleryItemGroup6.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem20, SpreadsheetCommandGalleryItem21, SpreadsheetCommandGalleryItem22, SpreadsheetCommandGalleryItem23, SpreadsheetCommandGalleryItem24, SpreadsheetCommandGalleryItem25})
        SpreadsheetCommandGalleryItemGroup7.CommandName = "InsertChartLine3DCommandGroup"
        SpreadsheetCommandGalleryItem26.CommandName = "InsertChartLine3D"
        SpreadsheetCommandGalleryItemGroup7.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem26})
        Me.CommandBarGalleryDropDown57.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup6, SpreadsheetCommandGalleryItemGroup7})
        Me.CommandBarGalleryDropDown57.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown57.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown57.Name = "CommandBarGalleryDropDown57"
        Me.CommandBarGalleryDropDown57.Ribbon = Me.RibbonControl
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem6
        '
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.CommandName = "InsertChartPieCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.DropDownControl = Me.CommandBarGalleryDropDown58
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.Id = 176
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem6"
        '
        'CommandBarGalleryDropDown58
        '
        Me.CommandBarGalleryDropDown58.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup8.CommandName = "InsertChartPie2DCommandGroup"
        SpreadsheetCommandGalleryItem27.CommandName = "InsertChartPie2D"
        SpreadsheetCommandGalleryItem28.CommandName = "InsertChartPieExploded2D"
        SpreadsheetCommandGalleryItemGroup8.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem27, SpreadsheetCommandGalleryItem28})
        SpreadsheetCommandGalleryItemGroup9.CommandName = "InsertChartPie3DCommandGroup"
        SpreadsheetCommandGalleryItem29.CommandName = "InsertChartPie3D"
        SpreadsheetCommandGalleryItem30.CommandName = "InsertChartPieExploded3D"
        SpreadsheetCommandGalleryItemGroup9.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem29, SpreadsheetCommandGalleryItem30})
        SpreadsheetCommandGalleryItemGroup10.CommandName = "InsertChartDoughnut2DCommandGroup"
        SpreadsheetCommandGalleryItem31.CommandName = "InsertChartDoughnut2D"
        SpreadsheetCommandGalleryItem32.CommandName = "InsertChartDoughnutExploded2D"
        SpreadsheetCommandGalleryItemGroup10.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem31, SpreadsheetCommandGalleryItem32})
        Me.CommandBarGalleryDropDown58.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup8, SpreadsheetCommandGalleryItemGroup9, SpreadsheetCommandGalleryItemGroup10})
        Me.CommandBarGalleryDropDown58.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown58.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown58.Name = "CommandBarGalleryDropDown58"
        Me.CommandBarGalleryDropDown58.Ribbon = Me.RibbonControl
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem7
        '
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.CommandName = "InsertChartBarCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.DropDownControl = Me.CommandBarGalleryDropDown59
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.Id = 177
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem7"
        '
        'CommandBarGalleryDropDown59
        '
        Me.CommandBarGalleryDropDown59.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup11.CommandName = "InsertChartBar2DCommandGroup"
        SpreadsheetCommandGalleryItem33.CommandName = "InsertChartBarClustered2D"
        SpreadsheetCommandGalleryItem34.CommandName = "InsertChartBarStacked2D"
        SpreadsheetCommandGalleryItem35.CommandName = "InsertChartBarPercentStacked2D"
        SpreadsheetCommandGalleryItemGroup11.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem33, SpreadsheetCommandGalleryItem34, SpreadsheetCommandGalleryItem35})
        SpreadsheetCommandGalleryItemGroup12.CommandName = "InsertChartBar3DCommandGroup"
        SpreadsheetCommandGalleryItem36.CommandName = "InsertChartBarClustered3D"
        SpreadsheetCommandGalleryItem37.CommandName = "InsertChartBarStacked3D"
        SpreadsheetCommandGalleryItem38.CommandName = "InsertChartBarPercentStacked3D"
        SpreadsheetCommandGalleryItemGroup12.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem36, SpreadsheetCommandGalleryItem37, SpreadsheetCommandGalleryItem38})
        SpreadsheetCommandGalleryItemGroup13.CommandName = "InsertChartHorizontalCylinderCommandGroup"
        SpreadsheetCommandGalleryItem39.CommandName = "InsertChartHorizontalCylinderClustered"
        SpreadsheetCommandGalleryItem40.CommandName = "InsertChartHorizontalCylinderStacked"
        SpreadsheetCommandGalleryItem41.CommandName = "InsertChartHorizontalCylinderPercentStacked"
        SpreadsheetCommandGalleryItemGroup13.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem39, SpreadsheetCommandGalleryItem40, SpreadsheetCommandGalleryItem41})
        SpreadsheetCommandGalleryItemGroup14.CommandName = "InsertChartHorizontalConeCommandGroup"
        SpreadsheetCommandGalleryItem42.CommandName = "InsertChartHorizontalConeClustered"
        SpreadsheetCommandGalleryItem43.CommandName = "InsertChartHorizontalConeStacked"
        SpreadsheetCommandGalleryItem44.CommandName = "InsertChartHorizontalConePercentStacked"
        SpreadsheetCommandGalleryItemGroup14.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem42, SpreadsheetCommandGalleryItem43, SpreadsheetCommandGalleryItem44})
        SpreadsheetCommandGalleryItemGroup15.CommandName = "InsertChartHorizontalPyramidCommandGroup"
        SpreadsheetCommandGalleryItem45.CommandName = "InsertChartHorizontalPyramidClustered"
        SpreadsheetCommandGalleryItem46.CommandName = "InsertChartHorizontalPyramidStacked"
        SpreadsheetCommandGalleryItem47.CommandName = "InsertChartHorizontalPyramidPercentStacked"
        SpreadsheetCommandGalleryItemGroup15.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem45, SpreadsheetCommandGalleryItem46, SpreadsheetCommandGalleryItem47})
        Me.CommandBarGalleryDropDown59.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup11, SpreadsheetCommandGalleryItemGroup12, SpreadsheetCommandGalleryItemGroup13, SpreadsheetCommandGalleryItemGroup14, SpreadsheetCommandGalleryItemGroup15})
        Me.CommandBarGalleryDropDown59.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown59.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown59.Name = "CommandBarGalleryDropDown59"
        Me.CommandBarGalleryDropDown59.Ribbon = Me.RibbonControl
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem8
        '
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.CommandName = "InsertChartAreaCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.DropDownControl = Me.CommandBarGalleryDropDown60
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.Id = 178
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem8"
        '
        'CommandBarGalleryDropDown60
        '
        Me.CommandBarGalleryDropDown60.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup16.CommandName = "InsertChartArea2DCommandGroup"
        SpreadsheetCommandGalleryItem48.CommandName = "InsertChartArea"
        SpreadsheetCommandGalleryItem49.CommandName = "InsertChartStackedArea"
        SpreadsheetCommandGalleryItem50.CommandName = "InsertChartPercentStackedArea"
        SpreadsheetCommandGalleryItemGroup16.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem48, SpreadsheetCommandGalleryItem49, SpreadsheetCommandGalleryItem50})
        SpreadsheetCommandGalleryItemGroup17.CommandName = "InsertChartArea3DCommandGroup"
        SpreadsheetCommandGalleryItem51.CommandName = "InsertChartArea3D"
        SpreadsheetCommandGalleryItem52.CommandName = "InsertChartStackedArea3D"
        SpreadsheetCommandGalleryItem53.CommandName = "InsertChartPercentStackedArea3D"
        SpreadsheetCommandGalleryItemGroup17.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem51, SpreadsheetCommandGalleryItem52, SpreadsheetCommandGalleryItem53})
        Me.CommandBarGalleryDropDown60.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup16, SpreadsheetCommandGalleryItemGroup17})
        Me.CommandBarGalleryDropDown60.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown60.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown60.Name = "CommandBarGalleryDropDown60"
        Me.CommandBarGalleryDropDown60.Ribbon = Me.RibbonControl
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem9
        '
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem9.CommandName = "InsertChartScatterCommandGroup"
    End Sub
End Class
