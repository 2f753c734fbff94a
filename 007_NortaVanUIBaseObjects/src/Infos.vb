' Shows the running application's version and opens any clicked hyperlink label with the system's
' default handler, closing the hosting flyout before reporting a failure.
#Region "Imports"

Imports System.ComponentModel
Imports NortaVan.UI.Framework

#End Region

Public Class Infos

#Region "Methods"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dx_sli_Version.Text = My.Application.Info.Version.ToString
    End Sub

    ''' <summary>
    ''' One handler serves all six hyperlink labels, and the clicked link's text is the target.
    ''' </summary>
    Private Sub HyperlinkLabelControl_HyperlinkClick(ByVal sender As Object, ByVal e As DevExpress.Utils.HyperlinkClickEventArgs) Handles dx_hllc_Facebook.HyperlinkClick, dx_hllc_Support.HyperlinkClick, dx_hllc_Site.HyperlinkClick, dx_hllc_Routing.HyperlinkClick, dx_hllc_Remote.HyperlinkClick, dx_hllc_Personal.HyperlinkClick
        Try
            Process.Start(e.Text)
        Catch ex As Exception
            ' The parent must be a FlyoutDialog, and it is closed before the error is shown.
            DirectCast(Me.Parent, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog).Close()
            UIHelper.ShowMessageBox("Ανοιγμα προεπιλεγμένης εφαρμογής", ex)
        End Try
    End Sub


#End Region

End Class
