' Stand-in for DevExpress XtraEditors GroupControl (not served): the designer's BeginInit/EndInit around its setup.
Namespace DevExpress.XtraEditors

    Partial Public Class GroupControl
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
