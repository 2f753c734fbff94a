Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class feesPercentCategory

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.feesPercentCategory", GetType(feesPercentCategory).Assembly)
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

        Friend Shared ReadOnly Property fpc_0() As String
            Get
                Return ResourceManager.GetString("fpc_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_1() As String
            Get
                Return ResourceManager.GetString("fpc_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_10() As String
            Get
                Return ResourceManager.GetString("fpc_10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_11() As String
            Get
                Return ResourceManager.GetString("fpc_11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_2() As String
            Get
                Return ResourceManager.GetString("fpc_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_3() As String
            Get
                Return ResourceManager.GetString("fpc_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_4() As String
            Get
                Return ResourceManager.GetString("fpc_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_5() As String
            Get
                Return ResourceManager.GetString("fpc_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_6() As String
            Get
                Return ResourceManager.GetString("fpc_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_7() As String
            Get
                Return ResourceManager.GetString("fpc_7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_8() As String
            Get
                Return ResourceManager.GetString("fpc_8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fpc_9() As String
            Get
                Return ResourceManager.GetString("fpc_9", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
