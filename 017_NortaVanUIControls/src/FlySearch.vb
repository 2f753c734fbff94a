' Wraps a uc_SearchOptions control hosted in a flyout panel over a map, and gives callers direct
' access to its grid and tile view. Data goes in through Assign, which forwards it to the inner
' control. It comes back through Results, which reads the grid's data source as a List(Of
' SearchInfos), and Clear detaches it. When the panel is shown, it makes its host form partly
' transparent and moves focus into the criteria group.
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Linq
Imports DevExpress.XtraGrid.Views.Grid

Public Class FlySearch
    Public Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property Control As uc_SearchOptions
        Get
            Return Me.SearchOptions
        End Get
    End Property

    Public ReadOnly Property Map As NortaVan.UI.BaseObjects.oMapControl
        Get
            Return Me.OwnerControl
        End Get
    End Property

    Public ReadOnly Property GridControl As DevExpress.XtraGrid.GridControl
        Get
            Return Control.GridControl
        End Get
    End Property

    Public ReadOnly Property TileView As DevExpress.XtraGrid.Views.Tile.TileView
        Get
            Return Control.TileView
        End Get
    End Property

    Public Sub Assign(Data As List(Of SearchInfos))
        Control.Assign(Data)
    End Sub

    Public Sub Clear()
        Control.GridControl.DataSource = Nothing
    End Sub

    Private Sub FlySearch_Shown(sender As Object, e As DevExpress.Utils.FlyoutPanelEventArgs) Handles Me.Shown
        Dim oInfo As DevExpress.Utils.ToolFormObjectInfo = DirectCast(sender, DevExpress.Utils.FlyoutPanel).GetCurrentObjectInfo
        ' GetCurrentObjectInfo can yield Nothing, so opacity is set only when host form info
        ' exists.
        If Not Object.Equals(oInfo, Nothing) Then DirectCast(oInfo.Form, Form).Opacity = 0.83
        Control.LayoutControl.FocusHelper.FocusFirstInGroup(Control.dx_lcg_Criteria, True)
    End Sub

    Public ReadOnly Property ItemsCount As Integer
        Get
            ' Results must hold a list; after Clear the data source is Nothing.
            Return Results.Count
        End Get
    End Property

    Public ReadOnly Property Results As List(Of SearchInfos)
        Get
            Return DirectCast(GridControl.DataSource, List(Of SearchInfos))
        End Get
    End Property

End Class
