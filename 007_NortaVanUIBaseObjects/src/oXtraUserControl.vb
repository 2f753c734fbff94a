' XtraUserControl base that adds a caller-set Keep flag and an OrientationChanged event for
' derived or hosting code.
Imports DevExpress.XtraEditors

Public Class oXtraUserControl
    Inherits XtraUserControl

    Private _Keep As Boolean = False
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Event OrientationChanged As EventHandler

    Public Property Keep() As Boolean
        Get
            Return _Keep
        End Get
        Set(value As Boolean)
            _Keep = value
        End Set
    End Property

End Class
