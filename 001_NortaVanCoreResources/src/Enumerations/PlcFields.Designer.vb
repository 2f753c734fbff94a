Option Explicit On
Option Infer Off
Option Strict On

Namespace Enumerations
'''<summary>
'''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class PlcFields
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.PlcFields", GetType(PlcFields).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
    '''  ricerche di risorse eseguite utilizzando questa classe di risorse fortemente tipizzata.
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
    
    Friend Shared ReadOnly Property Category() As String
        Get
            Return ResourceManager.GetString("Category", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Code() As String
        Get
            Return ResourceManager.GetString("Code", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Collaborator() As String
        Get
            Return ResourceManager.GetString("Collaborator", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Day() As String
        Get
            Return ResourceManager.GetString("Day", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Keeping() As String
        Get
            Return ResourceManager.GetString("Keeping", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Length() As String
        Get
            Return ResourceManager.GetString("Length", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Length_Centimeters() As String
        Get
            Return ResourceManager.GetString("Length_Centimeters", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Length_Meters() As String
        Get
            Return ResourceManager.GetString("Length_Meters", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Remark() As String
        Get
            Return ResourceManager.GetString("Remark", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Service() As String
        Get
            Return ResourceManager.GetString("Service", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Time() As String
        Get
            Return ResourceManager.GetString("Time", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Unknown() As String
        Get
            Return ResourceManager.GetString("Unknown", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Width() As String
        Get
            Return ResourceManager.GetString("Width", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Width_Centimeters() As String
        Get
            Return ResourceManager.GetString("Width_Centimeters", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Width_Meters() As String
        Get
            Return ResourceManager.GetString("Width_Meters", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Year() As String
        Get
            Return ResourceManager.GetString("Year", resourceCulture)
        End Get
    End Property
End Class
End Namespace
