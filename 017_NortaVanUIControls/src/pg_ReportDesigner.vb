' Creates a page hosting a new uc_ReportDesigner document and registers it with the view held by
' the shared manager.
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Outlook.Export


Imports DevExpress.XtraScheduler.iCalendar
Imports DevExpress.XtraScheduler.iCalendar.Components
Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Public Class pg_ReportDesigner
    Inherits Page

    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        Me.Name = "ReportDesigner"
        Me.Document = UiHelper.View.AddDocument(New uc_ReportDesigner, Nothing)
        ' The cast to WindowsUIView throws if the manager's view is of another type.
        CType(UiHelper.Manager.View, WindowsUIView).ContentContainers.Add(Me)

    End Sub


End Class
