
Partial Public Class XtraSpreadsheet
    
    Public Shared ReadOnly Property FormatCellsForm_HorizontalAlignmentCaption_Justify() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_HorizontalAlignmentCaption_Justify", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_HorizontalAlignmentCaption_LeftIndent() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_HorizontalAlignmentCaption_LeftIndent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_HorizontalAlignmentCaption_RightIndent() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_HorizontalAlignmentCaption_RightIndent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberDescription_General() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberDescription_General", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberDescription_Text() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberDescription_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_GregorianArabic() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_GregorianArabic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_GregorianLocalized() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_GregorianLocalized", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_GregorianMiddleEastFrench() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_GregorianMiddleEastFrench", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_GregorianTransliteratedEnglish() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_GregorianTransliteratedEnglish", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_GregorianTransliteratedFrench() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_GregorianTransliteratedFrench", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_GregorianUSEnglish() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_GregorianUSEnglish", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_Hijri() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_Hijri", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_Japanese() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_Japanese", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_Korean() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_Korean", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_ThaiBuddhist() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_ThaiBuddhist", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_NumberFormatCalendar_UmAlQura() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_NumberFormatCalendar_UmAlQura", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_RotatedTextPreview() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_RotatedTextPreview", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_TextDirectionCaption_Context() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_TextDirectionCaption_Context", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_TextDirectionCaption_LeftToRight() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_TextDirectionCaption_LeftToRight", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_TextDirectionCaption_RightToLeft() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_TextDirectionCaption_RightToLeft", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_UnderlineCaption_Double() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_UnderlineCaption_Double", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_UnderlineCaption_DoubleAccounting() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_UnderlineCaption_DoubleAccounting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_UnderlineCaption_None() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_UnderlineCaption_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_UnderlineCaption_Single() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_UnderlineCaption_Single", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_UnderlineCaption_SingleAccounting() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_UnderlineCaption_SingleAccounting", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_VerticalAlignmentCaption_Bottom() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_VerticalAlignmentCaption_Bottom", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_VerticalAlignmentCaption_Center() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_VerticalAlignmentCaption_Center", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_VerticalAlignmentCaption_Distributed() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_VerticalAlignmentCaption_Distributed", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_VerticalAlignmentCaption_Justify() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_VerticalAlignmentCaption_Justify", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property FormatCellsForm_VerticalAlignmentCaption_Top() As String
        Get
            Return ResourceManager.GetString("FormatCellsForm_VerticalAlignmentCaption_Top", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterFormatTag_DateAnalog() As String
        Get
            Return ResourceManager.GetString("HeaderFooterFormatTag_DateAnalog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterFormatTag_PageNumberAnalog() As String
        Get
            Return ResourceManager.GetString("HeaderFooterFormatTag_PageNumberAnalog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterFormatTag_PageTotalAnalog() As String
        Get
            Return ResourceManager.GetString("HeaderFooterFormatTag_PageTotalAnalog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterFormatTag_PictureAnalog() As String
        Get
            Return ResourceManager.GetString("HeaderFooterFormatTag_PictureAnalog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterFormatTag_TimeAnalog() As String
        Get
            Return ResourceManager.GetString("HeaderFooterFormatTag_TimeAnalog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterFormatTag_WorkbookFileNameAnalog() As String
        Get
            Return ResourceManager.GetString("HeaderFooterFormatTag_WorkbookFileNameAnalog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterFormatTag_WorkbookFilePathAnalog() As String
        Get
            Return ResourceManager.GetString("HeaderFooterFormatTag_WorkbookFilePathAnalog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterFormatTag_WorksheetNameAnalog() As String
        Get
            Return ResourceManager.GetString("HeaderFooterFormatTag_WorksheetNameAnalog", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterPredefinedString_Confidential() As String
        Get
            Return ResourceManager.GetString("HeaderFooterPredefinedString_Confidential", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterPredefinedString_None() As String
        Get
            Return ResourceManager.GetString("HeaderFooterPredefinedString_None", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterPredefinedString_Of() As String
        Get
            Return ResourceManager.GetString("HeaderFooterPredefinedString_Of", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterPredefinedString_Page() As String
        Get
            Return ResourceManager.GetString("HeaderFooterPredefinedString_Page", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HeaderFooterPredefinedString_PreparedBy() As String
        Get
            Return ResourceManager.GetString("HeaderFooterPredefinedString_PreparedBy", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HyperlinkForm_DisabledDisplayText() As String
        Get
            Return ResourceManager.GetString("HyperlinkForm_DisabledDisplayText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HyperlinkForm_NodeCellReferences() As String
        Get
            Return ResourceManager.GetString("HyperlinkForm_NodeCellReferences", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HyperlinkForm_NodeDefinedName() As String
        Get
            Return ResourceManager.GetString("HyperlinkForm_NodeDefinedName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property HyperlinkForm_SelectedBookmarkNone() As String
        Get
            Return ResourceManager.GetString("HyperlinkForm_SelectedBookmarkNone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property InsertDeleteCellsForm_DeleteTypeOperation() As String
        Get
            Return ResourceManager.GetString("InsertDeleteCellsForm_DeleteTypeOperation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property InsertDeleteCellsForm_Down() As String
        Get
            Return ResourceManager.GetString("InsertDeleteCellsForm_Down", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property InsertDeleteCellsForm_InsertTypeOperation() As String
        Get
            Return ResourceManager.GetString("InsertDeleteCellsForm_InsertTypeOperation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property InsertDeleteCellsForm_Left() As String
        Get
            Return ResourceManager.GetString("InsertDeleteCellsForm_Left", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property InsertDeleteCellsForm_Right() As String
        Get
            Return ResourceManager.GetString("InsertDeleteCellsForm_Right", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property InsertDeleteCellsForm_Up() As String
        Get
            Return ResourceManager.GetString("InsertDeleteCellsForm_Up", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeParametersDockPanel_EditParameters() As String
        Get
            Return ResourceManager.GetString("MailMergeParametersDockPanel_EditParameters", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeParametersDockPanel_NameColumn() As String
        Get
            Return ResourceManager.GetString("MailMergeParametersDockPanel_NameColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeParametersDockPanel_Text() As String
        Get
            Return ResourceManager.GetString("MailMergeParametersDockPanel_Text", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MailMergeParametersDockPanel_ValueColumn() As String
        Get
            Return ResourceManager.GetString("MailMergeParametersDockPanel_ValueColumn", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AddNewWorksheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AddNewWorksheetDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AutoOutlineCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AutoOutlineCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AutoOutlineCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AutoOutlineCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AverageInfoStatusBarCommandCaptionPart() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AverageInfoStatusBarCommandCaptionPart", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_AverageInfoStatusBarCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_AverageInfoStatusBarCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculateNow() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculateNow", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculateNowDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculateNowDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculateSheet() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculateSheet", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculateSheetDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculateSheetDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculationModeAutomatic() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculationModeAutomatic", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculationModeAutomaticDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculationModeAutomaticDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculationModeManual() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculationModeManual", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculationModeManualDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculationModeManualDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculationOptionsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculationOptionsCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_CalculationOptionsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_CalculationOptionsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChangeChartType() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeChartType", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChangeChartTypeContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeChartTypeContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChangeChartTypeDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeChartTypeDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChangeDataSourcePivotTable() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeDataSourcePivotTable", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChangeDataSourcePivotTableDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChangeDataSourcePivotTableDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartAxesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartAxesCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartAxesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartAxesCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartAxisTitlesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartAxisTitlesCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartAxisTitlesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartAxisTitlesCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartChangeHorizontalAxisTitleContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartChangeHorizontalAxisTitleContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartChangeHorizontalAxisTitleContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartChangeHorizontalAxisTitleContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartChangeTitleContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartChangeTitleContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartChangeTitleContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartChangeTitleContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartChangeVerticalAxisTitleContextMenuItem() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartChangeVerticalAxisTitleContextMenuItem", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartChangeVerticalAxisTitleContextMenuItemDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartChangeVerticalAxisTitleContextMenuItemDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsAboveCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsAboveCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsAboveCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsAboveCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsBelowCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsBelowCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsBelowCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsBelowCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsBestFitCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsBestFitCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsBestFitCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsBestFitCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsCenterCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsCenterCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsCenterCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsCenterCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsDefaultCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsDefaultCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsDefaultCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsDefaultCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsInsideBaseCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsInsideBaseCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsInsideBaseCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsInsideBaseCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsInsideEndCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsInsideEndCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsInsideEndCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsInsideEndCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsLeftCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsLeftCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsLeftCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsLeftCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsNoneCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsNoneCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsOutsideEndCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsOutsideEndCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsOutsideEndCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsOutsideEndCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsRightCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsRightCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartDataLabelsRightCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartDataLabelsRightCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsNoneCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsNoneCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsPercentageCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsPercentageCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsPercentageCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsPercentageCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsStandardDeviationCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsStandardDeviationCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsStandardDeviationCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsStandardDeviationCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsStandardErrorCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsStandardErrorCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartErrorBarsStandardErrorCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartErrorBarsStandardErrorCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartGridlinesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartGridlinesCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartGridlinesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartGridlinesCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartHidePrimaryHorizontalAxisCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartHidePrimaryHorizontalAxisCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartHidePrimaryHorizontalAxisCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartHidePrimaryHorizontalAxisCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartHidePrimaryVerticalAxisCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartHidePrimaryVerticalAxisCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartHidePrimaryVerticalAxisCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartHidePrimaryVerticalAxisCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartHideUpDownBarsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartHideUpDownBarsCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartHideUpDownBarsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartHideUpDownBarsCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendAtBottomCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendAtBottomCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendAtBottomCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendAtBottomCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendAtLeftCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendAtLeftCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendAtLeftCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendAtLeftCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendAtRightCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendAtRightCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendAtRightCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendAtRightCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendAtTopCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendAtTopCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendAtTopCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendAtTopCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendNoneCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendNoneCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendOverlayAtLeftCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendOverlayAtLeftCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendOverlayAtLeftCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendOverlayAtLeftCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendOverlayAtRightCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendOverlayAtRightCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLegendOverlayAtRightCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLegendOverlayAtRightCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLinesCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLinesCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLinesCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLinesCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLinesNoneCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLinesNoneCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartLinesNoneCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartLinesNoneCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisCommandGroup() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisCommandGroup", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisCommandGroupDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisCommandGroupDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisDefaultCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisDefaultCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisDefaultCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisDefaultCommandDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisHideLabelsCommand() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisHideLabelsCommand", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MenuCmd_ChartPrimaryHorizontalAxisHideLabelsCommandDescription() As String
        Get
            Return ResourceManager.GetString("MenuCmd_ChartPrimaryHorizontalAxisHideLabelsCommandDescription", resourceCulture)
        End Get
    End Property
    
End Class
