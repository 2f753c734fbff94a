Option Strict On
Option Explicit On

Namespace Images
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Class iCarpetStateImages

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.iCarpetStateImages", GetType(iCarpetStateImages).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    Public Shared ReadOnly Property DifferentData() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("DifferentData", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property DifferentPosition() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("DifferentPosition", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property Identical() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Identical", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property Invoiced() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Invoiced", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property KeepingProblem() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("KeepingProblem", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property Locked() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Locked", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property MissingCarpet() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MissingCarpet", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property MissingData() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MissingData", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property MissingShelf() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("MissingShelf", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property Scheduled() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Scheduled", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property Unknown() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Unknown", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateBasics() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("UpdateBasics", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property UpdatedManualy() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("UpdatedManualy", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property UpdatePosition() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("UpdatePosition", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Public Shared ReadOnly Property UpdateServices() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("UpdateServices", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
End Class
End Namespace
