' Stand-in for the track bar setting that labels hidden ticks too: it keeps its value.
Namespace DevExpress.XtraEditors.Repository

    Partial Public Class RepositoryItemTrackBar
        Public Property ShowLabelsForHiddenTicks As Boolean
    End Class

End Namespace
