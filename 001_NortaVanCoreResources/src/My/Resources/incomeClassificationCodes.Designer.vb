Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class incomeClassificationCodes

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.incomeClassificationCodes", GetType(incomeClassificationCodes).Assembly)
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

        Friend Shared ReadOnly Property E3_000() As String
            Get
                Return ResourceManager.GetString("E3_000", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_106() As String
            Get
                Return ResourceManager.GetString("E3_106", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_205() As String
            Get
                Return ResourceManager.GetString("E3_205", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_210() As String
            Get
                Return ResourceManager.GetString("E3_210", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_305() As String
            Get
                Return ResourceManager.GetString("E3_305", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_310() As String
            Get
                Return ResourceManager.GetString("E3_310", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_318() As String
            Get
                Return ResourceManager.GetString("E3_318", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_561_001() As String
            Get
                Return ResourceManager.GetString("E3_561_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_561_002() As String
            Get
                Return ResourceManager.GetString("E3_561_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_561_003() As String
            Get
                Return ResourceManager.GetString("E3_561_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_561_004() As String
            Get
                Return ResourceManager.GetString("E3_561_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_561_005() As String
            Get
                Return ResourceManager.GetString("E3_561_005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_561_006() As String
            Get
                Return ResourceManager.GetString("E3_561_006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_561_007() As String
            Get
                Return ResourceManager.GetString("E3_561_007", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_562() As String
            Get
                Return ResourceManager.GetString("E3_562", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_563() As String
            Get
                Return ResourceManager.GetString("E3_563", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_564() As String
            Get
                Return ResourceManager.GetString("E3_564", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_565() As String
            Get
                Return ResourceManager.GetString("E3_565", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_566() As String
            Get
                Return ResourceManager.GetString("E3_566", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_567() As String
            Get
                Return ResourceManager.GetString("E3_567", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_568() As String
            Get
                Return ResourceManager.GetString("E3_568", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_570() As String
            Get
                Return ResourceManager.GetString("E3_570", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_595() As String
            Get
                Return ResourceManager.GetString("E3_595", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_596() As String
            Get
                Return ResourceManager.GetString("E3_596", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_597() As String
            Get
                Return ResourceManager.GetString("E3_597", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_880_001() As String
            Get
                Return ResourceManager.GetString("E3_880_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_880_002() As String
            Get
                Return ResourceManager.GetString("E3_880_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_880_003() As String
            Get
                Return ResourceManager.GetString("E3_880_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_880_004() As String
            Get
                Return ResourceManager.GetString("E3_880_004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_881_001() As String
            Get
                Return ResourceManager.GetString("E3_881_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_881_002() As String
            Get
                Return ResourceManager.GetString("E3_881_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_881_003() As String
            Get
                Return ResourceManager.GetString("E3_881_003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E3_881_004() As String
            Get
                Return ResourceManager.GetString("E3_881_004", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
