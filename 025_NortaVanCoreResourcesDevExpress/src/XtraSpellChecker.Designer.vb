'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Public Class XtraSpellChecker

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    Friend Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraSpellChecker", GetType(XtraSpellChecker).Assembly)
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

    Public Shared ReadOnly Property ListBoxNoSuggestions() As String
        Get
            Return ResourceManager.GetString("ListBoxNoSuggestions", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MnuAddtoDictionaryCaption() As String
        Get
            Return ResourceManager.GetString("MnuAddtoDictionaryCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MnuDeleteRepeatedWord() As String
        Get
            Return ResourceManager.GetString("MnuDeleteRepeatedWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MnuIgnoreAllItemCaption() As String
        Get
            Return ResourceManager.GetString("MnuIgnoreAllItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MnuIgnoreRepeatedWord() As String
        Get
            Return ResourceManager.GetString("MnuIgnoreRepeatedWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MnuItemCaption() As String
        Get
            Return ResourceManager.GetString("MnuItemCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MnuNoSuggestionsCaption() As String
        Get
            Return ResourceManager.GetString("MnuNoSuggestionsCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgBoxCaption() As String
        Get
            Return ResourceManager.GetString("MsgBoxCaption", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgBoxCheckNotSelectedText() As String
        Get
            Return ResourceManager.GetString("MsgBoxCheckNotSelectedText", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgBoxFinishCheck() As String
        Get
            Return ResourceManager.GetString("MsgBoxFinishCheck", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgCanUseCurrentWord() As String
        Get
            Return ResourceManager.GetString("MsgCanUseCurrentWord", resourceCulture)
        End Get
    End Property

    Public Shared ReadOnly Property MsgNotLoadedDictionaryException() As String
        Get
            Return ResourceManager.GetString("MsgNotLoadedDictionaryException", resourceCulture)
        End Get
    End Property
End Class
