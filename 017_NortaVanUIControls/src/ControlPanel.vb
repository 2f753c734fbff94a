''' <summary>
''' The page of the home screen's ControlPanel tile: the "Πίνακας ελέγχου" page that UiHelper.ControlPanel also
''' builds, found again by its Name.
''' </summary>
Public Class ControlPanel
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    Sub New()
        MyBase.New(UiHelper.Manager.Container)
        Me.Name = "ControlPanel"
        Me.Subtitle = "Πίνακας ελέγχου"
        Me.Document = UiHelper.View.AddDocument(New UnderConstruction)
        UiHelper.View.ContentContainers.Add(Me)
    End Sub

End Class
