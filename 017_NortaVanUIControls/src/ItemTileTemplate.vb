Imports DevExpress.XtraEditors

''' <summary>
''' A tile of a caption and a value under it (the store's advance and document number tiles); Assign shows a new value.
''' </summary>
Public Class ItemTileTemplate : Inherits TileItem

    Private ReadOnly _ItemCaption As New TileItemElement With {.TextAlignment = TileItemContentAlignment.TopLeft, .StretchHorizontal = True}
    Private ReadOnly _ItemValue As New TileItemElement With {.TextAlignment = TileItemContentAlignment.BottomRight}

    Public Sub New(Caption As String, Value As String)
        MyBase.New()
        MyBase.ItemSize = TileItemSize.Medium
        _ItemCaption.Text = Caption
        _ItemCaption.Appearance.Normal.Font = UiHelper.TileHeaderFont
        _ItemValue.Text = Value
        _ItemValue.Appearance.Normal.Font = UiHelper.TileMediumFont
        MyBase.Elements.Add(_ItemCaption)
        MyBase.Elements.Add(_ItemValue)
    End Sub

    Public Sub Assign(Value As String)
        _ItemValue.Text = Value
    End Sub

End Class
