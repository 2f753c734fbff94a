' Provides a flyout panel base that takes the application's default skin when constructed and,
' each time it shows, sets its host form's opacity from the shared UI settings.
Imports DevExpress.Images
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010
Imports System.Windows.Forms
Imports DevExpress.LookAndFeel

Public Class oFlyoutPanelControlBase
	Inherits FlyoutPanel

    Public Sub New()
        InitializeComponent()
        Me.LookAndFeel.SetSkinStyle(DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)

    End Sub

    Protected Overrides Sub OnShowing(ByVal e As FlyoutPanelEventArgs)
        MyBase.OnShowing(e)
        ' set form opacity which is usually set with the FormBorderEffect property
        Dim objectInfo As ToolFormObjectInfo = Me.GetCurrentObjectInfo()
        If Not Object.Equals(objectInfo, Nothing) Then
            ' A stored opacity of 0 falls back to 0.9, so the panel never shows fully transparent;
            ' a setting of 0.75 is used as is.
            objectInfo.Form.Opacity = IIf(CDec(UIHelper.MySharedSettings.UI.FlyoutOpacity) = 0, 0.9, CDec(UIHelper.MySharedSettings.UI.FlyoutOpacity))
        End If
    End Sub
End Class
