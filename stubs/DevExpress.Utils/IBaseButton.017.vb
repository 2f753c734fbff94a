' Stand-in for a button's Properties: the settings reached through them (the checked state) act on the button itself.
Namespace DevExpress.XtraEditors.ButtonPanel

    Partial Public Interface IBaseButton
        ReadOnly Property Properties As BaseButtonProperties
    End Interface

    ''' <summary>The settings of a button as its Properties give them; Checked is the button's own checked state.</summary>
    Public Class BaseButtonProperties
        Private ReadOnly _Owner As BaseButton

        Friend Sub New(owner As BaseButton)
            _Owner = owner
        End Sub

        ''' <summary>The checked state of the most derived button class (a subclass may keep its own and raise its event).</summary>
        Public Property Checked As Boolean
            Get
                Dim button As Object = _Owner
                Return CBool(button.Checked)
            End Get
            Set(value As Boolean)
                Dim button As Object = _Owner
                button.Checked = value
            End Set
        End Property
    End Class

    Partial Public Class BaseButton
        Private _Properties As BaseButtonProperties

        Public ReadOnly Property Properties As BaseButtonProperties Implements IBaseButton.Properties
            Get
                If _Properties Is Nothing Then _Properties = New BaseButtonProperties(Me)
                Return _Properties
            End Get
        End Property
    End Class

End Namespace
