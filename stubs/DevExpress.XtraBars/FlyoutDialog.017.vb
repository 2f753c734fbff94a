' Stand-in for a flyout dialog's look and feel: the chosen style is only stored (017's placement flyouts set it).
Namespace DevExpress.XtraBars.Docking2010.Customization

    Partial Public Class FlyoutDialog
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel(Me)
    End Class

End Namespace
