' Defines a captionless page that wraps a MyLicenseInfos control in a panel, adds that panel as a
' document to the shared WindowsUI view, and passes app and feature data on to the control.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects

Public Class pg_License
    Inherits Page

    Public Sub Assign(App As Core.General.Apps, Feature As Core.General.Feature)
        ' Reads the Document that the constructor creates, so it works only on a constructed page.
        With CType(Document.Control, MyLicenseInfos)
            .Assign(App, Feature)
        End With
    End Sub

    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        InitializeComponent()
        Me.Name = "MyLicenseInfos"
        CType(Properties, IContentContainerDefaultProperties).ShowCaption = DevExpress.Utils.DefaultBoolean.False
        Dim panel As New DevExpress.XtraEditors.PanelControl
        panel.Controls.Add(New MyLicenseInfos With {.Dock = DockStyle.Fill})
        Me.Document = UiHelper.View.AddDocument(panel, Nothing)

        UiHelper.View.ContentContainers.Add(Me)

    End Sub

End Class
