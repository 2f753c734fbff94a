<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Routes
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dx_GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents dx_views_main As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBaID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_ri_ce_Color As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents colGeoPoint As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppDay As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colApps As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCarpets As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStartTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeliveryTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExtraTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimeFrame As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_ri_icbe_OnTime As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents dx_ri_icbe_Message As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents dx_ic_Message As DevExpress.Utils.ImageCollection
    Friend WithEvents colRouteDuration As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRouteDistance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDrawPath As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDrawPins As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTruck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dx_views_details As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colDoDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colStart As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colFinish As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colHourGroup As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCustomer As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAddress As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRerion As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSort As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_RegionSort As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colArrival As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_Distance As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_Geocoded As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_Message As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_transition As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colDuration As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPieces As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_Collaborator As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_Branch As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_Adv As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_Warehouse As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAltHourGroup As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAltFinish As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAltStart As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dx_ri_Arrival As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dx_band_app As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ri_time_start As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit

End Class
