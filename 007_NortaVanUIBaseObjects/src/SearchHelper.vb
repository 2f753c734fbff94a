' Declares SearchHelper, a class with no members of its own.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Public Class SearchHelper


End Class
