Option Explicit On
Option Infer Off
Option Strict On

Namespace Enumerations
'''<summary>
'''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class withheldPercentCategory
    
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
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.withheldPercentCategory", GetType(withheldPercentCategory).Assembly)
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
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public Shared ReadOnly Property whpc_0() As String
        Get
            Return ResourceManager.GetString("whpc_0", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_1() As String
        Get
            Return ResourceManager.GetString("whpc_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_10() As String
        Get
            Return ResourceManager.GetString("whpc_10", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_11() As String
        Get
            Return ResourceManager.GetString("whpc_11", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_12() As String
        Get
            Return ResourceManager.GetString("whpc_12", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_13() As String
        Get
            Return ResourceManager.GetString("whpc_13", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_14() As String
        Get
            Return ResourceManager.GetString("whpc_14", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_15() As String
        Get
            Return ResourceManager.GetString("whpc_15", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_16() As String
        Get
            Return ResourceManager.GetString("whpc_16", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_17() As String
        Get
            Return ResourceManager.GetString("whpc_17", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_2() As String
        Get
            Return ResourceManager.GetString("whpc_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_3() As String
        Get
            Return ResourceManager.GetString("whpc_3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_4() As String
        Get
            Return ResourceManager.GetString("whpc_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_5() As String
        Get
            Return ResourceManager.GetString("whpc_5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_6() As String
        Get
            Return ResourceManager.GetString("whpc_6", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_7() As String
        Get
            Return ResourceManager.GetString("whpc_7", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_8() As String
        Get
            Return ResourceManager.GetString("whpc_8", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property whpc_9() As String
        Get
            Return ResourceManager.GetString("whpc_9", resourceCulture)
        End Get
    End Property
End Class
End Namespace
