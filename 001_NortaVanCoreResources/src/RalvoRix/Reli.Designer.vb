Namespace RalvoRix
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class Reli
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.Reli", GetType(Reli).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property RL_00() As String
            Get
                Return ResourceManager.GetString("RL_00", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_01() As String
            Get
                Return ResourceManager.GetString("RL_01", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_02() As String
            Get
                Return ResourceManager.GetString("RL_02", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_03() As String
            Get
                Return ResourceManager.GetString("RL_03", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_04() As String
            Get
                Return ResourceManager.GetString("RL_04", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_05() As String
            Get
                Return ResourceManager.GetString("RL_05", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_06() As String
            Get
                Return ResourceManager.GetString("RL_06", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_07() As String
            Get
                Return ResourceManager.GetString("RL_07", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_08() As String
            Get
                Return ResourceManager.GetString("RL_08", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_09() As String
            Get
                Return ResourceManager.GetString("RL_09", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_10() As String
            Get
                Return ResourceManager.GetString("RL_10", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_11() As String
            Get
                Return ResourceManager.GetString("RL_11", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_12() As String
            Get
                Return ResourceManager.GetString("RL_12", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_13() As String
            Get
                Return ResourceManager.GetString("RL_13", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_14() As String
            Get
                Return ResourceManager.GetString("RL_14", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_15() As String
            Get
                Return ResourceManager.GetString("RL_15", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_16() As String
            Get
                Return ResourceManager.GetString("RL_16", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_17() As String
            Get
                Return ResourceManager.GetString("RL_17", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_18() As String
            Get
                Return ResourceManager.GetString("RL_18", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_19() As String
            Get
                Return ResourceManager.GetString("RL_19", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RL_20() As String
            Get
                Return ResourceManager.GetString("RL_20", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
