' Page that hosts a Schedule control in the shared UiHelper view. Its constructor binds the
' schedule to the obligations storage and gives it a back reference to this page. It then adds the
' schedule as the page's document and registers the page as a content container.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid


Public Class pg_Schedule : Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Public Sub New()
        MyBase.New()
        Me.Name = "Obligations"
        Me.Caption = "NortaVan"
        Me.Subtitle = "Ημερολόγιο υποχρεώσεων"
        Dim sch As New Schedule With {.Storage = UiHelper.Obligations, .ParentPage = Me}
        Me.Document = UiHelper.View.AddDocument(sch)
        UiHelper.View.ContentContainers.Add(Me)

    End Sub

End Class
