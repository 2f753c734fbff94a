' Base class for helpers tied to an oRecordEditor. It keeps the editor passed to the constructor
' and reads the layout control, class metadata and unit of work through it on each access. It also
' supplies the interface's members for data binding, for attaching text-edit handlers, and for the
' editor's edit-value and validation events. These are declared as plain public methods, not
' overridable ones.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public MustInherit Class RecordEditorHelper
    Implements iRecordEditorHelper
    ''' <summary>
    ''' Set once by the constructor. The Editor, Layout, infos and uow properties all read through
    ''' this field, so it must not be Nothing.
    ''' </summary>
    Protected _editor As oRecordEditor


    Public Sub New(ByVal Editor As oRecordEditor)
        _editor = Editor
    End Sub

    Public Sub ApplyDataBindings(ByVal Row As Object) Implements iRecordEditorHelper.ApplyDataBindings
    End Sub

    ''' <summary>
    ''' The Changed and Changing handlers, and the Validating and Validated handlers below, map
    ''' one-to-one onto the matching interface members through their Implements clauses.
    ''' </summary>
    Public Sub oTextEditor_EditValueChanged(ByVal sender As Object, e As System.EventArgs) Implements iRecordEditorHelper.oTextEditor_EditValueChanged
    End Sub

    Public Sub oTextEditor_EditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs) Implements iRecordEditorHelper.oTextEditor_EditValueChanging
    End Sub


    Public Sub oTextEditor_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Implements iRecordEditorHelper.oTextEditor_Validated
    End Sub
    Public Sub oTextEditor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Implements iRecordEditorHelper.oTextEditor_Validating
    End Sub

    Public ReadOnly Property Editor As oRecordEditor Implements iRecordEditorHelper.Editor
        Get
            Return _editor
        End Get
    End Property

    ''' <summary>
    ''' Not part of iRecordEditorHelper; it is a convenience for derived helpers and is re-read from
    ''' the editor on every access.
    ''' </summary>
    Public ReadOnly Property Layout As oLayoutControl
        Get
            Return Editor.LayoutControl
        End Get
    End Property

    Public ReadOnly Property infos As DevExpress.Xpo.Metadata.XPClassInfo Implements iRecordEditorHelper.infos
        Get
            Return Editor.Infos
        End Get
    End Property

    Public Sub ApplyTextEditHandlers(Sender As DevExpress.XtraEditors.BaseEdit) Implements iRecordEditorHelper.ApplyTextEditHandlers
    End Sub
    ''' <summary>
    ''' Unlike the other handlers, this method has no Implements clause, so callers that only hold
    ''' the iRecordEditorHelper interface cannot reach it.
    ''' </summary>
    Public Sub oTextEditor__BindingContextChanged(ByVal sender As Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Returns the editor's own unit of work, so changes made through this helper share the
    ''' editor's transaction scope.
    ''' </summary>
    Public ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
        Get
            Return Editor.uow
        End Get
    End Property
End Class
