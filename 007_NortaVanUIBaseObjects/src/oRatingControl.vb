' Shows a persistent member as a transparent, borderless rating control that is at least 38 pixels
' high and outside the tab order. It is hidden when the member is the object's key.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
Public Class oRatingControl
	Inherits RatingControl

	Public Sub New(field As DevExpress.Xpo.Metadata.XPMemberInfo)

		BackColor = System.Drawing.Color.Transparent
		Me.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Name = UIHelper.FieldName(field)
		TabStop = False
		MinimumSize = New Size(0, 38)
        Visible = Not field.IsKey
        Tag = field.Name
        AutoSize = True

	End Sub

End Class
