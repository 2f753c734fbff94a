Option Strict Off
Option Explicit On

Partial Public Class XtraCharts

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent10() As System.String
        Get
            ' The key literal must match the resource name exactly. ResourceManager compares names
            ' case-sensitively unless its IgnoreCase flag is set. Renaming this property does not
            ' rename the key, and renaming the key in the resource file without editing this
            ' literal breaks the lookup.
            Return ResourceManager.GetString("WizHatchPercent10", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent20() As System.String
        Get
            ' GetString returns Nothing when neither the requested culture nor any of its
            ' fallbacks holds this key. It does not throw in that case, so a misspelled key only
            ' shows up as missing text on screen.
            Return ResourceManager.GetString("WizHatchPercent20", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent25() As System.String
        Get
            ' A missing entry is looked up along the culture parent chain before giving up. For
            ' example, a request for de-AT tries de-AT, then de, then the neutral resources, and
            ' returns the first match.
            Return ResourceManager.GetString("WizHatchPercent25", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent30() As System.String
        Get
            ' Nothing is cached in this property. Every read performs a fresh lookup, so a culture
            ' change takes effect on the next read. A caller that stores the returned text keeps
            ' the old language.
            Return ResourceManager.GetString("WizHatchPercent30", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent40() As System.String
        Get
            ' GetString requires the entry to be a string. If the resource under this key holds
            ' another type, the call throws InvalidOperationException rather than returning
            ' Nothing.
            Return ResourceManager.GetString("WizHatchPercent40", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent50() As System.String
        Get
            ' A key missing from a culture returns Nothing. If no resource set can be found for
            ' any culture, including the neutral one, GetString throws
            ' MissingManifestResourceException instead, which affects every property in the class
            ' at once.
            Return ResourceManager.GetString("WizHatchPercent50", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent60() As System.String
        Get
            ' The number in this name is part of the literal key, not a computed value. Only the
            ' numbers listed in this group have keys, so a value between them has no accessor and
            ' would need both a new resource entry and a new property.
            Return ResourceManager.GetString("WizHatchPercent60", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent70() As System.String
        Get
            Return ResourceManager.GetString("WizHatchPercent70", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent75() As System.String
        Get
            Return ResourceManager.GetString("WizHatchPercent75", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent80() As System.String
        Get
            ' The key mirrors the property name character for character, digits included. Keeping
            ' that pairing lets a search for either one find the other.
            Return ResourceManager.GetString("WizHatchPercent80", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPercent90() As System.String
        Get
            Return ResourceManager.GetString("WizHatchPercent90", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchPlaid() As System.String
        Get
            ' These properties have no setter. Changing the displayed text means editing the
            ' resource files for each culture, not this code.
            Return ResourceManager.GetString("WizHatchPlaid", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchShingle() As System.String
        Get
            Return ResourceManager.GetString("WizHatchShingle", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchSmallCheckerBoard() As System.String
        Get
            Return ResourceManager.GetString("WizHatchSmallCheckerBoard", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchSmallConfetti() As System.String
        Get
            Return ResourceManager.GetString("WizHatchSmallConfetti", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchSmallGrid() As System.String
        Get
            Return ResourceManager.GetString("WizHatchSmallGrid", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchSolidDiamond() As System.String
        Get
            Return ResourceManager.GetString("WizHatchSolidDiamond", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchSphere() As System.String
        Get
            Return ResourceManager.GetString("WizHatchSphere", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchTrellis() As System.String
        Get
            Return ResourceManager.GetString("WizHatchTrellis", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchVertical() As System.String
        Get
            Return ResourceManager.GetString("WizHatchVertical", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchWave() As System.String
        Get
            Return ResourceManager.GetString("WizHatchWave", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchWeave() As System.String
        Get
            Return ResourceManager.GetString("WizHatchWeave", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchWideDownwardDiagonal() As System.String
        Get
            Return ResourceManager.GetString("WizHatchWideDownwardDiagonal", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchWideUpwardDiagonal() As System.String
        Get
            Return ResourceManager.GetString("WizHatchWideUpwardDiagonal", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizHatchZigZag() As System.String
        Get
            Return ResourceManager.GetString("WizHatchZigZag", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizIndentDefault() As System.String
        Get
            ' Default and Undefined are separate keys with separate text. The choice between them
            ' is made by the caller, not by anything here.
            Return ResourceManager.GetString("WizIndentDefault", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizIndentUndefined() As System.String
        Get
            Return ResourceManager.GetString("WizIndentUndefined", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizInvalidBackgroundImage() As System.String
        Get
            ' This is a message key like the rest. The lookup does no validation of its own and
            ' returns whatever text the resource holds for the active culture.
            Return ResourceManager.GetString("WizInvalidBackgroundImage", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizLegendPageDescription() As System.String
        Get
            ' Page name and page description are stored under separate keys. A culture that
            ' translates only one of them falls back to the parent culture for the other, so a
            ' page can show text in two languages.
            Return ResourceManager.GetString("WizLegendPageDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizLegendPageName() As System.String
        Get
            Return ResourceManager.GetString("WizLegendPageName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNoBackImage() As System.String
        Get
            Return ResourceManager.GetString("WizNoBackImage", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNumericGridAlignmentAuto() As System.String
        Get
            Return ResourceManager.GetString("WizNumericGridAlignmentAuto", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNumericMeasureUnitBillions() As System.String
        Get
            ' Each measure-unit key is a fixed label. The returned text is not parsed or converted
            ' to a number anywhere in this class.
            Return ResourceManager.GetString("WizNumericMeasureUnitBillions", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNumericMeasureUnitCustom() As System.String
        Get
            Return ResourceManager.GetString("WizNumericMeasureUnitCustom", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNumericMeasureUnitHundreds() As System.String
        Get
            Return ResourceManager.GetString("WizNumericMeasureUnitHundreds", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNumericMeasureUnitMillions() As System.String
        Get
            Return ResourceManager.GetString("WizNumericMeasureUnitMillions", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNumericMeasureUnitOnes() As System.String
        Get
            Return ResourceManager.GetString("WizNumericMeasureUnitOnes", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNumericMeasureUnitTens() As System.String
        Get
            Return ResourceManager.GetString("WizNumericMeasureUnitTens", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizNumericMeasureUnitThousands() As System.String
        Get
            Return ResourceManager.GetString("WizNumericMeasureUnitThousands", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPanesPageDescription() As System.String
        Get
            Return ResourceManager.GetString("WizPanesPageDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPanesPageName() As System.String
        Get
            Return ResourceManager.GetString("WizPanesPageName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPieSeriesLabelPositionInside() As System.String
        Get
            ' The pie label position keys are spelled out one per option. Adding an option
            ' requires a matching resource entry in the neutral resources at least, or this lookup
            ' yields Nothing.
            Return ResourceManager.GetString("WizPieSeriesLabelPositionInside", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPieSeriesLabelPositionOutside() As System.String
        Get
            Return ResourceManager.GetString("WizPieSeriesLabelPositionOutside", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPieSeriesLabelPositionRadial() As System.String
        Get
            Return ResourceManager.GetString("WizPieSeriesLabelPositionRadial", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPieSeriesLabelPositionTangent() As System.String
        Get
            Return ResourceManager.GetString("WizPieSeriesLabelPositionTangent", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPieSeriesLabelPositionTwoColumns() As System.String
        Get
            Return ResourceManager.GetString("WizPieSeriesLabelPositionTwoColumns", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPivotGridDataSourcePageName() As System.String
        Get
            ' This is the only pivot-grid key among the wizard page names. Its text comes from the
            ' same resource set and culture as the other page names.
            Return ResourceManager.GetString("WizPivotGridDataSourcePageName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPositionCenter() As System.String
        Get
            Return ResourceManager.GetString("WizPositionCenter", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPositionLeft() As System.String
        Get
            Return ResourceManager.GetString("WizPositionLeft", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPositionLeftColumn() As System.String
        Get
            Return ResourceManager.GetString("WizPositionLeftColumn", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPositionRight() As System.String
        Get
            Return ResourceManager.GetString("WizPositionRight", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPositionRightColumn() As System.String
        Get
            Return ResourceManager.GetString("WizPositionRightColumn", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizPresentationGroupName() As System.String
        Get
            Return ResourceManager.GetString("WizPresentationGroupName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizResolveOverlappingModeDefault() As System.String
        Get
            ' Default and None are different keys here, just as Default and Undefined are above.
            ' They must not be merged into one entry.
            Return ResourceManager.GetString("WizResolveOverlappingModeDefault", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizResolveOverlappingModeHideOverlapping() As System.String
        Get
            Return ResourceManager.GetString("WizResolveOverlappingModeHideOverlapping", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizResolveOverlappingModeJustifyAllAroundPoints() As System.String
        Get
            Return ResourceManager.GetString("WizResolveOverlappingModeJustifyAllAroundPoints", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizResolveOverlappingModeJustifyAroundPoint() As System.String
        Get
            Return ResourceManager.GetString("WizResolveOverlappingModeJustifyAroundPoint", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizResolveOverlappingModeNone() As System.String
        Get
            Return ResourceManager.GetString("WizResolveOverlappingModeNone", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizScaleBreakStyleRagged() As System.String
        Get
            ' Each break style reads its own key. The three entries are independent, so a partial
            ' translation can leave one of them in the fallback language.
            Return ResourceManager.GetString("WizScaleBreakStyleRagged", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizScaleBreakStyleStraight() As System.String
        Get
            Return ResourceManager.GetString("WizScaleBreakStyleStraight", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizScaleBreakStyleWaved() As System.String
        Get
            Return ResourceManager.GetString("WizScaleBreakStyleWaved", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizScaleModeAutomatic() As System.String
        Get
            Return ResourceManager.GetString("WizScaleModeAutomatic", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizScaleModeContinuous() As System.String
        Get
            Return ResourceManager.GetString("WizScaleModeContinuous", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizScaleModeManual() As System.String
        Get
            Return ResourceManager.GetString("WizScaleModeManual", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizScrollBarAlignmentFar() As System.String
        Get
            ' Far and Near are kept as separate entries from the string alignment keys further
            ' down. Changing one group does not change the other.
            Return ResourceManager.GetString("WizScrollBarAlignmentFar", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizScrollBarAlignmentNear() As System.String
        Get
            Return ResourceManager.GetString("WizScrollBarAlignmentNear", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesDataBindingPageName() As System.String
        Get
            ' Some pages have only a name key and no description key in this class. A caller
            ' expecting a description for such a page has no accessor to call.
            Return ResourceManager.GetString("WizSeriesDataBindingPageName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesLabelsPageDescription() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesLabelsPageDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesLabelsPageName() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesLabelsPageName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesLabelTextOrientationBottomToTop() As System.String
        Get
            ' The orientation keys embed the direction in the name. The returned text is display
            ' text only and is not read back to pick an orientation.
            Return ResourceManager.GetString("WizSeriesLabelTextOrientationBottomToTop", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesLabelTextOrientationHorizontal() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesLabelTextOrientationHorizontal", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesLabelTextOrientationTopToBottom() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesLabelTextOrientationTopToBottom", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesPageDescription() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesPageDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesPageName() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesPageName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesPointPageName() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesPointPageName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesViewPageDescription() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesViewPageDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSeriesViewPageName() As System.String
        Get
            Return ResourceManager.GetString("WizSeriesViewPageName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizShapeKindEllipse() As System.String
        Get
            Return ResourceManager.GetString("WizShapeKindEllipse", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizShapeKindRectangle() As System.String
        Get
            Return ResourceManager.GetString("WizShapeKindRectangle", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizShapeKindRoundedRectangle() As System.String
        Get
            Return ResourceManager.GetString("WizShapeKindRoundedRectangle", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizShapePositionKindFree() As System.String
        Get
            ' The shape position kind keys are looked up the same way as every other key. A
            ' missing translation falls back to the parent culture rather than to another key in
            ' this group.
            Return ResourceManager.GetString("WizShapePositionKindFree", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizShapePositionKindRelative() As System.String
        Get
            Return ResourceManager.GetString("WizShapePositionKindRelative", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizSpecifyDataFilters() As System.String
        Get
            Return ResourceManager.GetString("WizSpecifyDataFilters", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizStringAlignmentCenter() As System.String
        Get
            Return ResourceManager.GetString("WizStringAlignmentCenter", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizStringAlignmentFar() As System.String
        Get
            Return ResourceManager.GetString("WizStringAlignmentFar", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizStringAlignmentNear() As System.String
        Get
            Return ResourceManager.GetString("WizStringAlignmentNear", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelBoxPlotMax() As System.String
        Get
            ' The box plot value levels each have a separate key. Min and Max, and Quartile1 and
            ' Quartile3, must stay distinct entries so each level keeps its own label.
            Return ResourceManager.GetString("WizValueLevelBoxPlotMax", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelBoxPlotMean() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelBoxPlotMean", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelBoxPlotMedian() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelBoxPlotMedian", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelBoxPlotMin() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelBoxPlotMin", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelBoxPlotQuartile1() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelBoxPlotQuartile1", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelBoxPlotQuartile3() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelBoxPlotQuartile3", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelClose() As System.String
        Get
            ' The open, high, low and close keys are independent entries. Reordering these
            ' properties has no effect on the lookup, since each one reads only its own named key.
            Return ResourceManager.GetString("WizValueLevelClose", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelHigh() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelHigh", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelLow() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelLow", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelOpen() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelOpen", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelValue() As System.String
        Get
            ' WizValueLevelValue is a different key from the _1 and _2 variants below. The lookup
            ' never strips suffixes, so each key needs its own resource entry.
            Return ResourceManager.GetString("WizValueLevelValue", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelValue_1() As System.String
        Get
            ' The underscore and digit are part of the literal key. A resource named without the
            ' underscore would not match, and this property would return Nothing.
            Return ResourceManager.GetString("WizValueLevelValue_1", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelValue_2() As System.String
        Get
            ' This key matches only its exact literal. A culture that defines _1 but not _2 falls
            ' back for this key alone.
            Return ResourceManager.GetString("WizValueLevelValue_2", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property WizValueLevelWeight() As System.String
        Get
            Return ResourceManager.GetString("WizValueLevelWeight", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property Workday() As System.String
        Get
            ' This key has no Wiz prefix, unlike most keys in this class. The literal must stay
            ' exactly as written for the lookup to find its entry.
            Return ResourceManager.GetString("Workday", resourceCulture)
        End Get
    End Property

    ''' <summary>
    '''  Looks up a localized string.
    ''' </summary>
    Public Shared ReadOnly Property XYDiagramPanePrefix() As System.String
        Get
            ' The returned text is used as given. Any joining with other values is left to the
            ' caller and is not done in this property.
            Return ResourceManager.GetString("XYDiagramPanePrefix", resourceCulture)
        End Get
    End Property

End Class
