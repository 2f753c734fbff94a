Imports NortaVan.Data.Controler

''' <summary>
''' Puts a carpet's fresh row back into the carpets grid (uc_CustomerAnalysis.RefreshValue): cpm is
''' the new row, cpn finds the old row of the same carpet.
''' </summary>
Friend Class CarpetGridWorker
    Public cpm As xtraInfo

    Public Function cpn(row As xtraInfo) As Boolean
        Return row.OID = cpm.OID
    End Function
End Class
