' Builds, at construction, a list with one xtraInfo for each Carpet row that the shared database
' session holds, keyed by the row's OID.
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model

Namespace Queries
    Public Class CarpetInfos

        Public infos As List(Of NortaVan.Data.Controler.xtraInfo)

        Public Sub New()
            Me.infos = (From c In New DevExpress.Xpo.XPQuery(Of Carpet)(dbHelper.Session)
                Select New NortaVan.Data.Controler.xtraInfo(c.OID)).ToList()

        End Sub

        Public Sub New(Year As Short)

        End Sub
    End Class
End Namespace
