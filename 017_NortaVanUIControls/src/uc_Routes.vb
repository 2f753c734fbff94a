' Holds the shared state of a route control partial class: its unit of work, route list, map, grid
' hit-test info, images and docking actions.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports NortaVan.Data.BaseObjects
Imports NortaVan.UI.BaseObjects

Partial Public Class uc_Routes

    Protected Friend SplitGroup As sg_Routes

    Protected Friend Hours As HourGroupOverlayManager

    Private _uow As oUnitOfWork
    Private _Datasource As List(Of NortaVan.Data.PersistentObjects.Model.Route)

    Dim downHitInfo As GridHitInfo

    ''' <summary>
    ''' Shared, so one image collection serves every instance of the control.
    ''' </summary>
    Protected Shared _Svg As DevExpress.Utils.SvgImageCollection

    ''' <summary>
    ''' WithEvents lets handlers for this map's events use Handles clauses.
    ''' </summary>
    Friend WithEvents _map As oMapControl

    Protected _DocumentsAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegatePopupMenuAction
    Protected _EditAppAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction
    Protected _EditCustomerAction As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction

End Class
