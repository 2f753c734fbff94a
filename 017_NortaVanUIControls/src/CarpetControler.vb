' Gathers carpet data for receipts published in one year. A receipt–incoming join gives per-carpet
' rows, and their distinct carpet OIDs then filter a task query down to carpets in safekeeping.
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Utils.Columns
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.xpo
Imports NortaVan.Core.General


Public Class CarpetControler
    Public Shared Function GetCarpets(Year As Int16) As List(Of xtraInfo)
        Dim l As New List(Of xtraInfo)
        ' Both queries share this unit of work, which is disposed when the block ends.
        Using uow As oUnitOfWork = dbHelper.NewUnitOfWork
            ' ToList runs the join at once, so later steps use in-memory rows.
            Dim data = (From r As Receipt In uow.Query(Of Receipt) Join i As Incoming In uow.Query(Of Incoming) On r Equals i.Receipt
                        Where r.PUBLISHED.Year = Year
                        Select CustomerOID = r.ACCEPTER.OID, CarpetOID = i.Carpet.OID, i.Carpet.State, i.Carpet.Length, i.Carpet.Width, Kategorie = i.Carpet.Categorie.DESCRIPTION, Fach = i.Carpet.Shelf.CODE
            ).ToList
            ' Distinct collapses repeats, so three rows for two carpets give two OIDs.
            Dim carpetoids = (From d In data Select d.CarpetOID).Distinct.ToList
            Dim tasks = (From t In uow.Query(Of Task) Where carpetoids.Contains(t.Carpet.OID) AndAlso t.Carpet.SafeKeeping = True Select t.Carpet.OID).Distinct.ToList
        End Using
        Return l
    End Function
End Class
