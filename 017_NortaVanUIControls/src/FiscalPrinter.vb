' Editor helper tied by oHelperInfos to the FiscalPrinter model; its constructor hands the editor
' to RecordEditorHelper and then renames it.
Imports System
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports System.IO.Ports

<NortaVan.Core.General.oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.FiscalPrinter))>
Public Class FiscalPrinter
    Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

    Public Sub New(Editor As oRecordEditor)
        MyBase.New(Editor)
        ' Set after the base constructor runs, so this name replaces any the base assigned.
        Editor.Name = "uc_FiscalPrinters"
    End Sub


End Class
