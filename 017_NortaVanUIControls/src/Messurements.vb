' Registers a Drivers page of the delivery manager app that opens the uc_Messurements document in
' the shared view and adds itself to the view's content containers.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraReports.UI
Imports NortaVan.Core.General
Imports NortaVan.Data.Tables
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.Resources


<oAppInfos(Apps.DeliveryManager, AppGroups.Drivers)> _
Public Class Messurements
    Inherits Page

    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        Document = UiHelper.View.AddDocument("Messurements", "uc_Messurements")
        UiHelper.View.ContentContainers.Add(Me)
        Name = "Messurements"
    End Sub
End Class
