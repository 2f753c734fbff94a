Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class ServiceTypes
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.ServiceTypes", GetType(ServiceTypes).Assembly)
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
        
        Public Shared ReadOnly Property Unknown() As String
            Get
                Return ResourceManager.GetString("Unknown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Basic() As String
            Get
                Return ResourceManager.GetString("Basic", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Body() As String
            Get
                Return ResourceManager.GetString("Body", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Border() As String
            Get
                Return ResourceManager.GetString("Border", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Extra() As String
            Get
                Return ResourceManager.GetString("Extra", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Addition() As String
            Get
                Return ResourceManager.GetString("Addition", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Annex() As String
            Get
                Return ResourceManager.GetString("Annex", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Carpet() As String
            Get
                Return ResourceManager.GetString("Carpet", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CarpetCleaning() As String
            Get
                Return ResourceManager.GetString("CarpetCleaning", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CarpetExtra() As String
            Get
                Return ResourceManager.GetString("CarpetExtra", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CarpetTask() As String
            Get
                Return ResourceManager.GetString("CarpetTask", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Carpets() As String
            Get
                Return ResourceManager.GetString("Carpets", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Cleaning() As String
            Get
                Return ResourceManager.GetString("Cleaning", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Clone() As String
            Get
                Return ResourceManager.GetString("Clone", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Collections() As String
            Get
                Return ResourceManager.GetString("Collections", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Cover() As String
            Get
                Return ResourceManager.GetString("Cover", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Curtains() As String
            Get
                Return ResourceManager.GetString("Curtains", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DryCleaning() As String
            Get
                Return ResourceManager.GetString("DryCleaning", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property FixedService() As String
            Get
                Return ResourceManager.GetString("FixedService", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Garnish() As String
            Get
                Return ResourceManager.GetString("Garnish", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ItemRepair() As String
            Get
                Return ResourceManager.GetString("ItemRepair", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Laundering() As String
            Get
                Return ResourceManager.GetString("Laundering", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property M2() As String
            Get
                Return ResourceManager.GetString("M2", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Main() As String
            Get
                Return ResourceManager.GetString("Main", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MainService() As String
            Get
                Return ResourceManager.GetString("MainService", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Mending() As String
            Get
                Return ResourceManager.GetString("Mending", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Movements() As String
            Get
                Return ResourceManager.GetString("Movements", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property OnSite() As String
            Get
                Return ResourceManager.GetString("OnSite", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Other() As String
            Get
                Return ResourceManager.GetString("Other", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Piece() As String
            Get
                Return ResourceManager.GetString("Piece", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PileCleaning() As String
            Get
                Return ResourceManager.GetString("PileCleaning", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Preparation() As String
            Get
                Return ResourceManager.GetString("Preparation", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Reject() As String
            Get
                Return ResourceManager.GetString("Reject", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Repair() As String
            Get
                Return ResourceManager.GetString("Repair", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Repair_A() As String
            Get
                Return ResourceManager.GetString("Repair_A", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Repair_B() As String
            Get
                Return ResourceManager.GetString("Repair_B", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Secondary() As String
            Get
                Return ResourceManager.GetString("Secondary", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ServiceLine() As String
            Get
                Return ResourceManager.GetString("ServiceLine", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Special() As String
            Get
                Return ResourceManager.GetString("Special", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Stains() As String
            Get
                Return ResourceManager.GetString("Stains", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Storage() As String
            Get
                Return ResourceManager.GetString("Storage", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UnitPerBag() As String
            Get
                Return ResourceManager.GetString("UnitPerBag", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UnitPerCarpet() As String
            Get
                Return ResourceManager.GetString("UnitPerCarpet", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UnitPerCategory() As String
            Get
                Return ResourceManager.GetString("UnitPerCategory", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UnitSpecific() As String
            Get
                Return ResourceManager.GetString("UnitSpecific", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Wash() As String
            Get
                Return ResourceManager.GetString("Wash", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property XtraCharges() As String
            Get
                Return ResourceManager.GetString("XtraCharges", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
