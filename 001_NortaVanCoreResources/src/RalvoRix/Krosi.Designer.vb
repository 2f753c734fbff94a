Namespace RalvoRix
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class Krosi
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.Krosi", GetType(Krosi).Assembly)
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
        
        Public Shared ReadOnly Property KR_00() As String
            Get
                Return ResourceManager.GetString("KR_00", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_01() As String
            Get
                Return ResourceManager.GetString("KR_01", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_02() As String
            Get
                Return ResourceManager.GetString("KR_02", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_03() As String
            Get
                Return ResourceManager.GetString("KR_03", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_04() As String
            Get
                Return ResourceManager.GetString("KR_04", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_05() As String
            Get
                Return ResourceManager.GetString("KR_05", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_06() As String
            Get
                Return ResourceManager.GetString("KR_06", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_07() As String
            Get
                Return ResourceManager.GetString("KR_07", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_08() As String
            Get
                Return ResourceManager.GetString("KR_08", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_09() As String
            Get
                Return ResourceManager.GetString("KR_09", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_10() As String
            Get
                Return ResourceManager.GetString("KR_10", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_11() As String
            Get
                Return ResourceManager.GetString("KR_11", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_12() As String
            Get
                Return ResourceManager.GetString("KR_12", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_13() As String
            Get
                Return ResourceManager.GetString("KR_13", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_14() As String
            Get
                Return ResourceManager.GetString("KR_14", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_15() As String
            Get
                Return ResourceManager.GetString("KR_15", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_16() As String
            Get
                Return ResourceManager.GetString("KR_16", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_17() As String
            Get
                Return ResourceManager.GetString("KR_17", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_18() As String
            Get
                Return ResourceManager.GetString("KR_18", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_19() As String
            Get
                Return ResourceManager.GetString("KR_19", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KR_20() As String
            Get
                Return ResourceManager.GetString("KR_20", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
