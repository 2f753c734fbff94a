' Stand-in for DevExpress filtering UI: the designer of 007's index (oIndex) brackets its setup with BeginInit/EndInit.
Namespace DevExpress.Utils.Filtering

    Partial Public Class FilteringUIContext
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
