' Declares ItemPage as a WindowsUI Page subclass that adds no members, giving callers a distinct
' page type with all base behaviour unchanged.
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


Public Class ItemPage
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
End Class
