Option Strict On
Option Explicit On


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class Services
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.Services", GetType(Services).Assembly)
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
    '''  Looks up a localized string similar to Email Katharismou.
    '''</summary>
    Public Shared ReadOnly Property Katharismos() As String
        Get
            Return ResourceManager.GetString("Katharismos", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Email Krosis Απλό.
    '''</summary>
    Public Shared ReadOnly Property KrosiAplo() As String
        Get
            Return ResourceManager.GetString("KrosiAplo", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Email Krosis με Κείμενο &amp; Παρακολούθηση.
    '''</summary>
    Public Shared ReadOnly Property KrosiTypouXeiros() As String
        Get
            Return ResourceManager.GetString("KrosiTypouXeiros", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Email Krosis Χειροποίητο.
    '''</summary>
    Public Shared ReadOnly Property KrosiXeiros() As String
        Get
            Return ResourceManager.GetString("KrosiXeiros", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Email Ρελιέ (Relief Coating) Απλό.
    '''</summary>
    Public Shared ReadOnly Property ReliAplo() As String
        Get
            Return ResourceManager.GetString("ReliAplo", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Email Ρελιέ (Relief Coating) Χειροποίητο.
    '''</summary>
    Public Shared ReadOnly Property ReliXeiros() As String
        Get
            Return ResourceManager.GetString("ReliXeiros", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Email Στεγνό Καθαρισμό.
    '''</summary>
    Public Shared ReadOnly Property Stegno() As String
        Get
            Return ResourceManager.GetString("Stegno", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Email Πλυσίματος.
    '''</summary>
    Public Shared ReadOnly Property Tinagma() As String
        Get
            Return ResourceManager.GetString("Tinagma", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Unknown Email Service.
    '''</summary>
    Public Shared ReadOnly Property Unknown() As String
        Get
            Return ResourceManager.GetString("Unknown", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Email Είσοδο Αποθήκη.
    '''</summary>
    Public Shared ReadOnly Property XorisErgasia() As String
        Get
            Return ResourceManager.GetString("XorisErgasia", resourceCulture)
        End Get
    End Property
End Class
