Option Strict On
Option Explicit On

Namespace My.Resources
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
Public Class OrbitTables
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Win.dbMigration.OrbitTables", GetType(OrbitTables).Assembly)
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
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Ajenda() As String
        Get
            Return ResourceManager.GetString("Ajenda", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property CleanT() As String
        Get
            Return ResourceManager.GetString("CleanT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Colors() As String
        Get
            Return ResourceManager.GetString("Colors", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Dealers() As String
        Get
            Return ResourceManager.GetString("Dealers", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Dromolog() As String
        Get
            Return ResourceManager.GetString("Dromolog", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Episkey() As String
        Get
            Return ResourceManager.GetString("Episkey", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Episkeyi() As String
        Get
            Return ResourceManager.GetString("Episkeyi", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Errors() As String
        Get
            Return ResourceManager.GetString("Errors", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Finance() As String
        Get
            Return ResourceManager.GetString("Finance", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FollowUp() As String
        Get
            Return ResourceManager.GetString("FollowUp", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property GenSet() As String
        Get
            Return ResourceManager.GetString("GenSet", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property InvAnal() As String
        Get
            Return ResourceManager.GetString("InvAnal", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Invoices() As String
        Get
            Return ResourceManager.GetString("Invoices", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property InvParams() As String
        Get
            Return ResourceManager.GetString("InvParams", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property InvTypes() As String
        Get
            Return ResourceManager.GetString("InvTypes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Message() As String
        Get
            Return ResourceManager.GetString("Message", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property MyCampains() As String
        Get
            Return ResourceManager.GetString("MyCampains", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Num() As String
        Get
            Return ResourceManager.GetString("Num", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Orders() As String
        Get
            Return ResourceManager.GetString("Orders", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Pelates() As String
        Get
            Return ResourceManager.GetString("Pelates", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Places() As String
        Get
            Return ResourceManager.GetString("Places", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Plates() As String
        Get
            Return ResourceManager.GetString("Plates", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Query() As String
        Get
            Return ResourceManager.GetString("Query", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Rafia() As String
        Get
            Return ResourceManager.GetString("Rafia", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Receipts() As String
        Get
            Return ResourceManager.GetString("Receipts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Salesman() As String
        Get
            Return ResourceManager.GetString("Salesman", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Seires() As String
        Get
            Return ResourceManager.GetString("Seires", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Service() As String
        Get
            Return ResourceManager.GetString("Service", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SMSComSQL() As String
        Get
            Return ResourceManager.GetString("SMSComSQL", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SMSLogSQL() As String
        Get
            Return ResourceManager.GetString("SMSLogSQL", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Stigmata() As String
        Get
            Return ResourceManager.GetString("Stigmata", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SubType() As String
        Get
            Return ResourceManager.GetString("SubType", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Types() As String
        Get
            Return ResourceManager.GetString("Types", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property UDPDetail() As String
        Get
            Return ResourceManager.GetString("UDPDetail", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property UDPMaster() As String
        Get
            Return ResourceManager.GetString("UDPMaster", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Version() As String
        Get
            Return ResourceManager.GetString("Version", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property XPObjectType() As String
        Get
            Return ResourceManager.GetString("XPObjectType", resourceCulture)
        End Get
    End Property
End Class
End Namespace
