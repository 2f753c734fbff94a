Namespace Win_Dashboards
''' <summary>
''' The main dashboard as a control: a viewer that shows MainScreen, taking its data connections from the program's.
''' </summary>
Public Class MainDashboard
    Inherits UserControl

    Private ReadOnly Viewer As New NortaVan.UI.BaseObjects.oDashboardViewer With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(Viewer)
        Viewer.Dashboard = New MainScreen()
    End Sub
End Class
End Namespace
