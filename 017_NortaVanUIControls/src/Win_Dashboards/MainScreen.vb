' Defines a DevExpress dashboard whose constructor builds an empty component container, which
' Dispose later releases.
Namespace Win_Dashboards
Public Class MainScreen
    Inherits DevExpress.DashboardCommon.Dashboard

    Private components As System.ComponentModel.IContainer = Nothing

    Public Sub New()
        InitializeComponent()

    End Sub

    'Dashboard overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only explicit disposal releases the container; calls from a finalizer skip it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
    End Sub
End Class
End Namespace
