Option Strict On
Option Explicit On


Namespace Enumerations
    
    '''<summary>
    '''  Α κλάση πόρου σύμβασης, για αναζήτηση καθορισμένων συμβολοσειρών, ελεγμένων ως προς τον τύπο, κτλ.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class Units
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.Units", GetType(Units).Assembly)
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
        
        Public Shared ReadOnly Property CubicMeter() As String
            Get
                Return ResourceManager.GetString("CubicMeter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Day() As String
            Get
                Return ResourceManager.GetString("Day", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Kilogram() As String
            Get
                Return ResourceManager.GetString("Kilogram", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Liter() As String
            Get
                Return ResourceManager.GetString("Liter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Meter() As String
            Get
                Return ResourceManager.GetString("Meter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Month() As String
            Get
                Return ResourceManager.GetString("Month", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property None() As String
            Get
                Return ResourceManager.GetString("None", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Piece() As String
            Get
                Return ResourceManager.GetString("Piece", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RunningMeter() As String
            Get
                Return ResourceManager.GetString("RunningMeter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SquareMeter() As String
            Get
                Return ResourceManager.GetString("SquareMeter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Year() As String
            Get
                Return ResourceManager.GetString("Year", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
