Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class UltraCategories
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.UltraCategories", GetType(UltraCategories).Assembly)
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
        
        Public Shared ReadOnly Property category_00() As String
            Get
                Return ResourceManager.GetString("category_00", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_01() As String
            Get
                Return ResourceManager.GetString("category_01", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_02() As String
            Get
                Return ResourceManager.GetString("category_02", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_03() As String
            Get
                Return ResourceManager.GetString("category_03", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_04() As String
            Get
                Return ResourceManager.GetString("category_04", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_05() As String
            Get
                Return ResourceManager.GetString("category_05", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_06() As String
            Get
                Return ResourceManager.GetString("category_06", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_07() As String
            Get
                Return ResourceManager.GetString("category_07", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_08() As String
            Get
                Return ResourceManager.GetString("category_08", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_09() As String
            Get
                Return ResourceManager.GetString("category_09", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_10() As String
            Get
                Return ResourceManager.GetString("category_10", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_11() As String
            Get
                Return ResourceManager.GetString("category_11", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_12() As String
            Get
                Return ResourceManager.GetString("category_12", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_13() As String
            Get
                Return ResourceManager.GetString("category_13", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_14() As String
            Get
                Return ResourceManager.GetString("category_14", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_15() As String
            Get
                Return ResourceManager.GetString("category_15", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_16() As String
            Get
                Return ResourceManager.GetString("category_16", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_17() As String
            Get
                Return ResourceManager.GetString("category_17", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_18() As String
            Get
                Return ResourceManager.GetString("category_18", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_19() As String
            Get
                Return ResourceManager.GetString("category_19", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_20() As String
            Get
                Return ResourceManager.GetString("category_20", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_21() As String
            Get
                Return ResourceManager.GetString("category_21", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_22() As String
            Get
                Return ResourceManager.GetString("category_22", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_23() As String
            Get
                Return ResourceManager.GetString("category_23", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_24() As String
            Get
                Return ResourceManager.GetString("category_24", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_25() As String
            Get
                Return ResourceManager.GetString("category_25", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property category_26() As String
            Get
                Return ResourceManager.GetString("category_26", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
