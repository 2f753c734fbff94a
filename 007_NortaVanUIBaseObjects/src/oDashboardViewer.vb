' Dashboard viewer that can sit in a DocumentManager's container. For each data connection it
' configures, it replaces the connection parameters with the shared ones from ConnectionHelper.
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports DevExpress.DashboardCommon
Imports DevExpress.DashboardWin
Imports DevExpress.XtraBars.Docking2010
Public Class oDashboardViewer
    Inherits DashboardViewer


    Public Sub New()
        MyBase.New
    End Sub
    Public Sub New(Manager As DocumentManager)
        MyBase.New(Manager.Container)
    End Sub
    Private Sub DashboardViewer_ConfigureDataConnection(ByVal sender As Object, _
        ByVal e As DevExpress.DashboardCommon.DashboardConfigureDataConnectionEventArgs) Handles MyBase.ConfigureDataConnection
        e.ConnectionParameters = ConnectionHelper.ConnectionParameters
    End Sub

End Class
