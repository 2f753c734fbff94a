''' <summary>
''' The document of a page whose screen is not written yet: it says so in the middle of the page.
''' </summary>
Public Class UnderConstruction
    Inherits UserControl

    Sub New()
        Me.Dock = DockStyle.Fill
        Me.Controls.Add(New Label With {.Text = "Υπό κατασκευή", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = UiHelper.TileHeaderFont})
    End Sub

End Class
