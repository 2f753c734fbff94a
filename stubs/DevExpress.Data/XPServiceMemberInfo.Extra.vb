' Stand-in for DevExpress.Xpo.Metadata: the service columns are ServiceFields (NortaVan's CloneHelper skips them).
Namespace DevExpress.Xpo.Metadata

    Partial Public MustInherit Class XPServiceMemberInfo
        Implements Helpers.ServiceField
    End Class

End Namespace
