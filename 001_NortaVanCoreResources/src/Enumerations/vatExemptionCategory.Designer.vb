Option Explicit On
Option Infer Off
Option Strict On

Namespace Enumerations
'''<summary>
'''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class vatExemptionCategory
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.vatExemptionCategory", GetType(vatExemptionCategory).Assembly)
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
    
    Public Shared ReadOnly Property ve_0() As String
        Get
            Return ResourceManager.GetString("ve_0", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_1() As String
        Get
            Return ResourceManager.GetString("ve_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_10() As String
        Get
            Return ResourceManager.GetString("ve_10", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_11() As String
        Get
            Return ResourceManager.GetString("ve_11", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_12() As String
        Get
            Return ResourceManager.GetString("ve_12", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_13() As String
        Get
            Return ResourceManager.GetString("ve_13", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_14() As String
        Get
            Return ResourceManager.GetString("ve_14", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_15() As String
        Get
            Return ResourceManager.GetString("ve_15", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_16() As String
        Get
            Return ResourceManager.GetString("ve_16", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_17() As String
        Get
            Return ResourceManager.GetString("ve_17", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_18() As String
        Get
            Return ResourceManager.GetString("ve_18", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_19() As String
        Get
            Return ResourceManager.GetString("ve_19", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_2() As String
        Get
            Return ResourceManager.GetString("ve_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_20() As String
        Get
            Return ResourceManager.GetString("ve_20", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_21() As String
        Get
            Return ResourceManager.GetString("ve_21", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_22() As String
        Get
            Return ResourceManager.GetString("ve_22", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_23() As String
        Get
            Return ResourceManager.GetString("ve_23", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_24() As String
        Get
            Return ResourceManager.GetString("ve_24", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_25() As String
        Get
            Return ResourceManager.GetString("ve_25", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_26() As String
        Get
            Return ResourceManager.GetString("ve_26", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_27() As String
        Get
            Return ResourceManager.GetString("ve_27", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_28() As String
        Get
            Return ResourceManager.GetString("ve_28", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_29() As String
        Get
            Return ResourceManager.GetString("ve_29", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_3() As String
        Get
            Return ResourceManager.GetString("ve_3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_30() As String
        Get
            Return ResourceManager.GetString("ve_30", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_31() As String
        Get
            Return ResourceManager.GetString("ve_31", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_4() As String
        Get
            Return ResourceManager.GetString("ve_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_5() As String
        Get
            Return ResourceManager.GetString("ve_5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_6() As String
        Get
            Return ResourceManager.GetString("ve_6", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_7() As String
        Get
            Return ResourceManager.GetString("ve_7", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_8() As String
        Get
            Return ResourceManager.GetString("ve_8", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property ve_9() As String
        Get
            Return ResourceManager.GetString("ve_9", resourceCulture)
        End Get
    End Property
End Class
End Namespace
