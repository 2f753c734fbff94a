Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class otherTaxesPercentCategory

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.otherTaxesPercentCategory", GetType(otherTaxesPercentCategory).Assembly)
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

        Friend Shared ReadOnly Property otpc_0() As String
            Get
                Return ResourceManager.GetString("otpc_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_1() As String
            Get
                Return ResourceManager.GetString("otpc_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_10() As String
            Get
                Return ResourceManager.GetString("otpc_10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_11() As String
            Get
                Return ResourceManager.GetString("otpc_11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_12() As String
            Get
                Return ResourceManager.GetString("otpc_12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_13() As String
            Get
                Return ResourceManager.GetString("otpc_13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_14() As String
            Get
                Return ResourceManager.GetString("otpc_14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_15() As String
            Get
                Return ResourceManager.GetString("otpc_15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_16() As String
            Get
                Return ResourceManager.GetString("otpc_16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_17() As String
            Get
                Return ResourceManager.GetString("otpc_17", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_18() As String
            Get
                Return ResourceManager.GetString("otpc_18", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_2() As String
            Get
                Return ResourceManager.GetString("otpc_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_3() As String
            Get
                Return ResourceManager.GetString("otpc_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_4() As String
            Get
                Return ResourceManager.GetString("otpc_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_5() As String
            Get
                Return ResourceManager.GetString("otpc_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_6() As String
            Get
                Return ResourceManager.GetString("otpc_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_7() As String
            Get
                Return ResourceManager.GetString("otpc_7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_8() As String
            Get
                Return ResourceManager.GetString("otpc_8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property otpc_9() As String
            Get
                Return ResourceManager.GetString("otpc_9", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
