' Moves rows from the source database, read through XPO sessions, into the target object model. It
' also describes which source tables take part and in what grouping. The TablePairs list is the
' single catalogue from which the category arrays are filtered and cached on first use. MigrateRow
' is called once per source row: it derives a target key, returns Existed if that key is already
' stored, and otherwise builds and commits the target objects for that table. Later tables look up
' objects created by earlier ones through the same key formulas, so basics must be migrated before
' contacts, and contacts before transactions, for links to resolve. CleanTarget empties target
' tables before a rerun.
Imports NortaVan.Win.dbMigration.dbConvertor.Models
Imports NortaVan.Data.Orbit
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects
Imports System.Device.Location
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.General
''' <summary>
''' Migration schema for the source database; it inherits SourceSession, TargetSession, AddErrorLog,
''' IntToGuid and the cached backing fields from MigrationSchema, and supplies only the table
''' catalogue, the per-row conversion and cleanup.
''' </summary>
Public Class OrbitSchema
    Inherits MigrationSchema
    ''' <summary>
    ''' Fixes the schema identifier and the resource manager holding the table names, so both
    ''' read-only properties below return fixed values from construction on.
    ''' </summary>
    Sub New()
        Me._Schema = dbSchema.Batman
        Me._TableNames = My.Resources.OrbitTables.ResourceManager
    End Sub

    ''' <summary>
    ''' Lazily filters TablePairs to the source names whose Exc flag is set and caches the array;
    ''' later changes to the pair list are not seen once this has been read.
    ''' </summary>
    Public Overrides ReadOnly Property ExcludedFromSchema As String()
        Get
            If _ExcludedFromSchema Is Nothing Then
                _ExcludedFromSchema = TablePairs.Where(Function(o) o.Exc).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _ExcludedFromSchema
        End Get
    End Property

    ''' <summary>
    ''' Built with the same Exc filter as ExcludedFromSchema and cached in its own field, so the two
    ''' arrays hold the same names in TablePairs order.
    ''' </summary>
    Public Overrides ReadOnly Property Excluded As String()
        Get
            If _Excluded Is Nothing Then
                _Excluded = TablePairs.Where(Function(o) o.Exc).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _Excluded
        End Get
    End Property
    ''' <summary>
    ''' Source tables in the Basics category whose Excluded flag is false, in list order, computed
    ''' once and cached. With the list below this yields Colors, Types, CleanT and the other basic
    ''' tables that are not flagged out.
    ''' </summary>
    Public Overrides ReadOnly Property Basics As String()
        Get
            If _Basics Is Nothing Then
                _Basics = TablePairs.Where(Function(o) Not o.Excluded AndAlso o.Category = TableCategory.Basics).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _Basics
        End Get
    End Property
    ''' <summary>
    ''' Non-excluded Contacts tables in list order, cached after the first read.
    ''' </summary>
    Public Overrides ReadOnly Property Contacts As String()
        Get
            If _Contacts Is Nothing Then
                _Contacts = TablePairs.Where(Function(o) Not o.Excluded AndAlso o.Category = TableCategory.Contacts).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _Contacts
        End Get
    End Property
    ''' <summary>
    ''' Non-excluded Transactions tables, cached in the _Apps backing field, so any reset of this
    ''' list must clear _Apps rather than a field named after the property.
    ''' </summary>
    Public Overrides ReadOnly Property Transactions As String()
        Get
            If _Apps Is Nothing Then
                _Apps = TablePairs.Where(Function(o) Not o.Excluded AndAlso o.Category = TableCategory.Transactions).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _Apps
        End Get
    End Property

    ''' <summary>
    ''' Returns the resource manager set in the constructor; it is never Nothing after construction.
    ''' </summary>
    Public Overrides ReadOnly Property TableNames As System.Resources.ResourceManager
        Get
            Return _TableNames
        End Get
    End Property
    Public Overrides ReadOnly Property Schema As dbSchema
        Get
            Return _Schema
        End Get
    End Property

    ''' <summary>
    ''' Builds the source-to-target table catalogue once and caches it; every category and exclusion
    ''' array above is derived from this list, so adding, flagging or recategorising a table here
    ''' changes what those arrays return.
    ''' </summary>
    Public Overrides ReadOnly Property TablePairs As System.Collections.Generic.List(Of TablesPair)
        Get
            If _TablePairs Is Nothing Then
                _TablePairs = New List(Of TablesPair)
                With _TablePairs
                    ' Each pair is constructed with source table, target table (Nothing where no
                    ' target is named), category and a boolean flag; the source name is what
                    ' MigrateRow switches on, so it must match a Case there.
                    .Add(New TablesPair("Colors", "Colors", TableCategory.Basics, False))
                    .Add(New TablesPair("Types", "Categories", TableCategory.Basics, False))
                    .Add(New TablesPair("SubType", Nothing, TableCategory.Basics, True))
                    ' CleanT and Episkey both feed the Services target; MigrateRow keeps their
                    ' keys apart by adding 1000 to Episkey ids before turning them into Guids.
                    .Add(New TablesPair("CleanT", "Services", TableCategory.Basics, False))
                    .Add(New TablesPair("Episkey", "Services", TableCategory.Basics, False))
                    .Add(New TablesPair("Dealers", "Collaborators", TableCategory.Basics, False))
                    .Add(New TablesPair("Salesman", Nothing, TableCategory.Basics, True))
                    .Add(New TablesPair("Plates", "Trucks", TableCategory.Basics, False))
                    .Add(New TablesPair("Dromolog", "Routes", TableCategory.Basics, False))
                    .Add(New TablesPair("Places", "Regions", TableCategory.Basics, False))
                    ' Service rows produce Price records linked to categories, so they depend on
                    ' Types having been migrated first.
                    .Add(New TablesPair("Service", "Prices", TableCategory.Basics, True))

                    ' Series, document types and shelves are basics because later transaction rows
                    ' look them up by key or by shelf code.
                    .Add(New TablesPair("Seires", "DocumentSeries", TableCategory.Basics, False))
                    .Add(New TablesPair("InvTypes", "DocumentTypes", TableCategory.Basics, False))
                    .Add(New TablesPair("Rafia", "Shelves", TableCategory.Basics, False))

                    ' Customers come after the basics because each customer row resolves its
                    ' region and collaborator from already-migrated Places and Dealers rows.
                    .Add(New TablesPair("Pelates", "Customers", TableCategory.Contacts, False))
                    .Add(New TablesPair("SMSLogSQL", "SmsMessages", TableCategory.Contacts, True))
                    .Add(New TablesPair("Finance", "Notes", TableCategory.Contacts, True))

                    ' Transaction tables depend on customers, routes, categories, services and
                    ' shelves already being in the target.
                    .Add(New TablesPair("Ajenda", "Appointments", TableCategory.Transactions, False))
                    .Add(New TablesPair("Orders", "Carpets", TableCategory.Transactions, False))
                    .Add(New TablesPair("Receipts", "Invoices", TableCategory.Transactions, False))
                    .Add(New TablesPair("Episkeyi", "Tasks", TableCategory.Transactions, True))
                    ' Receipts and Invoices both target the Invoices table; MigrateRow builds
                    ' different document classes for them (Receipt versus Delivery or Sale).
                    .Add(New TablesPair("Invoices", "Invoices", TableCategory.Transactions, False))
                    .Add(New TablesPair("InvAnal", Nothing, TableCategory.Transactions, True))

                    '-----------------------------------------------------------------------------------------------
                    .Add(New TablesPair("InvParams", "DocumentTypes", TableCategory.Basics, True))
                    '-----------------------------------------------------------------------------------------------
                    .Add(New TablesPair("SMSComSQL", Nothing, TableCategory.Unknown, True))
                    ' Unknown-category tables belong to none of the Basics, Contacts or
                    ' Transactions arrays, and each is constructed with its flag set; MigrateRow
                    ' has no case for them and would log an error if one were passed in.
                    .Add(New TablesPair("FollowUp", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("XPObjectType", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("Errors", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("UDPDetail", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("UDPMaster", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("GenSet", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("Num", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("MyCampains", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("Message", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("Query", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("Version", Nothing, TableCategory.Unknown, True))
                    .Add(New TablesPair("Stigmata", Nothing, TableCategory.Unknown, True))
                End With
            End If
            Return _TablePairs
        End Get
    End Property

    ''' <summary>
    ''' Maps a numeric document type (1 to 21) to a fixed Greek-text title; used only to fill
    ''' DocumentType.DESCRIPTION while migrating InvTypes and InvParams rows.
    ''' </summary>
    Private Function DocumentTitle(id As Integer) As String
        Select Case id
            Case 1
                Return "ΔΕΛΤΙΟ ΠΑΡΑΛΑΒΗΣ"
            Case 2
                Return "ΔΕΛΤΙΟ ΑΠΟΣΤΟΛΗΣ ΠΑΡΑΔΟΣΗΣ"
            Case 3
                Return "ΑΠΟΔΕΙΞΗ ΠΑΡΟΧΗΣ ΥΠΗΡΕΣΙΩΝ"
            Case 4
                Return "ΤΙΜΟΛΟΓΙΟ ΠΑΡΟΧΗΣ ΥΠΗΡΕΣΙΩΝ"
            Case 5
                Return "ΔΕΛΤΙΟ ΑΠΟΣΤΟΛΗΣ - ΑΠΟΔΕΙΞΗ ΠΑΡΟΧΗΣ ΥΠΗΡΕΣΙΩΝ"
            Case 6
                Return "ΔΕΛΤΙΟ ΑΠΟΣΤΟΛΗΣ - ΤΙΜΟΛΟΓΙΟ ΠΑΡΟΧΗΣ ΥΠΗΡΕΣΙΩΝ"
            Case 7
                Return "7 - "
            Case 8
                Return "ΔΕΛΤΙΟ ΠΑΡΑΓΓΕΛΙΑΣ"
            Case 9
                Return "ΑΚΥΡΩΤΙΚΟ ΣΤΟΙΧΕΙΟ"
            Case 10
                Return "ΔΕΛΤΙΟ ΑΠΟΣΤΟΛΗΣ - ΤΙΜΟΛΟΓΙΟ ΠΩΛΗΣΗΣ"
            Case 11
                Return "ΑΠΟΔΕΙΚΤΙΚΟ ΜΕΤΑΦΟΡΑΣ ΠΑΡΑΔΟΣΗΣ"
            Case 12
                Return "ΑΠΟΔΕΙΚΤΙΚΟ ΜΕΤΑΦΟΡΑΣ"
            Case 13
                Return "ΑΠΟΔΕΙΞΗ ΛΙΑΝΙΚΩΝ ΣΥΝΑΛΛΑΓΩΝ"
            Case 14
                Return "ΤΙΜΟΛΟΓΙΟ ΠΩΛΗΣΗΣ"
            Case 15
                Return "ΑΠΟΔΕΙΞΗ ΕΠΙΣΤΡΟΦΗ ΛΙΑΝΙΚΗΣ"
            Case 16
                Return "16 - "
            Case 17
                Return "ΑΠΟΔΕΙΞΗ ΛΙΑΝΙΚΩΝ ΣΥΝΑΛΛΑΓΩΝ  - ΑΠΟΔΕΙΚΤΙΚΟ ΜΕΤΑΦΟΡΑΣ"
            Case 18
                Return "ΤΙΜΟΛΟΓΙΟ ΠΩΛΗΣΗΣ - ΑΠΟΔΕΙΚΤΙΚΟ ΜΕΤΑΦΟΡΑΣ"
            Case 19
                Return "ΤΙΜΟΛΟΓΙΟ ΠΩΛΗΣΗΣ ΕΜΠΟΡΕΥΜΑΤΩΝ"
            Case 20
                Return "ΤΙΜΟΛΟΓΙΟ ΠΩΛΗΣΗΣ ΠΡΟΙΟΝΤΩΝ"
            Case 21
                Return "ΑΠΟΔΕΙΞΗ ΛΙΑΝΙΚΗΣ ΠΩΛΗΣΗΣ ΕΜΠΟΡΕΥΜΑΤΩΝ"
            ' Any id outside 1 to 21, including zero or negatives, falls back to its decimal text,
            ' so an unmapped type 25 gets the description "25".
            Case Else
                Return id.ToString
        End Select
    End Function
    ''' <summary>
    ''' Companion to DocumentTitle returning the short code for the same ids; both are called with
    ''' the same InvType value so title and code always describe the same type.
    ''' </summary>
    Private Function DocumentCode(id As Integer) As String
        Select Case id
            Case 1
                Return "ΔΠΡ"
            Case 2
                Return "ΔΑΠΠ"
            Case 3
                Return "ΑΠΥ"
            Case 4
                Return "ΤΠΥ"
            Case 5
                Return "ΔΑΑΠΥ"
            Case 6
                Return "ΔΑΤΠΥ"
            Case 7
                Return "7"
            Case 8
                Return "ΔΠΡΓ"
            Case 9
                Return "ΕΑΚ"
            Case 10
                Return "ΔΑ-ΤΠ"
            Case 11
                Return "ΑΜΠΡ"
            Case 12
                Return "ΑΜ"
            Case 13
                Return "ΑΛΣ"
            Case 14
                Return "ΤΙΜ"
            Case 15
                Return "ΑΕΛ"
            Case 16
                Return "16"
            Case 17
                Return "ΑΛΣΑΜ"
            Case 18
                Return "ΤΙΜΑΜ"
            Case 19
                Return "ΤΠΕ"
            Case 20
                Return "ΤΠΠ"
            Case 21
                Return "ΑΛΠΕ"
            ' Unmapped ids again fall back to their decimal text, matching DocumentTitle's
            ' fallback so code and title stay paired.
            Case Else
                Return id.ToString
        End Select
    End Function
    ''' <summary>
    ''' Converts one source row into target objects and reports the outcome. It derives the target
    ''' key per table, returns Existed if the target already holds that key, then dispatches on the
    ''' source table name. Most cases create one object and commit it through the shared
    ''' TargetSession immediately, so each row is its own unit of work. Errors are logged against
    ''' the row through AddErrorLog and reported as Error; some cases return directly while others
    ''' fall through to the final Return.
    ''' </summary>
    Public Overloads Overrides Function MigrateRow(ByVal Row As XPBaseObject, ByVal TargetInfo As DevExpress.Xpo.Metadata.XPClassInfo, ByVal SourceInfo As DevExpress.Xpo.Metadata.XPClassInfo, idx As Integer) As dbConvertor.Models.ImportStatus
        ' Starting value for cases that set Imported and fall through; cases that Return early
        ' never read it.
        Dim Imported As ImportStatus = ImportStatus.Ingnored

        ' Name of the source key property, read from the row's XPO class info, used for the
        ' default key formula and for most Counter values.
        Dim SourceKey = Row.ClassInfo.KeyProperty.Name
        Dim TargetKey As Object = Nothing

        ' Orders rows map to Carpet objects with a Long key built from year and order code. For
        ' OrdCDate in year 2021 and OrdCode 42 the format gives "2021" + "000" + "00042" =
        ' 202100000042. Receipts and Invoices rebuild this same number to find the carpet, so the
        ' format must stay in step with those cases.
        If Row.ClassInfo.TableName = "Orders" Then
            TargetKey = CLng(String.Format("{0:0000}000{1:00000}", CDate(Row.GetMemberValue("OrdCDate")).Year, CInt(Row.GetMemberValue("OrdCode"))))
        ElseIf Row.ClassInfo.TableName = "Episkey" Then
            ' Episkey ids are shifted by 1000 before conversion so they never collide with CleanT
            ' ids in the shared Services table; Orders repair tasks use the same +1000 formula to
            ' find these services.
            TargetKey = IntToGuid(CInt(Row.GetMemberValue(SourceKey)) + 1000)
        ElseIf Row.ClassInfo.TableName = "InvTypes" Then
            ' Document types are keyed by the InvType column, not the row key, so Invoices rows
            ' can find them with IntToGuid(InvType).
            TargetKey = IntToGuid(CInt(Row.GetMemberValue("InvType")))
        Else
            ' All other tables use their integer source key turned into a Guid by the inherited
            ' IntToGuid, which later cases reuse to resolve foreign keys such as customer, route
            ' or color ids.
            TargetKey = IntToGuid(CInt(Row.GetMemberValue(SourceKey)))
        End If

        ' Passing True as the third argument makes XPO go to the database instead of its
        ' identity-map cache, so rows committed by earlier calls are seen. A hit ends the call
        ' with Existed before any case runs, which makes reruns skip rows already migrated.
        Dim oItem As Object = TargetSession.GetObjectByKey(TargetInfo, TargetKey, True)
        If Not Equals(oItem, Nothing) Then
            Imported = ImportStatus.Existed
            Return Imported
        End If
        ' Dispatch is on the physical table name of the row's class info; a name with no matching
        ' Case is logged and returned as Error.
        Select Case Row.ClassInfo.TableName

            Case "Colors"
                Dim ncolor As NortaVan.Data.PersistentObjects.Model.Color
                Try
                    ' Colors map one-to-one: Counter keeps the source key and CODE is that key
                    ' zero-padded to three digits, so key 5 becomes "005" while 1234 stays "1234"
                    ' because the format does not truncate. TrimEnd strips trailing padding from
                    ' the source name.
                    ncolor = New NortaVan.Data.PersistentObjects.Model.Color(TargetSession) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue(SourceKey)),
                        .CODE = String.Format("{0:000}", Row.GetMemberValue(SourceKey)),
                        .DESCRIPTION = Row.GetMemberValue("BaName").ToString.TrimEnd,
                        .ENABLED = True,
                        .COLOR = "16777215"
                    }
                    ' Committing per row means a failure later in the run does not undo colors
                    ' already saved.
                    CType(ncolor.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Types"
                ' Source Types become carpet categories with the same key, code and description
                ' rules as Colors.
                Dim category As NortaVan.Data.PersistentObjects.Model.Categorie
                Try
                    category = New NortaVan.Data.PersistentObjects.Model.Categorie(TargetSession) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue(SourceKey)),
                        .CODE = String.Format("{0:000}", Row.GetMemberValue(SourceKey)),
                        .DESCRIPTION = Row.GetMemberValue("TyName").ToString.TrimEnd,
                        .ENABLED = True,
                        .COLOR = "16777215"
                        }
                    category.CategoryType = CategoryTypes.Carpet
                    ' The collaborator and the list-style string fields are filled with the
                    ' Guid.Empty key or its text, so the category does not point at any migrated
                    ' collaborator; GetObjectByKey yields Nothing if no row has that key.
                    category.Collaborator = TargetSession.GetObjectByKey(GetType(Collaborator), Guid.Empty)
                    category.DefaultServices = Guid.Empty.ToString
                    category.AllowedServices = Guid.Empty.ToString
                    category.ALTERNATIVES = Guid.Empty.ToString
                    category.AllowedQualities = Guid.Empty.ToString
                    category.AllowedSizes = Guid.Empty.ToString
                    CType(category.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "CleanT"
                ' CleanT rows become fixed services. The initializer reads .Counter after setting
                ' it, so SORT equals the source key; this only works because Counter is assigned
                ' earlier in the same With list, and CShort throws for keys above 32767.
                Dim oService As Service
                Try
                    oService = New Service(TargetSession) With {.OID = CType(TargetKey, Guid),
                            .Counter = CInt(Row.GetMemberValue(SourceKey)),
                            .CODE = String.Format("{0:000}", Row.GetMemberValue(SourceKey)),
                            .DESCRIPTION = Row.GetMemberValue("BaName").ToString.TrimEnd,
                            .ENABLED = True, .COLOR = "16777215", .SORT = CShort(.Counter), .TaxScale = TaxScales.Normal,
                            .ServiceType = ServiceTypes.FixedService,
                            .ShowInLine = True,
                            .ShowInBeakMenu = True}

                    CType(oService.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Episkey"
                Dim oService As Service
                Dim wservice As Service
                Dim unit As Units
                Dim oPrice As Price
                Try
                    ' Episkey rows become collection-type services. Counter and CODE are the
                    ' source key plus 100 and SORT takes the key back: source key 7 gives Counter
                    ' 107, CODE "107", SORT 7, and an OID from IntToGuid(1007).
                    oService = New Service(TargetSession) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue(SourceKey)) + 100,
                        .CODE = String.Format("{0:000}", CInt(Row.GetMemberValue(SourceKey)) + 100),
                        .DESCRIPTION = Row.GetMemberValue("BaName").ToString.TrimEnd,
                        .SORT = CShort(.Counter - 100),
                        .TaxScale = TaxScales.Normal,
                         .ENABLED = True,
                    .COLOR = "16777215",
                        .ServiceType = ServiceTypes.Collections,
                        .ShowInLine = True,
                        .ShowInBeakMenu = True}

                    ' The service is committed before the Price is built so the price references a
                    ' persisted service; if the price commit then fails the row reports Error even
                    ' though the service stays saved.
                    wservice = oService
                    CType(wservice.Session, oUnitOfWork).CommitChanges()

                    ' The source measure code picks the price unit: 1 is Item, 4 is Meter, and
                    ' both 3 and any other value fall to SquareMeter.
                    Select Case CShort(Row.GetMemberValue("BaMonMetr"))
                        Case 1
                            unit = Units.Item
                        Case 3
                            unit = Units.SquareMeter
                        Case 4
                            unit = Units.Meter
                        Case Else
                            unit = Units.SquareMeter
                    End Select

                    ' The Price reuses the service's Guid as its own OID, which only works because
                    ' Price and Service are stored in different tables. Year is the current year
                    ' at migration time, not a value from the row.
                    oPrice = New Price(TargetSession) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue(SourceKey)),
                        .Year = Date.Today.Year,
                        .Service = wservice,
                          .Currency = Currencies.EUR,
                        .Unit = unit,
                        .Value = CDec(Row.GetMemberValue("BaCharge"))}

                    CType(oPrice.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Dealers"
                Dim oCollaborator As NortaVan.Data.PersistentObjects.Model.Collaborator
                Dim wCollaborator As NortaVan.Data.PersistentObjects.Model.Collaborator

                Try
                    ' Dealers become collaborators keyed by IntToGuid of the dealer id; Pelates
                    ' rows later resolve their salesman through that same key.
                    wCollaborator = New NortaVan.Data.PersistentObjects.Model.Collaborator(TargetSession) With {
                            .OID = CType(TargetKey, Guid),
                            .Counter = CInt(Row.GetMemberValue(SourceKey)),
                            .CODE = String.Format("{0:000}", Row.GetMemberValue(SourceKey)),
                            .DESCRIPTION = Row.GetMemberValue("Eponimia").ToString.TrimEnd,
                            .ENABLED = True, .COLOR = "16777215"}

                    oCollaborator = wCollaborator
                    CType(oCollaborator.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    ' Unlike most cases, this one drops pending changes on failure so a half-built
                    ' collaborator does not ride along into the next row's commit.
                    TargetSession.DropChanges()
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try

                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Plates"
                Dim wtruck As Truck
                Dim oTruck As Truck

                Try
                    ' The plate text is copied into both DESCRIPTION and Plate, trimmed of
                    ' trailing padding.
                    wtruck = New Truck(TargetSession) With {
                            .OID = CType(TargetKey, Guid),
                            .Counter = CInt(Row.GetMemberValue(SourceKey)),
                            .CODE = String.Format("{0:000}", Row.GetMemberValue(SourceKey)),
                            .DESCRIPTION = Row.GetMemberValue("BaName").ToString.TrimEnd,
                            .ENABLED = True, .COLOR = "16777215", .Plate = Row.GetMemberValue("BaName").ToString.TrimEnd}

                    oTruck = wtruck
                    CType(oTruck.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Dromolog"
                Dim oRoute As NortaVan.Data.PersistentObjects.Model.Route
                Dim wroute As NortaVan.Data.PersistentObjects.Model.Route
                Try
                    ' Routes get zero text for start and end coordinates and the ForeColor value
                    ' used for COLOR elsewhere; Ajenda rows later find routes by IntToGuid of the
                    ' source id.
                    wroute = New Route(TargetSession) With {
                            .OID = CType(TargetKey, Guid),
                            .Counter = CInt(Row.GetMemberValue(SourceKey)),
                            .CODE = String.Format("{0:000}", Row.GetMemberValue(SourceKey)),
                            .DESCRIPTION = Row.GetMemberValue("BaName").ToString.TrimEnd,
                            .ENABLED = True, .COLOR = "16777215", .StartPoint_Lat = "0",
                            .StartPoint_Lon = "0", .EndPoint_Lat = "0", .EndPoint_Lon = "0",
                            .ForeColor = "16777215"}

                    ' No truck is linked from the source row; the route points at the Guid.Empty
                    ' truck if one exists, otherwise Nothing.
                    wroute.Truck = TargetSession.GetObjectByKey(GetType(Truck), Guid.Empty)
                    ' Timing fields are Date values on one fixed day; only their time parts
                    ' differ, holding 0:00, 0:07, 0:15, 0:30 and 0:30.
                    wroute.StartTime = New Date(2021, 1, 1, 0, 0, 0)
                    wroute.DeliveryTime = New Date(2021, 1, 1, 0, 7, 0)
                    wroute.ExtraTime = New Date(2021, 1, 1, 0, 15, 0)
                    wroute.TimeFrameBefore = New Date(2021, 1, 1, 0, 30, 0)
                    wroute.TimeFrameAfter = New Date(2021, 1, 1, 0, 30, 0)

                    oRoute = wroute
                    CType(oRoute.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Places"
                Dim oRegion As NortaVan.Data.PersistentObjects.Model.Region
                Dim wRegion As NortaVan.Data.PersistentObjects.Model.Region
                Try
                    ' Places become regions; SORT comes from the PlSeira column through CShort, so
                    ' values outside the Short range make the row fail and get logged.
                    wRegion = New Region(TargetSession, True) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue(SourceKey)),
                        .CODE = String.Format("{0:000}", Row.GetMemberValue(SourceKey)),
                        .DESCRIPTION = Row.GetMemberValue("PlName").ToString.TrimEnd,
                        .ENABLED = True,
                        .COLOR = "16777215",
                        .SORT = CShort(Row.GetMemberValue("PlSeira"))
                    }

                    ' City, municipality, sector and warehouse are set from the Guid.Empty key,
                    ' since the source row carries none of them.
                    wRegion.City = TargetSession.GetObjectByKey(GetType(City), Guid.Empty)
                    wRegion.Municipality = TargetSession.GetObjectByKey(GetType(Municipality), Guid.Empty)
                    wRegion.Sector = TargetSession.GetObjectByKey(GetType(Sector), Guid.Empty)
                    wRegion.Warehouse = TargetSession.GetObjectByKey(GetType(Warehouse), Guid.Empty)

                    oRegion = wRegion
                    CType(wRegion.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try

                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Seires"
                Dim oDocumentSerie As DocumentSerie
                Dim wDocumentSerie As DocumentSerie
                Try
                    ' Document series keep the source key, so Invoices rows can resolve their
                    ' SERIE with IntToGuid(InvSeira).
                    wDocumentSerie = New DocumentSerie(TargetSession) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue(SourceKey)),
                        .CODE = String.Format("{0:000}", Row.GetMemberValue(SourceKey)),
                        .DESCRIPTION = Row.GetMemberValue("BaName").ToString.TrimEnd,
                        .ENABLED = True,
                        .COLOR = "16777215"
                    }
                    oDocumentSerie = wDocumentSerie
                    CType(oDocumentSerie.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try

                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Service"
                Dim oPrice As Price
                Try
                    ' Service rows become prices tied to a category found through
                    ' IntToGuid(SeType); if Types was not migrated first, Categorie is Nothing and
                    ' the price is saved without a category.
                    oPrice = New Price(TargetSession) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue(SourceKey)),
                        .Year = Date.Today.Year,
                        .Categorie = TargetSession.GetObjectByKey(GetType(Categorie), IntToGuid(CInt(Row.GetMemberValue("SeType")))),
                        .Currency = Currencies.EUR,
                        .Unit = Units.SquareMeter,
                        .Value = CDec(Row.GetMemberValue("SeCharge"))}

                    CType(oPrice.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try

                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "InvTypes", "InvParams"
                Dim oDocumentType As DocumentType
                Dim wDocumentType As DocumentType
                Try
                    ' InvTypes and InvParams share this branch, but only InvTypes gets its OID
                    ' from the InvType column; InvParams rows use the default key from their own
                    ' key column.
                    wDocumentType = New DocumentType(TargetSession) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue(SourceKey))}
                    ' Title and code are both derived from the InvType value through the lookup
                    ' functions above, so type 4 gets the fourth entry of each table.
                    wDocumentType.DESCRIPTION = DocumentTitle(CInt(Row.GetMemberValue("InvType")))
                    wDocumentType.CODE = DocumentCode(CInt(Row.GetMemberValue("InvType")))

                    oDocumentType = wDocumentType
                    CType(oDocumentType.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------

            Case "Rafia"
                Dim oShelf As NortaVan.Data.PersistentObjects.Model.Shelf
                Dim wShelf As NortaVan.Data.PersistentObjects.Model.Shelf
                Try
                    ' The shelf's CODE and DESCRIPTION both take the raw Code column; Orders rows
                    ' later find shelves by matching CODE against a built string, so that format
                    ' must match what is stored here.
                    wShelf = New Shelf(TargetSession) With {
                                        .OID = CType(TargetKey, Guid),
                                        .Counter = CInt(Row.GetMemberValue(SourceKey)),
                                        .CODE = CStr(Row.GetMemberValue("Code")),
                                        .DESCRIPTION = CStr(Row.GetMemberValue("Code")),
                                        .COLOR = "",
                                        .ICON = Nothing,
                                        .ENABLED = True}


                    wShelf.Temporary = False
                    wShelf.Warehouse = TargetSession.GetObjectByKey(GetType(Warehouse), Guid.Empty)
                    wShelf.Floor = TargetSession.GetObjectByKey(GetType(Floor), Guid.Empty)
                    ' Warehouse, floor and category are set from the Guid.Empty key because the
                    ' source row has none of them.
                    wShelf.Category = TargetSession.GetObjectByKey(GetType(Categorie), Guid.Empty)

                    oShelf = wShelf
                    CType(wShelf.Session, oUnitOfWork).CommitChanges()
                    Imported = ImportStatus.Imported

                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "SMSLogSQL"
                ' Rows from this table are skipped on purpose and reported as Ingnored without
                ' creating anything.
                Try
                    Return ImportStatus.Ingnored
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Pelates"
                Dim oCustomer As NortaVan.Data.PersistentObjects.Model.Customer

                Try
                    ' Source coordinates are projected grid values; a zero in either axis is
                    ' treated as missing and the location stays at 0,0.
                    Dim oX As Double = CDbl(Row.GetMemberValue("PelCoordX"))
                    Dim oY As Double = CDbl(Row.GetMemberValue("PelCoordY"))
                    Dim GreekLocation As GeoCoordinate = New GeoCoordinate(0, 0)
                    ' Only when both values are non-zero is the pair converted through the Greek
                    ' grid helper into world latitude and longitude.
                    If Not (oX = 0 Or oY = 0) Then
                        GreekLocation = SpatialReference.GreekGrid.GreekToWorld(New Double() {oX, oY})
                    End If

                    Dim oRegion As NortaVan.Data.PersistentObjects.Model.Region
                    ' The customer's region is looked up by the same IntToGuid key that Places
                    ' rows were saved with.
                    Dim TargetID = IntToGuid(CInt(Row.GetMemberValue("PelPlace")))
                    Dim SourceRegionID = TargetID
                    Dim SourceRegion = GetTableRow(TargetSession, "Regions", SourceRegionID)

                    oRegion = TargetSession.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Region), TargetID)

                    ' A missing region gets a disabled placeholder with the same key, committed at
                    ' once, so it persists even if the customer save below fails and is dropped.
                    If Equals(oRegion, Nothing) Then
                        Dim place As NortaVan.Data.PersistentObjects.Model.Region
                        place = New NortaVan.Data.PersistentObjects.Model.Region(TargetSession) With {
                            .OID = IntToGuid(CInt(Row.GetMemberValue("PelPlace")))}
                        place.DESCRIPTION = "Διαγραμμένη"
                        place.ENABLED = False
                        oRegion = place
                        CType(oRegion.Session, oUnitOfWork).CommitChanges()
                    End If


                    ' An empty or blank profession is replaced by a single space, so all customers
                    ' without one share one Profession record instead of each creating a new one.
                    Dim sprofession As String = IIf(Row.GetMemberValue("PelEpag").ToString.TrimEnd.Length > 0, Row.GetMemberValue("PelEpag").ToString.TrimEnd, " ")
                    Dim oProfession As NortaVan.Data.PersistentObjects.Model.Profession
                    ' Professions are matched by exact description through an XPO LINQ query; a
                    ' new one is created with a fresh Guid when none matches and saved by the
                    ' later commit.
                    oProfession = (From f As NortaVan.Data.PersistentObjects.Model.Profession In New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Profession)(TargetSession)
                                   Where f.DESCRIPTION = sprofession).FirstOrDefault
                    If Equals(oProfession, Nothing) Then
                        oProfession = New NortaVan.Data.PersistentObjects.Model.Profession(TargetSession) With {.OID = Guid.NewGuid, .DESCRIPTION = sprofession, .ENABLED = True}
                    End If


                    ' Tax offices follow the same pattern as professions: a blank becomes a single
                    ' space, then an existing record is reused by description or a new one is
                    ' created.
                    Dim staxoffice As String = IIf(Row.GetMemberValue("PelDoy").ToString.TrimEnd.Length > 0, Row.GetMemberValue("PelDoy").ToString.TrimEnd, " ")
                    Dim oTaxOffice As NortaVan.Data.PersistentObjects.Model.TaxOffice

                    oTaxOffice = (From f As NortaVan.Data.PersistentObjects.Model.TaxOffice In New XPQuery(Of NortaVan.Data.PersistentObjects.Model.TaxOffice)(TargetSession)
                                  Where f.DESCRIPTION = staxoffice).FirstOrDefault
                    If Equals(oTaxOffice, Nothing) Then
                        oTaxOffice = New NortaVan.Data.PersistentObjects.Model.TaxOffice(TargetSession) With {.OID = Guid.NewGuid, .DESCRIPTION = staxoffice, .ENABLED = True}
                    End If

                    ' The salesman is resolved from DealerID using the key that Dealers rows were
                    ' saved with.
                    Dim SalesmanId = IntToGuid(CInt(Row.GetMemberValue("DealerID")))
                    Dim salesman = TargetSession.GetObjectByKey(GetType(Collaborator), SalesmanId)
                    ' A missing salesman gets a placeholder with a new random Guid, so each
                    ' customer whose dealer is absent receives its own separate placeholder
                    ' collaborator.
                    If Equals(salesman, Nothing) Then
                        Dim seller As NortaVan.Data.PersistentObjects.Model.Collaborator
                        seller = New NortaVan.Data.PersistentObjects.Model.Collaborator(TargetSession) With {
                            .OID = Guid.NewGuid}
                        seller.DESCRIPTION = "Διεγραμμένο"
                        seller.ENABLED = True
                        salesman = seller
                    End If


                    ' The customer is keyed by the row key but Counter comes from PelCode; text
                    ' fields are trimmed of trailing padding, while remarks, email and VAT number
                    ' are copied with CStr as they are.
                    Dim WNewCustomer = New Customer(TargetSession) With {
                        .OID = CType(TargetKey, Guid),
                        .Counter = CInt(Row.GetMemberValue("PelCode")),
                            .LastName = Row.GetMemberValue("PelName").ToString.TrimEnd,
                            .Region = oRegion,
                            .Address = Row.GetMemberValue("PelAddr").ToString.TrimEnd,
                            .AreaCode = Row.GetMemberValue("PelTk").ToString.TrimEnd,
                            .HomePhone = Row.GetMemberValue("PelTel1").ToString.TrimEnd,
                            .WorkPhone = Row.GetMemberValue("PelTel2").ToString.TrimEnd,
                            .MobilePhone = Row.GetMemberValue("PelTel3").ToString.TrimEnd,
                            .OtherPhone = Row.GetMemberValue("PelFax").ToString.TrimEnd,
                            .Remark1 = CStr(Row.GetMemberValue("PelSxolia")),
                            .Remark2 = Row.GetMemberValue("PelDrSxol").ToString.TrimEnd,
                            .Remark3 = Row.GetMemberValue("PelMap").ToString.TrimEnd,
                            .Discount = CDec(Row.GetMemberValue("PelEkptosi")),
                            .eMail = CStr(Row.GetMemberValue("PelEmail")),
                            .Vat = CStr(Row.GetMemberValue("PelAfm")),
                            .Profession = oProfession,
                            .TaxOffice = oTaxOffice,
                            .Wholesale = CBool(Row.GetMemberValue("PelCutInv")),
                            .AllowMessages = CBool(Row.GetMemberValue("UpdWithSMS"))}
                    ' Latitude and longitude are written only when the matching source coordinate
                    ' was non-zero; a zero X keeps Lat at 0 even when Y was set.
                    WNewCustomer.Lat = IIf(Not oX = 0, GreekLocation.Latitude.ToString, 0)
                    WNewCustomer.Lon = IIf(Not oY = 0, GreekLocation.Longitude.ToString, 0)


                    WNewCustomer.Collaborator = salesman

                    ' Both timestamps take the source LastUpdate value, because the source row has
                    ' no separate creation time.
                    WNewCustomer.Created = CDate(Row.GetMemberValue("LastUpdate"))
                    WNewCustomer.Updated = CDate(Row.GetMemberValue("LastUpdate"))
                    ' These lookups go through GetTableRow by table name and column rather than
                    ' GetObjectByKey, each asking for the row whose OID is Guid.Empty.
                    WNewCustomer.Floor = GetTableRow(TargetSession, "Floors", "OID", Guid.Empty)
                    WNewCustomer.Pricelist = GetTableRow(TargetSession, "Pricelists", "OID", Guid.Empty)
                    WNewCustomer.Advertisement = GetTableRow(TargetSession, "Advertisements", "OID", Guid.Empty)
                    WNewCustomer.Evaluation = GetTableRow(TargetSession, "Evaluations", "OID", Guid.Empty)
                    WNewCustomer.Active = True
                    WNewCustomer.Bank = GetTableRow(TargetSession, "Banks", "OID", Guid.Empty)
                    WNewCustomer.TaxStatus = TaxStatuses.All
                    WNewCustomer.Branch = GetTableRow(TargetSession, "Branches", "OID", Guid.Empty)
                    WNewCustomer.Gender = PersonGender.Male
                    WNewCustomer.UserRate = 0
                    WNewCustomer.MainAddress = GetTableRow(TargetSession, "Addresses", "OID", Guid.Empty)
                    WNewCustomer.PaymentMethod = GetTableRow(TargetSession, "PaymentMethods", "OID", Guid.Empty)
                    oCustomer = WNewCustomer

                    ' One commit saves the customer together with any new profession, tax office
                    ' or placeholder salesman created above.
                    CType(oCustomer.Session, oUnitOfWork).CommitChanges()
                    Return ImportStatus.Imported
                Catch ex As Exception
                    ' Dropping changes discards the unsaved profession, tax office and salesman,
                    ' but not a placeholder region, which was committed earlier.
                    TargetSession.DropChanges()
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try

                ''----------------------------------------------------------------------------------------------------------------------------------------
            Case "Ajenda"
                Dim WNewAppointment As Appointment
                Dim NewAppointment As Appointment

                Try
                    ' Customer and route ids come from the source columns through IntToGuid,
                    ' matching the keys used when Pelates and Dromolog rows were migrated.
                    Dim customerID = IntToGuid(CInt(Row.GetMemberValue("AjPelates")))
                    Dim routeID = IntToGuid(CInt(Row.GetMemberValue("AjDromolog")))
                    Dim addressID = Guid.Empty
                    Dim oCustomer = TargetSession.GetObjectByKey(GetType(Customer), customerID)
                    Dim oRoute = TargetSession.GetObjectByKey(GetType(Route), routeID)
                    Dim deliveryAddress = TargetSession.GetObjectByKey(GetType(Address), addressID)

                    ' A missing customer gets a placeholder whose Counter is the source id and
                    ' whose last name embeds that id, committed straight away.
                    If Equals(oCustomer, Nothing) Then
                        Dim WNewCustomer = New Customer(TargetSession) With {
                                .OID = IntToGuid(CInt(Row.GetMemberValue("AjPelates"))),
                                .Counter = CInt(Row.GetMemberValue("AjPelates")),
                            .LastName = String.Format("Διεγραμένος πελάτης {0}", CInt(Row.GetMemberValue("AjPelates")).ToString)}
                        oCustomer = WNewCustomer
                        TargetSession.CommitChanges()
                    End If

                    ' A missing route gets a placeholder whose DESCRIPTION is the id and whose
                    ' CODE is the id padded to three digits, committed straight away.
                    If Equals(oRoute, Nothing) Then
                        Dim wroute As NortaVan.Data.PersistentObjects.Model.Route
                        wroute = New Route(TargetSession) With {
                                .OID = IntToGuid(CInt(Row.GetMemberValue("AjDromolog"))),
                                .Counter = CInt(Row.GetMemberValue("AjDromolog"))}
                        wroute.DESCRIPTION = CInt(Row.GetMemberValue("AjDromolog")).ToString
                        wroute.CODE = String.Format("{0:000}", Row.GetMemberValue("AjDromolog"))
                        oRoute = wroute
                        TargetSession.CommitChanges()
                    End If

                    ' Both references are normally set by now, because missing ones were replaced
                    ' with placeholders just above.
                    If Not Equals(oCustomer, Nothing) AndAlso Not Equals(oRoute, Nothing) Then


                        ' The appointment uses AjDate for DoDate, Start and Finish alike, so it
                        ' spans no time; Quantity is the carpet count and goes through CShort.
                        NewAppointment = New Appointment(TargetSession) With {
                            .OID = CType(TargetKey, Guid),
                            .Counter = CInt(Row.GetMemberValue(SourceKey)),
                            .DoDate = CDate(Row.GetMemberValue("AjDate")),
                            .Start = CDate(Row.GetMemberValue("AjDate")),
                            .Finish = CDate(Row.GetMemberValue("AjDate")),
                            .Customer = oCustomer,
                            .Quantity = CShort(Row.GetMemberValue("AjCarpets")),
                            .Route = oRoute,
                            .DeliveryAddress = deliveryAddress,
                             .HourGroup = TargetSession.GetObjectByKey(GetType(HourGroup), Guid.Empty)
                        }

                        WNewAppointment = NewAppointment


                        CType(WNewAppointment.Session, oUnitOfWork).CommitChanges()

                        Return ImportStatus.Imported
                    Else
                        ' Logged with a generic exception message, so the log entry carries no
                        ' detail of which reference was missing.
                        AddErrorLog(Row, New Exception("???"))
                        Imported = ImportStatus.Error
                    End If
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''----------------------------------------------------------------
            Case "Receipts"
                ' Receipts rows create one Receipt per customer, day and ticket, then link every
                ' source order carpet on that ticket to it.
                Dim orderDay As Date = CDate(Row.GetMemberValue("OrdCDate"))
                Dim CustomerID As Long = CLng(Row.GetMemberValue("OrdPelat"))
                Dim Order As Long = CLng(Row.GetMemberValue("OrdCDeltio"))
                ' The key text is laid out in the 8-4-4-4-12 shape of a Guid. Customer 123, day 5
                ' March 2021 and ticket 45 give "00000123-2021-0305-0000-000000000045". A customer
                ' id over eight digits or a ticket over twelve digits widens a group, so the Guid
                ' constructor then throws.
                Dim OrderKeyString As String = String.Format("{0:00000000}-{1:yyyy}-{1:MM}{1:dd}-0000-{2:000000000000}", CustomerID, orderDay, Order)
                ' This parse sits outside the Try, so a malformed key throws out of MigrateRow
                ' instead of being logged against the row.
                Dim guRec As New Guid(OrderKeyString)
                Dim IncomingReceipt As Receipt
                ' The receipt is checked by this composite Guid, separately from the per-row
                ' existence check at the top, because several source rows can map to one receipt.
                Dim existingReceipt = TargetSession.GetObjectByKey(GetType(Receipt), guRec)
                If Equals(existingReceipt, Nothing) Then
                    Try
                        ' Counter takes the OID column of the source row; branch, pricelist,
                        ' series, type, truck and address are all set from the Guid.Empty key.
                        IncomingReceipt = New Receipt(TargetSession) With {
                                       .OID = guRec,
                                       .Counter = CInt(Row.GetMemberValue("OID"))}

                        IncomingReceipt.Branch = TargetSession.GetObjectByKey(GetType(Branch), Guid.Empty)
                        IncomingReceipt.Pricelist = TargetSession.GetObjectByKey(GetType(Pricelist), Guid.Empty)

                        IncomingReceipt.PUBLISHED = CDate(Row.GetMemberValue("OrdCDate"))
                        IncomingReceipt.ACCEPTER = TargetSession.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Customer), IntToGuid(CInt(CustomerID)))
                        IncomingReceipt.SERIE = TargetSession.GetObjectByKey(GetType(DocumentSerie), Guid.Empty)
                        IncomingReceipt.NUMBER = CInt(Row.GetMemberValue("OrdCDeltio"))
                        IncomingReceipt.TYPE = TargetSession.GetObjectByKey(GetType(DocumentType), Guid.Empty)
                        IncomingReceipt.PRINTED = False
                        IncomingReceipt.Truck = TargetSession.GetObjectByKey(GetType(Truck), Guid.Empty)
                        ' Every migrated receipt is given an agreed date of 31 December of its
                        ' order year and delivery month 12.
                        IncomingReceipt.AgreedDate = New Date(orderDay.Year, 12, 31)
                        IncomingReceipt.Urgent = False
                        IncomingReceipt.MonthOfDelivery = 12
                        IncomingReceipt.Discount = 0
                        IncomingReceipt.DeliveryAddress = TargetSession.GetObjectByKey(GetType(Address), Guid.Empty)


                        ' The ticket's carpets are reread from the source Orders table with a SQL
                        ' string that embeds the customer, the date as yyyyMMdd and the ticket
                        ' number.
                        Dim OrdersQuery As String = String.Format("Select * FROM Orders where OrdPelat={0} and OrdCDate='{1:yyyyMMdd}' and OrdCDeltio='{2}'", CustomerID, orderDay, Order)
                        Dim incomingBuffer = SourceSession.GetObjectsFromQuery(Of NortaVan.Data.Orbit.Model.Orders)(OrdersQuery)
                        For Each iOrder As NortaVan.Data.Orbit.Model.Orders In incomingBuffer
                            ' Rebuilds the same year-000-code carpet key as the top of MigrateRow,
                            ' so these links only find carpets already migrated from Orders;
                            ' otherwise Carpet is Nothing.
                            Dim CarpetKey As Long = CLng(String.Format("{0:0000}000{1:00000}", iOrder.OrdCDate.Year, Convert.ToInt32(iOrder.OrdCode)))
                            Dim iincoming As New Incoming(TargetSession) With {
                                .OID = Guid.NewGuid,
                                .Receipt = IncomingReceipt, .Carpet = CType(IncomingReceipt.Session.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Carpet), CarpetKey), NortaVan.Data.PersistentObjects.Model.Carpet)}
                        Next

                        ' One commit saves the receipt with all its Incoming links together, so a
                        ' failure loses them all.
                        TargetSession.CommitChanges()
                        Return ImportStatus.Imported
                    Catch ex As Exception
                        TargetSession.DropChanges()
                        AddErrorLog(Row, ex)
                        Imported = ImportStatus.Error
                    End Try
                Else
                    Return ImportStatus.Existed
                End If
                ''----------------------------------------------------------------
            Case "Orders"
                Try
                    ' Orders rows create the carpet with its main task and repair tasks, attach it
                    ' to a receipt and save everything in one commit.
                    Dim orderDate As Date = CDate(Row.GetMemberValue("OrdCDate"))
                    ' A minimum date makes the row fail at once without any log entry or target
                    ' changes.
                    If orderDate = Date.MinValue Then
                        Return ImportStatus.Error
                    End If
                    Dim CustomerID As Integer = CInt(Row.GetMemberValue("OrdPelat"))
                    Dim ticketNumber As Integer = 0
                    ' A non-numeric or empty ticket leaves ticketNumber at 0, since TryParse
                    ' writes zero on failure, and that 0 goes into the receipt key and NUMBER.
                    Integer.TryParse(Row.GetMemberValue("OrdCDeltio"), ticketNumber)
                    Dim outgoingreceipt As Receipt
                    ' An existing receipt is matched by publish date and customer only, comparing
                    ' Guid texts; the ticket number plays no part here, so the first receipt of
                    ' that customer and day is reused.
                    Dim oReceipt = (From i As Receipt In New XPQuery(Of Receipt)(TargetSession)
                                    Where i.PUBLISHED = orderDate _
                                    AndAlso i.ACCEPTER.OID.ToString = IntToGuid(CustomerID).ToString).FirstOrDefault()

                    ' Same Guid layout as in the Receipts case, so an order whose receipt was not
                    ' migrated gets the key a Receipts row would have used.
                    Dim OrderKeyString As String = String.Format("{0:00000000}-{1:yyyy}-{1:MM}{1:dd}-0000-{2:000000000000}", CustomerID, orderDate, ticketNumber)
                    Dim guRec As New Guid(OrderKeyString)
                    ' A new receipt is created only when none was found; its Counter is 0 and it
                    ' is not committed here but saved by the conditional commit below.
                    If Equals(oReceipt, Nothing) Then
                        outgoingreceipt = New Receipt(TargetSession) With {
                            .OID = guRec, .Counter = 0}

                        outgoingreceipt.Branch = TargetSession.GetObjectByKey(GetType(Branch), Guid.Empty)
                        outgoingreceipt.Pricelist = TargetSession.GetObjectByKey(GetType(Pricelist), Guid.Empty)

                        outgoingreceipt.PUBLISHED = CDate(Row.GetMemberValue("OrdCDate"))
                        outgoingreceipt.ACCEPTER = TargetSession.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Customer), IntToGuid(CustomerID))
                        outgoingreceipt.SERIE = TargetSession.GetObjectByKey(GetType(DocumentSerie), Guid.Empty)
                        outgoingreceipt.NUMBER = ticketNumber
                        outgoingreceipt.TYPE = TargetSession.GetObjectByKey(GetType(DocumentType), Guid.Empty)
                        outgoingreceipt.PRINTED = False
                        outgoingreceipt.Truck = TargetSession.GetObjectByKey(GetType(Truck), Guid.Empty)
                        outgoingreceipt.AgreedDate = New Date(orderDate.Year, 12, 31)
                        outgoingreceipt.Urgent = False
                        outgoingreceipt.MonthOfDelivery = 12
                        outgoingreceipt.Discount = 0
                        outgoingreceipt.DeliveryAddress = TargetSession.GetObjectByKey(GetType(Address), Guid.Empty)
                        outgoingreceipt.ShippingMethod = TargetSession.GetObjectByKey(GetType(ShippingMethod), Guid.Empty)
                        outgoingreceipt.ShippingPurpose = TargetSession.GetObjectByKey(GetType(ShippingPurpose), Guid.Empty)
                        outgoingreceipt.QSign = TransSign.Undefined
                        outgoingreceipt.VSign = TransSign.Undefined
                        outgoingreceipt.AgreedPrice = 0
                        outgoingreceipt.ADVANCE = 0
                        outgoingreceipt.BSign = BalanceColumn.Unknown
                        ' The parent invoice, shipping method and purpose come from the Guid.Empty
                        ' key; signs are Undefined or Unknown and all amounts start at 0.
                        outgoingreceipt.Parent = TargetSession.GetObjectByKey(GetType(Invoice), Guid.Empty)
                        outgoingreceipt.TaxStatus = TaxStatuses.All
                        oReceipt = outgoingreceipt
                    End If

                    Dim oCarpet As NortaVan.Data.PersistentObjects.Model.Carpet
                    ' Looks for the carpet again by the Long key; the top-of-method check already
                    ' returned Existed when it was in the database, so a hit here can only come
                    ' from the session.
                    oCarpet = CType(TargetSession.GetObjectByKey(TargetInfo, CLng(TargetKey)), NortaVan.Data.PersistentObjects.Model.Carpet)
                    If Equals(oCarpet, Nothing) Then
                        ' The source Types row is read through the source row's own session to get
                        ' the measuring mode for this order's type.
                        Dim TypeName = Me.GetTableRow(CType(Row.Session, oUnitOfWork), "Types", CInt(Row.GetMemberValue("OrdType")))
                        ' Category and color resolve through IntToGuid of the source ids and
                        ' reload from the database; quality, size and the default shelf come from
                        ' the Guid.Empty key.
                        Dim category = TargetSession.GetObjectByKey(GetType(Categorie), IntToGuid(CInt(Row.GetMemberValue("OrdType"))), True)
                        Dim oQuality = TargetSession.GetObjectByKey(GetType(Quality), Guid.Empty, True)
                        Dim oSize = TargetSession.GetObjectByKey(GetType(Size), Guid.Empty, True)
                        Dim oColor = TargetSession.GetObjectByKey(GetType(Color), IntToGuid(CInt(Row.GetMemberValue("OrdColor"))), True)
                        Dim oShelf = TargetSession.GetObjectByKey(GetType(Shelf), Guid.Empty, True)
                        Dim shelfString As String = CStr(Row.GetMemberValue("OrdNRafi"))
                        Dim subshelf As String = CStr(Row.GetMemberValue("OrdCRafi"))
                        If Equals(subshelf, Nothing) Then subshelf = ""
                        ' Builds the shelf code as the shelf number left-padded to four digits
                        ' followed by the sub-shelf letter, or a dash when there is none. Shelf
                        ' "12" with no sub-shelf gives "0012-"; with sub-shelf "A" it gives
                        ' "0012A".
                        Dim partialCode As String = String.Format("{0}{1}", shelfString.PadLeft(4, CChar("0")), subshelf.ToString.PadRight(1, CChar("-")))
                        Dim wShelf = (From sl As NortaVan.Data.PersistentObjects.Model.Shelf In New XPQuery(Of NortaVan.Data.PersistentObjects.Model.Shelf)(TargetSession)
                                      Where sl.CODE = partialCode).FirstOrDefault
                        ' If no shelf has that code, the carpet keeps the Guid.Empty shelf lookup
                        ' made earlier.
                        If Not Equals(wShelf, Nothing) Then
                            oShelf = wShelf
                        End If

                        Dim length As Decimal = 0
                        Dim width As Decimal = 0
                        Dim unit As Units = Units.AllUnits
                        Dim items As Decimal = 0
                        ' TyMonad chooses the measure: 1 counts one item, 2 takes the kilogram
                        ' weight as width and quantity, and 3 multiplies length by width. A mode
                        ' outside these leaves all sizes 0 with unit AllUnits.
                        If Not Equals(TypeName, Nothing) Then
                            Select Case CInt(DirectCast(TypeName, XPBaseObject).GetMemberValue("TyMonad"))
                                Case 1
                                    length = 1
                                    width = 1
                                    unit = Units.Item
                                    items = 1
                                Case 2
                                    length = 1
                                    width = CDec(Row.GetMemberValue("OrdKgr"))
                                    unit = Units.Kilogram
                                    items = CDec(Row.GetMemberValue("OrdKgr"))
                                Case 3
                                    length = CDec(Row.GetMemberValue("OrdMikos"))
                                    width = CDec(Row.GetMemberValue("OrdPlatos"))
                                    unit = Units.SquareMeter
                                    ' The area is rounded to two decimals, so 1.33 by 2.07 gives
                                    ' 2.7531 and is stored as 2.75 square meters.
                                    items = Math.Round(length * width, 2)
                            End Select
                        Else
                            ' When the source type row is missing, the carpet is treated as one
                            ' whole item.
                            length = 1
                            width = 1
                            unit = Units.Item
                            items = 1
                        End If
                        ' The carpet's OID is the Long key computed at the top, linking it to the
                        ' Receipts and Invoices cases that rebuild the same number.
                        Dim NewCarpet = New Carpet(TargetSession) With {
                            .OID = CLng(TargetKey)}
                        NewCarpet.Length = length
                        NewCarpet.Width = width
                        NewCarpet.Categorie = category
                        NewCarpet.Quality = oQuality
                        NewCarpet.Size = oSize
                        NewCarpet.Color = oColor
                        NewCarpet.UpdatedFrom = UpdatedFrom.Incoming
                        NewCarpet.Remark1 = CStr(Row.GetMemberValue("OrdSxolia"))
                        NewCarpet.Remark2 = CStr(Row.GetMemberValue("OrdESxolia"))
                        NewCarpet.Shelf = oShelf
                        ' Colors holds a single all-zero Guid text, while Color points at the
                        ' migrated color.
                        NewCarpet.Colors = "00000000-0000-0000-0000-000000000000"
                        NewCarpet.SafeKeeping = CBool(Row.GetMemberValue("OrdKeep"))
                        oCarpet = NewCarpet

                        ' The main cleaning task is keyed by IntToGuid(OrdID). It uses the CleanT
                        ' service with the same id, and its unit and quantity come from the
                        ' measuring mode above.
                        Dim NewTask = New Task(TargetSession) With {
                                                    .Counter = CInt(Row.GetMemberValue("OrdID")),
                                                    .OID = IntToGuid(CInt(Row.GetMemberValue("OrdID")))}
                        NewTask.Carpet = oCarpet
                        NewTask.Service = TargetSession.GetObjectByKey(GetType(Service), IntToGuid(CInt(Row.GetMemberValue("OrdCleanT"))))
                        NewTask.Unit = unit
                        NewTask.Quantity = items
                        NewTask.Price = CDec(Row.GetMemberValue("OrdPriceMM"))


                        Dim micro As Task

                        ' Repair rows for this order are read from the source Episkeyi table by
                        ' OrderID, and each becomes an extra task on the same carpet.
                        Dim tasks = GetTableRows(CType(Row.Session, oUnitOfWork), "Episkeyi", "OrderID", CInt(Row.GetMemberValue("OrdID")))
                        If Not Equals(tasks, Nothing) Then
                            Dim wCollaborators As Service
                            For Each repair As XPBaseObject In tasks
                                Dim tunit As Units = Units.AllUnits
                                ' Repair units map 1 to Item and 4 to Meter; any other code leaves
                                ' AllUnits.
                                Select Case CInt(repair.GetMemberValue("EpMonMet"))
                                    Case 1
                                        tunit = Units.Item
                                    Case 4
                                        tunit = Units.Meter
                                End Select
                                Dim episkeyID = repair.GetMemberValue("EpEpiskey")

                                ' Applies the same +1000 offset as Episkey rows, so a repair finds
                                ' the service created for its Episkey source row.
                                Dim serviceID = IntToGuid(CInt(episkeyID) + 1000)
                                Dim cServiceAlias = TargetSession.GetObjectByKey(GetType(Service), serviceID)
                                ' A repair pointing at an Episkey row that was never migrated gets
                                ' a placeholder service built with the Episkey numbering, so the
                                ' same key is reused if that row comes in later.
                                If Equals(cServiceAlias, Nothing) Then
                                    Dim NewCollaborator = New Service(TargetSession) With {
                                         .OID = serviceID,
                                         .Counter = episkeyID + 100,
                                         .CODE = String.Format("{0:000}", CInt(episkeyID) + 100),
                                         .DESCRIPTION = "Διεγραμμένο",
                                         .SORT = CShort(.Counter - 100),
                                         .TaxScale = TaxScales.Normal,
                                         .ENABLED = True,
                                         .COLOR = "16777215",
                                         .ServiceType = ServiceTypes.Collections,
                                         .ShowInLine = True,
                                         .ShowInBeakMenu = True}
                                    wCollaborators = NewCollaborator
                                    cServiceAlias = wCollaborators
                                End If

                                ' Repair OIDs add a million times the repair's one-based position
                                ' in the collection to its ID, keeping them clear of main-task
                                ' keys. Repair ID 55 at index 0 gives IntToGuid(1000055); at index
                                ' 1 it gives 2000055.
                                micro = New Task(TargetSession) With {
                                                        .Counter = CInt(repair.GetMemberValue("ID")),
                                                        .OID = IntToGuid(CInt(repair.GetMemberValue("ID")) + ((tasks.IndexOf(repair) + 1) * 1000000))}
                                micro.Carpet = oCarpet
                                micro.Service = cServiceAlias
                                micro.Unit = tunit
                                micro.Quantity = CDec(repair.GetMemberValue("EpTemaxia"))
                                micro.Price = CDec(repair.GetMemberValue("EpTimMon"))


                            Next
                        End If
                    End If

                    ' An Incoming link is added only when the receipt has none for this carpet, so
                    ' a rerun does not link the same carpet twice.
                    If Equals(oReceipt.Incomings.Where(Function(i) i.Carpet.OID = CLng(TargetKey)).FirstOrDefault, Nothing) Then
                        Dim ioutgoing = New Incoming(TargetSession) With
                        {
                        .OID = Guid.NewGuid,
                        .Receipt = oReceipt,
                        .Carpet = oCarpet}
                    End If

                    ' Commits only if something is pending, which saves the receipt, carpet,
                    ' tasks, placeholder services and link together.
                    If TargetSession.GetObjectsToSave.Count > 0 Then
                        TargetSession.CommitChanges()
                    End If

                    Return ImportStatus.Imported
                Catch ex As Exception
                    ' Dropping changes discards every object built for this row, including a new
                    ' receipt, so nothing partial is saved.
                    TargetSession.DropChanges()
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try

            Case "Invoices"
                Try
                    Dim oInvoice As Delivery
                    ' Invoices rows are checked again as a Delivery under the row's Guid key,
                    ' separately from the generic check on TargetInfo.
                    Dim Documentinvoice As Object = TargetSession.GetObjectByKey(GetType(Delivery), TargetKey)
                    If Not Equals(Documentinvoice, Nothing) Then
                        Return ImportStatus.Existed
                    End If
                    Dim InvPelID As Object = Row.GetMemberValue("InvPelID")
                    Dim InvDate As Object = Row.GetMemberValue("InvDate") '' DateTime
                    Dim InvAA As Object = Row.GetMemberValue("InvAA")     ''Decimal
                    Dim InvType As Object = Row.GetMemberValue("InvType") ''Integer
                    Dim InvSeira As Object = Row.GetMemberValue("InvSeira") ''Integer
                    Dim CriteriaString As String = $"SELECT * FROM InvAnal WHERE InvType={InvType} and InvAA={InvAA} AND InvSeira={InvSeira} and InvDate=CONVERT(DATETIME,'{InvDate:yyyy-MM-dd}', 102) and OrdCode<>0"
                    ' Loads the invoice's detail lines that carry a carpet order code, matching
                    ' type, number, series and date with an XPO LINQ query on the source session.
                    Dim bufferX As List(Of NortaVan.Data.Orbit.Model.InvAnal) = (From i As NortaVan.Data.Orbit.Model.InvAnal In New XPQuery(Of NortaVan.Data.Orbit.Model.InvAnal)(SourceSession)
                                                                                   Where i.InvType = Convert.ToInt32(InvType) AndAlso i.InvAA = Convert.ToDecimal(InvAA) AndAlso i.InvSeira = Convert.ToInt32(InvSeira) AndAlso
                     i.InvDate = Convert.ToDateTime(InvDate) AndAlso i.OrdCode <> CType(0, Decimal)).ToList

                    ' Any carpet line makes this a Delivery document; only when there are none are
                    ' the non-carpet lines tried as a Sale.
                    If bufferX.Count > 0 Then
                        Try
                            Dim DeliveryInvoice As Delivery
                            ' The delivery reuses the invoice's Guid key; series, type, customer
                            ' and truck resolve through IntToGuid of their source ids, matching
                            ' how those tables were keyed.
                            DeliveryInvoice = New Delivery(TargetSession) With {.OID = CType(TargetKey, Guid), .Counter = CInt(Row.GetMemberValue(SourceKey))}
                            DeliveryInvoice.Branch = TargetSession.GetObjectByKey(GetType(Branch), Guid.Empty)
                            DeliveryInvoice.PUBLISHED = CDate(Row.GetMemberValue("InvDate"))
                            DeliveryInvoice.ACCEPTER = TargetSession.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Customer), IntToGuid(CInt(Row.GetMemberValue("InvPelID"))))
                            DeliveryInvoice.SERIE = TargetSession.GetObjectByKey(GetType(DocumentSerie), IntToGuid(CInt(Row.GetMemberValue("InvSeira"))))
                            DeliveryInvoice.NUMBER = CInt(Row.GetMemberValue("InvAA"))
                            DeliveryInvoice.TYPE = TargetSession.GetObjectByKey(GetType(DocumentType), IntToGuid(CInt(Row.GetMemberValue("InvType"))))
                            DeliveryInvoice.PRINTED = True
                            DeliveryInvoice.InvSign = CStr(Row.GetMemberValue("InvSign"))
                            DeliveryInvoice.Truck = TargetSession.GetObjectByKey(GetType(Truck), IntToGuid(CInt(Row.GetMemberValue("InvDromID"))))
                            DeliveryInvoice.GrossAmount = CDec(Row.GetMemberValue("InvClean"))
                            DeliveryInvoice.DiscountRate = CDec(Row.GetMemberValue("InvPelEkpt"))
                            DeliveryInvoice.Discount = CDec(Row.GetMemberValue("InvEkpPoso"))
                            DeliveryInvoice.NetAmount = CDec(Row.GetMemberValue("InvClean"))
                            DeliveryInvoice.PreTaxAmount = DeliveryInvoice.NetAmount
                            DeliveryInvoice.Tax = CDec(Row.GetMemberValue("InvFpaPoso"))
                            ' Net amount equals the source InvClean value; Total adds the VAT
                            ' amount and the payable amount subtracts the deposit. For InvClean
                            ' 100, VAT 24 and deposit 50 this gives Total 124 and PayableAmount
                            ' 74.
                            DeliveryInvoice.Total = DeliveryInvoice.PreTaxAmount + DeliveryInvoice.Tax
                            DeliveryInvoice.Deposit = CDec(Row.GetMemberValue("InvProkat"))
                            DeliveryInvoice.PayableAmount = DeliveryInvoice.Total - DeliveryInvoice.Deposit
                            DeliveryInvoice.DeliveryAddress = TargetSession.GetObjectByKey(GetType(Address), Guid.Empty)
                            DeliveryInvoice.UID = CStr(Row.GetMemberValue("MyDataUID"))
                            DeliveryInvoice.TaxMark = CStr(Row.GetMemberValue("MyDataMark"))
                            oInvoice = DeliveryInvoice
                            ' One Outgoing line is made per distinct order code, even when several
                            ' detail lines share that code.
                            For Each dtl As Decimal In bufferX.Select(Function(line) line.OrdCode).Distinct.ToList
                                Dim CarpetLine = (From dd In bufferX Where dd.OrdCode = dtl).FirstOrDefault
                                ' Rebuilds the carpet key in SQL with the same layout as the
                                ' Orders key: year 2021 and code 42 give "2021" + "000" + "000" +
                                ' "42" = 202100000042.
                                Dim CarpetKeyString As String = $"Select CONCAT(DATEPART(yyyy,OrdCDate),'000', replicate('0',5-len(OrdCode)),OrdCode)
                                                             from Orders where OrdID={CarpetLine.OrdID} AND OrdCode={dtl}"
                                Dim CarpetKey As Long = CType(SourceSession.ExecuteScalar(CarpetKeyString), Long)
                                Dim oCarpet = CType(TargetSession.GetObjectByKey(GetType(Carpet), CarpetKey), Carpet)
                                ' A missing carpet logs its key, the document number, customer and
                                ' date, and stops the whole invoice with Error at the first such
                                ' carpet.
                                If Equals(oCarpet, Nothing) Then
                                    AddErrorLog(Row, New Exception($"Δεν βρέθηκε ο κωδικός είδους {CarpetKey} στο παραστατικό παράδοσης {oInvoice.NUMBER} του πελάτη {oInvoice.ACCEPTER.FullName} {oInvoice.PUBLISHED.ToShortDateString} "))
                                    Return ImportStatus.Error
                                End If

                                If Not Equals(oCarpet, Nothing) Then
                                    Dim outgoingDelivery As New Outgoing(TargetSession)
                                    outgoingDelivery.OID = Guid.NewGuid
                                    outgoingDelivery.Delivery = oInvoice
                                    outgoingDelivery.Carpet = oCarpet
                                    outgoingDelivery.Counter = 0
                                    ' The line's gross value is the sum of Total minus the sum of
                                    ' VAT over all detail lines with this order code. Totals 24.80
                                    ' and 12.40 with VAT 4.80 and 2.40 give 37.20 minus 7.20,
                                    ' which is 30.00.
                                    outgoingDelivery.GrossValue = (From x As NortaVan.Data.Orbit.Model.InvAnal In bufferX Where x.OrdCode = dtl).Sum(Function(x) x.Total) - (From x As NortaVan.Data.Orbit.Model.InvAnal In bufferX Where x.OrdCode = dtl).Sum(Function(x) x.Fpa)
                                    outgoingDelivery.DiscountRate = 0
                                    outgoingDelivery.Discount = 0
                                    outgoingDelivery.NetValue = outgoingDelivery.GrossValue - outgoingDelivery.Discount
                                End If
                            Next

                            TargetSession.CommitChanges()
                            Return ImportStatus.Imported
                        Catch ex As Exception
                            ' After dropping pending objects the exception is rethrown, so the
                            ' outer Catch logs it and the row ends as Error.
                            TargetSession.DropChanges()
                            Throw ex
                        End Try
                    End If
                    Dim CriteriaString1 As String = $"SELECT * FROM InvAnal 
                                              WHERE InvType={InvType} and InvAA={InvAA} AND InvSeira={InvSeira} and InvDate=CONVERT(DATETIME,'{InvDate:yyyy-MM-dd}', 102) and OrdCode=0"
                    ' Lines without an order code are loaded for the Sale path; this runs only
                    ' when no carpet lines were found above.
                    Dim buffer As List(Of NortaVan.Data.Orbit.Model.InvAnal) = (From i In New XPQuery(Of NortaVan.Data.Orbit.Model.InvAnal)(SourceSession)
                                                                                  Where i.InvType = Convert.ToInt32(InvType) AndAlso i.InvAA = Convert.ToDecimal(InvAA) AndAlso i.InvSeira = Convert.ToInt32(InvSeira) AndAlso
                         i.InvDate = Convert.ToDateTime(InvDate) And i.OrdCode = CType(0, Decimal)).ToList

                    If buffer.Count > 0 Then
                        Try
                            Dim saleDocument As Sale
                            Dim salesInvoice As Sale
                            ' The sale document fills its header and totals with the same formulas
                            ' as the Delivery path.
                            salesInvoice = New Sale(TargetSession) With {.OID = CType(TargetKey, Guid), .Counter = CInt(Row.GetMemberValue(SourceKey))}
                            salesInvoice.Branch = TargetSession.GetObjectByKey(GetType(Branch), Guid.Empty)
                            salesInvoice.PUBLISHED = CDate(Row.GetMemberValue("InvDate"))
                            salesInvoice.ACCEPTER = TargetSession.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Customer), IntToGuid(CInt(Row.GetMemberValue("InvPelID"))))
                            salesInvoice.SERIE = TargetSession.GetObjectByKey(GetType(DocumentSerie), IntToGuid(CInt(Row.GetMemberValue("InvSeira"))))
                            salesInvoice.NUMBER = CInt(Row.GetMemberValue("InvAA"))
                            salesInvoice.TYPE = TargetSession.GetObjectByKey(GetType(DocumentType), IntToGuid(CInt(Row.GetMemberValue("InvType"))))
                            salesInvoice.PRINTED = True
                            salesInvoice.InvSign = CStr(Row.GetMemberValue("InvSign"))
                            salesInvoice.Truck = TargetSession.GetObjectByKey(GetType(Truck), IntToGuid(CInt(Row.GetMemberValue("InvDromID"))))
                            salesInvoice.GrossAmount = CDec(Row.GetMemberValue("InvClean"))
                            salesInvoice.DiscountRate = CDec(Row.GetMemberValue("InvPelEkpt"))
                            salesInvoice.Discount = CDec(Row.GetMemberValue("InvEkpPoso"))
                            salesInvoice.NetAmount = CDec(Row.GetMemberValue("InvClean"))
                            salesInvoice.PreTaxAmount = salesInvoice.NetAmount
                            salesInvoice.Tax = CDec(Row.GetMemberValue("InvFpaPoso"))
                            salesInvoice.Total = salesInvoice.PreTaxAmount + salesInvoice.Tax
                            salesInvoice.Deposit = CDec(Row.GetMemberValue("InvProkat"))
                            salesInvoice.PayableAmount = salesInvoice.Total - salesInvoice.Deposit
                            salesInvoice.DeliveryAddress = TargetSession.GetObjectByKey(GetType(Address), Guid.Empty)
                            salesInvoice.UID = CStr(Row.GetMemberValue("MyDataUID"))
                            salesInvoice.TaxMark = CStr(Row.GetMemberValue("MyDataMark"))
                            saleDocument = salesInvoice
                            ' Each non-carpet line becomes one SaleItem on the Guid.Empty item,
                            ' with unit Item, the line's description as remarks and its item count
                            ' as quantity.
                            For Each iRow As NortaVan.Data.Orbit.Model.InvAnal In buffer
                                Dim salesItem As New SaleItem(TargetSession)
                                salesItem.OID = Guid.NewGuid
                                salesItem.Sale = saleDocument
                                salesItem.Item = TargetSession.GetObjectByKey(GetType(Item), Guid.Empty)
                                salesItem.Counter = 0
                                ' Gross value is the line total minus its VAT, with no discount
                                ' applied.
                                salesItem.GrossValue = iRow.Total - iRow.Fpa
                                salesItem.DiscountRate = 0
                                salesItem.Discount = 0
                                salesItem.NetValue = salesItem.GrossValue - salesItem.Discount
                                salesItem.Remarks = iRow.OrdInvDesc
                                salesItem.Unit = Units.Item
                                salesItem.Quantity = iRow.Items
                            Next
                            TargetSession.CommitChanges()
                            Return ImportStatus.Imported
                        Catch ex As Exception
                            ' Here the error is logged before dropping, and the case returns Error
                            ' directly instead of rethrowing.
                            AddErrorLog(Row, ex)
                            TargetSession.DropChanges()
                            Return ImportStatus.Error
                        End Try
                    End If
                    ' An invoice with no detail lines of either kind creates nothing and is
                    ' reported as Ingnored.
                    Return ImportStatus.Ingnored
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    Imported = ImportStatus.Error
                End Try
                ''-----------------------------------------------------------------------------
            Case Else
                ' Reached for any table without a case, including every Unknown-category table in
                ' TablePairs.
                AddErrorLog(Row, New Exception("Δεν βρέθηκε ο πίνακας"))
                Return ImportStatus.Error
        End Select

        ' Only cases that set Imported without returning reach this line.
        Return Imported
    End Function
    ''' <summary>
    ''' Finds the target appointment for a source customer on a given day by querying the source
    ''' Ajenda table and turning the first match's ID into the Guid used when appointments were
    ''' migrated. Returns Nothing when the source has no such row or the appointment is not in the
    ''' target.
    ''' </summary>
    Private Function GetApp(DoDay As Date, Customer As Integer) As NortaVan.Data.PersistentObjects.Model.Appointment
        Dim App As NortaVan.Data.PersistentObjects.Model.Appointment = Nothing
        ' The date goes in as yyyyMMdd text inside quotes and the customer as a plain number, then
        ' the string is parsed into an XPO criteria operator.
        Dim Criteria = String.Format("AjDate='{0}' and AjPelates={1}", DoDay.ToString("yyyyMMdd"), Customer)
        Dim Filter As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(Criteria)

        Dim buffer As XPCollection = GetTable(SourceSession, "Ajenda", Filter)
        If buffer.Count > 0 Then
            Dim K As Guid = IntToGuid(CInt(DirectCast(buffer.Object(0), XPBaseObject).GetMemberValue("ID")))
            App = TargetSession.GetObjectByKey(GetType(NortaVan.Data.PersistentObjects.Model.Appointment), K)
        End If
        Return App
    End Function
    ''' <summary>
    ''' These overrides pass straight through to the base class, keeping the same lookup behaviour
    ''' for the calls made from MigrateRow.
    ''' </summary>
    Public Overrides Function GetTableRow(Session As oUnitOfWork, TableName As String, ID As System.Guid) As Object
        Return MyBase.GetTableRow(Session, TableName, ID)
    End Function
    Public Overrides Function GetTableRow(Session As oUnitOfWork, TableName As String, ID As Long) As Object
        Return MyBase.GetTableRow(Session, TableName, ID)
    End Function
    Public Overrides Function GetTableRow(Session As oUnitOfWork, TableName As String, TableColumn As String, Value As Object) As Object
        Return MyBase.GetTableRow(Session, TableName, TableColumn, Value)
    End Function
    Public Overrides Function GetTableRows(Session As oUnitOfWork, TableName As String, TableColumn As String, Value As Object) As XPCollection
        Return MyBase.GetTableRows(Session, TableName, TableColumn, Value)
    End Function

    ''' <summary>
    ''' Passes through to the base implementation unchanged.
    ''' </summary>
    Public Overrides Function RowExists(Session As oUnitOfWork, infos As Metadata.XPClassInfo, OID As Object) As Boolean
        Return MyBase.RowExists(Session, infos, OID)
    End Function

    ''' <summary>
    ''' Deletes all rows from a target table with raw SQL and reports True only if every statement
    ''' ran without an exception.
    ''' </summary>
    Public Overrides Function CleanTarget(TargetName As String) As Boolean
        Dim Success As Boolean = False
        Select Case TargetName
            Case "Carpets"

                ' Carpets are cleared last, after Incomings, Outgoings and Tasks, because rows in
                ' those tables point at carpets.
                Dim sqlString1 As String = $"Delete from {"Incomings"}"
                Dim sqlString2 As String = $"Delete from {"Outgoings"}"
                Dim sqlString3 As String = $"Delete from {"Tasks"}"
                Dim sqlString4 As String = $"Delete from {"Carpets"}"
                Try
                    TargetSession.ExecuteNonQuery(sqlString1)
                    TargetSession.ExecuteNonQuery(sqlString2)
                    TargetSession.ExecuteNonQuery(sqlString3)
                    TargetSession.ExecuteNonQuery(sqlString4)
                    Success = True
                Catch ex As Exception
                    Success = False
                End Try

            Case Else
                ' Any other name is used directly as the table in the DELETE statement, so it must
                ' be a target table name.
                Dim sqlString As String = $"Delete from {TargetName}"
                Try
                    TargetSession.ExecuteNonQuery(sqlString)
                    Success = True
                Catch ex As Exception
                    Success = False
                End Try

        End Select

        ' False means a statement threw; the exception itself is swallowed and not logged.
        Return Success
    End Function

End Class
