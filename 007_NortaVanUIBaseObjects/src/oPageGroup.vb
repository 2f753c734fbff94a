''' <summary>
''' Empty subclass of the WindowsUI PageGroup that adds no members of its own.
''' </summary>
Public Class oPageGroup
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.PageGroup
End Class
