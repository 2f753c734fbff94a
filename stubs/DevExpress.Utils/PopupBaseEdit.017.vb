' Stand-in for the popup editors' BeforePopup: raised when the popup is about to open, before it is filled and shown.
Imports System.ComponentModel

Namespace DevExpress.XtraEditors

    Partial Public Class PopupBaseEdit
        Private ReadOnly _beforePopup As New Dictionary(Of EventHandler, CancelEventHandler)

        Public Custom Event BeforePopup As EventHandler
            AddHandler(value As EventHandler)
                Dim relay As CancelEventHandler = Sub(s, e) value(s, EventArgs.Empty)
                _beforePopup(value) = relay
                AddHandler QueryPopUp, relay
            End AddHandler
            RemoveHandler(value As EventHandler)
                Dim relay As CancelEventHandler = Nothing
                If _beforePopup.TryGetValue(value, relay) Then
                    RemoveHandler QueryPopUp, relay
                    _beforePopup.Remove(value)
                End If
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
    End Class

End Namespace
