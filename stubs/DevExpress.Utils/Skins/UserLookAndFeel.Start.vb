' Stand-in for DevExpress look and feel: the skin mask colours that the main program's colour mixer reads are only stored.
Imports System.Drawing

Namespace DevExpress.LookAndFeel

    Partial Public Class UserLookAndFeel
        Public Property SkinMaskColor As Color
        Public Property SkinMaskColor2 As Color
    End Class

End Namespace
