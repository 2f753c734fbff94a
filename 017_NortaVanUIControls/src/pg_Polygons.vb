' Creates a captioned page whose document is a new oMapControl, and registers the page in the
' shared WindowsUI view's content containers.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.UI.BaseObjects

Public Class pg_Polygons
    Inherits Page


    Public Sub New()
        MyBase.New()
        Me.Name = "Polygons"
        Me.Caption = "NortaVan"
        Me.Subtitle = "Πολύγωνα"

        Dim aControl As oMapControl = New oMapControl
        Me.Document = UiHelper.View.AddDocument(aControl, Nothing)
        UiHelper.View.ContentContainers.Add(Me)

    End Sub


End Class
