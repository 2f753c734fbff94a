Option Strict On
Option Explicit On


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class TableCategorie
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.TableCategorie", GetType(TableCategorie).Assembly)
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
    
    '''<summary>
    '''  Looks up a localized string similar to Ημερολόγιο Ραντεβού.
    '''</summary>
    Public Shared ReadOnly Property Appointments() As String
        Get
            Return ResourceManager.GetString("Appointments", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Επικοινωνία.
    '''</summary>
    Public Shared ReadOnly Property Communications() As String
        Get
            Return ResourceManager.GetString("Communications", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Εταιρείες.
    '''</summary>
    Public Shared ReadOnly Property Companies() As String
        Get
            Return ResourceManager.GetString("Companies", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Επαφές.
    '''</summary>
    Public Shared ReadOnly Property Contacts() As String
        Get
            Return ResourceManager.GetString("Contacts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Έγγραφα.
    '''</summary>
    Public Shared ReadOnly Property Documents() As String
        Get
            Return ResourceManager.GetString("Documents", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Προσωπικό.
    '''</summary>
    Public Shared ReadOnly Property Employees() As String
        Get
            Return ResourceManager.GetString("Employees", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Νόμισμα, Χρώματα, πολυγώνο, id Χώρα, Εικονίδια.
    '''</summary>
    Public Shared ReadOnly Property Etc() As String
        Get
            Return ResourceManager.GetString("Etc", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Κατόψεις.
    '''</summary>
    Public Shared ReadOnly Property [Layouts]() As String
        Get
            Return ResourceManager.GetString("Layouts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Καταγραφές.
    '''</summary>
    Public Shared ReadOnly Property Logs() As String
        Get
            Return ResourceManager.GetString("Logs", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Υλικά.
    '''</summary>
    Public Shared ReadOnly Property Materials() As String
        Get
            Return ResourceManager.GetString("Materials", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to .
    '''</summary>
    Public Shared ReadOnly Property none() As String
        Get
            Return ResourceManager.GetString("none", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Παραμετρικά.
    '''</summary>
    Public Shared ReadOnly Property Parametric() As String
        Get
            Return ResourceManager.GetString("Parametric", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Παραγωγή.
    '''</summary>
    Public Shared ReadOnly Property Production() As String
        Get
            Return ResourceManager.GetString("Production", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Δρομολόγια.
    '''</summary>
    Public Shared ReadOnly Property Routes() As String
        Get
            Return ResourceManager.GetString("Routes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ταξινόμιση.
    '''</summary>
    Public Shared ReadOnly Property Storage() As String
        Get
            Return ResourceManager.GetString("Storage", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Υποστήριξη.
    '''</summary>
    Public Shared ReadOnly Property Support() As String
        Get
            Return ResourceManager.GetString("Support", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Συστήματα.
    '''</summary>
    Public Shared ReadOnly Property System() As String
        Get
            Return ResourceManager.GetString("System", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Φόροι.
    '''</summary>
    Public Shared ReadOnly Property Taxes() As String
        Get
            Return ResourceManager.GetString("Taxes", resourceCulture)
        End Get
    End Property
End Class
