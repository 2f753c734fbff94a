Option Strict On
Option Explicit On


Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class expensesClassification
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.expensesClassification", GetType(expensesClassification).Assembly)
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
        
        Friend Shared ReadOnly Property category2_0() As String
            Get
                Return ResourceManager.GetString("category2_0", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_1() As String
            Get
                Return ResourceManager.GetString("category2_1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_10() As String
            Get
                Return ResourceManager.GetString("category2_10", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_11() As String
            Get
                Return ResourceManager.GetString("category2_11", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_12() As String
            Get
                Return ResourceManager.GetString("category2_12", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_13() As String
            Get
                Return ResourceManager.GetString("category2_13", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_14() As String
            Get
                Return ResourceManager.GetString("category2_14", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_2() As String
            Get
                Return ResourceManager.GetString("category2_2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_3() As String
            Get
                Return ResourceManager.GetString("category2_3", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_4() As String
            Get
                Return ResourceManager.GetString("category2_4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_5() As String
            Get
                Return ResourceManager.GetString("category2_5", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_6() As String
            Get
                Return ResourceManager.GetString("category2_6", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_7() As String
            Get
                Return ResourceManager.GetString("category2_7", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_8() As String
            Get
                Return ResourceManager.GetString("category2_8", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_9() As String
            Get
                Return ResourceManager.GetString("category2_9", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property category2_95() As String
            Get
                Return ResourceManager.GetString("category2_95", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
