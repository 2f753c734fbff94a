''' <summary>
''' Empty subclass of the WindowsUI TabbedGroup that adds no members of its own.
''' </summary>
Public Class oTabbedGroup
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.TabbedGroup
End Class
