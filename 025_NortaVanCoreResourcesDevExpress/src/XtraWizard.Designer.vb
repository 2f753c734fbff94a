Option Strict On
Option Explicit On


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class XtraWizard
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  返回这个类使用的缓存的 ResourceManager 实例。
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraWizard", GetType(XtraWizard).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  使用这个强类型资源类，为所有资源查找
    '''  重写当前线程的 CurrentUICulture 属性。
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
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property CancelText() As String
        Get
            Return ResourceManager.GetString("CancelText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property CaptionError() As String
        Get
            Return ResourceManager.GetString("CaptionError", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property CompletionPageFinishText() As String
        Get
            Return ResourceManager.GetString("CompletionPageFinishText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property CompletionPageProceedText() As String
        Get
            Return ResourceManager.GetString("CompletionPageProceedText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property CompletionPageTitleText() As String
        Get
            Return ResourceManager.GetString("CompletionPageTitleText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property FinishText() As String
        Get
            Return ResourceManager.GetString("FinishText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property HelpText() As String
        Get
            Return ResourceManager.GetString("HelpText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property InteriorPageTitleText() As String
        Get
            Return ResourceManager.GetString("InteriorPageTitleText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property NextText() As String
        Get
            Return ResourceManager.GetString("NextText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property PageDescriptionText() As String
        Get
            Return ResourceManager.GetString("PageDescriptionText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property PreviousText() As String
        Get
            Return ResourceManager.GetString("PreviousText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property WelcomePageIntroductionText() As String
        Get
            Return ResourceManager.GetString("WelcomePageIntroductionText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property WelcomePageProceedText() As String
        Get
            Return ResourceManager.GetString("WelcomePageProceedText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property WelcomePageTitleText() As String
        Get
            Return ResourceManager.GetString("WelcomePageTitleText", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  查找 System.String 类型的本地化资源。
    '''</summary>
    Public Shared ReadOnly Property WizardTitle() As String
        Get
            Return ResourceManager.GetString("WizardTitle", resourceCulture)
        End Get
    End Property
End Class
