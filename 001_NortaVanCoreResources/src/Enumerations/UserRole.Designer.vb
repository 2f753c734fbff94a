Option Strict On
Option Explicit On


Namespace Enumerations
    
    '''<summary>
    '''  Α κλάση πόρου σύμβασης, για αναζήτηση καθορισμένων συμβολοσειρών, ελεγμένων ως προς τον τύπο, κτλ.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class UserRole
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.UserRole", GetType(UserRole).Assembly)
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
        
        Public Shared ReadOnly Property Accountant() As String
            Get
                Return ResourceManager.GetString("Accountant", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Admin() As String
            Get
                Return ResourceManager.GetString("Admin", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property BranchUser() As String
            Get
                Return ResourceManager.GetString("BranchUser", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CityUser() As String
            Get
                Return ResourceManager.GetString("CityUser", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ClbrUser() As String
            Get
                Return ResourceManager.GetString("ClbrUser", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Developer() As String
            Get
                Return ResourceManager.GetString("Developer", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PowerUser() As String
            Get
                Return ResourceManager.GetString("PowerUser", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Unknown() As String
            Get
                Return ResourceManager.GetString("Unknown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property User() As String
            Get
                Return ResourceManager.GetString("User", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
