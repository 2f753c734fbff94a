' Friend contract that exposes the EditorPage an implementing object serves.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.SearchLookUp
Imports System.ComponentModel
Friend Interface iEditorPageHelper

	ReadOnly Property Page As EditorPage
End Interface
