Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

''' <summary>
''' The UI helpers of NortaVan.UI.BaseObjects, with the step that leaves the connection screen.
''' </summary>
Public Class UiHelper
    Inherits NortaVan.UI.BaseObjects.UIHelper

    ''' <summary>
    ''' Shows the main screen: the tiles of the main form's view (settings, records), in one tile
    ''' container made on the first call.
    ''' </summary>
    Public Shared Sub ShowMainContainer()
        Dim view As WindowsUIView = Application.OpenForms.OfType(Of FrmMain)().First().WindowsView
        Dim main As TileContainer = view.ContentContainers.OfType(Of TileContainer)().FirstOrDefault()
        If main Is Nothing Then
            main = New TileContainer With {.Name = "Main", .Caption = "RalvoRix"}
            main.Items.AddRange(view.Tiles.ToArray())
            view.ContentContainers.Add(main)
        End If
        view.ActivateContainer(main)
    End Sub
End Class
