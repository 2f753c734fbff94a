' Builds a FlyoutDialog around a new GridControl, hosted on the form that owns UIHelper.Manager's
' container control.
Imports System.Windows.Forms
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports NortaVan.UI.Demo
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports NortaVan
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.XtraGrid

Public Class FlyoutGridIndex
    Inherits FlyoutDialog

    Public Sub New()
        MyBase.new()
    End Sub

    Public Sub New(Action As FlyoutAction, Info As XPClassInfo)
        ' CType throws unless the container control is a Form. The grid's width tracks the screen,
        ' so a 1920-pixel working area gives a 1520 by 300 grid.
        MyBase.New(CType(UIHelper.Manager.ContainerControl, Form), Action, New GridControl() With {
            .Size = New Size(My.Computer.Screen.WorkingArea.Width - 400, 300)
        })
    End Sub
End Class
