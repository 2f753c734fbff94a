' Holds what the login form binds to: an avatar fixed at construction, and the typed e-mail and
' password. Each setter stores its value and then raises PropertyChanged with its own property
' name, even when the value has not changed, so bound editors refresh.
Imports System.ComponentModel
Imports DevExpress.Utils.Svg

''' <summary>
''' What the login form binds to: the avatar shown, and the e-mail and password the user types.
''' </summary>
Public Class UserInfo
    Implements INotifyPropertyChanged

    Private _eMail As String
    Private _Password As String

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New(Avatar As SvgImage)
        Me.Avatar = Avatar
    End Sub

    Public ReadOnly Property Avatar As SvgImage

    Public Property eMail As String
        Get
            Return _eMail
        End Get
        Set(value As String)
            _eMail = value
            ' The name in the event arguments has to match the property exactly, because bound
            ' editors look the property up by this string; renaming eMail without changing it here
            ' quietly stops their updates.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("eMail"))
        End Set
    End Property

    Public Property Password As String
        Get
            Return _Password
        End Get
        Set(value As String)
            _Password = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Password"))
        End Set
    End Property

End Class
