Partial Public Class XtraReports

    Public Shared ReadOnly Property RibbonXRDesign_FontBold_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontBold_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontItalic_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontItalic_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontItalic_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontItalic_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontItalic_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontItalic_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontName_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontName_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontName_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontName_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontSize_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontSize_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontSize_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontSize_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontStrikeout_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontStrikeout_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontStrikeout_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontStrikeout_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontStrikeout_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontStrikeout_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontUnderline_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontUnderline_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontUnderline_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontUnderline_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_FontUnderline_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_FontUnderline_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_ForeColor_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ForeColor_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_ForeColor_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ForeColor_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_ForeColor_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ForeColor_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_GaugeImageType_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_GaugeImageType_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_GaugeViewThemeDark_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_GaugeViewThemeDark_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_GaugeViewThemeDark_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_GaugeViewThemeDark_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_GaugeViewThemeDark_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_GaugeViewThemeDark_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_GaugeViewThemeLight_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_GaugeViewThemeLight_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_GaugeViewThemeLight_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_GaugeViewThemeLight_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_GaugeViewThemeLight_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_GaugeViewThemeLight_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceConcatenate_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceConcatenate_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceConcatenate_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceConcatenate_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceConcatenate_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceConcatenate_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceDecrease_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceDecrease_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceDecrease_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceDecrease_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceDecrease_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceDecrease_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceIncrease_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceIncrease_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceIncrease_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceIncrease_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceIncrease_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceIncrease_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceMakeEqual_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceMakeEqual_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceMakeEqual_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceMakeEqual_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HorizSpaceMakeEqual_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HorizSpaceMakeEqual_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlBackward_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlBackward_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlBackward_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlBackward_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlBackward_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlBackward_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlFind_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlFind_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlFind_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlFind_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlFind_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlFind_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlForward_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlForward_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlForward_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlForward_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlForward_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlForward_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlHome_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlHome_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlHome_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlHome_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlHome_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlHome_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlPageText() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlPageText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlRefresh_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlRefresh_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlRefresh_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlRefresh_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_HtmlRefresh_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_HtmlRefresh_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyCenter_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyCenter_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyCenter_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyCenter_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyCenter_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyCenter_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyJustify_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyJustify_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyJustify_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyJustify_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyJustify_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyJustify_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyLeft_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyLeft_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyLeft_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyLeft_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyLeft_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyLeft_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyRight_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyRight_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyRight_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyRight_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_JustifyRight_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_JustifyRight_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelAutoWidth_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelAutoWidth_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelAutoWidth_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelAutoWidth_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelAutoWidth_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelAutoWidth_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelCanGrow_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelCanGrow_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelCanGrow_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelCanGrow_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelCanGrow_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelCanGrow_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelCanShrink_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelCanShrink_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelCanShrink_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelCanShrink_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelCanShrink_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelCanShrink_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelWordWrap_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelWordWrap_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelWordWrap_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelWordWrap_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_LabelWordWrap_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_LabelWordWrap_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_Language_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Language_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_Language_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Language_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_Language_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Language_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_MorePaperSizes_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_MorePaperSizes_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NewReport_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NewReport_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NewReport_Description() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NewReport_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NewReport_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NewReport_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NewReport_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NewReport_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NewReportWizard_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NewReportWizard_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NewReportWizard_Description() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NewReportWizard_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NewReportWizard_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NewReportWizard_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NewReportWizard_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NewReportWizard_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NoStyles_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NoStyles_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_NoStyles_Description() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_NoStyles_Description", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_OpenFile_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_OpenFile_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_OpenFile_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_OpenFile_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_OpenFile_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_OpenFile_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_Page_Home() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Page_Home", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_Page_Layout() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Page_Layout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_Page_Page() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Page_Page", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_Page_Scripts() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Page_Scripts", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_Page_View() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Page_View", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_BarCode() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_BarCode", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_CharacterComb() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_CharacterComb", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_Chart() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_Chart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_Gauge() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_Gauge", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_PivotGrid() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_PivotGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_Shape() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_Shape", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_Sparkline() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_Sparkline", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_Table() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_Table", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageCategory_Text() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageCategory_Text", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageColor_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageColor_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageColor_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageColor_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageColor_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageColor_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Alignment() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Alignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Annotations() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Annotations", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Appearance() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Appearance", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Arrange() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Arrange", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Arranging() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Arranging", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Bands() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Bands", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Behavior() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Behavior", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Borders() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Borders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_CellSize() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_CellSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Chart() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Chart", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Clipboard() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Clipboard", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Data() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Data", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Delete() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Delete", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Design() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Design", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Distribute() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Distribute", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Edit() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Edit", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Font() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Font", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_HtmlNavigation() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_HtmlNavigation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Insert() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Insert", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Layout() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Layout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Localization() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Localization", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Merge() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Merge", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_PageSetup() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_PageSetup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_PivotFields() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_PivotFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_PivotGrid() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_PivotGrid", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_PivotPrintOptions() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_PivotPrintOptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Report() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Report", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Scripts() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Scripts", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Select() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Select", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Series() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Series", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Show() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Show", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_SizeAndLayout() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_SizeAndLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Snapping() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Snapping", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Sparkline() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Sparkline", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Styles() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Styles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Symbology() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Symbology", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_TextAlignment() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_TextAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Theme() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Theme", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_View() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_View", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageGroup_Zoom() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageGroup_Zoom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageMargins_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageMargins_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageMargins_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageMargins_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageMargins_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageMargins_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageOrientation_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageOrientation_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageOrientation_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageOrientation_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageOrientation_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageOrientation_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageSize_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageSize_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageSize_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageSize_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageSize_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageSize_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageText() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageWatermark_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageWatermark_Caption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageWatermark_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageWatermark_STipContent", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PageWatermark_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PageWatermark_STipTitle", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property RibbonXRDesign_PaperKind_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PaperKind_Caption", resourceCulture)
        End Get
    End Property
End Class
