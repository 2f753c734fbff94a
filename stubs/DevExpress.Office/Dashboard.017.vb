' Stand-in for the dashboard's Dispose(disposing), which a dashboard class of the program (017 Win_Dashboards.MainScreen) overrides.
Namespace DevExpress.DashboardCommon

    Partial Public Class Dashboard
        Protected Overridable Sub Dispose(disposing As Boolean)
        End Sub
    End Class

End Namespace
