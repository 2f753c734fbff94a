
'''<summary>
'''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class TableImages
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.TableImages", GetType(TableImages).Assembly)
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
    
    Public Shared ReadOnly Property AlgoBoxLogs() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("AlgoBoxLogs", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Appointments() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Appointments", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Banks() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Banks", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property CallLogs() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("CallLogs", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Carpets() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Carpets", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Cities() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Cities", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Customers() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Customers", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Deliveries() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Deliveries", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Invoices() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Invoices", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Items() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Items", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Logs() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Logs", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Messages() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Messages", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Pricelists() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Pricelists", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Receipts() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Receipts", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property Sales() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Sales", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property SipLogs() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("SipLogs", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public Shared ReadOnly Property SmsMessages() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("SmsMessages", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
End Class
