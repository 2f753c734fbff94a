' Stand-in for the UI library's flyout panel: the designers of the flyouts (007's oFlyoutPanelControlBase and the ones built on it) begin and end its initialization.
Namespace DevExpress.Utils

    Partial Public Class FlyoutPanel
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
