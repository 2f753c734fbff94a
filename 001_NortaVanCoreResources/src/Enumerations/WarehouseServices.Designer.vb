Option Strict On
Option Explicit On

Imports System

Namespace Enumerations
    
    '''<summary>
    '''  Α κλάση πόρου σύμβασης, για αναζήτηση καθορισμένων συμβολοσειρών, ελεγμένων ως προς τον τύπο, κτλ.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class WarehouseServices
        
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
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.WarehouseServices", GetType(WarehouseServices).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property Adiavroxo() As String
            Get
                Return ResourceManager.GetString("Adiavroxo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AllagiKolas() As String
            Get
                Return ResourceManager.GetString("AllagiKolas", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Bafi() As String
            Get
                Return ResourceManager.GetString("Bafi", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Katharismos() As String
            Get
                Return ResourceManager.GetString("Katharismos", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Kolarisma() As String
            Get
                Return ResourceManager.GetString("Kolarisma", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Kourema() As String
            Get
                Return ResourceManager.GetString("Kourema", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiAplo() As String
            Get
                Return ResourceManager.GetString("KrosiAplo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiKoftoEkrou() As String
            Get
                Return ResourceManager.GetString("KrosiKoftoEkrou", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiKoftoMakri() As String
            Get
                Return ResourceManager.GetString("KrosiKoftoMakri", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiKompos() As String
            Get
                Return ResourceManager.GetString("KrosiKompos", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiStrifto() As String
            Get
                Return ResourceManager.GetString("KrosiStrifto", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiStriftoEkrou() As String
            Get
                Return ResourceManager.GetString("KrosiStriftoEkrou", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiStriftoLefko() As String
            Get
                Return ResourceManager.GetString("KrosiStriftoLefko", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiTipouXiros() As String
            Get
                Return ResourceManager.GetString("KrosiTipouXiros", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property KrosiXiros() As String
            Get
                Return ResourceManager.GetString("KrosiXiros", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Latex() As String
            Get
                Return ResourceManager.GetString("Latex", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ReliAplo() As String
            Get
                Return ResourceManager.GetString("ReliAplo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ReliXiros() As String
            Get
                Return ResourceManager.GetString("ReliXiros", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Stegno() As String
            Get
                Return ResourceManager.GetString("Stegno", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Tinagma() As String
            Get
                Return ResourceManager.GetString("Tinagma", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Unknown() As String
            Get
                Return ResourceManager.GetString("Unknown", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
