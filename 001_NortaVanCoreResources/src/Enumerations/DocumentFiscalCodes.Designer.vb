Option Strict On
Option Explicit On


Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class DocumentFiscalCodes
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DocumentFiscalCodes", GetType(DocumentFiscalCodes).Assembly)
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
        
        Public Shared ReadOnly Property ALP() As String
            Get
                Return ResourceManager.GetString("ALP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ALPDA() As String
            Get
                Return ResourceManager.GetString("ALPDA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property API() As String
            Get
                Return ResourceManager.GetString("API", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property APIDA() As String
            Get
                Return ResourceManager.GetString("APIDA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property COPY() As String
            Get
                Return ResourceManager.GetString("COPY", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DAP() As String
            Get
                Return ResourceManager.GetString("DAP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property EAKS() As String
            Get
                Return ResourceManager.GetString("EAKS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PSLS() As String
            Get
                Return ResourceManager.GetString("PSLS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SDAP() As String
            Get
                Return ResourceManager.GetString("SDAP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TPY() As String
            Get
                Return ResourceManager.GetString("TPY", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TPYDA() As String
            Get
                Return ResourceManager.GetString("TPYDA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Unknown() As String
            Get
                Return ResourceManager.GetString("Unknown", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
