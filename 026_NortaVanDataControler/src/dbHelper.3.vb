' Seeds the database with placeholder rows for many entity types, each saved under the reserved
' key Guid.Empty. One XPO unit of work runs a long series of check-then-create blocks. Each block
' looks up its type by Guid.Empty and returns early if a row exists. Otherwise it builds the
' placeholder, usually adds a BaseObjects.Model.Defaults row naming the table, and commits.
' Because each block commits before the next one runs, later placeholders can link to earlier ones
' by fetching the same key, so the order of the blocks decides which links get filled. A second
' run creates only the rows that are still missing.
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General

Partial Public Class dbHelper

#Region "Inner Classes"

  Partial Public Class Defaults

#Region "Methods"

    ''' <summary>
    ''' Checks all the tables of the database that have Defaults, if the Defaults Value are missing it recreates them
    ''' </summary>
    Public Shared Sub CheckForDefaults()
      ' Any exception is rethrown to the caller and stops the remaining blocks. Blocks that
      ' already reached CommitChanges stay saved, so a failed run can leave only part of the
      ' placeholder set in place. A later call then resumes by creating only what is still
      ' missing.
      Try
        ' One UnitOfWork on XpoDefault.DataLayer serves every block, so the default data layer
        ' must be configured before this method is called. The Using block disposes the unit of
        ' work on both the normal and the exception path.
        Using s As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
          ' GetObjectByKey returns Nothing when no row has the key. Shared Object.Equals(x,
          ' Nothing) is true only in that case, so the block runs only while the placeholder is
          ' missing. Every placeholder uses the same key, Guid.Empty. The key is separate for each
          ' entity type, so it can be reused across tables without clashing.
          If Object.Equals(s.GetObjectByKey(Of Department)(Guid.Empty), Nothing) Then
            ' OID is assigned explicitly so the new row takes the reserved Guid.Empty key instead
            ' of a generated one. Without this, the lookup above would never find the row, and
            ' every call would add another Department. COLOR stores Transparent.ToArgb(), which is
            ' 16777215 (0x00FFFFFF: alpha 0, with red, green and blue at 255).
            Dim dbDefaultValue = New Department(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστο",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
            }
            ' The type name is qualified with its namespace because, inside the nested class
            ' Defaults, a bare Defaults would resolve to this enclosing class. Passing s to the
            ' constructor registers the object with the unit of work, so the following
            ' CommitChanges saves it without any further call. The Table text is the only thing
            ' that ties this marker to the Departments placeholder.
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Departments", .Value = Guid.Empty}
            ' Committing inside each block, rather than once at the end, persists the placeholder
            ' before the next lookups run. Later blocks can then find it by Guid.Empty, and a
            ' failure further down does not undo it.
            s.CommitChanges()
          End If
          ' ItemCategory has to be created before ItemSubCategory, because the sub-category block
          ' fetches this row to fill its ItemCategory link.
          If Object.Equals(s.GetObjectByKey(Of ItemCategory)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New ItemCategory(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .Type = TransactionCategory.Item
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "ItemCategories", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Its ItemCategory link is fetched by Guid.Empty and resolves to the category
          ' placeholder committed just above. This gives the chain Item, then ItemSubCategory,
          ' then ItemCategory, all on the same key.
          If Object.Equals(s.GetObjectByKey(Of ItemSubCategory)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New ItemSubCategory(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .ItemCategory = s.GetObjectByKey(Of ItemCategory)(Guid.Empty)
            }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "ItemSubCategories", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The item placeholder has a zero price and links to the sub-category placeholder. That
          ' link fills only because the ItemSubCategory block has already run and committed.
          If Object.Equals(s.GetObjectByKey(Of Item)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Item(s) With {
                            .OID = Guid.Empty,
                            .Counter = 0,
                            .CODE = "0000",
                            .DESCRIPTION = "Αγνωστο",
                            .ItemSubCategory = s.GetObjectByKey(Of ItemSubCategory)(Guid.Empty),
                            .TaxScale = TaxScales.A,
                            .Unit = Units.none,
                            .Price = 0D
                        }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Items", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The User placeholder is the built-in account with the Admin role. OnFirstLogon is
          ' False and Enabled is True, so this account is created ready to use instead of being
          ' marked for a first-logon step.
          If Object.Equals(s.GetObjectByKey(Of User)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New User(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .Name = "Admin",
              .Password = "<ADMIN_PASSWORD>",
              .Enabled = True,
              .OnFirstLogon = False,
              .eMail = "admin@company.example",
              .Role = Core.General.UserRole.Admin
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Users", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Unlike most placeholders, the device is created with ENABLED False. PaymentMethod,
          ' ShippingMethod and ShippingPurpose below follow the same pattern.
          If Object.Equals(s.GetObjectByKey(Of Device)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Device(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = False,
              .MultiBranch = False
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Devices", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The Query placeholder gets an empty QueryTxt and targets QueryTarget.CustomerAddress.
          If Object.Equals(s.GetObjectByKey(Of Query)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Query(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "--",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .QueryTarget = QueryTarget.CustomerAddress,
              .QueryTxt = ""
            }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Queries", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' This placeholder is disabled, and it sets MyDataCode to the Other payment method and
          ' BalanceColumn to DiaphoresSyn.
          If Object.Equals(s.GetObjectByKey(Of PaymentMethod)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New PaymentMethod(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = False,
              .MyDataCode = MyData.paymentMethod.Other,
              .BalanceColumn = BalanceColumn.DiaphoresSyn
            }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "PaymentMethods", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Bank must exist before BankAccount, whose Bank link is fetched by the same key just
          ' below. The Customer block further down also links to it.
          If Object.Equals(s.GetObjectByKey(Of Bank)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Bank(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Banks", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The account placeholder links to the bank placeholder committed in the previous block.
          If Object.Equals(s.GetObjectByKey(Of BankAccount)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New BankAccount(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστος",
              .Enabled = True,
              .Bank = s.GetObjectByKey(Of Bank)(Guid.Empty)
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "BankAccounts", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of Evaluation)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Evaluation(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Evaluations", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Lat and Lon are stored as the strings "0", not as numbers. City and Region use the
          ' same form.
          If Object.Equals(s.GetObjectByKey(Of Municipality)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Municipality(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .Lat = "0",
              .Lon = "0"
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Municipalities", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The City placeholder sets Country to Greece. Region, Company and Branch later link to
          ' this row.
          If Object.Equals(s.GetObjectByKey(Of City)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New City(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .Lat = "0",
              .Lon = "0",
              .Country = Countries.Greece
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Cities", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Sector is created before Truck and Region, which both fetch it by Guid.Empty.
          If Object.Equals(s.GetObjectByKey(Of Sector)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Sector(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Sectors", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' HourGroup uses Black.ToArgb(), which is -16777216 (0xFF000000 read as a signed Int32),
          ' for both COLOR and ForeColor. Start and Finish run from 00:00:00 to 23:59:59 on the
          ' same day, so the group covers a whole day. Region assigns this row to every weekday.
          If Object.Equals(s.GetObjectByKey(Of HourGroup)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New HourGroup(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστο",
              .COLOR = System.Drawing.Color.Black.ToArgb(),
              .ENABLED = True,
              .Start = New DateTime(1900, 1, 1, 0, 0, 0),
              .Finish = New DateTime(1900, 1, 1, 23, 59, 59),
              .ForeColor = System.Drawing.Color.Black.ToArgb()
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "HourGroups", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' City, Municipality, Sector and HourGroup are already committed, so those links fill.
          ' Warehouse, Pricelist and Route placeholders are created further down. On an empty
          ' database those three lookups return Nothing here and the links stay empty. They fill
          ' only if those rows already existed before this call.
          If Object.Equals(s.GetObjectByKey(Of Region)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Region(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .City = s.GetObjectByKey(Of City)(Guid.Empty),
              .Municipality = s.GetObjectByKey(Of Municipality)(Guid.Empty),
              .Sector = s.GetObjectByKey(Of Sector)(Guid.Empty),
              .Warehouse = s.GetObjectByKey(Of Warehouse)(Guid.Empty),
              .Lat = "0",
              .Lon = "0",
              .CODE = "000",
              .PolygonID = 0,
              .Discount = 0,
              .Pricelist = s.GetObjectByKey(Of Pricelist)(Guid.Empty),
              .Monday = s.GetObjectByKey(Of HourGroup)(Guid.Empty),
              .Tuesday = s.GetObjectByKey(Of HourGroup)(Guid.Empty),
              .Wednesday = s.GetObjectByKey(Of HourGroup)(Guid.Empty),
              .Thursday = s.GetObjectByKey(Of HourGroup)(Guid.Empty),
              .Friday = s.GetObjectByKey(Of HourGroup)(Guid.Empty),
              .Saturday = s.GetObjectByKey(Of HourGroup)(Guid.Empty),
              .Sunday = s.GetObjectByKey(Of HourGroup)(Guid.Empty),
              .DefaultHourGroup = s.GetObjectByKey(Of HourGroup)(Guid.Empty),
              .Route = s.GetObjectByKey(Of Route)(Guid.Empty)
                        }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Regions", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Profession and TaxOffice come before Company and Customer, which both fetch them by
          ' Guid.Empty.
          If Object.Equals(s.GetObjectByKey(Of Profession)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Profession(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστο",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Professions", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of TaxOffice)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New TaxOffice(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "TaxOffices", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The Collaborator placeholder is reused by Branch, Warehouse and Customer, so it must
          ' be committed before any of those blocks.
          If Object.Equals(s.GetObjectByKey(Of Collaborator)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Collaborator(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αποθήκη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Collaborators", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The namespace qualification separates the persistent FiscalPrinter class from the
          ' Core.General FiscalPrinter type, since both are imported. The same applies to the
          ' Global-qualified FiscalPrinterType value below.
          If Object.Equals(s.GetObjectByKey(Of PersistentObjects.Model.FiscalPrinter)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New PersistentObjects.Model.FiscalPrinter(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .FiscalPrinterType = Global.NortaVan.Core.General.FiscalPrinter.Freedom
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "FiscalPrinters", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' All three links (Profession, City and TaxOffice) point to placeholders created earlier
          ' in this method, so they fill even on an empty database.
          If Object.Equals(s.GetObjectByKey(Of Company)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Company(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Νέα εταιρεία",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .Profession = s.GetObjectByKey(Of Profession)(Guid.Empty),
              .City = s.GetObjectByKey(Of City)(Guid.Empty),
              .TaxOffice = s.GetObjectByKey(Of TaxOffice)(Guid.Empty)
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Companies", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Both FiscalPrinter and BackupFiscalPrinter point to the same placeholder. DefaultSerie
          ' is looked up before the DocumentSerie placeholder is created further down, so on an
          ' empty database it stays Nothing.
          If Object.Equals(s.GetObjectByKey(Of Branch)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Branch(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Κεντρικό",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .Company = s.GetObjectByKey(Of Company)(Guid.Empty),
              .City = s.GetObjectByKey(Of City)(Guid.Empty),
              .Collaborator = s.GetObjectByKey(Of Collaborator)(Guid.Empty),
              .FiscalPrinter = s.GetObjectByKey(Of PersistentObjects.Model.FiscalPrinter)(Guid.Empty),
              .BackupFiscalPrinter = s.GetObjectByKey(Of PersistentObjects.Model.FiscalPrinter)(Guid.Empty),
              .TaxStatus = TaxStatuses.Active,
              .DefaultSerie = s.GetObjectByKey(Of DocumentSerie)(Guid.Empty)
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Branches", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' CODE is given the number 0 here, while most other placeholders use the text "000".
          ' Categorie below does the same.
          If Object.Equals(s.GetObjectByKey(Of Service)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Service(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .CODE = 0,
              .RequiresQuantity = True,
              .ServiceType = ServiceTypes.Secondary
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Services", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of Quality)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Quality(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .CODE = "000"
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Qualities", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The category placeholder must exist before Shelf, which fetches it for its Category
          ' link.
          If Object.Equals(s.GetObjectByKey(Of Categorie)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Categorie(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .CODE = 0
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Categories", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The Warehouse placeholder links to the collaborator placeholder. It is created after
          ' Region, so Region's Warehouse link on an empty database was left Nothing.
          If Object.Equals(s.GetObjectByKey(Of Warehouse)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Warehouse(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .CODE = "000",
              .Collaborator = s.GetObjectByKey(Of Collaborator)(Guid.Empty)
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Warehouses", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Warehouse and Category resolve to the rows committed above. Floor is created further
          ' down, so on an empty database that link is Nothing here.
          If Object.Equals(s.GetObjectByKey(Of Shelf)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Shelf(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .CODE = "000",
              .Warehouse = s.GetObjectByKey(Of Warehouse)(Guid.Empty),
              .Category = s.GetObjectByKey(Of Categorie)(Guid.Empty),
              .Floor = s.GetObjectByKey(Of Floor)(Guid.Empty),
              .Temporary = True,
              .Type = ShelfType.Quantity
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Shelves", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Sector resolves, but PaymentType, ReceiptType and SERIE point to DocumentType and
          ' DocumentSerie placeholders that are created later. On an empty database those three
          ' links stay Nothing.
          If Object.Equals(s.GetObjectByKey(Of Truck)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Truck(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστο",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .Plate = Nothing,
              .PaymentType = s.GetObjectByKey(Of DocumentType)(Guid.Empty),
              .Sector = s.GetObjectByKey(Of Sector)(Guid.Empty),
              .ReceiptType = s.GetObjectByKey(Of DocumentType)(Guid.Empty),
              .SERIE = s.GetObjectByKey(Of DocumentSerie)(Guid.Empty)
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Trucks", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Truck is committed just above, so this link fills. The route placeholder is created
          ' after Region, so Region's Route link on an empty database was left Nothing.
          If Object.Equals(s.GetObjectByKey(Of Route)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Route(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστο",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .Truck = s.GetObjectByKey(Of Truck)(Guid.Empty),
              .SORT = 0,
              .ForeColor = System.Drawing.Color.Black.ToArgb
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Routes", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Pricelist is created before Customer, so the customer placeholder gets this link even
          ' though Region, built earlier, did not.
          If Object.Equals(s.GetObjectByKey(Of Pricelist)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Pricelist(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True,
              .Type = PriceListType.Fixed
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Pricelists", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The Floor placeholder is created after Shelf but before Address and Customer, so only
          ' those two later blocks get it on an empty database.
          If Object.Equals(s.GetObjectByKey(Of Floor)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Floor(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Floors", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Customer is created further down, so on an empty database the note's Customer link is
          ' Nothing. Created is a fixed date, 2000-01-01.
          If Object.Equals(s.GetObjectByKey(Of Note)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Note(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .Content = "--",
              .Created = New DateTime(2000, 1, 1),
              .Type = NoteType.Internal,
              .Customer = s.GetObjectByKey(Of Customer)(Guid.Empty)
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Notes", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Region and Floor resolve here. Customer does not exist yet on an empty database, so it
          ' is Nothing at first and is linked back once the customer placeholder is built below.
          If Object.Equals(s.GetObjectByKey(Of Address)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Address(s) With {
            .OID = Guid.Empty,
            .Counter = 0,
            .Customer = s.GetObjectByKey(Of Customer)(Guid.Empty),
            .DESCRIPTION = "Εδρα πελάτη",
            .Region = s.GetObjectByKey(Of Region)(Guid.Empty),
            .Lat = "0",
            .Lon = "0",
            .FoundAs = Nothing,
            .ENABLED = True,
            .Floor = s.GetObjectByKey(Of Floor)(Guid.Empty)
            }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Addresses", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of Advertisement)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Advertisement(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Advertisements", .Value = Guid.Empty}
            s.CommitChanges()
          End If

          ' Customer comes after every placeholder it links to (Region, TaxOffice, Pricelist,
          ' Floor, Profession, Address, Bank, Advertisement, Collaborator, PaymentMethod and
          ' Branch), so all of those links fill even on an empty database.
          If Object.Equals(s.GetObjectByKey(Of Customer)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Customer(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .LastName = "Αγνωστος Πελάτης",
              .Region = s.GetObjectByKey(Of Region)(Guid.Empty),
              .TaxOffice = s.GetObjectByKey(Of TaxOffice)(Guid.Empty),
              .Pricelist = s.GetObjectByKey(Of Pricelist)(Guid.Empty),
              .Floor = s.GetObjectByKey(Of Floor)(Guid.Empty),
              .Profession = s.GetObjectByKey(Of Profession)(Guid.Empty),
              .Active = True,
              .Lat = "0",
              .Lon = "0",
              .FoundAs = Nothing,
              .MainAddress = s.GetObjectByKey(Of Address)(Guid.Empty),
              .Bank = s.GetObjectByKey(Of Bank)(Guid.Empty),
              .Advertisement = s.GetObjectByKey(Of Advertisement)(Guid.Empty),
              .Gender = PersonGender.NotSet,
              .Collaborator = s.GetObjectByKey(Of Collaborator)(Guid.Empty),
              .PaymentMethod = s.GetObjectByKey(Of PaymentMethod)(Guid.Empty),
              .TaxStatus = TaxStatuses.Active,
              .Wholesale = False,
              .AllowMessages = False,
              .Branch = s.GetObjectByKey(Of Branch)(Guid.Empty),
              .Title = TitleOfCourtesy.NotSet
              }
            ' The Address placeholder is fetched again by Guid.Empty with the non-generic overload
            ' and cast, so its Customer link can be pointed at the customer just built. Both
            ' objects are in the same pending batch, so the next commit saves the two-way link
            ' together.
            Dim dbDefaultLinkedValues = CType(s.GetObjectByKey(GetType(Address), Guid.Empty), Address)
            ' The guard leaves the address untouched if its placeholder is missing, for example if
            ' it was deleted by other code. The customer is still saved in that case.
            If Not Object.Equals(dbDefaultLinkedValues, Nothing) Then dbDefaultLinkedValues.Customer = dbDefaultValue
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Customers", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' ShippingMethod and ShippingPurpose are created disabled. Both must exist before the
          ' Invoice block at the end, which links to them.
          If Object.Equals(s.GetObjectByKey(Of ShippingMethod)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New ShippingMethod(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = False
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "ShippingMethods", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of ShippingPurpose)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New ShippingPurpose(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = False,
              .MyDataCode = MyData.movePurpose.other
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "ShippingPurposes", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' DocumentType and DocumentSerie are created here, after Branch and Truck have already
          ' looked them up. Only blocks below this point, such as Invoice, are sure to get them on
          ' an empty database.
          If Object.Equals(s.GetObjectByKey(Of DocumentType)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New DocumentType(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Αγνωστο",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "DocumentTypes", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of AppTask)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New AppTask(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .DESCRIPTION = "Χωρίς εργασία",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "AppTasks", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of DocumentSerie)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New DocumentSerie(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "-",
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "DocumentSeries", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Here Color is the persistent model class with its own COLOR property. That is why
          ' every ARGB value in this method is written with the full System.Drawing.Color name.
          If Object.Equals(s.GetObjectByKey(Of Color)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Color(s) With {
            .OID = Guid.Empty,
            .Counter = 0,
            .DESCRIPTION = "Αγνωστο",
            .COLOR = System.Drawing.Color.Transparent.ToArgb(),
            .ENABLED = True,
            .SORT = 0
            }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Colors", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The Size placeholder follows the same pattern, with SORT 0 and a transparent colour.
          If Object.Equals(s.GetObjectByKey(Of Size)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Size(s) With {
            .OID = Guid.Empty,
            .Counter = 0,
            .DESCRIPTION = "Αγνωστο",
            .COLOR = System.Drawing.Color.Transparent.ToArgb(),
            .ENABLED = True,
            .SORT = 0
            }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Sizes", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' This block is qualified the same way as FiscalPrinter: the persistent AssignmentType
          ' class and the Core.General AssignmentType value share a name. ICON is left Nothing.
          If Object.Equals(s.GetObjectByKey(Of PersistentObjects.Model.AssignmentType)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New PersistentObjects.Model.AssignmentType(s) With {
            .OID = Guid.Empty,
            .Counter = 0,
            .DESCRIPTION = "Αγνωστο",
            .COLOR = System.Drawing.Color.Transparent.ToArgb(),
            .ENABLED = True,
            .SORT = 0,
            .Type = Global.NortaVan.Core.General.AssignmentType.Task,
            .ICON = Nothing
            }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "AssigmentTypes", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The Polygon placeholder has no Shape, so code reading polygons should expect the
          ' Guid.Empty row to carry a null shape.
          If Object.Equals(s.GetObjectByKey(Of Polygon)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Polygon(s) With {
            .OID = Guid.Empty,
            .Counter = 0,
            .CODE = "000",
            .DESCRIPTION = "Αγνωστο",
            .COLOR = System.Drawing.Color.Transparent.ToArgb(),
            .ENABLED = True,
            .Shape = Nothing
            }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Polygons", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Start and Finish cover the whole of 1900, from 1900-01-01 00:00:00 to 1900-12-31
          ' 23:59:59, and Permanent is set True.
          If Object.Equals(s.GetObjectByKey(Of RoutePlan)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New RoutePlan(s) With {
            .OID = Guid.Empty,
            .Counter = 0,
            .CODE = "000",
            .DESCRIPTION = "Αγνωστο",
            .COLOR = System.Drawing.Color.Transparent.ToArgb(),
            .ENABLED = True,
            .Start = New DateTime(1900, 1, 1, 0, 0, 0),
            .Finish = New DateTime(1900, 12, 31, 23, 59, 59),
            .Permanent = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "RoutePlans", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of CarpetRemark)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New CarpetRemark(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστo",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "CarpetRemarks", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of PlcRemark)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New PlcRemark(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "PlcRemarks", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of ExpenseCategory)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New ExpenseCategory(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστη",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "ExpenseCategories", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          If Object.Equals(s.GetObjectByKey(Of IssueType)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New IssueType(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστος",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "IssueTypes", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Project sets both Title and DESCRIPTION to the same text.
          If Object.Equals(s.GetObjectByKey(Of Project)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Project(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .Title = "Αγνωστο",
              .DESCRIPTION = "Αγνωστο",
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Projects", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Start is DateTime.MinValue, which is 0001-01-01 00:00:00. Any range check on
          ' Version.Start will therefore see the placeholder as earlier than every real date.
          If Object.Equals(s.GetObjectByKey(Of Version)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Version(s) With {
              .OID = Guid.Empty,
              .Counter = 0,
              .CODE = "000",
              .DESCRIPTION = "Αγνωστο",
              .Start = DateTime.MinValue,
              .COLOR = System.Drawing.Color.Transparent.ToArgb(),
              .ENABLED = True
              }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "Versions", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The acquirer placeholder is created in demo mode with Type set to Viva. It must come
          ' before POS, which links to it.
          If Object.Equals(s.GetObjectByKey(Of ACQuirer)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New ACQuirer(s) With {
                            .OID = Guid.Empty,
                            .Counter = 0,
                            .CODE = "000",
                            .DESCRIPTION = "Αγνωστο",
                            .Type = Acquirers.Viva,
                            .COLOR = System.Drawing.Color.Transparent.ToArgb(),
                            .ENABLED = True,
                            .DemoMode = True
                        }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "ACQuirers", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' The POS placeholder is also in demo mode, and its ACQuirer link resolves to the row
          ' committed just above.
          If Object.Equals(s.GetObjectByKey(Of POS)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New POS(s) With {
                            .OID = Guid.Empty,
                            .Counter = 0,
                            .CODE = "000",
                            .DESCRIPTION = "Αγνωστο",
                            .COLOR = System.Drawing.Color.Transparent.ToArgb(),
                            .ENABLED = True,
                            .DemoMode = True,
                            .ACQuirer = s.GetObjectByKey(Of ACQuirer)(Guid.Empty)
                        }
            Dim dbDefaults = New BaseObjects.Model.Defaults(s) With {.Table = "POS", .Value = Guid.Empty}
            s.CommitChanges()
          End If
          ' Invoice is the last block, so every placeholder it links to is already committed:
          ' Branch, Customer, DocumentType, DocumentSerie, ShippingMethod, ShippingPurpose and
          ' Truck. PUBLISHED is 1900-01-01 and NUMBER is 0. QSign and VSign are both Positive.
          If Object.Equals(s.GetObjectByKey(Of Invoice)(Guid.Empty), Nothing) Then
            Dim dbDefaultValue = New Invoice(s) With {
            .OID = Guid.Empty,
            .Counter = 0,
            .Branch = s.GetObjectByKey(Of Branch)(Guid.Empty),
            .ACCEPTER = s.GetObjectByKey(Of Customer)(Guid.Empty),
            .TYPE = s.GetObjectByKey(Of DocumentType)(Guid.Empty),
            .SERIE = s.GetObjectByKey(Of DocumentSerie)(Guid.Empty),
            .PUBLISHED = New DateTime(1900, 1, 1),
            .NUMBER = 0,
            .PRINTED = True,
            .BSign = BalanceColumn.SyolikesAxies,
            .QSign = TransSign.Positive,
            .VSign = TransSign.Positive,
            .ShippingMethod = s.GetObjectByKey(Of ShippingMethod)(Guid.Empty),
            .ShippingPurpose = s.GetObjectByKey(Of ShippingPurpose)(Guid.Empty),
            .TaxStatus = TaxStatuses.Active,
            .Truck = s.GetObjectByKey(Of Truck)(Guid.Empty)
              }
            s.CommitChanges()
          End If
        End Using

      Catch ex As Exception
        ' The exception is rethrown after the Using block has disposed the unit of work. Nothing
        ' is logged or retried, and the caller sees the failure from whichever block raised it.
        Throw ex
      End Try
    End Sub

#End Region

  End Class

#End Region

End Class
