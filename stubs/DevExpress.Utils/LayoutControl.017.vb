' Stand-in for the layout's AddControl: the control goes into a new item at the end of the root group.
Namespace DevExpress.XtraLayout

    Partial Public Class LayoutControl
        Public Function AddControl(Of T As System.Windows.Forms.Control)(control As T) As LayoutControlItem
            Return New LayoutControlItem(Me, control)
        End Function
    End Class

End Namespace
