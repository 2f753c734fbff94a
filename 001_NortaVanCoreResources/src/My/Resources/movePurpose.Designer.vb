Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class movePurpose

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.movePurpose", GetType(movePurpose).Assembly)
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

        Friend Shared ReadOnly Property movePurpose_0() As String
            Get
                Return ResourceManager.GetString("movePurpose_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_1() As String
            Get
                Return ResourceManager.GetString("movePurpose_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_10() As String
            Get
                Return ResourceManager.GetString("movePurpose_10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_11() As String
            Get
                Return ResourceManager.GetString("movePurpose_11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_12() As String
            Get
                Return ResourceManager.GetString("movePurpose_12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_13() As String
            Get
                Return ResourceManager.GetString("movePurpose_13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_14() As String
            Get
                Return ResourceManager.GetString("movePurpose_14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_15() As String
            Get
                Return ResourceManager.GetString("movePurpose_15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_16() As String
            Get
                Return ResourceManager.GetString("movePurpose_16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_17() As String
            Get
                Return ResourceManager.GetString("movePurpose_17", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_18() As String
            Get
                Return ResourceManager.GetString("movePurpose_18", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_19() As String
            Get
                Return ResourceManager.GetString("movePurpose_19", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_2() As String
            Get
                Return ResourceManager.GetString("movePurpose_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_3() As String
            Get
                Return ResourceManager.GetString("movePurpose_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_4() As String
            Get
                Return ResourceManager.GetString("movePurpose_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_5() As String
            Get
                Return ResourceManager.GetString("movePurpose_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_6() As String
            Get
                Return ResourceManager.GetString("movePurpose_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_7() As String
            Get
                Return ResourceManager.GetString("movePurpose_7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_8() As String
            Get
                Return ResourceManager.GetString("movePurpose_8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property movePurpose_9() As String
            Get
                Return ResourceManager.GetString("movePurpose_9", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
