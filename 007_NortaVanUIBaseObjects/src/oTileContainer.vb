' TileContainer that passes its three constructors through to the base and adds a LookAndFeel
' property; assigning that property subscribes LookAndFeel_StyleChanged to the assigned
' component's StyleChanged event.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Public Class oTileContainer
    Inherits TileContainer

    Public Sub New()
        MyBase.New()


    End Sub

    Public Sub New(ByVal defaultProperties As DevExpress.XtraBars.Docking2010.Views.WindowsUI.ITileContainerProperties)
        MyBase.New(defaultProperties)
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub


    Protected WithEvents _LookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel


    Public Property LookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
        Get
            Return _LookAndFeel
        End Get
        Set(ByVal value As DevExpress.LookAndFeel.DefaultLookAndFeel)
            ' The value must not be Nothing, because its LookAndFeel is dereferenced to attach the
            ' handler; each assignment adds one subscription.
            _LookAndFeel = value
            AddHandler _LookAndFeel.LookAndFeel.StyleChanged, AddressOf LookAndFeel_StyleChanged
        End Set
    End Property

    Public Sub LookAndFeel_StyleChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

End Class
