Imports DevExpress.XtraEditors

''' <summary>
''' Layout is set in the designer: fixed 50-pixel title row, list fills remaining height.
''' </summary>
Public Class uc_pack
    Inherits BaseObjects.oXtraUserControl

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
