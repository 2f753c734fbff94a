''' <summary>
''' The receipt's sums are aliases worked out from its rows when they are read (Pieces from the
''' Incomings, OtherCharges from the extra charges, Payments from the payments); recalculateSums
''' tells the bound editors and grids that they changed after the rows did.
''' </summary>
Partial Public Class Receipt

    Public Sub recalculateSums()
        OnChanged("Pieces")
        OnChanged("OtherCharges")
        OnChanged("Payments")
    End Sub

End Class
