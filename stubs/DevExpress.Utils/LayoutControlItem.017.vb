' Stand-in for the layout item's ControlName: the name of the control it holds (017 finds fields by it).
Namespace DevExpress.XtraLayout

    Partial Public Class LayoutControlItem
        Public ReadOnly Property ControlName As String
            Get
                Return If(Control Is Nothing, Nothing, Control.Name)
            End Get
        End Property
    End Class

End Namespace
