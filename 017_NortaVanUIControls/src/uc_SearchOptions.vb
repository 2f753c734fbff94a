' Declares the child controls of a designer-built user control that derives from oXtraUserControl:
' text editors with side buttons, check boxes, two buttons, a grid whose rows are drawn as tiles,
' the layout groups and items that place them, a button panel, and an adorner manager with three
' guides. The constructor runs InitializeComponent, which creates and wires these fields. Dispose
' releases the designer's component container before the base class cleans up. The class also
' keeps a unit-of-work reference for the control's lifetime.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Data.BaseObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uc_SearchOptions
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any code in this assembly reach the control and lets handlers in this
    ''' partial class bind to its events through Handles clauses; reassigning the field rebinds
    ''' those handlers.
    ''' </summary>
    Friend WithEvents dx_chk_SearchOnInactive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_lci_Discontinued As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Search As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_be_code As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_be_Docs As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_be_Remarks As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_be_Address As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_be_Phones As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_be_Names As DevExpress.XtraEditors.ButtonEdit
    ''' <summary>
    ''' A LayoutControlItem wraps one editor inside the layout control, so hiding, moving or
    ''' relabelling a field is done through its item rather than the editor itself.
    ''' </summary>
    Friend WithEvents dx_lcg_Criteria As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_Name As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Phones As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Address As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Remarks As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Docs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Code As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_cli_Search As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_be_Counter As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_lci_Counter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_be_AreaCode As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_lci_AreaCode As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The grid holds the data and the TileView draws each row as a tile; the TileViewColumn fields
    ''' below are the columns a tile template can show.
    ''' </summary>
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colCounter As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colRegion As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colHomePhone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colWorkPhone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colMobilePhone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colOtherPhone As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFoundAs As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFullName As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colLat As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colLon As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colReceipts As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDeliveries As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colGeocoded As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colCodeAndName As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFoundedAs As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colGroupCaption As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents col_Date As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents dx_lcg_Results As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_lci_Results As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_sb_Clear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_cli_Clear As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_be_Region As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dx_lci_Region As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lcg_Buttons As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dx_chk_ViewOnMap As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_lci_ViewOnMap As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colLogo As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' A repository item is an editor template that the grid uses for in-place display of a
    ''' column's cells, not a standalone control on the form.
    ''' </summary>
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    ''' <summary>
    ''' The button panel sits in the layout through its own LayoutControlItem, declared after it.
    ''' </summary>
    Friend WithEvents WindowsUIButtonPanel As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel

    Friend WithEvents dx_lci_wbp As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The adorner manager draws overlays above the control; each Guide is one of the overlay
    ''' elements it manages.
    ''' </summary>
    Friend WithEvents AdornerUIManager As DevExpress.Utils.VisualEffects.AdornerUIManager
    Friend WithEvents Guide1 As DevExpress.Utils.VisualEffects.Guide
    Friend WithEvents Guide2 As DevExpress.Utils.VisualEffects.Guide
    Friend WithEvents Guide3 As DevExpress.Utils.VisualEffects.Guide

#Region " Declarations "

    ''' <summary>
    ''' Stays Nothing until something assigns it, because the constructor does not set it.
    ''' </summary>
    Private _uow As oUnitOfWork

#End Region

    ''' <summary>
    ''' Until InitializeComponent runs, every control field above is Nothing, so no other setup may
    ''' come before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag limits this to an explicit Dispose call rather than finalization, and
        ' the null check covers a designer that created no container-owned components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whatever the flag is, so the base class always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
