Option Strict On
Option Explicit On


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class Columns
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.Columns", GetType(Columns).Assembly)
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
    
    '''<summary>
    '''  Looks up a localized string similar to Ποσό Αποδοχής.
    '''</summary>
    Public Shared ReadOnly Property ACCEPTER() As String
        Get
            Return ResourceManager.GetString("ACCEPTER", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ενεργός.
    '''</summary>
    Public Shared ReadOnly Property ACTIVE() As String
        Get
            Return ResourceManager.GetString("ACTIVE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Διεύθυνση.
    '''</summary>
    Public Shared ReadOnly Property ADDRESS() As String
        Get
            Return ResourceManager.GetString("ADDRESS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Προκ. ΦΠΑ.
    '''</summary>
    Public Shared ReadOnly Property ADVANCE() As String
        Get
            Return ResourceManager.GetString("ADVANCE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Συ. Ποσό.
    '''</summary>
    Public Shared ReadOnly Property AGREEDPRICE() As String
        Get
            Return ResourceManager.GetString("AGREEDPRICE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Αξία Χαλιού.
    '''</summary>
    Public Shared ReadOnly Property CARPETVALUE() As String
        Get
            Return ResourceManager.GetString("CARPETVALUE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ημερ. Λήψης.
    '''</summary>
    Public Shared ReadOnly Property CHECKIN() As String
        Get
            Return ResourceManager.GetString("CHECKIN", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ημερ. Παράδοσης.
    '''</summary>
    Public Shared ReadOnly Property CHECKOUT() As String
        Get
            Return ResourceManager.GetString("CHECKOUT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Καθαρισμός.
    '''</summary>
    Public Shared ReadOnly Property CLEANING() As String
        Get
            Return ResourceManager.GetString("CLEANING", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Κωδικός.
    '''</summary>
    Public Shared ReadOnly Property CODE() As String
        Get
            Return ResourceManager.GetString("CODE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Χρώμα.
    '''</summary>
    Public Shared ReadOnly Property COLOR() As String
        Get
            Return ResourceManager.GetString("COLOR", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Μετρητής.
    '''</summary>
    Public Shared ReadOnly Property COUNTER() As String
        Get
            Return ResourceManager.GetString("COUNTER", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Δημ/γήθηκε.
    '''</summary>
    Public Shared ReadOnly Property CREATED() As String
        Get
            Return ResourceManager.GetString("CREATED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Περιγραφή.
    '''</summary>
    Public Shared ReadOnly Property DESCRIPTION() As String
        Get
            Return ResourceManager.GetString("DESCRIPTION", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Έκπτωση.
    '''</summary>
    Public Shared ReadOnly Property DISCOUNT() As String
        Get
            Return ResourceManager.GetString("DISCOUNT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ενεργοποιημένο.
    '''</summary>
    Public Shared ReadOnly Property ENABLED() As String
        Get
            Return ResourceManager.GetString("ENABLED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Όνομα.
    '''</summary>
    Public Shared ReadOnly Property FIRSTNAME() As String
        Get
            Return ResourceManager.GetString("FIRSTNAME", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Αποκτήθηκε από.
    '''</summary>
    Public Shared ReadOnly Property FOUNDAS() As String
        Get
            Return ResourceManager.GetString("FOUNDAS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ονοματεπώνυμo.
    '''</summary>
    Public Shared ReadOnly Property FULLNAME() As String
        Get
            Return ResourceManager.GetString("FULLNAME", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Οικιακό.
    '''</summary>
    Public Shared ReadOnly Property HOMEPHONE() As String
        Get
            Return ResourceManager.GetString("HOMEPHONE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Πληροφορίες.
    '''</summary>
    Public Shared ReadOnly Property HTMLINFOS() As String
        Get
            Return ResourceManager.GetString("HTMLINFOS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Εικονίδιο.
    '''</summary>
    Public Shared ReadOnly Property ICON() As String
        Get
            Return ResourceManager.GetString("ICON", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Προεπιλογή.
    '''</summary>
    Public Shared ReadOnly Property ISDEFAULT() As String
        Get
            Return ResourceManager.GetString("ISDEFAULT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Παραμονή.
    '''</summary>
    Public Shared ReadOnly Property KEEP() As String
        Get
            Return ResourceManager.GetString("KEEP", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Παραμένει.
    '''</summary>
    Public Shared ReadOnly Property KEEPING() As String
        Get
            Return ResourceManager.GetString("KEEPING", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Επώνυμo.
    '''</summary>
    Public Shared ReadOnly Property LASTNAME() As String
        Get
            Return ResourceManager.GetString("LASTNAME", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Χώρος.
    '''</summary>
    Public Shared ReadOnly Property LOCATION() As String
        Get
            Return ResourceManager.GetString("LOCATION", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Κινητό.
    '''</summary>
    Public Shared ReadOnly Property MOBILEPHONE() As String
        Get
            Return ResourceManager.GetString("MOBILEPHONE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Αριθμός.
    '''</summary>
    Public Shared ReadOnly Property NUMBER() As String
        Get
            Return ResourceManager.GetString("NUMBER", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to OID.
    '''</summary>
    Public Shared ReadOnly Property OID() As String
        Get
            Return ResourceManager.GetString("OID", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Σειρά.
    '''</summary>
    Public Shared ReadOnly Property ORDER() As String
        Get
            Return ResourceManager.GetString("ORDER", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Άλλο.
    '''</summary>
    Public Shared ReadOnly Property OTHERPHONE() As String
        Get
            Return ResourceManager.GetString("OTHERPHONE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Αποθηκευμένο.
    '''</summary>
    Public Shared ReadOnly Property PACKED() As String
        Get
            Return ResourceManager.GetString("PACKED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Τοποθετείται.
    '''</summary>
    Public Shared ReadOnly Property PLACED() As String
        Get
            Return ResourceManager.GetString("PLACED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Πολύγωνο.
    '''</summary>
    Public Shared ReadOnly Property POLYGON() As String
        Get
            Return ResourceManager.GetString("POLYGON", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Δημοσιευμένο.
    '''</summary>
    Public Shared ReadOnly Property PUBLISHED() As String
        Get
            Return ResourceManager.GetString("PUBLISHED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Παρατηρήσεις.
    '''</summary>
    Public Shared ReadOnly Property REMARKS() As String
        Get
            Return ResourceManager.GetString("REMARKS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ανα. Είσ..
    '''</summary>
    Public Shared ReadOnly Property REPAIRIN() As String
        Get
            Return ResourceManager.GetString("REPAIRIN", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Αναγκαί.
    '''</summary>
    Public Shared ReadOnly Property REPAIRING() As String
        Get
            Return ResourceManager.GetString("REPAIRING", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ανα. Εξ..
    '''</summary>
    Public Shared ReadOnly Property REPAIROUT() As String
        Get
            Return ResourceManager.GetString("REPAIROUT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Σειρά A/P.
    '''</summary>
    Public Shared ReadOnly Property SERIE() As String
        Get
            Return ResourceManager.GetString("SERIE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Μέγεθος.
    '''</summary>
    Public Shared ReadOnly Property SIZE() As String
        Get
            Return ResourceManager.GetString("SIZE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Τακτ.
    '''</summary>
    Public Shared ReadOnly Property SORT() As String
        Get
            Return ResourceManager.GetString("SORT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Συντόμευση.
    '''</summary>
    Public Shared ReadOnly Property SORTCUT() As String
        Get
            Return ResourceManager.GetString("SORTCUT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Εμβαδό.
    '''</summary>
    Public Shared ReadOnly Property SQUAREMETERS() As String
        Get
            Return ResourceManager.GetString("SQUAREMETERS", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Μεταφορικά.
    '''</summary>
    Public Shared ReadOnly Property TRANPORTATIONCHARGE() As String
        Get
            Return ResourceManager.GetString("TRANPORTATIONCHARGE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Τύπος.
    '''</summary>
    Public Shared ReadOnly Property TYPE() As String
        Get
            Return ResourceManager.GetString("TYPE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Μον.
    '''</summary>
    Public Shared ReadOnly Property UNIT() As String
        Get
            Return ResourceManager.GetString("UNIT", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Ενημ/ήθηκε.
    '''</summary>
    Public Shared ReadOnly Property UPDATED() As String
        Get
            Return ResourceManager.GetString("UPDATED", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Αξία.
    '''</summary>
    Public Shared ReadOnly Property VALUE() As String
        Get
            Return ResourceManager.GetString("VALUE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Εργασίας.
    '''</summary>
    Public Shared ReadOnly Property WORKPHONE() As String
        Get
            Return ResourceManager.GetString("WORKPHONE", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Χρόνος.
    '''</summary>
    Public Shared ReadOnly Property YEAR() As String
        Get
            Return ResourceManager.GetString("YEAR", resourceCulture)
        End Get
    End Property
End Class
