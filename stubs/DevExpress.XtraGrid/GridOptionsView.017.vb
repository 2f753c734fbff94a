' Stand-in for two grid view options 017 sets (horizontal lines, best-fit mode): they keep their values.
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Grid

    Partial Public Class GridOptionsView
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property BestFitMode As GridBestFitMode = GridBestFitMode.Default
    End Class

End Namespace
