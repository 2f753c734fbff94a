Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects.Model

Namespace Helpers.RecordEditors

    Partial Public Class Receipt

        ''' <summary>
        ''' Whether the carpets' row at the handle is locked: its carpet has left with a delivery
        ''' (an Outgoing record), so its values stay as charged. Rows with no carpet are free.
        ''' </summary>
        Default Public ReadOnly Property Item(rowHandle As Integer) As Boolean
            Get
                Dim row As Incoming = TryCast(BandedView.GetRow(rowHandle), Incoming)
                If row Is Nothing OrElse row.Carpet Is Nothing Then Return False
                Dim carpetID = row.Carpet.OID
                Return New XPQuery(Of Outgoing)(Datasource.Session).Where(Function(x) x.Carpet.OID = carpetID).Count() > 0
            End Get
        End Property

        ''' <summary>
        ''' The menus' name for a locked row (see Item).
        ''' </summary>
        Public Function Disabled(rowHandle As Integer) As Boolean
            Return Me(rowHandle)
        End Function

        ''' <summary>
        ''' The receipt's number is given when it is printed; only a pre-numbered receipt (one from a
        ''' printed pad) takes a typed number.
        ''' </summary>
        Private Sub te_Number_KeyDown(sender As Object, e As KeyEventArgs)
            If Not Datasource.PreNumbered Then e.SuppressKeyPress = True
        End Sub

    End Class

End Namespace
