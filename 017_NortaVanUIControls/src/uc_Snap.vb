''' <summary>
''' The document of the Snap page (UiHelper.SnapPage): a Snap editor in which a preview's template is
''' designed on the preview's data source.
''' </summary>
Public Class uc_Snap
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend ReadOnly SnapControl As New DevExpress.Snap.SnapControl With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(SnapControl)
    End Sub

End Class
