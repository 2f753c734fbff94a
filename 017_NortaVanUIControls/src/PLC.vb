' Editor helper bound by oHelperInfos to the PLC model; it declares a WithEvents button field, and
' its constructor only passes the editor to RecordEditorHelper.
Imports System
Imports NortaVan.Data.PersistentObjects.Model

Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler

<NortaVan.Core.General.oHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.PLC))>
Public Class PLC
    Inherits NortaVan.UI.BaseObjects.RecordEditorHelper
    Private WithEvents oButton As NortaVan.UI.BaseObjects.oButtonEdit

    Public Sub New(Editor As oRecordEditor)
        MyBase.New(Editor)
    End Sub
End Class
