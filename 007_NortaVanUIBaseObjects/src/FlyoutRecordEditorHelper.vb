' Wraps one record editor so that flyout code reaches it and its XPO class metadata through the
' iFlyoutRecordEditorHelper interface. infos forwards the editor's Infos each time it is read.
Imports Xpo = DevExpress.Xpo
Public Class FlyoutRecordEditorHelper
    Implements iFlyoutRecordEditorHelper
    Protected _editor As oBaseRecordEditor
    Public Sub New(Editor As oBaseRecordEditor)
        _editor = Editor
    End Sub
    Public ReadOnly Property Editor As oBaseRecordEditor Implements iFlyoutRecordEditorHelper.Editor
        Get
            Return _editor
        End Get
    End Property

    Public ReadOnly Property infos As Xpo.Metadata.XPClassInfo Implements iFlyoutRecordEditorHelper.infos
        Get
            Return Editor.Infos
        End Get
    End Property

End Class
