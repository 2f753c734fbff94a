' Stand-in for DevExpress.Xpo.Metadata.Helpers.ServiceField: the type of the service columns that NortaVan's CloneHelper skips.
Namespace DevExpress.Xpo.Metadata.Helpers

    Public MustInherit Class ServiceField
        Inherits XPMemberInfo
        Protected Sub New(owner As XPClassInfo, name As String, memberType As Type)
            MyBase.New(owner, name, memberType)
        End Sub
    End Class

End Namespace
