' Friend contract for helpers that drive an oRecordEditor for one persistent class. It exposes the
' class metadata and the editor, binds a row object to the editor's controls, and attaches
' text-edit handlers to a BaseEdit. It also declares the four handler methods used for that.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.SearchLookUp
Imports System.ComponentModel
Friend Interface iRecordEditorHelper
    ReadOnly Property infos As DevExpress.Xpo.Metadata.XPClassInfo
	ReadOnly Property Editor As oRecordEditor
    Sub ApplyDataBindings(ByVal Row As Object)
    ''' <summary>
    ''' The four methods below have the same signatures as BaseEdit's Validating, Validated,
    ''' EditValueChanging and EditValueChanged events, so an implementation can attach them with
    ''' AddHandler.
    ''' </summary>
    Sub ApplyTextEditHandlers(ByVal Sender As DevExpress.XtraEditors.BaseEdit)

    Sub oTextEditor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Sub oTextEditor_Validated(ByVal sender As Object, ByVal e As EventArgs)
    Sub oTextEditor_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
    Sub oTextEditor_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)

End Interface
