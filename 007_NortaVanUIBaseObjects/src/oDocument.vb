''' <summary>
''' Empty subclass of the WindowsUI Document that adds no members of its own.
''' </summary>
Public Class oDocument
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
End Class
