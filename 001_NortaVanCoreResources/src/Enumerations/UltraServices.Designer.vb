Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class UltraServices
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.UltraServices", GetType(UltraServices).Assembly)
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
        
        Public Shared ReadOnly Property service_000() As String
            Get
                Return ResourceManager.GetString("service_000", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_001() As String
            Get
                Return ResourceManager.GetString("service_001", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_002() As String
            Get
                Return ResourceManager.GetString("service_002", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_003() As String
            Get
                Return ResourceManager.GetString("service_003", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_004() As String
            Get
                Return ResourceManager.GetString("service_004", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_005() As String
            Get
                Return ResourceManager.GetString("service_005", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_006() As String
            Get
                Return ResourceManager.GetString("service_006", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_007() As String
            Get
                Return ResourceManager.GetString("service_007", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_008() As String
            Get
                Return ResourceManager.GetString("service_008", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_009() As String
            Get
                Return ResourceManager.GetString("service_009", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_010() As String
            Get
                Return ResourceManager.GetString("service_010", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_011() As String
            Get
                Return ResourceManager.GetString("service_011", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_012() As String
            Get
                Return ResourceManager.GetString("service_012", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_013() As String
            Get
                Return ResourceManager.GetString("service_013", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_014() As String
            Get
                Return ResourceManager.GetString("service_014", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_015() As String
            Get
                Return ResourceManager.GetString("service_015", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_016() As String
            Get
                Return ResourceManager.GetString("service_016", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_017() As String
            Get
                Return ResourceManager.GetString("service_017", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_018() As String
            Get
                Return ResourceManager.GetString("service_018", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_019() As String
            Get
                Return ResourceManager.GetString("service_019", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_101() As String
            Get
                Return ResourceManager.GetString("service_101", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_102() As String
            Get
                Return ResourceManager.GetString("service_102", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_103() As String
            Get
                Return ResourceManager.GetString("service_103", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_104() As String
            Get
                Return ResourceManager.GetString("service_104", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_105() As String
            Get
                Return ResourceManager.GetString("service_105", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_106() As String
            Get
                Return ResourceManager.GetString("service_106", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_107() As String
            Get
                Return ResourceManager.GetString("service_107", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_108() As String
            Get
                Return ResourceManager.GetString("service_108", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_109() As String
            Get
                Return ResourceManager.GetString("service_109", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_110() As String
            Get
                Return ResourceManager.GetString("service_110", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_111() As String
            Get
                Return ResourceManager.GetString("service_111", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_112() As String
            Get
                Return ResourceManager.GetString("service_112", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_113() As String
            Get
                Return ResourceManager.GetString("service_113", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_114() As String
            Get
                Return ResourceManager.GetString("service_114", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_115() As String
            Get
                Return ResourceManager.GetString("service_115", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_116() As String
            Get
                Return ResourceManager.GetString("service_116", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_117() As String
            Get
                Return ResourceManager.GetString("service_117", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_118() As String
            Get
                Return ResourceManager.GetString("service_118", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property service_119() As String
            Get
                Return ResourceManager.GetString("service_119", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
