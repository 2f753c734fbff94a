' Holds three public fields that group an XPO persistent object with a date value and an integer
' count, with no logic or validation of its own.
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

Public Class MyItemPair

    Public xpObj As DevExpress.Xpo.XPCustomObject
    Public MaxDay As System.DateTime
    Public Items As Integer
End Class
