' Stand-in for the tile control's hit info: the scroll arrows of the control.
Namespace DevExpress.XtraEditors

    Partial Public Class TileControlHitInfo
        ''' <summary>The stand-in scrolls with scroll bars and draws no scroll arrows, so no point lies in one.</summary>
        Public ReadOnly Property InBackArrow As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property InForwardArrow As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

End Namespace
