' A WindowsUI view Document subclass with only an empty parameterless constructor.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Public Class IndexDocument
    Inherits Document

    Public Sub New()

    End Sub
End Class
