' Stand-in for DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer (DevExpress is not served).
Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Public Interface IContentContainer
        Property Caption As String
    End Interface

End Namespace
