''' <summary>
''' Empty subclass of the WindowsUI Page that adds no members of its own.
''' </summary>
Public Class oPage
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
End Class
