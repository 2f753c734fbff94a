' Wraps a DevExpress transition in a disposable scope: the constructor starts the transition on
' the given control and Dispose ends it.
Imports DevExpress.Utils.Animation
Imports System.Windows.Forms

Public Class BatchTransition
    Implements IDisposable

    Private manager As TransitionManager

    Public Sub New(manager As TransitionManager, control As Control)
        Me.manager = manager
        manager.StartTransition(control)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        manager.EndTransition()
        manager = Nothing
    End Sub
End Class
