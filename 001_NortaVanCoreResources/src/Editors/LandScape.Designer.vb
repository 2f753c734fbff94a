Namespace Editors
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class LandScape
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.LandScape", GetType(LandScape).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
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
        
        Public Shared ReadOnly Property Appointments() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Appointments", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Carpets() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Carpets", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Categories() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Categories", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Cities() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Cities", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Customers() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Customers", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Floors() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Floors", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property HourGroups() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("HourGroups", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Pricelists() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Pricelists", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Professions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Professions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Receipts() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Receipts", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Regions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Regions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Routes() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Routes", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Shelves() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Shelves", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property TaxOffices() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("TaxOffices", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Public Shared ReadOnly Property Trucks() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Trucks", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
    End Class
End Namespace
