' Stand-in for where a tile's image stands beside its text (the tiles' own alignment values).
Namespace DevExpress.XtraEditors

    Partial Public Class TileItemImageOptions
        Public Shadows Property ImageToTextAlignment As TileControlImageToTextAlignment
    End Class

End Namespace
