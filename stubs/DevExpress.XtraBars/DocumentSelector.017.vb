' Stand-in for the WindowsUI document selector: the groups that show one chosen document at a time (PageGroup, TabbedGroup).
Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    ''' <summary>A document group whose SelectedDocument is the one shown (uc_CustomerAnalysis reads the selected tab through it).</summary>
    Public MustInherit Class DocumentSelector
        Inherits DocumentGroup

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
