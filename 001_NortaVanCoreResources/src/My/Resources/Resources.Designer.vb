Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class vatExemptionCategory
        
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
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.vatExemptionCategory", GetType(vatExemptionCategory).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property ve_0() As String
            Get
                Return ResourceManager.GetString("ve_0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_1() As String
            Get
                Return ResourceManager.GetString("ve_1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_10() As String
            Get
                Return ResourceManager.GetString("ve_10", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_11() As String
            Get
                Return ResourceManager.GetString("ve_11", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_12() As String
            Get
                Return ResourceManager.GetString("ve_12", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_13() As String
            Get
                Return ResourceManager.GetString("ve_13", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_14() As String
            Get
                Return ResourceManager.GetString("ve_14", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_15() As String
            Get
                Return ResourceManager.GetString("ve_15", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_16() As String
            Get
                Return ResourceManager.GetString("ve_16", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_17() As String
            Get
                Return ResourceManager.GetString("ve_17", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_18() As String
            Get
                Return ResourceManager.GetString("ve_18", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_19() As String
            Get
                Return ResourceManager.GetString("ve_19", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_2() As String
            Get
                Return ResourceManager.GetString("ve_2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_20() As String
            Get
                Return ResourceManager.GetString("ve_20", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_21() As String
            Get
                Return ResourceManager.GetString("ve_21", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_22() As String
            Get
                Return ResourceManager.GetString("ve_22", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_23() As String
            Get
                Return ResourceManager.GetString("ve_23", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_24() As String
            Get
                Return ResourceManager.GetString("ve_24", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_25() As String
            Get
                Return ResourceManager.GetString("ve_25", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_26() As String
            Get
                Return ResourceManager.GetString("ve_26", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_27() As String
            Get
                Return ResourceManager.GetString("ve_27", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_3() As String
            Get
                Return ResourceManager.GetString("ve_3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_4() As String
            Get
                Return ResourceManager.GetString("ve_4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_5() As String
            Get
                Return ResourceManager.GetString("ve_5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_6() As String
            Get
                Return ResourceManager.GetString("ve_6", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_7() As String
            Get
                Return ResourceManager.GetString("ve_7", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_8() As String
            Get
                Return ResourceManager.GetString("ve_8", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ve_9() As String
            Get
                Return ResourceManager.GetString("ve_9", resourceCulture)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class withheldPercentCategory
        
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
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.withheldPercentCategory", GetType(withheldPercentCategory).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property whpc_0() As String
            Get
                Return ResourceManager.GetString("whpc_0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_1() As String
            Get
                Return ResourceManager.GetString("whpc_1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_10() As String
            Get
                Return ResourceManager.GetString("whpc_10", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_11() As String
            Get
                Return ResourceManager.GetString("whpc_11", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_12() As String
            Get
                Return ResourceManager.GetString("whpc_12", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_13() As String
            Get
                Return ResourceManager.GetString("whpc_13", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_14() As String
            Get
                Return ResourceManager.GetString("whpc_14", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_15() As String
            Get
                Return ResourceManager.GetString("whpc_15", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_16() As String
            Get
                Return ResourceManager.GetString("whpc_16", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_17() As String
            Get
                Return ResourceManager.GetString("whpc_17", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_2() As String
            Get
                Return ResourceManager.GetString("whpc_2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_3() As String
            Get
                Return ResourceManager.GetString("whpc_3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_4() As String
            Get
                Return ResourceManager.GetString("whpc_4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_5() As String
            Get
                Return ResourceManager.GetString("whpc_5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_6() As String
            Get
                Return ResourceManager.GetString("whpc_6", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_7() As String
            Get
                Return ResourceManager.GetString("whpc_7", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_8() As String
            Get
                Return ResourceManager.GetString("whpc_8", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property whpc_9() As String
            Get
                Return ResourceManager.GetString("whpc_9", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
