' Exposes each string of an embedded resource table as a shared read-only property, so callers get
' localized text by property name instead of by key string. Every property getter goes through the
' shared ResourceManager property, which builds one manager on first use and keeps it in
' resourceMan for all later calls. Each getter also passes the shared culture value that the
' Culture property reads and writes, so one assignment to Culture changes the language of every
' string returned afterwards. All members are Shared, so no instance is needed, and properties can
' be read in any order.
Option Strict Off
Option Explicit On

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Partial Public Class XtraRichEdit

    ''' <summary>
    ''' Holds the single manager once it is built. It stays Nothing until the first read of the
    ''' ResourceManager property and is never reset after that, so every later lookup reuses the
    ''' same manager and the resource sets it has already loaded. Code in this class should go
    ''' through the ResourceManager property rather than this field, because the field alone may
    ''' still be Nothing.
    ''' </summary>
    Private Shared resourceMan As Global.System.Resources.ResourceManager

    ''' <summary>
    ''' Declaring any constructor stops Visual Basic from adding a Public default one, and Friend
    ''' limits creation to the declaring assembly. The attribute silences the analyzer rule about
    ''' private code with no callers. Nothing shown creates an instance, and none is needed because
    ''' every member is Shared.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    Friend Sub New()
        ' Only runs the Object constructor. No state is set here because all state in this class
        ' is Shared and lives for the whole application domain.
        MyBase.New()
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            ' ReferenceEquals tests for Nothing without going through any overloaded = operator.
            ' There is no lock around this check, so two threads arriving at the same moment may
            ' each build a manager, and the later assignment is the one kept. Both managers are
            ' built from the same base name and assembly, so lookups through either return the
            ' same strings.
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                ' The base name must equal the namespace path and file name of the embedded
                ' .resx, here NortaVan.Core.Resources.DevExpress.XtraRichEdit. Creating the
                ' manager loads nothing yet. If the file is moved or renamed without changing
                ' this string, nothing fails on this line. The error appears later, as a
                ' MissingManifestResourceException from the first GetString call. The assembly
                ' argument binds lookups to the assembly that holds this class and to its
                ' satellite assemblies.
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraRichEdit", GetType(XtraRichEdit).Assembly)
                ' The manager is built in a local first and stored only when construction has
                ' finished. As a result, resourceMan changes straight from Nothing to a complete
                ' object.
                resourceMan = temp
            End If
            ' Every string property below calls this getter on each read. After the first call,
            ' each read costs one Nothing check plus the lookup itself, and the manager keeps the
            ' resource sets it has loaded for later lookups.
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            ' Returns whatever was last assigned. When this value is Nothing, GetString uses the
            ' calling thread's CurrentUICulture at the moment of each lookup, so different threads
            ' can then get different languages from the same property.
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            ' The value is shared by every thread and every caller, not kept per thread. For
            ' example, after setting de-DE, the next read of any property searches the de-DE
            ' satellite, then de, then the neutral table in this assembly, and stops at the first
            ' one that holds the key. Strings already returned do not change, so text on screen
            ' must be read again to switch language. Assigning Nothing goes back to following each
            ' thread's CurrentUICulture.
            resourceCulture = value
        End Set
    End Property

