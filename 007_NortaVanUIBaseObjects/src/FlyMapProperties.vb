''' <summary>
''' Flyout panel whose designer creates only an empty component container.
''' </summary>
Public Class FlyMapProperties
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
