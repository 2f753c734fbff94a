Option Strict On
Option Explicit On


Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class iCarpetState
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.iCarpetState", GetType(iCarpetState).Assembly)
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
        
        Public Shared ReadOnly Property DifferentData() As String
            Get
                Return ResourceManager.GetString("DifferentData", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Identical() As String
            Get
                Return ResourceManager.GetString("Identical", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Invoiced() As String
            Get
                Return ResourceManager.GetString("Invoiced", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeepingProblem() As String
            Get
                Return ResourceManager.GetString("KeepingProblem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Locked() As String
            Get
                Return ResourceManager.GetString("Locked", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MissingCarpet() As String
            Get
                Return ResourceManager.GetString("MissingCarpet", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MissingCategoryMatching() As String
            Get
                Return ResourceManager.GetString("MissingCategoryMatching", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MissingData() As String
            Get
                Return ResourceManager.GetString("MissingData", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MissingKrosiMatching() As String
            Get
                Return ResourceManager.GetString("MissingKrosiMatching", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MissingReliMatching() As String
            Get
                Return ResourceManager.GetString("MissingReliMatching", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MissingServiceMatching() As String
            Get
                Return ResourceManager.GetString("MissingServiceMatching", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MissingShelf() As String
            Get
                Return ResourceManager.GetString("MissingShelf", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PlcDataError() As String
            Get
                Return ResourceManager.GetString("PlcDataError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Scheduled() As String
            Get
                Return ResourceManager.GetString("Scheduled", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Unknown() As String
            Get
                Return ResourceManager.GetString("Unknown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UpdateAll() As String
            Get
                Return ResourceManager.GetString("UpdateAll", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UpdateBasics() As String
            Get
                Return ResourceManager.GetString("UpdateBasics", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UpdatedManualy() As String
            Get
                Return ResourceManager.GetString("UpdatedManualy", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UpdatePosition() As String
            Get
                Return ResourceManager.GetString("UpdatePosition", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UpdateServices() As String
            Get
                Return ResourceManager.GetString("UpdateServices", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
