Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class paymentMethod

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.paymentMethod", GetType(paymentMethod).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property paymentMethod_0() As String
            Get
                Return ResourceManager.GetString("paymentMethod_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property paymentMethod_1() As String
            Get
                Return ResourceManager.GetString("paymentMethod_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property paymentMethod_2() As String
            Get
                Return ResourceManager.GetString("paymentMethod_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property paymentMethod_3() As String
            Get
                Return ResourceManager.GetString("paymentMethod_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property paymentMethod_4() As String
            Get
                Return ResourceManager.GetString("paymentMethod_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property paymentMethod_5() As String
            Get
                Return ResourceManager.GetString("paymentMethod_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property paymentMethod_6() As String
            Get
                Return ResourceManager.GetString("paymentMethod_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property paymentMethod_7() As String
            Get
                Return ResourceManager.GetString("paymentMethod_7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property paymentMethod_8() As String
            Get
                Return ResourceManager.GetString("paymentMethod_8", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
