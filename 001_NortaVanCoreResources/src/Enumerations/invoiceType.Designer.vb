Option Explicit On
Option Infer Off
Option Strict On

Namespace Enumerations
'''<summary>
'''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class invoiceType
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.invoiceType", GetType(invoiceType).Assembly)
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
    
    Public Shared ReadOnly Property inv_0_0() As String
        Get
            Return ResourceManager.GetString("inv_0_0", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_1_1() As String
        Get
            Return ResourceManager.GetString("inv_1_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_1_2() As String
        Get
            Return ResourceManager.GetString("inv_1_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_1_3() As String
        Get
            Return ResourceManager.GetString("inv_1_3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_1_4() As String
        Get
            Return ResourceManager.GetString("inv_1_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_1_5() As String
        Get
            Return ResourceManager.GetString("inv_1_5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_1_6() As String
        Get
            Return ResourceManager.GetString("inv_1_6", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_10_1() As String
        Get
            Return ResourceManager.GetString("inv_10_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_10_2() As String
        Get
            Return ResourceManager.GetString("inv_10_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_11_1() As String
        Get
            Return ResourceManager.GetString("inv_11_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_11_2() As String
        Get
            Return ResourceManager.GetString("inv_11_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_11_3() As String
        Get
            Return ResourceManager.GetString("inv_11_3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_11_4() As String
        Get
            Return ResourceManager.GetString("inv_11_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_11_5() As String
        Get
            Return ResourceManager.GetString("inv_11_5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_13_1() As String
        Get
            Return ResourceManager.GetString("inv_13_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_13_2() As String
        Get
            Return ResourceManager.GetString("inv_13_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_13_3() As String
        Get
            Return ResourceManager.GetString("inv_13_3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_13_30() As String
        Get
            Return ResourceManager.GetString("inv_13_30", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_13_31() As String
        Get
            Return ResourceManager.GetString("inv_13_31", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_13_4() As String
        Get
            Return ResourceManager.GetString("inv_13_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_14_1() As String
        Get
            Return ResourceManager.GetString("inv_14_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_14_2() As String
        Get
            Return ResourceManager.GetString("inv_14_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_14_3() As String
        Get
            Return ResourceManager.GetString("inv_14_3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_14_30() As String
        Get
            Return ResourceManager.GetString("inv_14_30", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_14_31() As String
        Get
            Return ResourceManager.GetString("inv_14_31", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_14_4() As String
        Get
            Return ResourceManager.GetString("inv_14_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_14_5() As String
        Get
            Return ResourceManager.GetString("inv_14_5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_15_1() As String
        Get
            Return ResourceManager.GetString("inv_15_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_16_1() As String
        Get
            Return ResourceManager.GetString("inv_16_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_17_1() As String
        Get
            Return ResourceManager.GetString("inv_17_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_17_2() As String
        Get
            Return ResourceManager.GetString("inv_17_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_17_3() As String
        Get
            Return ResourceManager.GetString("inv_17_3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_17_4() As String
        Get
            Return ResourceManager.GetString("inv_17_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_17_5() As String
        Get
            Return ResourceManager.GetString("inv_17_5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_17_6() As String
        Get
            Return ResourceManager.GetString("inv_17_6", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_2_1() As String
        Get
            Return ResourceManager.GetString("inv_2_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_2_2() As String
        Get
            Return ResourceManager.GetString("inv_2_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_2_3() As String
        Get
            Return ResourceManager.GetString("inv_2_3", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_2_4() As String
        Get
            Return ResourceManager.GetString("inv_2_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_3_1() As String
        Get
            Return ResourceManager.GetString("inv_3_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_3_2() As String
        Get
            Return ResourceManager.GetString("inv_3_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_5_1() As String
        Get
            Return ResourceManager.GetString("inv_5_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_5_2() As String
        Get
            Return ResourceManager.GetString("inv_5_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_6_1() As String
        Get
            Return ResourceManager.GetString("inv_6_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_6_2() As String
        Get
            Return ResourceManager.GetString("inv_6_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_7_1() As String
        Get
            Return ResourceManager.GetString("inv_7_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_8_1() As String
        Get
            Return ResourceManager.GetString("inv_8_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_8_2() As String
        Get
            Return ResourceManager.GetString("inv_8_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_8_4() As String
        Get
            Return ResourceManager.GetString("inv_8_4", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_8_5() As String
        Get
            Return ResourceManager.GetString("inv_8_5", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_9_1() As String
        Get
            Return ResourceManager.GetString("inv_9_1", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_9_2() As String
        Get
            Return ResourceManager.GetString("inv_9_2", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property inv_9_3() As String
        Get
            Return ResourceManager.GetString("inv_9_3", resourceCulture)
        End Get
    End Property
End Class
End Namespace
