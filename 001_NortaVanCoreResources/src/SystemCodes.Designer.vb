Option Strict On
Option Explicit On

Imports System


'''<summary>
'''  Α κλάση πόρου σύμβασης, για αναζήτηση καθορισμένων συμβολοσειρών, ελεγμένων ως προς τον τύπο, κτλ.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
Friend Class SystemCodes
    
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
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.SystemCodes", GetType(SystemCodes).Assembly)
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
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Friend Shared ReadOnly Property Days_00() As String
        Get
            Return ResourceManager.GetString("Days_00", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Days_01() As String
        Get
            Return ResourceManager.GetString("Days_01", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Days_02() As String
        Get
            Return ResourceManager.GetString("Days_02", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Days_03() As String
        Get
            Return ResourceManager.GetString("Days_03", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Days_04() As String
        Get
            Return ResourceManager.GetString("Days_04", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Days_05() As String
        Get
            Return ResourceManager.GetString("Days_05", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Days_06() As String
        Get
            Return ResourceManager.GetString("Days_06", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Days_07() As String
        Get
            Return ResourceManager.GetString("Days_07", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Doc_Cancel() As String
        Get
            Return ResourceManager.GetString("Doc_Cancel", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Doc_Labels() As String
        Get
            Return ResourceManager.GetString("Doc_Labels", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Doc_Print() As String
        Get
            Return ResourceManager.GetString("Doc_Print", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Doc_Save() As String
        Get
            Return ResourceManager.GetString("Doc_Save", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property New_Delivery() As String
        Get
            Return ResourceManager.GetString("New_Delivery", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property New_Receipt() As String
        Get
            Return ResourceManager.GetString("New_Receipt", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property New_Sale() As String
        Get
            Return ResourceManager.GetString("New_Sale", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_000() As String
        Get
            Return ResourceManager.GetString("pay_000", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_005() As String
        Get
            Return ResourceManager.GetString("pay_005", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_010() As String
        Get
            Return ResourceManager.GetString("pay_010", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_015() As String
        Get
            Return ResourceManager.GetString("pay_015", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_020() As String
        Get
            Return ResourceManager.GetString("pay_020", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_025() As String
        Get
            Return ResourceManager.GetString("pay_025", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_030() As String
        Get
            Return ResourceManager.GetString("pay_030", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_035() As String
        Get
            Return ResourceManager.GetString("pay_035", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_040() As String
        Get
            Return ResourceManager.GetString("pay_040", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_045() As String
        Get
            Return ResourceManager.GetString("pay_045", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_050() As String
        Get
            Return ResourceManager.GetString("pay_050", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_055() As String
        Get
            Return ResourceManager.GetString("pay_055", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_060() As String
        Get
            Return ResourceManager.GetString("pay_060", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_065() As String
        Get
            Return ResourceManager.GetString("pay_065", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_070() As String
        Get
            Return ResourceManager.GetString("pay_070", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_075() As String
        Get
            Return ResourceManager.GetString("pay_075", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_080() As String
        Get
            Return ResourceManager.GetString("pay_080", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_085() As String
        Get
            Return ResourceManager.GetString("pay_085", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_090() As String
        Get
            Return ResourceManager.GetString("pay_090", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_095() As String
        Get
            Return ResourceManager.GetString("pay_095", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_100() As String
        Get
            Return ResourceManager.GetString("pay_100", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property pay_off() As String
        Get
            Return ResourceManager.GetString("pay_off", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Row_Delete() As String
        Get
            Return ResourceManager.GetString("Row_Delete", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Row_Next() As String
        Get
            Return ResourceManager.GetString("Row_Next", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Row_Prev() As String
        Get
            Return ResourceManager.GetString("Row_Prev", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Row_Select() As String
        Get
            Return ResourceManager.GetString("Row_Select", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Unknown() As String
        Get
            Return ResourceManager.GetString("Unknown", resourceCulture)
        End Get
    End Property
End Class
