' Stand-in for XtraGrid: the default-view change that the routes screen (017 sg_Routes) follows.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Partial Public Class GridControl
        Private _shownDefaultView As ColumnView

        ''' <summary>
        ''' Raised when another view becomes DefaultView. The stand-in shows detail views inside the main view, so
        ''' that is when a new MainView puts its rows on the control.
        ''' </summary>
        Public Event DefaultViewChanged As EventHandler

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If DefaultView IsNot Nothing AndAlso DefaultView IsNot _shownDefaultView AndAlso e.Control Is DefaultView.GetDisplayControl() Then
                _shownDefaultView = DefaultView
                RaiseEvent DefaultViewChanged(Me, EventArgs.Empty)
            End If
        End Sub
    End Class

End Namespace
