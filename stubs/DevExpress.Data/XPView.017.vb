' Stand-in for the view's AddProperty with the property given as criteria text, as 017's saved views add it.
Imports DevExpress.Data.Filtering

Namespace DevExpress.Xpo

    Partial Public Class XPView
        Public Sub AddProperty(name As String, [property] As String, group As Boolean, fetch As Boolean, sorting As SortDirection)
            AddProperty(name, CriteriaOperator.Parse([property]), group, fetch, sorting)
        End Sub
    End Class

End Namespace
