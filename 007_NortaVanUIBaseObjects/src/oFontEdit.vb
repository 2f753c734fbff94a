' Font picker for one XPO member, fixed at 38 pixels high, with a hidden text box so a font can
' only be picked from the list and never left empty. Enter moves focus to the next control.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors.Repository
Public Class oFontEdit
    Inherits DevExpress.XtraEditors.FontEdit

    Private [field] As XPMemberInfo

    Public Sub New(field As XPMemberInfo)
        Me.field = field
        'Όνομα για να λειτουργεί
        MyBase.Name = UIHelper.FieldName(field)
        Me.Tag = field.Name
        MyBase.EnterMoveNextControl = True
        MyBase.MinimumSize = New Size(0, 38)
        MyBase.MaximumSize = New Size(0, 38)
        MyBase.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        MyBase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    End Sub
End Class
