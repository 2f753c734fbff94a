Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class CategoryTypes
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.CategoryTypes", GetType(CategoryTypes).Assembly)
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
        
        Public Shared ReadOnly Property Unknown() As String
            Get
                Return ResourceManager.GetString("Unknown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Carpet() As String
            Get
                Return ResourceManager.GetString("Carpet", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Clothing() As String
            Get
                Return ResourceManager.GetString("Clothing", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Linen() As String
            Get
                Return ResourceManager.GetString("Linen", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Accessories() As String
            Get
                Return ResourceManager.GetString("Accessories", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Bedclothes() As String
            Get
                Return ResourceManager.GetString("Bedclothes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Etc() As String
            Get
                Return ResourceManager.GetString("Etc", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Category_MainPart() As String
            Get
                Return ResourceManager.GetString("Category_MainPart", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Cathegory_MainMachine() As String
            Get
                Return ResourceManager.GetString("Cathegory_MainMachine", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Cathegory_MainMechanical() As String
            Get
                Return ResourceManager.GetString("Cathegory_MainMechanical", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DryCleaning() As String
            Get
                Return ResourceManager.GetString("DryCleaning", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Lambador() As String
            Get
                Return ResourceManager.GetString("Lambador", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MaterialAndLabor() As String
            Get
                Return ResourceManager.GetString("MaterialAndLabor", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Normal() As String
            Get
                Return ResourceManager.GetString("Normal", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Tannery() As String
            Get
                Return ResourceManager.GetString("Tannery", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Carpets() As String
            Get
                Return ResourceManager.GetString("Carpets", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
