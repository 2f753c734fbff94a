Namespace Global.NortaVan.Data.Controler
    Partial Public Class xtraInfo
        ''' <summary>Where the item was picked for the basket: its row (Index) in the grid named X (uc_CustomerAnalysis).</summary>
        Public Property Index As Integer
        Public Property X As String
    End Class
End Namespace
