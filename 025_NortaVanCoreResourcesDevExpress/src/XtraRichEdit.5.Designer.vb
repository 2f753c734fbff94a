Partial Public Class XtraRichEdit

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectInFrontOfTextWrapTypeDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectInFrontOfTextWrapTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectInlineWithTextWrapType() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectInlineWithTextWrapType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectInlineWithTextWrapTypeDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectInlineWithTextWrapTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectMiddleCenterAlignment() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectMiddleCenterAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectMiddleCenterAlignmentDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectMiddleCenterAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectMiddleLeftAlignment() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectMiddleLeftAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectMiddleLeftAlignmentDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectMiddleLeftAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectMiddleRightAlignment() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectMiddleRightAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectMiddleRightAlignmentDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectMiddleRightAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectSquareTextWrapType() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectSquareTextWrapType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectSquareTextWrapTypeDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectSquareTextWrapTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectThroughTextWrapType() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectThroughTextWrapType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectThroughTextWrapTypeDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectThroughTextWrapTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTightTextWrapType() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTightTextWrapType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTightTextWrapTypeDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTightTextWrapTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTopAndBottomTextWrapType() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTopAndBottomTextWrapType", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTopAndBottomTextWrapTypeDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTopAndBottomTextWrapTypeDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTopCenterAlignment() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTopCenterAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTopCenterAlignmentDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTopCenterAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTopLeftAlignment() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTopLeftAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTopLeftAlignmentDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTopLeftAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTopRightAlignment() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTopRightAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetFloatingObjectTopRightAlignmentDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetFloatingObjectTopRightAlignmentDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetHyphenateDocumentAutomatic() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetHyphenateDocumentAutomatic", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetHyphenateDocumentAutomaticDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetHyphenateDocumentAutomaticDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetHyphenateDocumentNone() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetHyphenateDocumentNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetHyphenateDocumentNoneDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetHyphenateDocumentNoneDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetLandscapePageOrientation() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetLandscapePageOrientation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetLandscapePageOrientationDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetLandscapePageOrientationDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetModerateSectionPageMargins() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetModerateSectionPageMargins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetModerateSectionPageMarginsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetModerateSectionPageMarginsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetNarrowSectionPageMargins() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetNarrowSectionPageMargins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetNarrowSectionPageMarginsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetNarrowSectionPageMarginsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetNormalSectionPageMargins() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetNormalSectionPageMargins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetNormalSectionPageMarginsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetNormalSectionPageMarginsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphBodyTextLevel() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphBodyTextLevel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphBodyTextLevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphBodyTextLevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading1Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading1Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading1LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading1LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading2Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading2Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading2LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading2LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading3Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading3Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading3LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading3LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading4Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading4Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading4LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading4LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading5Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading5Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading5LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading5LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading6Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading6Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading6LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading6LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading7Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading7Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading7LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading7LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading8Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading8Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading8LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading8LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading9Level() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading9Level", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeading9LevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeading9LevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeadingLevel() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeadingLevel", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetParagraphHeadingLevelDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetParagraphHeadingLevelDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetPortraitPageOrientation() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetPortraitPageOrientation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetPortraitPageOrientationDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetPortraitPageOrientationDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionColumns() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionColumnsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionColumnsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionLineNumberingContinuous() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionLineNumberingContinuous", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionLineNumberingContinuousDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionLineNumberingContinuousDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionLineNumberingNone() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionLineNumberingNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionLineNumberingNoneDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionLineNumberingNoneDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionLineNumberingRestartNewPage() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionLineNumberingRestartNewPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionLineNumberingRestartNewPageDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionLineNumberingRestartNewPageDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionLineNumberingRestartNewSection() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionLineNumberingRestartNewSection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionLineNumberingRestartNewSectionDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionLineNumberingRestartNewSectionDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionOneColumn() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionOneColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionOneColumnDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionOneColumnDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionThreeColumns() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionThreeColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionThreeColumnsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionThreeColumnsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionTwoColumns() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionTwoColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSectionTwoColumnsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSectionTwoColumnsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSesquialteralParagraphSpacing() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSesquialteralParagraphSpacing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSesquialteralParagraphSpacingDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSesquialteralParagraphSpacingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSingleParagraphSpacing() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSingleParagraphSpacing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetSingleParagraphSpacingDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetSingleParagraphSpacingDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetWideSectionPageMargins() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetWideSectionPageMargins", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SetWideSectionPageMarginsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SetWideSectionPageMarginsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShiftTabKey() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShiftTabKey", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShiftTabKeyDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShiftTabKeyDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowAllFieldCodes() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowAllFieldCodes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowAllFieldCodesDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowAllFieldCodesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowAllFieldResults() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowAllFieldResults", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowAllFieldResultsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowAllFieldResultsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowBookmarkForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowBookmarkForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowBookmarkFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowBookmarkFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowBordersShadingForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowBordersShadingForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowBordersShadingFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowBordersShadingFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowColumnsSetupForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowColumnsSetupForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowColumnsSetupFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowColumnsSetupFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowCommentForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowCommentForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowCommentFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowCommentFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowDocumentProperties() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowDocumentProperties", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowDocumentPropertiesDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowDocumentPropertiesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowEditStyleForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowEditStyleForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowEditStyleFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowEditStyleFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowEndnote() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowEndnote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowFloatingObjectLayoutOptionsForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowFloatingObjectLayoutOptionsForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowFloatingObjectLayoutOptionsFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowFloatingObjectLayoutOptionsFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowFontForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowFontForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowFontFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowFontFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowFootnote() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowFootnote", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowHyperlinkForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowHyperlinkForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowHyperlinkFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowHyperlinkFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowHyphenationForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowHyphenationForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowHyphenationFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowHyphenationFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowInsertMergeFieldForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowInsertMergeFieldForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowInsertMergeFieldFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowInsertMergeFieldFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowLineNumberingForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowLineNumberingForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowLineNumberingFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowLineNumberingFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowLineSpacingForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowLineSpacingForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowLineSpacingFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowLineSpacingFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowMarkup() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowMarkup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowMarkupDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowMarkupDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowNotes() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowNotes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowNotesDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowNotesDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowNotesForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowNotesForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowNotesFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowNotesFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowNumberingList() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowNumberingList", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowNumberingListDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowNumberingListDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowPageMarginsSetupForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowPageMarginsSetupForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowPageMarginsSetupFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowPageMarginsSetupFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowPagePaperSetupForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowPagePaperSetupForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowPagePaperSetupFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowPagePaperSetupFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowPageSetupForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowPageSetupForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowPageSetupFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowPageSetupFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowParagraphForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowParagraphForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowParagraphFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowParagraphFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowPasteSpecialForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowPasteSpecialForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowPasteSpecialFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowPasteSpecialFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowRangeEditingPermissionsForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowRangeEditingPermissionsForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowRangeEditingPermissionsFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowRangeEditingPermissionsFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowSymbol() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowSymbol", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowSymbolDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowSymbolDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowTableOptionsForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowTableOptionsForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowTableOptionsFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowTableOptionsFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowTablePropertiesForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowTablePropertiesForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowTablePropertiesFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowTablePropertiesFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowTablePropertiesFormDescriptionMenuItem() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowTablePropertiesFormDescriptionMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowTablePropertiesFormMenuItem() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowTablePropertiesFormMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowTabsForm() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowTabsForm", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ShowTabsFormDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ShowTabsFormDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SimpleView() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SimpleView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SimpleViewDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SimpleViewDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SplitTable() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SplitTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SplitTableCells() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SplitTableCells", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SplitTableCellsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SplitTableCellsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SplitTableCellsMenuItem() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SplitTableCellsMenuItem", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SplitTableDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SplitTableDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SwitchToDraftView() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SwitchToDraftView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SwitchToDraftViewDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SwitchToDraftViewDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SwitchToPrintLayoutView() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SwitchToPrintLayoutView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SwitchToPrintLayoutViewDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SwitchToPrintLayoutViewDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SwitchToSimpleView() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SwitchToSimpleView", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SwitchToSimpleViewDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SwitchToSimpleViewDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_SymbolFormInsertButton() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_SymbolFormInsertButton", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_TabKey() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_TabKey", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_TabKeyDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_TabKeyDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ToggleAllFields() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ToggleAllFields", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ToggleAllFieldsDescription() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ToggleAllFieldsDescription", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MenuCmd_ToggleAuthorVisibility() As String
        Get
            Return Global.NortaVan.Core.Resources.DevExpress.XtraRichEdit.ResourceManager.GetString("MenuCmd_ToggleAuthorVisibility", resourceCulture)
        End Get
    End Property
End Class
