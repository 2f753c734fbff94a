' Builds a WindowsUI page on the shared UiHelper container, attaches a newly added
' "CustomerService" document to it, and registers the page in the view's content containers.
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Spreadsheet

Public Class CustomerService
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page


    Sub New()
        MyBase.New(UiHelper.Manager.Container)
        Document = DirectCast(UiHelper.View.AddDocument("CustomerService", "uc_CustomerService"), DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document)
        UiHelper.View.ContentContainers.Add(Me)
        Me.Name = "CustomerService"
    End Sub

End Class
