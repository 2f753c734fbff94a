Option Strict On
Option Explicit On

Namespace My.Resources
'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
Public Class Tables
    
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
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Win.dbMigration.Tables", GetType(Tables).Assembly)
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
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Accounts() As String
        Get
            Return ResourceManager.GetString("Accounts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Advertisements() As String
        Get
            Return ResourceManager.GetString("Advertisements", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property AppDocuments() As String
        Get
            Return ResourceManager.GetString("AppDocuments", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property AppItems() As String
        Get
            Return ResourceManager.GetString("AppItems", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Appointments() As String
        Get
            Return ResourceManager.GetString("Appointments", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property AppTypes() As String
        Get
            Return ResourceManager.GetString("AppTypes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Assignments() As String
        Get
            Return ResourceManager.GetString("Assignments", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property AssignmentTypes() As String
        Get
            Return ResourceManager.GetString("AssignmentTypes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ATMs() As String
        Get
            Return ResourceManager.GetString("ATMs", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Banks() As String
        Get
            Return ResourceManager.GetString("Banks", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Branches() As String
        Get
            Return ResourceManager.GetString("Branches", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property CallLogs() As String
        Get
            Return ResourceManager.GetString("CallLogs", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Campains() As String
        Get
            Return ResourceManager.GetString("Campains", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Carpets() As String
        Get
            Return ResourceManager.GetString("Carpets", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Categories() As String
        Get
            Return ResourceManager.GetString("Categories", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property CheckIn() As String
        Get
            Return ResourceManager.GetString("CheckIn", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Cities() As String
        Get
            Return ResourceManager.GetString("Cities", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Collaborators() As String
        Get
            Return ResourceManager.GetString("Collaborators", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Colors() As String
        Get
            Return ResourceManager.GetString("Colors", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Companies() As String
        Get
            Return ResourceManager.GetString("Companies", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Customers() As String
        Get
            Return ResourceManager.GetString("Customers", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property CustomFields() As String
        Get
            Return ResourceManager.GetString("CustomFields", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Defaults() As String
        Get
            Return ResourceManager.GetString("Defaults", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Deliveries() As String
        Get
            Return ResourceManager.GetString("Deliveries", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DeviceOwners() As String
        Get
            Return ResourceManager.GetString("DeviceOwners", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Devices() As String
        Get
            Return ResourceManager.GetString("Devices", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DiscountRules() As String
        Get
            Return ResourceManager.GetString("DiscountRules", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DocsPerSeries() As String
        Get
            Return ResourceManager.GetString("DocsPerSeries", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DocumentSeries() As String
        Get
            Return ResourceManager.GetString("DocumentSeries", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property DocumentTypes() As String
        Get
            Return ResourceManager.GetString("DocumentTypes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property EmailAccounts() As String
        Get
            Return ResourceManager.GetString("EmailAccounts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Excels() As String
        Get
            Return ResourceManager.GetString("Excels", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Exchanges() As String
        Get
            Return ResourceManager.GetString("Exchanges", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Expenses() As String
        Get
            Return ResourceManager.GetString("Expenses", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FinalTasks() As String
        Get
            Return ResourceManager.GetString("FinalTasks", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FinancialObligations() As String
        Get
            Return ResourceManager.GetString("FinancialObligations", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property FiscalPrinters() As String
        Get
            Return ResourceManager.GetString("FiscalPrinters", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Floors() As String
        Get
            Return ResourceManager.GetString("Floors", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property HourGroups() As String
        Get
            Return ResourceManager.GetString("HourGroups", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property HttpLogs() As String
        Get
            Return ResourceManager.GetString("HttpLogs", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Incomings() As String
        Get
            Return ResourceManager.GetString("Incomings", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Inventories() As String
        Get
            Return ResourceManager.GetString("Inventories", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Invoices() As String
        Get
            Return ResourceManager.GetString("Invoices", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Issues() As String
        Get
            Return ResourceManager.GetString("Issues", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property IssueTypes() As String
        Get
            Return ResourceManager.GetString("IssueTypes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Locations() As String
        Get
            Return ResourceManager.GetString("Locations", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property MatchedRolls() As String
        Get
            Return ResourceManager.GetString("MatchedRolls", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Messages() As String
        Get
            Return ResourceManager.GetString("Messages", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property MessageTemplates() As String
        Get
            Return ResourceManager.GetString("MessageTemplates", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Mobiles() As String
        Get
            Return ResourceManager.GetString("Mobiles", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property MoneyShipments() As String
        Get
            Return ResourceManager.GetString("MoneyShipments", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Municipalities() As String
        Get
            Return ResourceManager.GetString("Municipalities", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Notes() As String
        Get
            Return ResourceManager.GetString("Notes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property NoteTemplates() As String
        Get
            Return ResourceManager.GetString("NoteTemplates", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Obligations() As String
        Get
            Return ResourceManager.GetString("Obligations", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Outgoings() As String
        Get
            Return ResourceManager.GetString("Outgoings", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PackedCarpets() As String
        Get
            Return ResourceManager.GetString("PackedCarpets", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PaymentMethods() As String
        Get
            Return ResourceManager.GetString("PaymentMethods", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PCs() As String
        Get
            Return ResourceManager.GetString("PCs", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Plans() As String
        Get
            Return ResourceManager.GetString("Plans", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PlcFields() As String
        Get
            Return ResourceManager.GetString("PlcFields", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property PlcRemarks() As String
        Get
            Return ResourceManager.GetString("PlcRemarks", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Pricelists() As String
        Get
            Return ResourceManager.GetString("Pricelists", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Prices() As String
        Get
            Return ResourceManager.GetString("Prices", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Printers() As String
        Get
            Return ResourceManager.GetString("Printers", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Professions() As String
        Get
            Return ResourceManager.GetString("Professions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Projects() As String
        Get
            Return ResourceManager.GetString("Projects", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Queries() As String
        Get
            Return ResourceManager.GetString("Queries", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Receipts() As String
        Get
            Return ResourceManager.GetString("Receipts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Regions() As String
        Get
            Return ResourceManager.GetString("Regions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Rolls() As String
        Get
            Return ResourceManager.GetString("Rolls", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property RouteCampain() As String
        Get
            Return ResourceManager.GetString("RouteCampain", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property RoutePlans() As String
        Get
            Return ResourceManager.GetString("RoutePlans", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property RoutePlansDetails() As String
        Get
            Return ResourceManager.GetString("RoutePlansDetails", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Routes() As String
        Get
            Return ResourceManager.GetString("Routes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Sales() As String
        Get
            Return ResourceManager.GetString("Sales", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ScannedCarpets() As String
        Get
            Return ResourceManager.GetString("ScannedCarpets", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Sectors() As String
        Get
            Return ResourceManager.GetString("Sectors", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ServiceDeliveries() As String
        Get
            Return ResourceManager.GetString("ServiceDeliveries", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ServiceReceipts() As String
        Get
            Return ResourceManager.GetString("ServiceReceipts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Services() As String
        Get
            Return ResourceManager.GetString("Services", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Shelves() As String
        Get
            Return ResourceManager.GetString("Shelves", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Shipments() As String
        Get
            Return ResourceManager.GetString("Shipments", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ShippingMethod() As String
        Get
            Return ResourceManager.GetString("ShippingMethod", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property ShippingPurpose() As String
        Get
            Return ResourceManager.GetString("ShippingPurpose", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Sizes() As String
        Get
            Return ResourceManager.GetString("Sizes", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SmsAccounts() As String
        Get
            Return ResourceManager.GetString("SmsAccounts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SmsCampains() As String
        Get
            Return ResourceManager.GetString("SmsCampains", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SmsMessages() As String
        Get
            Return ResourceManager.GetString("SmsMessages", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property SupportIssues() As String
        Get
            Return ResourceManager.GetString("SupportIssues", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Tasks() As String
        Get
            Return ResourceManager.GetString("Tasks", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property TaxOffices() As String
        Get
            Return ResourceManager.GetString("TaxOffices", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property TaxRates() As String
        Get
            Return ResourceManager.GetString("TaxRates", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Trucks() As String
        Get
            Return ResourceManager.GetString("Trucks", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Units() As String
        Get
            Return ResourceManager.GetString("Units", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Versions() As String
        Get
            Return ResourceManager.GetString("Versions", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property VoipAccounts() As String
        Get
            Return ResourceManager.GetString("VoipAccounts", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Warehouses() As String
        Get
            Return ResourceManager.GetString("Warehouses", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property Words() As String
        Get
            Return ResourceManager.GetString("Words", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property xInventories() As String
        Get
            Return ResourceManager.GetString("xInventories", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property xInvoices() As String
        Get
            Return ResourceManager.GetString("xInvoices", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property xInvoicesDetails() As String
        Get
            Return ResourceManager.GetString("xInvoicesDetails", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property xxInvoices() As String
        Get
            Return ResourceManager.GetString("xxInvoices", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Public Shared ReadOnly Property xxInvoicesDetails() As String
        Get
            Return ResourceManager.GetString("xxInvoicesDetails", resourceCulture)
        End Get
    End Property
End Class
End Namespace
