' Stand-in for DevExpress.Utils.Html: HTML templates are kept as text (HTML rendering is not rebuilt).
Namespace DevExpress.Utils.Html

    Public Class HtmlTemplate
        Public Sub New()
        End Sub
        Public Sub New(template As String, styles As String)
            Me.Template = template
            Me.Styles = styles
        End Sub
        Public Property Template As String = ""
        Public Property Styles As String = ""
        Public Property Name As String
    End Class

    Public Class HtmlTemplateCollection
        Inherits System.Collections.ObjectModel.Collection(Of HtmlTemplate)
        Public Sub AddRange(templates As HtmlTemplate())
            For Each t In templates
                Add(t)
            Next
        End Sub
    End Class

End Namespace
