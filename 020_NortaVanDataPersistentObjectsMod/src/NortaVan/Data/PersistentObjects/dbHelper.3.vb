' Seeds the database with one placeholder row per lookup or master table, each keyed by
' Guid.Empty, so records elsewhere have a fixed fallback to point at. The single shared routine
' CheckForDefaults walks a fixed sequence of persistent types inside one UnitOfWork. For each type
' it looks up the Guid.Empty key, and only when nothing is found does it create the placeholder
' plus a Defaults row naming the table, then commit. Every block commits before the next starts,
' so later placeholders can reference earlier ones through the same unit of work, and a rerun adds
' only what is still missing. The order of the blocks therefore encodes the dependencies between
' placeholders.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions

Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects

Namespace Global.NortaVan.Data.PersistentObjects
Partial Public Class dbHelper


#Region "Defaults"
    Partial Public Class Defaults


        ''' <summary>
        ''' Can be called repeatedly. Each block runs only when its Guid.Empty lookup returns
        ''' Nothing, so with every placeholder present a call performs only lookups and commits
        ''' nothing. Equals(x, Nothing) resolves to the shared Object.Equals, which is True only
        ''' when the lookup found no object. Any exception reaches the caller. Placeholders
        ''' committed before the failure stay stored.
        ''' </summary>
        Public Shared Sub CheckForDefaults()
            ' The handler only rethrows, so the caller decides how a seeding failure is handled.
            ' Because the Using block sits inside the Try, the unit of work is disposed before the
            ' Catch runs.
            Try
                ' One unit of work is shared by all blocks. Objects created and committed in an
                ' earlier block remain loaded in it, so later GetObjectByKey calls for
                ' dependencies find them without a separate session. The data layer is the one
                ' reached through Session.
                Using uow As UnitOfWork = New UnitOfWork(Session.DataLayer)
                    'Default Department
                    If Equals(uow.GetObjectByKey(Of Department)(Guid.Empty), Nothing) Then
                        ' This shape repeats in every block below. OID is set explicitly to
                        ' Guid.Empty instead of a freshly generated key, and Counter starts at 0.
                        ' COLOR is the ARGB value of Color.Transparent, whose alpha channel is 0.
                        ' The local q is never read again; passing uow to the constructor is what
                        ' registers the object for saving on commit.
                        Dim q As Department = New Department(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        ' Each placeholder is paired with a Defaults row. Its Table string names
                        ' the table and its Value holds the placeholder key. The string is a
                        ' literal, so adding a new placeholder type also needs its own Defaults
                        ' line with the table name that readers of Defaults expect.
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Departments", .Value = Guid.Empty}
                        ' Committing per block persists this placeholder before the next lookup.
                        ' If a later block throws, this one and every earlier one are already
                        ' stored, and the next call creates only the ones still missing.
                        uow.CommitChanges()
                    End If

                    'Default ItemCategory
                    If Equals(uow.GetObjectByKey(Of ItemCategory)(Guid.Empty), Nothing) Then
                        ' The category is given Type TransactionCategory.Item. It must exist
                        ' before the ItemSubCategory block, which links to it by the same
                        ' Guid.Empty key.
                        Dim q As ItemCategory = New ItemCategory(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Type = TransactionCategory.Item}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "ItemCategories", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default ItemSubCategory
                    If Equals(uow.GetObjectByKey(Of ItemSubCategory)(Guid.Empty), Nothing) Then
                        ' The parent ItemCategory is fetched, not created. The previous block
                        ' guarantees it exists, either loaded from the database or just committed
                        ' in this unit of work. If the sub-category already exists, this whole
                        ' block is skipped and its stored parent link is not re-checked.
                        Dim q As ItemSubCategory = New ItemSubCategory(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .ItemCategory = uow.GetObjectByKey(Of ItemCategory)(Guid.Empty)}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "ItemSubCategories", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If


                    'Default User
                    If Equals(uow.GetObjectByKey(Of User)(Guid.Empty), Nothing) Then
                        ' The default user is created enabled, with the Administrator role and
                        ' OnFirstLogon False. Its name, password and e-mail are literal values
                        ' fixed in this line and are written only when no user with the Guid.Empty
                        ' key exists. A later run never overwrites them.
                        Dim q As User = New User(uow) With {.OID = Guid.Empty, .Counter = 0, .Name = "Admin", .Password = "CHANGE_ME_PASSWORD", .Enabled = True, .OnFirstLogon = False, .eMail = "admin@company.example", .Role = Core.General.UserRole.Administrator}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Users", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Device
                    If Equals(uow.GetObjectByKey(Of Device)(Guid.Empty), Nothing) Then
                        ' Unlike most placeholders here, the device is created with ENABLED False.
                        ' MultiBranch is also False.
                        Dim q As Device = New Device(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = False, .MultiBranch = False}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Devices", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Query
                    If Equals(uow.GetObjectByKey(Of Query)(Guid.Empty), Nothing) Then
                        ' The placeholder query has QueryTarget 0. Its DESCRIPTION is "--" rather
                        ' than the wording the other placeholders use.
                        Dim q As Query = New Query(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "--", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .QueryTarget = 0, .QueryTxt = ""}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Queries", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default PaymentMethod 
                    If Equals(uow.GetObjectByKey(Of PaymentMethod)(Guid.Empty), Nothing) Then
                        ' The payment method placeholder is stored disabled (ENABLED False), like
                        ' the device, shipping method and shipping purpose placeholders.
                        Dim q As PaymentMethod = New PaymentMethod(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = False}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "PaymentMethods", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Bank
                    If Equals(uow.GetObjectByKey(Of Bank)(Guid.Empty), Nothing) Then
                        ' The bank has no CODE assignment, unlike most placeholders here; only
                        ' DESCRIPTION, COLOR and ENABLED are set.
                        Dim q As Bank = New Bank(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Banks", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Evaluation
                    If Equals(uow.GetObjectByKey(Of Evaluation)(Guid.Empty), Nothing) Then
                        Dim q As Evaluation = New Evaluation(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Evaluations", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Municipality
                    If Equals(uow.GetObjectByKey(Of Municipality)(Guid.Empty), Nothing) Then
                        ' Lat and Lon are assigned as the strings "0", not numbers. The City,
                        ' Customer and Address placeholders follow the same form.
                        Dim q As Municipality = New Municipality(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Lat = "0", .Lon = "0"}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Municipalities", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default City
                    If Equals(uow.GetObjectByKey(Of City)(Guid.Empty), Nothing) Then
                        ' City must be committed before Region, Company and Branch, which all link
                        ' to it by Guid.Empty.
                        Dim q As City = New City(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Lat = "0", .Lon = "0"}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Cities", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Sector
                    If Equals(uow.GetObjectByKey(Of Sector)(Guid.Empty), Nothing) Then
                        ' Sector comes before Region, which reads it back by key in the next
                        ' block.
                        Dim q As Sector = New Sector(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Sectors", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Region
                    If Equals(uow.GetObjectByKey(Of Model.Region)(Guid.Empty), Nothing) Then
                        ' Region depends on three earlier blocks. City comes through the generic
                        ' lookup. Municipality and Sector come through the non-generic
                        ' GetObjectByKey(Type, Object) overload, which returns Object, so those
                        ' two assignments rely on Visual Basic's implicit conversion to the
                        ' property types. On a fresh database, moving this block above City,
                        ' Municipality or Sector would leave that link set to Nothing.
                        Dim q As Model.Region = New Model.Region(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .City = uow.GetObjectByKey(Of City)(Guid.Empty), .Municipality = uow.GetObjectByKey(GetType(Municipality), Guid.Empty), .Sector = uow.GetObjectByKey(GetType(Sector), Guid.Empty)}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Regions", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Profession
                    If Equals(uow.GetObjectByKey(Of Profession)(Guid.Empty), Nothing) Then
                        ' Profession is needed later by both Company and Customer.
                        Dim q As Profession = New Profession(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Professions", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default TaxOffice
                    If Equals(uow.GetObjectByKey(Of TaxOffice)(Guid.Empty), Nothing) Then
                        ' TaxOffice is likewise read back by the Company and Customer blocks.
                        Dim q As TaxOffice = New TaxOffice(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "TaxOffices", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Collaborator
                    If Equals(uow.GetObjectByKey(Of Collaborator)(Guid.Empty), Nothing) Then
                        ' The collaborator placeholder is linked from the Branch block further
                        ' down, so it has to be committed first.
                        Dim q As Collaborator = New Collaborator(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αποθήκη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Collaborators", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Company
                    If Equals(uow.GetObjectByKey(Of Company)(Guid.Empty), Nothing) Then
                        ' Company links to the Profession, City and TaxOffice placeholders. All
                        ' three are committed by the blocks above, so on a fresh database each
                        ' lookup returns the object just created.
                        Dim q As Company = New Company(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Νέα εταιρεία", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Profession = uow.GetObjectByKey(Of Profession)(Guid.Empty), .City = uow.GetObjectByKey(Of City)(Guid.Empty), .TaxOffice = uow.GetObjectByKey(Of TaxOffice)(Guid.Empty)}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Companies", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Branch
                    If Equals(uow.GetObjectByKey(Of Branch)(Guid.Empty), Nothing) Then
                        ' Branch links to the Company created in the block just above, plus the
                        ' City and Collaborator placeholders. This makes Branch the deepest point
                        ' of the Company chain.
                        Dim q As Branch = New Branch(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Κεντρικό", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Company = uow.GetObjectByKey(Of Company)(Guid.Empty), .City = uow.GetObjectByKey(Of City)(Guid.Empty), .Collaborator = uow.GetObjectByKey(Of Collaborator)(Guid.Empty)}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Branches", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default FiscalPrinter
                    If Equals(uow.GetObjectByKey(Of Model.FiscalPrinter)(Guid.Empty), Nothing) Then
                        ' FiscalPrinterType is set to 0. The type is qualified with Model,
                        ' matching how this routine names the other Model types it qualifies.
                        Dim q As Model.FiscalPrinter = New Model.FiscalPrinter(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .FiscalPrinterType = 0}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "FiscalPrinters", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Hourgroup
                    If Equals(uow.GetObjectByKey(Of HourGroup)(Guid.Empty), Nothing) Then
                        ' Start and Finish fall on the same day, from midnight to 23:59:59, so the
                        ' range covers every second of that day. ForeColor is Color.Black as ARGB,
                        ' 0xFF000000, which as a signed Int32 is -16777216.
                        Dim q As HourGroup = New HourGroup(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Start = New DateTime(1900, 1, 1, 0, 0, 0), .Finish = New DateTime(1900, 1, 1, 23, 59, 59), .ForeColor = Drawing.Color.Black.ToArgb}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "HourGroups", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Service
                    If Equals(uow.GetObjectByKey(Of Service)(Guid.Empty), Nothing) Then
                        ' CODE is the number 0 here, not the string "000" used by most blocks.
                        ' Cleaning and RequiresQuantity are True, while Keeping and Repairing are
                        ' False.
                        Dim q As Service = New Service(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .CODE = 0, .Cleaning = True, .Keeping = False, .Repairing = False, .RequiresQuantity = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Services", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Quality
                    If Equals(uow.GetObjectByKey(Of Quality)(Guid.Empty), Nothing) Then
                        ' Quality takes the string CODE "000", like most placeholders.
                        Dim q As Quality = New Quality(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .CODE = "000"}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Qualities", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Categorie
                    If Equals(uow.GetObjectByKey(Of Categorie)(Guid.Empty), Nothing) Then
                        ' CODE is numeric 0. MobileID is UltraCategories.Other and MobileSizes is
                        ' the string "0".
                        Dim q As Categorie = New Categorie(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .CODE = 0, .MobileID = UltraCategories.Other, .MobileSizes = "0"}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Categories", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Warehouse
                    If Equals(uow.GetObjectByKey(Of Warehouse)(Guid.Empty), Nothing) Then
                        ' Warehouse is created before Shelf, whose placeholder points at it.
                        Dim q As Warehouse = New Warehouse(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .CODE = "000"}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Warehouses", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Shelf
                    If Equals(uow.GetObjectByKey(Of Shelf)(Guid.Empty), Nothing) Then
                        ' Shelf reads the Warehouse placeholder through the non-generic lookup.
                        ' The Object result is converted implicitly to the Warehouse property
                        ' type.
                        Dim q As Shelf = New Shelf(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .CODE = "000", .Warehouse = uow.GetObjectByKey(GetType(Warehouse), Guid.Empty)}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Shelves", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Truck
                    If Equals(uow.GetObjectByKey(Of Truck)(Guid.Empty), Nothing) Then
                        ' Plate is left as Nothing. The Route block below links to this truck, so
                        ' it must come first.
                        Dim q As Truck = New Truck(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Plate = Nothing}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Trucks", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Route
                    If Equals(uow.GetObjectByKey(Of Route)(Guid.Empty), Nothing) Then
                        ' Route links to the Truck placeholder committed just above. SORT is 0 and
                        ' ForeColor is black, the same ARGB value as in the HourGroup block.
                        Dim q As Route = New Route(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Truck = uow.GetObjectByKey(Of Truck)(Guid.Empty), .SORT = 0, .ForeColor = Drawing.Color.Black.ToArgb}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Routes", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Pricelist
                    If Equals(uow.GetObjectByKey(Of Pricelist)(Guid.Empty), Nothing) Then
                        ' Pricelist must exist before Customer, which links to it.
                        Dim q As Pricelist = New Pricelist(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Pricelists", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Floor
                    If Equals(uow.GetObjectByKey(Of Floor)(Guid.Empty), Nothing) Then
                        ' Floor is the last dependency that Customer needs before its own block.
                        Dim q As Floor = New Floor(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Floors", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Customer
                    If Equals(uow.GetObjectByKey(Of Customer)(Guid.Empty), Nothing) Then
                        ' Customer has the largest dependency set. It links to Region (itself tied
                        ' to City, Municipality and Sector), TaxOffice, Pricelist, Floor and
                        ' Profession, all created earlier. It uses LastName and Active instead of
                        ' the DESCRIPTION, COLOR and ENABLED fields the other placeholders set.
                        ' FoundAs is left as Nothing.
                        Dim q As Customer = New Customer(uow) With {.OID = Guid.Empty, .Counter = 0, .LastName = "Αγνωστος Πελάτης", .Region = uow.GetObjectByKey(Of Model.Region)(Guid.Empty), .TaxOffice = uow.GetObjectByKey(Of TaxOffice)(Guid.Empty), .Pricelist = uow.GetObjectByKey(Of Pricelist)(Guid.Empty), .Floor = uow.GetObjectByKey(Of Floor)(Guid.Empty), .Profession = uow.GetObjectByKey(Of Profession)(Guid.Empty), .Active = True, .Lat = "0", .Lon = "0", .FoundAs = Nothing}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Customers", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Address
                    If Equals(uow.GetObjectByKey(Of Address)(Guid.Empty), Nothing) Then
                        ' Address links to the Customer committed in the previous block and to the
                        ' Region placeholder. Both must already exist, so this block has to stay
                        ' after them.
                        Dim q As Address = New Address(uow) With {.OID = Guid.Empty, .Counter = 0, .Customer = uow.GetObjectByKey(Of Customer)(Guid.Empty), .DESCRIPTION = "Εδρα πελάτη", .Region = uow.GetObjectByKey(Of Model.Region)(Guid.Empty), .Lat = "0", .Lon = "0", .FoundAs = Nothing}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Addresses", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Advertisement
                    If Equals(uow.GetObjectByKey(Of Advertisement)(Guid.Empty), Nothing) Then
                        ' Advertisement has no dependencies and could sit anywhere after the unit
                        ' of work is opened.
                        Dim q As Advertisement = New Advertisement(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Advertisements", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default ShippingMethod
                    If Equals(uow.GetObjectByKey(Of ShippingMethod)(Guid.Empty), Nothing) Then
                        ' The shipping method placeholder is stored disabled.
                        Dim q As ShippingMethod = New ShippingMethod(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = False}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "ShippingMethods", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default ShippingPurpose
                    If Equals(uow.GetObjectByKey(Of ShippingPurpose)(Guid.Empty), Nothing) Then
                        ' The shipping purpose placeholder is also stored disabled, like the
                        ' shipping method above.
                        Dim q As ShippingPurpose = New ShippingPurpose(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = False}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "ShippingPurposes", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default DocumentType
                    If Equals(uow.GetObjectByKey(Of DocumentType)(Guid.Empty), Nothing) Then
                        ' DocumentType has no CODE assignment; only DESCRIPTION, COLOR and ENABLED
                        ' are set.
                        Dim q As DocumentType = New DocumentType(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "DocumentTypes", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default AppTask
                    If Equals(uow.GetObjectByKey(Of AppTask)(Guid.Empty), Nothing) Then
                        ' The AppTask placeholder gets its own description wording instead of the
                        ' common placeholder wording.
                        Dim q As AppTask = New AppTask(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Χωρίς εργασία", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "AppTasks", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default DocumentSerie
                    If Equals(uow.GetObjectByKey(Of DocumentSerie)(Guid.Empty), Nothing) Then
                        ' DocumentSerie uses "-" as its CODE, where most other placeholders use
                        ' "000".
                        Dim q As DocumentSerie = New DocumentSerie(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "-", .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "DocumentSeries", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If


                    'Default Color
                    If Equals(uow.GetObjectByKey(Of Model.Color)(Guid.Empty), Nothing) Then
                        ' The type is written as Model.Color to keep it apart from Drawing.Color,
                        ' which supplies the COLOR value on the same line. SORT starts at 0.
                        Dim q As Model.Color = New Model.Color(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .SORT = 0}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Colors", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Size
                    If Equals(uow.GetObjectByKey(Of Model.Size)(Guid.Empty), Nothing) Then
                        ' Model.Size is qualified the same way, with SORT 0.
                        Dim q As Model.Size = New Model.Size(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .SORT = 0}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Sizes", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default AssignmentType
                    If Equals(uow.GetObjectByKey(Of Model.AssignmentType)(Guid.Empty), Nothing) Then
                        ' Two types share the name AssignmentType. The persistent
                        ' Model.AssignmentType is the object created here, and
                        ' Core.General.AssignmentType is the enum whose CalendarEvent member fills
                        ' its Type property. ICON is left as Nothing.
                        Dim q As Model.AssignmentType = New Model.AssignmentType(uow) With {.OID = Guid.Empty, .Counter = 0, .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .SORT = 0, .Type = Core.General.AssignmentType.CalendarEvent, .ICON = Nothing}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "AssigmentTypes", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Polygon
                    If Equals(uow.GetObjectByKey(Of Polygon)(Guid.Empty), Nothing) Then
                        ' The polygon placeholder has Shape Nothing, so it carries no geometry.
                        Dim q As Polygon = New Polygon(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Shape = Nothing}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Polygons", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default RoutePlan
                    If Equals(uow.GetObjectByKey(Of RoutePlan)(Guid.Empty), Nothing) Then
                        ' Start is the first second of a year and Finish the last second of that
                        ' same year. Permanent is True.
                        Dim q As RoutePlan = New RoutePlan(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True, .Start = New DateTime(1900, 1, 1, 0, 0, 0), .Finish = New DateTime(1900, 12, 31, 23, 59, 59), .Permanent = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "RoutePlans", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default PLcRemark
                    If Equals(uow.GetObjectByKey(Of PlcRemark)(Guid.Empty), Nothing) Then
                        ' PlcRemark follows the common pattern with CODE "000".
                        Dim q As PlcRemark = New PlcRemark(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "PlcRemarks", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default ExpenseCategory
                    If Equals(uow.GetObjectByKey(Of ExpenseCategory)(Guid.Empty), Nothing) Then
                        ' ExpenseCategory has no dependencies on other placeholders.
                        Dim q As ExpenseCategory = New ExpenseCategory(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστη", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "ExpenseCategories", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default IssueType
                    If Equals(uow.GetObjectByKey(Of IssueType)(Guid.Empty), Nothing) Then
                        ' IssueType follows the common pattern with CODE "000".
                        Dim q As IssueType = New IssueType(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστος", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "IssueTypes", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Project
                    If Equals(uow.GetObjectByKey(Of Project)(Guid.Empty), Nothing) Then
                        ' Project sets both Title and DESCRIPTION to the same text.
                        Dim q As Project = New Project(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .Title = "Αγνωστο", .DESCRIPTION = "Αγνωστο", .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Projects", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                    'Default Version
                    If Equals(uow.GetObjectByKey(Of Model.Version)(Guid.Empty), Nothing) Then
                        ' Start is DateTime.MinValue, the earliest value the type can hold.
                        Dim q As Model.Version = New Model.Version(uow) With {.OID = Guid.Empty, .Counter = 0, .CODE = "000", .DESCRIPTION = "Αγνωστο", .Start = DateTime.MinValue, .COLOR = Drawing.Color.Transparent.ToArgb, .ENABLED = True}
                        Dim defe As NortaVan.Data.BaseObjects.Model.Defaults = New NortaVan.Data.BaseObjects.Model.Defaults(uow) With {.Table = "Versions", .Value = Guid.Empty}
                        uow.CommitChanges()
                    End If

                End Using

            Catch ex As Exception
                ' The exception is passed on to the caller. The unit of work has already been
                ' disposed by the Using block, so this method does not save any uncommitted
                ' changes from the failing block.
                Throw ex
            End Try



        End Sub
    End Class

#End Region

End Class
End Namespace
