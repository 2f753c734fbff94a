Option Strict On
Option Explicit On


Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class CarpetStates
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.CarpetStates", GetType(CarpetStates).Assembly)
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
        
        Public Shared ReadOnly Property Drying() As String
            Get
                Return ResourceManager.GetString("Drying", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Errors() As String
            Get
                Return ResourceManager.GetString("Errors", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Invoiced() As String
            Get
                Return ResourceManager.GetString("Invoiced", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Locked() As String
            Get
                Return ResourceManager.GetString("Locked", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NeedUpdate() As String
            Get
                Return ResourceManager.GetString("NeedUpdate", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Orphan() As String
            Get
                Return ResourceManager.GetString("Orphan", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Packed() As String
            Get
                Return ResourceManager.GetString("Packed", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Planned() As String
            Get
                Return ResourceManager.GetString("Planned", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Ready() As String
            Get
                Return ResourceManager.GetString("Ready", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SemiFinished() As String
            Get
                Return ResourceManager.GetString("SemiFinished", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Shaked() As String
            Get
                Return ResourceManager.GetString("Shaked", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ToRepair() As String
            Get
                Return ResourceManager.GetString("ToRepair", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Washed() As String
            Get
                Return ResourceManager.GetString("Washed", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
