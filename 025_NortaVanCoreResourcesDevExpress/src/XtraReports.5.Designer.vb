Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Partial Public Class XtraReports
    
    Public Shared ReadOnly Property RibbonXRDesign_Paste_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Paste_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Paste_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Paste_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Paste_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Paste_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridAddDataSource_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridAddDataSource_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridAddDataSource_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridAddDataSource_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridAddDataSource_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridAddDataSource_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridAddField_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridAddField_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridAddField_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridAddField_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridAddField_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridAddField_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridColumnAreaOnEveryPage_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridColumnAreaOnEveryPage_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridColumnAreaOnEveryPage_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridColumnAreaOnEveryPage_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridColumnAreaOnEveryPage_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridColumnAreaOnEveryPage_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridColumnHeaders_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridColumnHeaders_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridColumnHeaders_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridColumnHeaders_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridColumnHeaders_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridColumnHeaders_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridDataHeaders_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridDataHeaders_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridDataHeaders_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridDataHeaders_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridDataHeaders_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridDataHeaders_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridFilterHeaders_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridFilterHeaders_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridHorizontalLines_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridHorizontalLines_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridHorizontalLines_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridHorizontalLines_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridHorizontalLines_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridHorizontalLines_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRemoveField_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRemoveField_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRemoveField_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRemoveField_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRemoveField_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRemoveField_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRowAreaOnEveryPage_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRowAreaOnEveryPage_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRowAreaOnEveryPage_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRowAreaOnEveryPage_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRowAreaOnEveryPage_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRowAreaOnEveryPage_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRowHeaders_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRowHeaders_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRowHeaders_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRowHeaders_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRowHeaders_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRowHeaders_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRunDesigner_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRunDesigner_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRunDesigner_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRunDesigner_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridRunDesigner_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridRunDesigner_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridVerticalLines_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridVerticalLines_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridVerticalLines_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridVerticalLines_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_PivotGridVerticalLines_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_PivotGridVerticalLines_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Redo_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Redo_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Redo_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Redo_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Redo_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Redo_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveAll_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveAll_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveAll_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveAll_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveAll_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveAll_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveFile_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveFile_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveFile_Description() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveFile_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveFile_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveFile_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveFile_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveFile_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveFileAs_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveFileAs_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveFileAs_Description() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveFileAs_Description", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveFileAs_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveFileAs_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SaveFileAs_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SaveFileAs_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Scripts_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Scripts_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Scripts_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Scripts_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_Scripts_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_Scripts_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsCopy_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsCopy_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsCut_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsCut_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsPaste_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsPaste_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsSelectControl_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsSelectControl_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsSelectControl_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsSelectControl_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsSelectControl_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsSelectControl_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsSelectEvent_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsSelectEvent_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsSelectEvent_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsSelectEvent_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsSelectEvent_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsSelectEvent_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsValidate_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsValidate_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsValidate_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsValidate_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ScriptsValidate_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ScriptsValidate_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SendToBack_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SendToBack_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SendToBack_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SendToBack_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SendToBack_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SendToBack_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShapeStretch_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShapeStretch_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShapeStretch_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShapeStretch_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShapeStretch_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShapeStretch_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowDesignerTab_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowDesignerTab_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowDesignerTab_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowDesignerTab_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowDesignerTab_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowDesignerTab_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowExportWarnings_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowExportWarnings_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowExportWarnings_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowExportWarnings_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowExportWarnings_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowExportWarnings_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowLocalizableProperties_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowLocalizableProperties_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowLocalizableProperties_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowLocalizableProperties_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowLocalizableProperties_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowLocalizableProperties_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowPreviewTab_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowPreviewTab_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowPreviewTab_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowPreviewTab_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowPreviewTab_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowPreviewTab_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowPrintingWarnings_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowPrintingWarnings_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowPrintingWarnings_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowPrintingWarnings_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowPrintingWarnings_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowPrintingWarnings_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowScriptsTab_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowScriptsTab_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowScriptsTab_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowScriptsTab_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_ShowScriptsTab_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_ShowScriptsTab_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControl_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControl_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControl_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControl_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControl_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControl_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControlHeight_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControlHeight_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControlHeight_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControlHeight_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControlHeight_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControlHeight_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControlWidth_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControlWidth_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControlWidth_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControlWidth_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToControlWidth_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToControlWidth_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToGrid_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToGrid_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToGrid_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToGrid_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SizeToGrid_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SizeToGrid_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SnapLines_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SnapLines_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SnapLines_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SnapLines_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SnapLines_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SnapLines_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SnapToGrid_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SnapToGrid_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SnapToGrid_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SnapToGrid_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SnapToGrid_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SnapToGrid_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SparklineAddDataSource_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SparklineAddDataSource_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SparklineAddDataSource_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SparklineAddDataSource_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SparklineAddDataSource_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SparklineAddDataSource_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_SparklineImageType_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_SparklineImageType_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_StatusBar_HtmlDone() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_StatusBar_HtmlDone", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_StatusBar_HtmlProcessing() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_StatusBar_HtmlProcessing", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteCell_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteCell_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteCell_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteCell_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteCell_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteCell_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteColumn_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteColumn_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteColumn_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteColumn_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteColumn_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteColumn_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteRow_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteRow_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteRow_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteRow_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteRow_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteRow_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteTable_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteTable_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteTable_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteTable_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDeleteTable_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDeleteTable_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDistributeColumnsEvenly_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDistributeColumnsEvenly_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDistributeColumnsEvenly_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDistributeColumnsEvenly_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDistributeColumnsEvenly_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDistributeColumnsEvenly_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDistributeRowsEvenly_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDistributeRowsEvenly_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDistributeRowsEvenly_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDistributeRowsEvenly_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableDistributeRowsEvenly_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableDistributeRowsEvenly_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertColumnToLeft_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertColumnToLeft_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertColumnToLeft_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertColumnToLeft_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertColumnToLeft_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertColumnToLeft_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertColumnToRight_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertColumnToRight_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertColumnToRight_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertColumnToRight_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertColumnToRight_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertColumnToRight_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertRowAbove_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertRowAbove_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertRowAbove_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertRowAbove_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertRowAbove_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertRowAbove_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertRowBelow_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertRowBelow_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertRowBelow_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertRowBelow_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableInsertRowBelow_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableInsertRowBelow_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableMergeCells_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableMergeCells_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableMergeCells_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableMergeCells_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableMergeCells_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableMergeCells_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectColumn_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectColumn_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectColumn_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectColumn_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectColumn_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectColumn_STipTitle", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectRow_Caption() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectRow_Caption", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectRow_STipContent() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectRow_STipContent", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property RibbonXRDesign_TableSelectRow_STipTitle() As String
        Get
            Return ResourceManager.GetString("RibbonXRDesign_TableSelectRow_STipTitle", resourceCulture)
        End Get
    End Property
End Class
