Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports NortaVan.UI.BaseObjects


Public Class uc_QueryInfos
    Inherits uc_MapInfos
    Public Sub New()

        'This call is required by the designer.
        InitializeComponent()
        ' Removes the designer's pages, so the frame starts empty although the designer selects
        ' the list page.
        Me.NavigationFrame.Pages.Clear()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub NavigationFrame_QueryControl(sender As Object, e As DevExpress.XtraBars.Navigation.QueryControlEventArgs) Handles NavigationFrame.QueryControl
        Select Case e.Control.Name
            Case "uc_QueryInfos_Customer"

            Case "uc_QueryInfos_List"
            Case Else

        End Select
    End Sub
End Class
