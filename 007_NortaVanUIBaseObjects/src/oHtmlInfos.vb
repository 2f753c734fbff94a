''' <summary>
''' Shows the HtmlInfos text of the record a member points to; it is bound to "member.HtmlInfos".
''' </summary>
Public Class oHtmlInfos
    Inherits DevExpress.XtraEditors.LabelControl

    Public Sub New(ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)
        MyBase.New()
        Name = UIHelper.FieldName(Field)
        Tag = Field.Name
        AllowHtmlString = True
        AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    End Sub

End Class
