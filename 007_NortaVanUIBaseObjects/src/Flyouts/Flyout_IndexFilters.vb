' Popup flyout tied to the shared UIHelper.Manager container and view. The constructor gives it an
' empty PanelControl document and registers it as a WindowsUIView content container.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors

Namespace Flyouts
Public Class Flyout_IndexFilters
    Inherits Flyout

    Public Sub New()
        MyBase.New(UIHelper.Manager.Container)
        MyBase.Name = "Flyout_IndexFilter"
        MyBase.Properties.Style = FlyoutStyle.Popup
        MyBase.Document = UIHelper.Manager.View.AddDocument(New PanelControl(), Nothing)
        Me.Caption = "Επιλογή κριτηρίου"
        CType(UIHelper.Manager.View, WindowsUIView).ContentContainers.Add(Me)
    End Sub
End Class
End Namespace
