' Stand-in for DevExpress button panels: the member 007's index sums page calls to empty its buttons before it adds them again.
Namespace DevExpress.XtraEditors.ButtonPanel

    Partial Public Class BaseButtonCollection
        ''' <summary>Removes every button.</summary>
        Public Sub CleanUp()
            Clear()
        End Sub
    End Class

End Namespace
