' Shows a persistent member's value as a bold, HTML-enabled label in a fixed 38-pixel-high row.
' Date members keep the default font size, and all others are enlarged. Labels for OID or Counter
' copy their text to the clipboard on double-click.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.Resources
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar

Public Class oLabel
	Inherits DevExpress.XtraEditors.LabelControl
    Private field As DevExpress.Xpo.Metadata.XPMemberInfo

    Public Sub New(field As DevExpress.Xpo.Metadata.XPMemberInfo)

        Me.field = field

        Name = UIHelper.FieldName(field)

        Dim defFont As Font = AppearanceObject.DefaultFont

        If field.StorageType = GetType(DateTime) Then
            MyBase.Font = New Font(defFont.FontFamily, defFont.Size, FontStyle.Bold)
        Else
            ' Non-date values are enlarged by 7 points, so a default size of 9 gives 16.
            MyBase.Font = New Font(defFont.FontFamily, defFont.Size + 7, FontStyle.Bold)
        End If

        AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal

        AllowHtmlString = True

        Me.MinimumSize = New Size(0, 38)
        ' Equal minimum and maximum heights pin the label to 38 pixels, while AutoSizeMode lets
        ' only the width follow the text.
        Me.MaximumSize = New Size(0, 38)

        Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        ' Text that does not fit is cut with an ellipsis.
        Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Appearance.Options.UseTextOptions = True

        Me.Tag = field.Name

        Select Case field.Name
            ' Only these two members get the copy-on-double-click handler.
            Case "OID", "Counter"
                AddHandler Me.DoubleClick, AddressOf oLabel_DoubleClick
            Case Else

        End Select
    End Sub
    Private Sub oLabel_DoubleClick(sender As Object, e As EventArgs)
        ' Copies the displayed text to the clipboard.
        System.Windows.Forms.Clipboard.SetText(sender.text)
    End Sub
End Class
