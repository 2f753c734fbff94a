Option Strict On
Option Explicit On


Namespace Enumerations
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class FeaturesDescriptions
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.FeaturesDescriptions", GetType(FeaturesDescriptions).Assembly)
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
        
        Public Shared ReadOnly Property Accounting() As String
            Get
                Return ResourceManager.GetString("Accounting", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Advances() As String
            Get
                Return ResourceManager.GetString("Advances", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Budget() As String
            Get
                Return ResourceManager.GetString("Budget", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property BulkSMS() As String
            Get
                Return ResourceManager.GetString("BulkSMS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Carpets() As String
            Get
                Return ResourceManager.GetString("Carpets", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CleaningCompanies() As String
            Get
                Return ResourceManager.GetString("CleaningCompanies", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Commercial() As String
            Get
                Return ResourceManager.GetString("Commercial", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CostAccounting() As String
            Get
                Return ResourceManager.GetString("CostAccounting", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Coupons() As String
            Get
                Return ResourceManager.GetString("Coupons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Crm() As String
            Get
                Return ResourceManager.GetString("Crm", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DryClean() As String
            Get
                Return ResourceManager.GetString("DryClean", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property EsEx() As String
            Get
                Return ResourceManager.GetString("EsEx", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GoogleMaps() As String
            Get
                Return ResourceManager.GetString("GoogleMaps", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Messurements() As String
            Get
                Return ResourceManager.GetString("Messurements", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MobilePoint() As String
            Get
                Return ResourceManager.GetString("MobilePoint", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NgiMaps() As String
            Get
                Return ResourceManager.GetString("NgiMaps", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property None() As String
            Get
                Return ResourceManager.GetString("None", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Offers() As String
            Get
                Return ResourceManager.GetString("Offers", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Payroll() As String
            Get
                Return ResourceManager.GetString("Payroll", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Petrol() As String
            Get
                Return ResourceManager.GetString("Petrol", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PLC() As String
            Get
                Return ResourceManager.GetString("PLC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Retail() As String
            Get
                Return ResourceManager.GetString("Retail", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RoutePlanning() As String
            Get
                Return ResourceManager.GetString("RoutePlanning", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SMS() As String
            Get
                Return ResourceManager.GetString("SMS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Storages() As String
            Get
                Return ResourceManager.GetString("Storages", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Support() As String
            Get
                Return ResourceManager.GetString("Support", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Voip() As String
            Get
                Return ResourceManager.GetString("Voip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property WordPad() As String
            Get
                Return ResourceManager.GetString("WordPad", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property WorkSheets() As String
            Get
                Return ResourceManager.GetString("WorkSheets", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