#Region "Generated Resource Code"
    ''' <summary>
    ''' Each property below follows one pattern: the getter passes a key string equal to its own
    ''' name, plus the shared culture, to GetString. Name and key match only as text. Renaming the
    ''' property leaves the key unchanged. Changing the key string to one the table lacks makes the
    ''' getter return Nothing instead of throwing, provided the neutral resource set itself is
    ''' found.
    ''' </summary>
    Public Shared ReadOnly Property BorderLineStyleNone() As String
        Get
            ' One of two keys here without the Caption_ prefix; the other is ClearFormatting at
            ' the end. The properties appear in order of key text, so the prefix decides where an
            ' entry with a given key falls in this list.
            Return ResourceManager.GetString("BorderLineStyleNone", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Caption_Alignment keys and the Caption_ParagraphAlignment_ keys further down are
    ''' separate entries in the table. Editing the text of one leaves the other unchanged. If both
    ''' are supposed to read the same in some language, both must be translated.
    ''' </summary>
    Public Shared ReadOnly Property Caption_AlignmentCenter() As String
        Get
            ' With Culture set to fr-CA, this lookup tries the fr-CA satellite, then fr, then the
            ' neutral table embedded in this assembly. The first table that has
            ' Caption_AlignmentCenter supplies the text, so a satellite may leave keys out and
            ' fall back for them.
            Return ResourceManager.GetString("Caption_AlignmentCenter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_AlignmentDistribute() As String
        Get
            Return ResourceManager.GetString("Caption_AlignmentDistribute", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_AlignmentJustify() As String
        Get
            Return ResourceManager.GetString("Caption_AlignmentJustify", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This class does no mapping from an alignment value to a caption. Each caller names the
    ''' property it wants, so adding a new alignment caption means adding both a key in the table
    ''' and a property here with the same text.
    ''' </summary>
    Public Shared ReadOnly Property Caption_AlignmentJustifyHigh() As String
        Get
            Return ResourceManager.GetString("Caption_AlignmentJustifyHigh", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_AlignmentJustifyLow() As String
        Get
            Return ResourceManager.GetString("Caption_AlignmentJustifyLow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_AlignmentJustifyMedium() As String
        Get
            Return ResourceManager.GetString("Caption_AlignmentJustifyMedium", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_AlignmentLeft() As String
        Get
            Return ResourceManager.GetString("Caption_AlignmentLeft", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_AlignmentRight() As String
        Get
            Return ResourceManager.GetString("Caption_AlignmentRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_AlignmentThaiDistribute() As String
        Get
            Return ResourceManager.GetString("Caption_AlignmentThaiDistribute", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_AllMarkup() As String
        Get
            Return ResourceManager.GetString("Caption_AllMarkup", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Three keys share the Caption_BulletsAndNumbering_ prefix. The underscore after the prefix is
    ''' part of the key text, so the property name and the string passed to GetString must keep it
    ''' in the same place.
    ''' </summary>
    Public Shared ReadOnly Property Caption_BulletsAndNumbering_Nothing() As String
        Get
            Return ResourceManager.GetString("Caption_BulletsAndNumbering_Nothing", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_BulletsAndNumbering_SpaceCharacter() As String
        Get
            Return ResourceManager.GetString("Caption_BulletsAndNumbering_SpaceCharacter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_BulletsAndNumbering_TabCharacter() As String
        Get
            Return ResourceManager.GetString("Caption_BulletsAndNumbering_TabCharacter", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The returned text is passed on exactly as stored. This class formats nothing, so any
    ''' placeholder inside a resource value has to be filled in by the caller, for example with
    ''' String.Format.
    ''' </summary>
    Public Shared ReadOnly Property Caption_Bytes() As String
        Get
            Return ResourceManager.GetString("Caption_Bytes", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Three Caption_CaptionPrefix keys follow, each looked up on its own. A culture file that
    ''' translates only some of them falls back to the neutral text for the rest, which can mix
    ''' languages within one list.
    ''' </summary>
    Public Shared ReadOnly Property Caption_CaptionPrefixEquation() As String
        Get
            Return ResourceManager.GetString("Caption_CaptionPrefixEquation", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CaptionPrefixFigure() As String
        Get
            Return ResourceManager.GetString("Caption_CaptionPrefixFigure", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CaptionPrefixTable() As String
        Get
            Return ResourceManager.GetString("Caption_CaptionPrefixTable", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Each getter reads the shared culture at call time. A caption read before a Culture change
    ''' and the same caption read after it can therefore differ, even on the same form.
    ''' </summary>
    Public Shared ReadOnly Property Caption_CharacterPositionLowered() As String
        Get
            Return ResourceManager.GetString("Caption_CharacterPositionLowered", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CharacterPositionNormal() As String
        Get
            Return ResourceManager.GetString("Caption_CharacterPositionNormal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CharacterPositionRaised() As String
        Get
            Return ResourceManager.GetString("Caption_CharacterPositionRaised", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CharacterSpacingCondensed() As String
        Get
            Return ResourceManager.GetString("Caption_CharacterSpacingCondensed", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CharacterSpacingExpanded() As String
        Get
            Return ResourceManager.GetString("Caption_CharacterSpacingExpanded", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CharacterSpacingNormal() As String
        Get
            Return ResourceManager.GetString("Caption_CharacterSpacingNormal", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ClipboardSubItem() As String
        Get
            Return ResourceManager.GetString("Caption_ClipboardSubItem", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Caption_NoColor further down is a separate key from this one, so the two can carry different
    ''' text in any culture.
    ''' </summary>
    Public Shared ReadOnly Property Caption_ColorAutomatic() As String
        Get
            Return ResourceManager.GetString("Caption_ColorAutomatic", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Caption_ColumnBreak, Caption_PageBreak and Caption_SectionBreak are three unrelated keys. No
    ''' code here connects them, and each is translated on its own.
    ''' </summary>
    Public Shared ReadOnly Property Caption_ColumnBreak() As String
        Get
            Return ResourceManager.GetString("Caption_ColumnBreak", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_Comments() As String
        Get
            Return ResourceManager.GetString("Caption_Comments", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Thirteen keys share the Caption_ConditionalTableStyleFormattingTypes_ prefix. They are still
    ''' matched by exact text: the manager compares names case-sensitively unless its IgnoreCase is
    ''' set, and nothing here sets it. A key typed with different casing in the table returns
    ''' Nothing.
    ''' </summary>
    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_BottomLeftCell() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_BottomLeftCell", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_BottomRightCell() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_BottomRightCell", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_EvenColumnBanding() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_EvenColumnBanding", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_EvenRowBanding() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_EvenRowBanding", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_FirstColumn() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_FirstColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_FirstRow() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_FirstRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_LastColumn() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_LastColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_LastRow() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_LastRow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_OddColumnBanding() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_OddColumnBanding", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_OddRowBanding() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_OddRowBanding", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_TopLeftCell() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_TopLeftCell", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_TopRightCell() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_TopRightCell", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ConditionalTableStyleFormattingTypes_WholeTable() As String
        Get
            Return ResourceManager.GetString("Caption_ConditionalTableStyleFormattingTypes_WholeTable", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CurrentDocumentHyperlinkTooltip() As String
        Get
            Return ResourceManager.GetString("Caption_CurrentDocumentHyperlinkTooltip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Caption_CurrentParagraphText, Caption_FollowingParagraphText and
    ''' Caption_PreviousParagraphText are three separate entries that sit apart in this list because
    ''' it follows key order.
    ''' </summary>
    Public Shared ReadOnly Property Caption_CurrentParagraphText() As String
        Get
            Return ResourceManager.GetString("Caption_CurrentParagraphText", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Caption_CustomProperty keys run down to Caption_CustomPropertyYes. Within them, the
    ''' Caption_CustomPropertyType entries sit between TelephoneNumber and Typist because the list
    ''' follows key text, not meaning.
    ''' </summary>
    Public Shared ReadOnly Property Caption_CustomPropertyCheckedBy() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyCheckedBy", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyClient() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyClient", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyDateCompleted() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDateCompleted", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyDepartment() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDepartment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyDestination() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDestination", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyDisposition() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDisposition", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyDivision() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDivision", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyDocumentNumber() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyDocumentNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyEditor() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyEditor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyForwardTo() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyForwardTo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyGroup() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyGroup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyLanguage() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyLanguage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyMailstop() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyMailstop", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyMatter() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyMatter", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Caption_CustomPropertyNo and Caption_CustomPropertyYes are separate entries. A culture file
    ''' that supplies only one of them gives mixed output: the missing one falls back to the neutral
    ''' text while the other is translated.
    ''' </summary>
    Public Shared ReadOnly Property Caption_CustomPropertyNo() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyNo", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyOffice() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyOffice", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyOwner() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyOwner", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyProject() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyProject", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyPublisher() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyPublisher", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyPurpose() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyPurpose", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyReceivedFrom() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyReceivedFrom", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyRecordedBy() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyRecordedBy", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyRecordedDate() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyRecordedDate", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyReference() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyReference", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertySource() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertySource", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyStatus() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyStatus", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyTelephoneNumber() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTelephoneNumber", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The four Caption_CustomPropertyType keys are plain strings like the rest. Nothing here ties
    ''' them to actual value types, so their text can change without affecting any conversion.
    ''' </summary>
    Public Shared ReadOnly Property Caption_CustomPropertyTypeBoolean() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypeBoolean", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyTypeDateTime() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypeDateTime", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyTypeNumber() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypeNumber", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyTypeText() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypeText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyTypist() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyTypist", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyValue() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyValue", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_CustomPropertyYes() As String
        Get
            Return ResourceManager.GetString("Caption_CustomPropertyYes", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Like every getter here, this returns Nothing if the key is absent from the neutral table as
    ''' well as every satellite on the fallback path. Callers that display the value directly see an
    ''' empty caption rather than an exception.
    ''' </summary>
    Public Shared ReadOnly Property Caption_EmptyParentStyle() As String
        Get
            Return ResourceManager.GetString("Caption_EmptyParentStyle", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The page header and footer captions, for even, first, odd and plain pages, are spread
    ''' through the list by key order. Caption_PageFooter and Caption_PageHeader appear further down
    ''' under P.
    ''' </summary>
    Public Shared ReadOnly Property Caption_EvenPageFooter() As String
        Get
            Return ResourceManager.GetString("Caption_EvenPageFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_EvenPageHeader() As String
        Get
            Return ResourceManager.GetString("Caption_EvenPageHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_FillInForms() As String
        Get
            Return ResourceManager.GetString("Caption_FillInForms", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Caption_FirstLineIndent keys and the Caption_ParagraphFirstLineIndent_ keys further down
    ''' are distinct entries with the same endings. Each pair is translated and looked up
    ''' separately.
    ''' </summary>
    Public Shared ReadOnly Property Caption_FirstLineIndentHanging() As String
        Get
            Return ResourceManager.GetString("Caption_FirstLineIndentHanging", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_FirstLineIndentIndented() As String
        Get
            Return ResourceManager.GetString("Caption_FirstLineIndentIndented", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_FirstLineIndentNone() As String
        Get
            Return ResourceManager.GetString("Caption_FirstLineIndentNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_FirstPageFooter() As String
        Get
            Return ResourceManager.GetString("Caption_FirstPageFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_FirstPageHeader() As String
        Get
            Return ResourceManager.GetString("Caption_FirstPageHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_FollowingParagraphText() As String
        Get
            Return ResourceManager.GetString("Caption_FollowingParagraphText", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Caption_Group keys are looked up one by one on each read. Reading many of them in a row
    ''' stays cheap after the first, because the manager keeps the resource set for a culture once
    ''' it has loaded it.
    ''' </summary>
    Public Shared ReadOnly Property Caption_GroupDocumentChanges() As String
        Get
            Return ResourceManager.GetString("Caption_GroupDocumentChanges", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupNotes() As String
        Get
            Return ResourceManager.GetString("Caption_GroupNotes", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupTableAlignment() As String
        Get
            Return ResourceManager.GetString("Caption_GroupTableAlignment", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupTableCellSize() As String
        Get
            Return ResourceManager.GetString("Caption_GroupTableCellSize", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupTableDrawBorders() As String
        Get
            Return ResourceManager.GetString("Caption_GroupTableDrawBorders", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupTableMerge() As String
        Get
            Return ResourceManager.GetString("Caption_GroupTableMerge", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupTableRowsAndColumns() As String
        Get
            Return ResourceManager.GetString("Caption_GroupTableRowsAndColumns", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupTableStyleOptions() As String
        Get
            Return ResourceManager.GetString("Caption_GroupTableStyleOptions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupTableStyles() As String
        Get
            Return ResourceManager.GetString("Caption_GroupTableStyles", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_GroupTableTable() As String
        Get
            Return ResourceManager.GetString("Caption_GroupTableTable", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' If the table stores something other than a string under this key, GetString throws
    ''' InvalidOperationException instead of returning a value. This holds for every getter in this
    ''' class.
    ''' </summary>
    Public Shared ReadOnly Property Caption_Heading() As String
        Get
            Return ResourceManager.GetString("Caption_Heading", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_HeightTypeExact() As String
        Get
            Return ResourceManager.GetString("Caption_HeightTypeExact", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_HeightTypeMinimum() As String
        Get
            Return ResourceManager.GetString("Caption_HeightTypeMinimum", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Caption_LineSpacing keys here and the Caption_ParagraphLineSpacing_ keys further down
    ''' are two independent sets of six entries with matching endings.
    ''' </summary>
    Public Shared ReadOnly Property Caption_LineSpacingAtLeast() As String
        Get
            Return ResourceManager.GetString("Caption_LineSpacingAtLeast", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_LineSpacingDouble() As String
        Get
            Return ResourceManager.GetString("Caption_LineSpacingDouble", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_LineSpacingExactly() As String
        Get
            Return ResourceManager.GetString("Caption_LineSpacingExactly", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_LineSpacingMultiple() As String
        Get
            Return ResourceManager.GetString("Caption_LineSpacingMultiple", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_LineSpacingSesquialteral() As String
        Get
            Return ResourceManager.GetString("Caption_LineSpacingSesquialteral", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_LineSpacingSingle() As String
        Get
            Return ResourceManager.GetString("Caption_LineSpacingSingle", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Caption_Comments appears earlier and is a separate key from this one, so their texts are
    ''' free to differ.
    ''' </summary>
    Public Shared ReadOnly Property Caption_MainDocumentComments() As String
        Get
            Return ResourceManager.GetString("Caption_MainDocumentComments", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NoColor() As String
        Get
            Return ResourceManager.GetString("Caption_NoColor", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NoMarkup() As String
        Get
            Return ResourceManager.GetString("Caption_NoMarkup", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The five Caption_NoteFootNoteColumnCount keys are independent strings. There is no numeric
    ''' accessor, so a caller holding a column count must pick the matching property itself.
    ''' </summary>
    Public Shared ReadOnly Property Caption_NoteFootNoteColumnCountFourColumn() As String
        Get
            Return ResourceManager.GetString("Caption_NoteFootNoteColumnCountFourColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NoteFootNoteColumnCountMatchSectionLayout() As String
        Get
            Return ResourceManager.GetString("Caption_NoteFootNoteColumnCountMatchSectionLayout", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NoteFootNoteColumnCountOneColumn() As String
        Get
            Return ResourceManager.GetString("Caption_NoteFootNoteColumnCountOneColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NoteFootNoteColumnCountThreeColumn() As String
        Get
            Return ResourceManager.GetString("Caption_NoteFootNoteColumnCountThreeColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NoteFootNoteColumnCountTwoColumn() As String
        Get
            Return ResourceManager.GetString("Caption_NoteFootNoteColumnCountTwoColumn", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Three restart captions and the four Caption_NotePosition captions that follow are separate
    ''' keys with no shared lookup beyond the common manager.
    ''' </summary>
    Public Shared ReadOnly Property Caption_NoteNumberingRestartTypeContinuous() As String
        Get
            Return ResourceManager.GetString("Caption_NoteNumberingRestartTypeContinuous", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NoteNumberingRestartTypeNewPage() As String
        Get
            Return ResourceManager.GetString("Caption_NoteNumberingRestartTypeNewPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NoteNumberingRestartTypeNewSection() As String
        Get
            Return ResourceManager.GetString("Caption_NoteNumberingRestartTypeNewSection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NotePositionBelowText() As String
        Get
            Return ResourceManager.GetString("Caption_NotePositionBelowText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NotePositionBottomOfPage() As String
        Get
            Return ResourceManager.GetString("Caption_NotePositionBottomOfPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NotePositionEndOfDocument() As String
        Get
            Return ResourceManager.GetString("Caption_NotePositionEndOfDocument", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NotePositionEndOfSection() As String
        Get
            Return ResourceManager.GetString("Caption_NotePositionEndOfSection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_NumberingListBoxNone() As String
        Get
            Return ResourceManager.GetString("Caption_NumberingListBoxNone", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OddPageFooter() As String
        Get
            Return ResourceManager.GetString("Caption_OddPageFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OddPageHeader() As String
        Get
            Return ResourceManager.GetString("Caption_OddPageHeader", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OriginalMarkup() As String
        Get
            Return ResourceManager.GetString("Caption_OriginalMarkup", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' There are nine numbered outline keys plus Caption_OutlineLevelBody, and no indexed accessor.
    ''' A caller with a level number n can pick the property or build the key, for example
    ''' "Caption_OutlineLevel" &amp; 3 gives Caption_OutlineLevel3. For n outside one to nine, a
    ''' built key returns Nothing unless the table holds it.
    ''' </summary>
    Public Shared ReadOnly Property Caption_OutlineLevel1() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel1", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevel2() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel2", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevel3() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel3", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevel4() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel4", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevel5() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel5", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevel6() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel6", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevel7() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel7", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevel8() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel8", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevel9() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevel9", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_OutlineLevelBody() As String
        Get
            Return ResourceManager.GetString("Caption_OutlineLevelBody", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageBreak() As String
        Get
            Return ResourceManager.GetString("Caption_PageBreak", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Caption_PageCategoryTableTools, Caption_PageTableDesign and Caption_PageTableLayout sit
    ''' apart in the list even though their names are related, because the list follows key text.
    ''' </summary>
    Public Shared ReadOnly Property Caption_PageCategoryTableTools() As String
        Get
            Return ResourceManager.GetString("Caption_PageCategoryTableTools", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageFooter() As String
        Get
            Return ResourceManager.GetString("Caption_PageFooter", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageHeader() As String
        Get
            Return ResourceManager.GetString("Caption_PageHeader", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Two direction keys and five Caption_PageSetupSectionStart keys follow. Each is looked up by
    ''' its exact name with the shared culture.
    ''' </summary>
    Public Shared ReadOnly Property Caption_PageSetupSectionDirectionLeftToRight() As String
        Get
            Return ResourceManager.GetString("Caption_PageSetupSectionDirectionLeftToRight", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageSetupSectionDirectionRightToLeft() As String
        Get
            Return ResourceManager.GetString("Caption_PageSetupSectionDirectionRightToLeft", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The five Caption_PageSetupSectionStart keys share their endings with the five
    ''' Caption_SectionBreakType keys further down. The two sets are stored separately, so a change
    ''' to one set's text does not reach the other.
    ''' </summary>
    Public Shared ReadOnly Property Caption_PageSetupSectionStartColumn() As String
        Get
            Return ResourceManager.GetString("Caption_PageSetupSectionStartColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageSetupSectionStartContinuous() As String
        Get
            Return ResourceManager.GetString("Caption_PageSetupSectionStartContinuous", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageSetupSectionStartEvenPage() As String
        Get
            Return ResourceManager.GetString("Caption_PageSetupSectionStartEvenPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageSetupSectionStartNextPage() As String
        Get
            Return ResourceManager.GetString("Caption_PageSetupSectionStartNextPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageSetupSectionStartOddPage() As String
        Get
            Return ResourceManager.GetString("Caption_PageSetupSectionStartOddPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageTableDesign() As String
        Get
            Return ResourceManager.GetString("Caption_PageTableDesign", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PageTableLayout() As String
        Get
            Return ResourceManager.GetString("Caption_PageTableLayout", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This group repeats the endings of the Caption_Alignment keys near the top under a different
    ''' prefix. A property added to one group has no counterpart in the other unless it is added
    ''' there as well.
    ''' </summary>
    Public Shared ReadOnly Property Caption_ParagraphAlignment_Center() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_Center", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphAlignment_Distribute() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_Distribute", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphAlignment_Justify() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_Justify", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphAlignment_JustifyHigh() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_JustifyHigh", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphAlignment_JustifyLow() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_JustifyLow", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphAlignment_JustifyMedium() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_JustifyMedium", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphAlignment_Left() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_Left", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphAlignment_Right() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_Right", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphAlignment_ThaiDistribute() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphAlignment_ThaiDistribute", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphFirstLineIndent_Hanging() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphFirstLineIndent_Hanging", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphFirstLineIndent_Indented() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphFirstLineIndent_Indented", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphFirstLineIndent_None() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphFirstLineIndent_None", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphLineSpacing_AtLeast() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphLineSpacing_AtLeast", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphLineSpacing_Double() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphLineSpacing_Double", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphLineSpacing_Exactly() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphLineSpacing_Exactly", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphLineSpacing_Multiple() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphLineSpacing_Multiple", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphLineSpacing_Sesquialteral() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphLineSpacing_Sesquialteral", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_ParagraphLineSpacing_Single() As String
        Get
            Return ResourceManager.GetString("Caption_ParagraphLineSpacing_Single", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_PreviousParagraphText() As String
        Get
            Return ResourceManager.GetString("Caption_PreviousParagraphText", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The key is spelled Caption_Readonly with a lower-case o, and the lookup needs that exact
    ''' spelling in the table.
    ''' </summary>
    Public Shared ReadOnly Property Caption_Readonly() As String
        Get
            Return ResourceManager.GetString("Caption_Readonly", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Like every caption here, this is read fresh on each access. Caching the returned string in a
    ''' caller keeps the old language after Culture changes.
    ''' </summary>
    Public Shared ReadOnly Property Caption_SameAsPrevious() As String
        Get
            Return ResourceManager.GetString("Caption_SameAsPrevious", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_SectionBreak() As String
        Get
            Return ResourceManager.GetString("Caption_SectionBreak", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The five Caption_SectionBreakType keys are separate from Caption_SectionBreak just above and
    ''' from the Caption_PageSetupSectionStart keys.
    ''' </summary>
    Public Shared ReadOnly Property Caption_SectionBreakTypeColumn() As String
        Get
            Return ResourceManager.GetString("Caption_SectionBreakTypeColumn", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_SectionBreakTypeContinuous() As String
        Get
            Return ResourceManager.GetString("Caption_SectionBreakTypeContinuous", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_SectionBreakTypeEvenPage() As String
        Get
            Return ResourceManager.GetString("Caption_SectionBreakTypeEvenPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_SectionBreakTypeNextPage() As String
        Get
            Return ResourceManager.GetString("Caption_SectionBreakTypeNextPage", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_SectionBreakTypeOddPage() As String
        Get
            Return ResourceManager.GetString("Caption_SectionBreakTypeOddPage", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Four Caption_SectionPropertiesApply keys follow. Each getter is independent, so their order
    ''' here has no effect on lookups.
    ''' </summary>
    Public Shared ReadOnly Property Caption_SectionPropertiesApplyThisPointForward() As String
        Get
            Return ResourceManager.GetString("Caption_SectionPropertiesApplyThisPointForward", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_SectionPropertiesApplyToCurrentSection() As String
        Get
            Return ResourceManager.GetString("Caption_SectionPropertiesApplyToCurrentSection", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_SectionPropertiesApplyToSelectedSections() As String
        Get
            Return ResourceManager.GetString("Caption_SectionPropertiesApplyToSelectedSections", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_SectionPropertiesApplyToWholeDocument() As String
        Get
            Return ResourceManager.GetString("Caption_SectionPropertiesApplyToWholeDocument", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Caption_AllMarkup, Caption_NoMarkup, Caption_OriginalMarkup and this key are four separate
    ''' entries spread through the list by key order.
    ''' </summary>
    Public Shared ReadOnly Property Caption_SimpleMarkup() As String
        Get
            Return ResourceManager.GetString("Caption_SimpleMarkup", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property Caption_TrackedChanges() As String
        Get
            Return ResourceManager.GetString("Caption_TrackedChanges", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The last property and the second key without the Caption_ prefix. It follows the Caption_
    ''' entries because Cl sorts after Ca.
    ''' </summary>
    Public Shared ReadOnly Property ClearFormatting() As String
        Get
            ' If not even the neutral resources can be found for this assembly and base name, this
            ' call throws MissingManifestResourceException. That is the first point where a wrong
            ' base name in the ResourceManager getter becomes visible, and it applies equally to
            ' every other getter.
            Return ResourceManager.GetString("ClearFormatting", resourceCulture)
        End Get
    End Property

#End Region
End Class
