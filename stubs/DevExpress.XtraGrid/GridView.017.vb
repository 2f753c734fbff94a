' Stand-in for XtraGrid: the grid-view and tile-view members the uc_ screens of 017 call.
Namespace DevExpress.XtraGrid.Views.Grid

    Partial Public Class GridView
        ''' <summary>Redraws the row whose detail rows changed.</summary>
        Public Sub RefreshDetailExpandButton(rowHandle As Integer)
            RefreshRow(rowHandle)
        End Sub

        ''' <summary>The stand-in shows no zoomed detail views.</summary>
        Public ReadOnly Property IsZoomedView As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>The text of the active filter.</summary>
        Public ReadOnly Property FilterPanelText As String
            Get
                Return ActiveFilterString
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Tile

    Partial Public Class TileView
        ''' <summary>The images the tiles' elements pick by index; kept.</summary>
        Public Property Images As Object
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.WinExplorer

    Partial Public Class WinExplorerViewStyleOptions
        Public ReadOnly Property HtmlTemplate As New DevExpress.Utils.Html.HtmlTemplate()
    End Class

End Namespace
