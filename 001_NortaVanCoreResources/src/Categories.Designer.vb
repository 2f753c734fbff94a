Option Strict On
Option Explicit On



'''<summary>
'''  Α κλάση πόρου σύμβασης, για αναζήτηση καθορισμένων συμβολοσειρών, ελεγμένων ως προς τον τύπο, κτλ.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
Public Class Categories
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Επιστρέφει το στιγμιότυπο της ResourceManager που χρησιμοποιείται από αυτήν την κλάση.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.Categories", GetType(Categories).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Παρακάμπτει την ιδιότητα CurrentUICulture του τρέχοντος νήματος για όλες
    '''  τις αναζητήσεις πόρων που χρησιμοποιούν αυτήν την κλάση πόρου σύμβασης.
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
    
    Public Shared ReadOnly Property CAT_1011() As String
        Get
            Return ResourceManager.GetString("CAT_1011", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_111() As String
        Get
            Return ResourceManager.GetString("CAT_111", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1111() As String
        Get
            Return ResourceManager.GetString("CAT_1111", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1211() As String
        Get
            Return ResourceManager.GetString("CAT_1211", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1311() As String
        Get
            Return ResourceManager.GetString("CAT_1311", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1411() As String
        Get
            Return ResourceManager.GetString("CAT_1411", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1511() As String
        Get
            Return ResourceManager.GetString("CAT_1511", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1611() As String
        Get
            Return ResourceManager.GetString("CAT_1611", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1711() As String
        Get
            Return ResourceManager.GetString("CAT_1711", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1811() As String
        Get
            Return ResourceManager.GetString("CAT_1811", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_1911() As String
        Get
            Return ResourceManager.GetString("CAT_1911", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_2011() As String
        Get
            Return ResourceManager.GetString("CAT_2011", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_211() As String
        Get
            Return ResourceManager.GetString("CAT_211", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_2111() As String
        Get
            Return ResourceManager.GetString("CAT_2111", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_2211() As String
        Get
            Return ResourceManager.GetString("CAT_2211", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_2311() As String
        Get
            Return ResourceManager.GetString("CAT_2311", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_2411() As String
        Get
            Return ResourceManager.GetString("CAT_2411", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_2511() As String
        Get
            Return ResourceManager.GetString("CAT_2511", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_2611() As String
        Get
            Return ResourceManager.GetString("CAT_2611", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_311() As String
        Get
            Return ResourceManager.GetString("CAT_311", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_411() As String
        Get
            Return ResourceManager.GetString("CAT_411", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_511() As String
        Get
            Return ResourceManager.GetString("CAT_511", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_611() As String
        Get
            Return ResourceManager.GetString("CAT_611", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_711() As String
        Get
            Return ResourceManager.GetString("CAT_711", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_811() As String
        Get
            Return ResourceManager.GetString("CAT_811", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property CAT_911() As String
        Get
            Return ResourceManager.GetString("CAT_911", resourceCulture)
        End Get
    End Property
End Class
