' Editor page for persisted Carpet records. It takes its metadata from the Carpet class info and
' removes both the inherited button handling and the button bar.
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.UI.BaseObjects.oGridView
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler

<ContainerType(ContainerRole.EditorPage, "uc_Carpets"), Persistent("Carpet")>
Public Class Carpets
        Inherits BaseObjects.EditorPage


    Sub New()
        MyBase.New(NortaVan.Data.Controler.dbHelper.ClassInfos("Carpet"), True, "uc_Carpets", False, False)

        ' Detaching the base handler means no ButtonClick reaches the inherited editor actions,
        ' even if buttons are added later.
        RemoveHandler ButtonClick, AddressOf MyBase.EditorPage_ButtonClick
        Buttons.Clear()

    End Sub

#Region "   PrintReport"
    Private Sub Carpets_ButtonClick(sender As Object, e As ButtonEventArgs) Handles MyBase.ButtonClick

    End Sub
#End Region
    
End Class
