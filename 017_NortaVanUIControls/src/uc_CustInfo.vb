' Declares a public class with no members, so it adds no behavior.
Option Infer On

Imports DevExpress.XtraEditors
Imports NortaVan.Data.UltraMobile
Imports NortaVan.Data.RalvoRix

Public Class uc_CustInfo

End Class
