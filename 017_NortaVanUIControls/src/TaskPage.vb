' Declares TaskPage as a WindowsUI Page subclass with no added members, so it behaves like the
' base page under a separate type name.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports NortaVan.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Utils
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraBars.Docking2010.Views

Public Class TaskPage
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
End Class
