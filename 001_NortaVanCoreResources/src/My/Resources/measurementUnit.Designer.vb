Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class measurementUnit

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.measurementUnit", GetType(measurementUnit).Assembly)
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

        Friend Shared ReadOnly Property mu_0() As String
            Get
                Return ResourceManager.GetString("mu_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mu_1() As String
            Get
                Return ResourceManager.GetString("mu_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mu_2() As String
            Get
                Return ResourceManager.GetString("mu_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mu_3() As String
            Get
                Return ResourceManager.GetString("mu_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mu_4() As String
            Get
                Return ResourceManager.GetString("mu_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mu_5() As String
            Get
                Return ResourceManager.GetString("mu_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mu_6() As String
            Get
                Return ResourceManager.GetString("mu_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mu_7() As String
            Get
                Return ResourceManager.GetString("mu_7", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
