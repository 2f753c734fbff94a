' Stand-in for DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer: a screen of the WindowsUIView.
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    ''' <summary>A screen of the WindowsUIView.</summary>
    Public Interface IContentContainer
        Property Caption As String
        Property Subtitle As String
        Property Name As String
        Property Tag As Object
        Property Parent As IContentContainer
    End Interface

End Namespace
