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

        Public Sub UpdateSchema(ParamArray assemblies As System.Reflection.Assembly())
            UpdateSchema(assemblies.SelectMany(Function(a) a.GetTypes()).Where(Function(t) t.IsClass AndAlso Not t.IsAbstract AndAlso GetType(IXPSimpleObject).IsAssignableFrom(t) AndAlso t.GetCustomAttributes(GetType(NonPersistentAttribute), False).Length = 0).ToArray())
        End Sub

    End Class

    Partial Public Class XPBaseCollection
        Public ReadOnly Property [Object](index As Integer) As Object
            Get
                Return BaseItem(index)
            End Get
        End Property
    End Class

End Namespace
