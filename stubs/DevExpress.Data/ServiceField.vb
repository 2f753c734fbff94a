' Stand-in for DevExpress.Xpo.Metadata.Helpers.ServiceField: what the service columns (lock field, GCRecord) are, as NortaVan's CloneHelper tests members against it.
Namespace DevExpress.Xpo.Metadata.Helpers

    Public Interface ServiceField
    End Interface

End Namespace
