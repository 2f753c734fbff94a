Option Strict On
Option Explicit On

Imports System


''' <summary>
'''   A strongly-typed resource class, for looking up localized strings, etc.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class PdfCoreLocalizer
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.PdfCoreLocalizer", GetType(PdfCoreLocalizer).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    ''<summary>
    ''  Overrides the current thread's CurrentUICulture property for all
    ''  resource lookups using this strongly typed resource class.
    ''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public Shared ReadOnly Property MsgDuplicateColorSpaceComponentName() As String
        Get
            Return ResourceManager.GetString("MsgDuplicateColorSpaceComponentName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgInconsistentArrayLength() As String
        Get
            Return ResourceManager.GetString("MsgInconsistentArrayLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgInconsistentColorantsCount() As String
        Get
            Return ResourceManager.GetString("MsgInconsistentColorantsCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgInconsistentColorComponentsCount() As String
        Get
            Return ResourceManager.GetString("MsgInconsistentColorComponentsCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectBitsPerSample() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectBitsPerSample", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectCalculatorCode() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectCalculatorCode", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectCIEColorComponent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectCIEColorComponent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectColorantComponentsCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectColorantComponentsCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectColorantName() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectColorantName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectColorComponentsCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectColorComponentsCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectColorComponentValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectColorComponentValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectColorLookupTableSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectColorLookupTableSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectColorSpaceComponentName() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectColorSpaceComponentName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectColorSpaceName() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectColorSpaceName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDashLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDashLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDashPattern() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDashPattern", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDashPatternArraySize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDashPatternArraySize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDecodeArrayEntryValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDecodeArrayEntryValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectDecodeListSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectDecodeListSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectEncodeListSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectEncodeListSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectFlatnessTolerance() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFlatnessTolerance", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectFontSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectFontSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectGamma() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectGamma", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectGammaComponent() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectGammaComponent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectGapLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectGapLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectGlyphPosition() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectGlyphPosition", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectGrayLevel() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectGrayLevel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectHalftoneFrequency() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectHalftoneFrequency", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectLargestEdgeLength() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLargestEdgeLength", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectLineWidth() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectLineWidth", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectListSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectListSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectMarkedContentTag() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMarkedContentTag", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectMiterLimit() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectMiterLimit", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPageNumber() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPageNumber", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPageRange() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPageRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPdfData() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPdfData", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectPdfPassword() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectPdfPassword", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectRangeListSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectRangeListSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectSampleArraySize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSampleArraySize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectSampleCount() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSampleCount", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectSampleCountListSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSampleCountListSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectSampleValue() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSampleValue", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectSeparationColorSpaceDomainSize() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSeparationColorSpaceDomainSize", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectShadingPatternName() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectShadingPatternName", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectSpecialColorSpaceTintTransform() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSpecialColorSpaceTintTransform", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectSpecialColorSpaceTintTransformRange() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectSpecialColorSpaceTintTransformRange", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectText() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectText", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgIncorrectTextHorizontalScaling() As String
        Get
            Return ResourceManager.GetString("MsgIncorrectTextHorizontalScaling", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgUnavailableOperation() As String
        Get
            Return ResourceManager.GetString("MsgUnavailableOperation", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property MsgZeroColorComponentsCount() As String
        Get
            Return ResourceManager.GetString("MsgZeroColorComponentsCount", resourceCulture)
        End Get
    End Property
End Class
