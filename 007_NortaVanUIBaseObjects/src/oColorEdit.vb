' Creates a fixed-height color picker bound to one XPO member, with the text box hidden and null
' input refused.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Public Class oColorEdit
    Inherits ColorPickEdit
    Private field As XPMemberInfo
    Public Sub New(ByVal field As XPMemberInfo)
        Me.field = field
        Name = UIHelper.FieldName(field)
        Me.Tag = field.Name
        Me.EnterMoveNextControl = True
        MinimumSize = New Size(0, 38)
        MaximumSize = New Size(0, 38)
        ' The picked color is kept as an integer edit value rather than a Color object.
        Me.Properties.StoreColorAsInteger = True
        Me.Properties.AllowNullInput = DefaultBoolean.False
        Me.Properties.TextEditStyle = TextEditStyles.HideTextEditor
    End Sub
End Class
