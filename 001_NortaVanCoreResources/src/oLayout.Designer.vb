
'''<summary>
'''  Μία δυνατά ενοποιημένη κλάση πόρων, η οποία χρησιμοποιείται για αναζήτηση ενεσωματωμένων συμβολοσειρών, αντικ.κλπ.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class oLayout
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Επιστρέφει την προσωρινά αποθηκευμένη κλάση ResourceManager που χρησιμοποιείται από αυτήν την κλάση.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.oLayout", GetType(oLayout).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Παρακάμπτει την ιδιότητα CurrentUICulture του τρέχοντος νήματος για όλες
    '''  τις αναζητήσεις πόρων χρησιμοποιώντας αυτήν την κλάση ενός ισχυρού τύπου πόρων.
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
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_AvailableEditors() As String
        Get
            Return ResourceManager.GetString("Caption_AvailableEditors", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_Infos() As String
        Get
            Return ResourceManager.GetString("Caption_Infos", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_Layout_AvailableViews() As String
        Get
            Return ResourceManager.GetString("Caption_Layout_AvailableViews", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_Layout_Edit() As String
        Get
            Return ResourceManager.GetString("Caption_Layout_Edit", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_Layout_Format() As String
        Get
            Return ResourceManager.GetString("Caption_Layout_Format", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_Layout_Save() As String
        Get
            Return ResourceManager.GetString("Caption_Layout_Save", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_Layout_SaveAs() As String
        Get
            Return ResourceManager.GetString("Caption_Layout_SaveAs", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_Layout_ShowInfos() As String
        Get
            Return ResourceManager.GetString("Caption_Layout_ShowInfos", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Caption_SaveLayoutAsDialogFileTypes() As String
        Get
            Return ResourceManager.GetString("Caption_SaveLayoutAsDialogFileTypes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Message_FileNotFound() As String
        Get
            Return ResourceManager.GetString("Message_FileNotFound", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Αναζητά μια προσαρμοσμένη συμβολοσειρά που ορίζεται στο αρχείο πόρων.
    '''</summary>
    Public Shared ReadOnly Property Message_Title_Layout() As String
        Get
            Return ResourceManager.GetString("Message_Title_Layout", resourceCulture)
        End Get
    End Property
End Class
