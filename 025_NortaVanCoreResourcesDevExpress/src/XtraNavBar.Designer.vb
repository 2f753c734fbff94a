Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraNavBar
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraNavBar", GetType(XtraNavBar).Assembly)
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
    
    Public Shared ReadOnly Property NavPaneChevronHint() As String
        Get
            Return ResourceManager.GetString("NavPaneChevronHint", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneMenuAddRemoveButtons() As String
        Get
            Return ResourceManager.GetString("NavPaneMenuAddRemoveButtons", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneMenuPaneOptions() As String
        Get
            Return ResourceManager.GetString("NavPaneMenuPaneOptions", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneMenuShowFewerButtons() As String
        Get
            Return ResourceManager.GetString("NavPaneMenuShowFewerButtons", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneMenuShowMoreButtons() As String
        Get
            Return ResourceManager.GetString("NavPaneMenuShowMoreButtons", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneOptionsFormCancel() As String
        Get
            Return ResourceManager.GetString("NavPaneOptionsFormCancel", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneOptionsFormDescription() As String
        Get
            Return ResourceManager.GetString("NavPaneOptionsFormDescription", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneOptionsFormFont() As String
        Get
            Return ResourceManager.GetString("NavPaneOptionsFormFont", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneOptionsFormMoveDown() As String
        Get
            Return ResourceManager.GetString("NavPaneOptionsFormMoveDown", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneOptionsFormMoveUp() As String
        Get
            Return ResourceManager.GetString("NavPaneOptionsFormMoveUp", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneOptionsFormOk() As String
        Get
            Return ResourceManager.GetString("NavPaneOptionsFormOk", resourceCulture)
        End Get
    End Property
    
    Public Shared ReadOnly Property NavPaneOptionsFormReset() As String
        Get
            Return ResourceManager.GetString("NavPaneOptionsFormReset", resourceCulture)
        End Get
    End Property
End Class
