Option Explicit On
Option Infer Off
Option Strict On

Namespace Enumerations
'''<summary>
'''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class incomeClassification
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.incomeClassification", GetType(incomeClassification).Assembly)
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
    
    Friend Shared ReadOnly Property category1_0() As String
        Get
            Return ResourceManager.GetString("category1_0", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_1() As String
        Get
            Return ResourceManager.GetString("category1_1", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_10() As String
        Get
            Return ResourceManager.GetString("category1_10", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_2() As String
        Get
            Return ResourceManager.GetString("category1_2", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_3() As String
        Get
            Return ResourceManager.GetString("category1_3", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_4() As String
        Get
            Return ResourceManager.GetString("category1_4", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_5() As String
        Get
            Return ResourceManager.GetString("category1_5", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_6() As String
        Get
            Return ResourceManager.GetString("category1_6", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_7() As String
        Get
            Return ResourceManager.GetString("category1_7", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_8() As String
        Get
            Return ResourceManager.GetString("category1_8", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_9() As String
        Get
            Return ResourceManager.GetString("category1_9", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category1_95() As String
        Get
            Return ResourceManager.GetString("category1_95", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property category3() As String
        Get
            Return ResourceManager.GetString("category3", resourceCulture)
        End Get
    End Property
End Class
End Namespace
