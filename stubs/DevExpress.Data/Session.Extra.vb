' Stand-in for DevExpress.Xpo.Session: members NortaVan's 020 calls that the session lacks (the key value of an object, UpdateSchema with no argument).
Namespace DevExpress.Xpo

    Partial Public Class Session

        Public Function GetKeyValue(theObject As Object) As Object
            Return GetClassInfo(theObject).KeyProperty.GetValue(theObject)
        End Function

        ''' <summary>Creates or updates the tables of every class the session knows.</summary>
        Public Sub UpdateSchema()
            UpdateSchema(New Type() {})
        End Sub

    End Class

End Namespace
