' Configures XPO's global data access for a SQL Server database from one fixed connection string.
' Connect must run before sessions that rely on XpoDefault are created: it installs either a
' thread-safe data layer built from a metadata dictionary pre-filled with the two class lists, or
' a default layer that gathers metadata as classes are first used, and then clears the default
' session. The remaining functions hand out providers and layers for the same connection string
' without changing global state, and the two getters return copies of the type lists.
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata


Public Class ConnectionHelper
    ''' <summary>
    ''' Uses the MSSqlServer provider against the local default instance with Windows
    ''' authentication; every member here reads this constant, so changing it moves all connections.
    ''' </summary>
    Public Const ConnectionString As String = "XpoProvider=MSSqlServer;data source=(local);integrated security=SSPI;initial catalog=NewDB"

    ''' <summary>
    ''' Each persistent class the thread-safe layer serves belongs in this list, because
    ''' ThreadSafeDataLayer expects its dictionary to be complete when it is constructed.
    ''' </summary>
    Private Shared persistentTypes() As Type = New Type() {GetType(Customer), GetType(Appointment), GetType(Invoice), GetType(Carpet), GetType(Pricelist), GetType(Categorie), GetType(Service), GetType(Receipt), GetType(Shelf), GetType(Profession), GetType(Region), GetType(TaxOffice), GetType(Task), GetType(Floor), GetType(Route), GetType(Truck), GetType(City), GetType(Delivery), GetType(Incoming), GetType(Outgoing), GetType(HourGroup), GetType(Price), GetType(Advertisement), GetType(DocumentType), GetType(DocumentSerie), GetType(Municipality), GetType(VoipAccount), GetType(CallLog), GetType(AppType), GetType(AppDocs), GetType(Note), GetType(Sale), GetType(ScannedCarpet), GetType(Query), GetType(Container), GetType(Account), GetType(EmailAccount), GetType(SmsAccount), GetType(DocsPerSerie), GetType(SavedDoc), GetType(Employee), GetType(MessageTemplate), GetType(Campain), GetType(Message), GetType(SmsCampain), GetType(SmsMessage), GetType(RouteCampain), GetType(AppMessage), GetType(Warehouse), GetType(DiscountRule), GetType(Color), GetType(Size), GetType(IncomingPrep), GetType(TaxRate), GetType(Assignment), GetType(AssignmentType), GetType(NoteTemplate), GetType(Excel), GetType(Word), GetType(Obligation), GetType(FinancialObligation), GetType(RoutePlan), GetType(RoutePlanDetail), GetType(Roll), GetType(Log), GetType(SignLog), GetType(AlgoBoxLog), GetType(Company), GetType(Collaborator), GetType(Branch), GetType(Device), GetType(FiscalPrinter), GetType(Printer), GetType(Sector), GetType(ServiceDelivery), GetType(ServiceReceipt), GetType(ServiceDeliveryDetail), GetType(ServiceReceiptDetail), GetType(PlcRemark), GetType(RouteDetail), GetType(ATM), GetType(PC), GetType(Mobile), GetType(Exchange), GetType(xInvoice), GetType(xInvoiceDetails), GetType(MoneyShipment), GetType(CustomField), GetType(Expense), GetType(ExpenseCategory), GetType(DeviceOwner), GetType(Bank), GetType(Issue), GetType(Project), GetType(Version), GetType(SupportIssue), GetType(IssueType), GetType(xxInvoice), GetType(xxInvoiceDetail), GetType(xInventory), GetType(HttpLog), GetType(PlcField), GetType(PaymentMethod), GetType(SystemTask), GetType(HttpResult), GetType(HttpRequest), GetType(TruckLocation), GetType(Evaluation), GetType(AppTask), GetType(Address), GetType(RelatedCustomer), GetType(Polygon), GetType(Dashboard), GetType(PLC), GetType(File), GetType(Sqlite), GetType(Item), GetType(SaleItem), GetType(dbConnection), GetType(Purchase), GetType(PurchaseItem), GetType(User), GetType(UserTableRight), GetType(UserContainerRights), GetType(WebAddress), GetType(UserBranch), GetType(UserCollaborator), GetType(UserCity), GetType(TruckRoll), GetType(ItemCategory), GetType(ItemSubCategory), GetType(UserRole), GetType(SipLog), GetType(PcRoll), GetType(Quality), GetType(Department), GetType(ShippingPurpose), GetType(ShippingMethod), GetType(MailLog), GetType(SmsLog), GetType(IssueTask), GetType(IssueMember), GetType(DocuTypeMatch), GetType(MyDataLog), GetType(CarpetRemark), GetType(DefaultDoc), GetType(InterTrans), GetType(InterTransItem), GetType(Payment), GetType(PlcLog), GetType(DependentItem), GetType(CompanyBank), GetType(MyDataLogTransmittedDocs), GetType(MyDataLogIncomes), GetType(CustomColumns), GetType(Budget), GetType(POS), GetType(Contract), GetType(ExtraCharge), GetType(ContractItem), GetType(PreOrder), GetType(iPayment), GetType(ACQuirer), GetType(BankAccount), GetType(ACQuirerLog), GetType(ContractDetail), GetType(CardSignLog), GetType(Installment), GetType(Tracking), GetType(AppRestriction), GetType(PLC_Field), GetType(View), GetType(ViewProperty)}

    ''' <summary>
    ''' Classes not stored on their own whose class info the persistent classes still need, such as
    ''' the Auxiliary base of Categorie and City, so they are registered in the dictionary as well.
    ''' </summary>
    Private Shared nonPersistentTypes() As Type = New Type() {GetType(Auxiliary), GetType(DocumentCopies)}

    Public Shared Function GetPersistentTypes() As Type()
        ' Copying keeps callers from altering the shared array that Connect reads; the upper bound
        ' is Length - 1, so an empty list yields an empty array.
        Dim theTypes(persistentTypes.Length - 1) As Type
        Array.Copy(persistentTypes, theTypes, persistentTypes.Length)
        Return theTypes
    End Function

    Public Shared Function GetNonPersistentTypes() As Type()
        Dim theTypes(nonPersistentTypes.Length - 1) As Type
        Array.Copy(nonPersistentTypes, theTypes, nonPersistentTypes.Length)
        Return theTypes
    End Function

    Public Shared Sub Connect(ByVal autoCreationOption As AutoCreateOption, Optional ByVal threadSafe As Boolean = False)
        If threadSafe Then
            Dim store As IDataStore = XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
            Dim dict As New ReflectionDictionary()
            ' GetDataStoreSchema registers class info for the persistent types and
            ' CollectClassInfos adds the non-persistent ones, both before the layer is built from
            ' the dictionary.
            dict.GetDataStoreSchema(persistentTypes)
            dict.CollectClassInfos(nonPersistentTypes)
            XpoDefault.DataLayer = New ThreadSafeDataLayer(dict, store)
        Else
            ' This path lets XPO build its own layer and collect metadata on demand, so the type
            ' lists are not used here.
            XpoDefault.DataLayer = XpoDefault.GetDataLayer(ConnectionString, autoCreationOption)
        End If
        ' Clearing the default session keeps a session tied to an earlier data layer from being
        ' reused; sessions created afterwards pick up the newly installed XpoDefault.DataLayer.
        XpoDefault.Session = Nothing

    End Sub

    Public Shared Function GetConnectionProvider(ByVal autoCreationOption As AutoCreateOption) As IDataStore
        Return XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
    End Function

    ''' <summary>
    ''' This overload also hands back, through the ByRef array, the objects the caller has to
    ''' dispose when disconnecting.
    ''' </summary>
    Public Shared Function GetConnectionProvider(ByVal autoCreationOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect As IDisposable()) As IDataStore
        Return XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption, objectsToDisposeOnDisconnect)
    End Function

    ''' <summary>
    ''' Returns a new data layer without installing it in XpoDefault, unlike Connect.
    ''' </summary>
    Public Shared Function GetDataLayer(ByVal autoCreationOption As AutoCreateOption) As IDataLayer
        Return XpoDefault.GetDataLayer(ConnectionString, autoCreationOption)
    End Function
End Class
