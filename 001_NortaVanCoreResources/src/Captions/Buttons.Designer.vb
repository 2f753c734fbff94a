Option Strict On
Option Explicit On


Namespace Captions
    
    '''<summary>
    '''  Α κλάση πόρου σύμβασης, για αναζήτηση καθορισμένων συμβολοσειρών, ελεγμένων ως προς τον τύπο, κτλ.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class Buttons
        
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
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.Buttons", GetType(Buttons).Assembly)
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
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property Add() As String
            Get
                Return ResourceManager.GetString("Add", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Address() As String
            Get
                Return ResourceManager.GetString("Address", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Apply() As String
            Get
                Return ResourceManager.GetString("Apply", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Attachment() As String
            Get
                Return ResourceManager.GetString("Attachment", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Backward() As String
            Get
                Return ResourceManager.GetString("Backward", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Calculate() As String
            Get
                Return ResourceManager.GetString("Calculate", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Calendar() As String
            Get
                Return ResourceManager.GetString("Calendar", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Cancel() As String
            Get
                Return ResourceManager.GetString("Cancel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Close() As String
            Get
                Return ResourceManager.GetString("Close", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Copy() As String
            Get
                Return ResourceManager.GetString("Copy", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Delete() As String
            Get
                Return ResourceManager.GetString("Delete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Design() As String
            Get
                Return ResourceManager.GetString("Design", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Edit() As String
            Get
                Return ResourceManager.GetString("Edit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Export() As String
            Get
                Return ResourceManager.GetString("Export", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ExportToXLSX() As String
            Get
                Return ResourceManager.GetString("ExportToXLSX", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Find() As String
            Get
                Return ResourceManager.GetString("Find", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Forward() As String
            Get
                Return ResourceManager.GetString("Forward", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property History() As String
            Get
                Return ResourceManager.GetString("History", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Import() As String
            Get
                Return ResourceManager.GetString("Import", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Invoice() As String
            Get
                Return ResourceManager.GetString("Invoice", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Labels() As String
            Get
                Return ResourceManager.GetString("Labels", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Lock() As String
            Get
                Return ResourceManager.GetString("Lock", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Mail() As String
            Get
                Return ResourceManager.GetString("Mail", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Mapit() As String
            Get
                Return ResourceManager.GetString("Mapit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Match() As String
            Get
                Return ResourceManager.GetString("Match", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Note() As String
            Get
                Return ResourceManager.GetString("Note", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Open() As String
            Get
                Return ResourceManager.GetString("Open", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Phone() As String
            Get
                Return ResourceManager.GetString("Phone", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Photo() As String
            Get
                Return ResourceManager.GetString("Photo", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Photos() As String
            Get
                Return ResourceManager.GetString("Photos", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Preview() As String
            Get
                Return ResourceManager.GetString("Preview", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Print() As String
            Get
                Return ResourceManager.GetString("Print", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Quicklook() As String
            Get
                Return ResourceManager.GetString("Quicklook", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Refresh() As String
            Get
                Return ResourceManager.GetString("Refresh", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Reminder() As String
            Get
                Return ResourceManager.GetString("Reminder", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Route() As String
            Get
                Return ResourceManager.GetString("Route", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Save() As String
            Get
                Return ResourceManager.GetString("Save", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Send() As String
            Get
                Return ResourceManager.GetString("Send", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Settings() As String
            Get
                Return ResourceManager.GetString("Settings", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Sms() As String
            Get
                Return ResourceManager.GetString("Sms", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Sort() As String
            Get
                Return ResourceManager.GetString("Sort", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Tools() As String
            Get
                Return ResourceManager.GetString("Tools", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Transformation() As String
            Get
                Return ResourceManager.GetString("Transformation", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Unlock() As String
            Get
                Return ResourceManager.GetString("Unlock", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Update() As String
            Get
                Return ResourceManager.GetString("Update", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Wizard() As String
            Get
                Return ResourceManager.GetString("Wizard", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
