Partial Public Class CallCenter

    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

End Class
