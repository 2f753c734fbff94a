' Migrates one source row at a time into the target data model, choosing what to build from the
' source row's table name and returning whether the row was imported, already present, ignored or
' failed. MigrateRow first turns the source key into the target key and stops early if the target
' already holds that key. Otherwise it fills a new persistent object in TargetSession and commits
' it. References to other records are resolved by key lookups in TargetSession, so referenced
' tables have to be migrated first, for example ENTP before ENTS, and CNT before CNAD and TRNM. A
' TRNM row is expanded into a receipt or a sale together with its child records and committed as
' one unit, while TRCP, TRCR and TRNR rows are only read from inside that path.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.IO.Compression
Imports System.Linq.Expressions
Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.Xpo.Metadata.Rules
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Win.dbMigration.diComputers
Imports System.Data.SqlClient


Partial Public Class UltraSchema
    Inherits MigrationSchema


    ''' <summary>
    ''' Migrates a single source row and reports the outcome as an ImportStatus. Row is the source
    ''' record; its class info supplies both the key and the table name used for dispatch.
    ''' TargetInfo is only used for the existence check, and SourceInfo only by the TRNM case, which
    ''' reads its key property name. Several cases store idx + 1 as Counter, so idx 0 gives Counter
    ''' 1 and idx 9 gives Counter 10. Each case writes into TargetSession and commits there, so a
    ''' row's target objects are persisted before the next call unless the case fails.
    ''' </summary>
    Public Overrides Function MigrateRow(Row As DevExpress.Xpo.XPBaseObject, TargetInfo As DevExpress.Xpo.Metadata.XPClassInfo, SourceInfo As DevExpress.Xpo.Metadata.XPClassInfo, idx As Integer) As ImportStatus
        ' Ingnored is the fallback outcome. It is returned unchanged for a table name that has no
        ' Case, and for a TRNM header that has neither counter-zero TRNC lines nor TRNR lines.
        Dim result As ImportStatus = ImportStatus.Ingnored

        ' ID is the name of the source key member. It is reused below to read the raw key value,
        ' and the ENTP and ENFS cases also store that raw value as Counter and CODE.
        Dim ID = Row.ClassInfo.KeyProperty.Name
        Dim KEY As Object = Nothing

        ' The target key is built in one of three ways. A Guid key is taken as it is, an Integer
        ' key is packed into a Guid, and a Long key is passed through as a raw number. Any other
        ' key type leaves KEY as Nothing, and that Nothing then reaches RowExists and the OID
        ' assignments unchanged.
        If (Row.ClassInfo.KeyProperty.MemberType Is GetType(Guid)) Then
            KEY = Row.GetMemberValue(ID)
        ElseIf (Row.ClassInfo.KeyProperty.MemberType Is GetType(Integer)) Or (Row.ClassInfo.KeyProperty.MemberType Is GetType(Long)) Then
            ' This checks the same member that KeyProperty named, because ID came from it. The
            ' effect is that only Integer keys go through the Guid conversion, while Long keys
            ' skip it.
            If (Row.ClassInfo.GetMember(ID).MemberType Is GetType(Integer)) Then
                ' The number is zero-padded to eight digits and used as the first Guid group, so
                ' key 42 becomes 00000042-0000-0000-0000-000000000000. Decimal digits are valid
                ' hex, so every value from 0 to 99999999 parses. A negative or longer number does
                ' not fit the group, and the Guid constructor throws outside any Try, so the
                ' exception reaches the caller. The branch lookups in CNT and TRNM rebuild keys
                ' with this same pattern, and so does the company lookup in ENTS.
                KEY = New Guid(String.Format("{0:00000000}-0000-0000-0000-000000000000", Row.GetMemberValue(ID)))
            Else
                KEY = Row.GetMemberValue(ID)
            End If
        End If

        ' The target class is checked before anything is built, so a rerun over the same source
        ' reports Existed instead of inserting the key again. This only holds for cases that store
        ' KEY as the new object's OID.
        Dim Existed = RowExists(TargetInfo, KEY)
        If (Existed) Then
            result = ImportStatus.Existed
            Return result
        End If

        Dim tableName = Row.ClassInfo.TableName

        ' Dispatch is on the source table name, not on TargetInfo. Each case creates its object in
        ' TargetSession and sets the audit fields itself (Created, Updated, CreatedBy and the
        ' machine fields), then commits and reports Imported. An exception inside a case becomes
        ' Error, and only DROM, CNT, TRNM and ScannedCarpets also pass the failing row and
        ' exception to AddErrorLog.
        Select Case tableName
            Case "ENTP"
                Try
                    ' The company keeps the raw numeric source key twice, as Counter and as CODE,
                    ' while OID holds the Guid built from that key. The ENTS case later finds the
                    ' company by rebuilding that Guid from ENTP_ID, so companies have to be
                    ' migrated before branches.
                    Dim oComp = New Model.Company(TargetSession)
                    With oComp
                        .OID = KEY
                        .Counter = Row.GetMemberValue(ID)
                        ' Timestamps are the day of migration at midnight, not values read from
                        ' the source row.
                        .Created = Date.Today.Date
                        .Updated = Date.Today.Date
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedByMachine = "dbMigration"

                        .CODE = Row.GetMemberValue(ID)
                        ' ToString.TrimEnd removes trailing padding from fixed-width source text.
                        ' A null ENTP_GRDESC cannot be turned into a string this way, so it throws
                        ' and the row ends as Error. The same holds for every other description
                        ' read with ToString.TrimEnd.
                        .DESCRIPTION = Row.GetMemberValue("ENTP_GRDESC").ToString.TrimEnd
                        ' Color.FromName resolves the stored color name, and ToArgb packs it into
                        ' one Int32 holding the alpha, red, green and blue bytes. The company
                        ' therefore stores a number, not the original name.
                        .COLOR = System.Drawing.Color.FromName(Row.GetMemberValue("ENTP_COLOR")).ToArgb
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing


                        .Title = Row.GetMemberValue("ENTP_FIRM").ToString.TrimEnd
                        ' City and TaxOffice are not taken from the source row. Both are fetched
                        ' from the target by the Guid.Empty key, and GetObjectByKey returns
                        ' Nothing when no such object exists, leaving the reference empty.
                        .City = TargetSession.GetObjectByKey(XPLiteObjects("CITY"), Guid.Empty)
                        .TaxOffice = TargetSession.GetObjectByKey(XPLiteObjects("TAXOFFICE"), Guid.Empty)
                        .Vat = Row.GetMemberValue("ENTP_VAT")
                        ' Street and number are joined with one space, so street Oak and number 5
                        ' give Oak 5. String.Format renders a null argument as empty text, so a
                        ' missing number leaves Oak followed by a trailing space.
                        .Address = String.Format("{0} {1}", Row.GetMemberValue("ENTP_STREET"), Row.GetMemberValue("ENTP_NUMBER"))
                        .AreaCode = Row.GetMemberValue("ENTP_AREACODE")
                        .Lat = "0"
                        .Lon = "0"
                        ' Application paths are fixed literals that every migrated company
                        ' receives; none of them is read from the source row.
                        .App_BackupPath = "C:\Temp\"
                        .App_MobileDataPath = "C:\Temp\"
                        .App_PhotoPath = "C:\Temp\"
                        .App_SynchPath = "C:\Temp\"
                        .GIS_osrm = "http:\\routing.example:5101"
                    End With
                    ' The session is cast to the unit-of-work type before CommitChanges. If
                    ' TargetSession were a different session type, the cast would throw and the
                    ' row would end as Error. Each simple case commits its single object
                    ' immediately, so a later failing row cannot undo rows that were already
                    ' imported.
                    CType(oComp.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "ENTS"
                Try
                    ' Every branch gets Counter 0 here, unlike the cases that number their records
                    ' with idx + 1.
                    Dim oBranch = New Model.Branch(TargetSession)
                    With oBranch
                        .OID = KEY
                        .Counter = 0
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedByMachine = "dbMigration"

                        ' A numeric ENTS_ID is padded to at least three digits, so 7 becomes 007.
                        ' Longer numbers keep all their digits, so 1234 stays 1234.
                        .CODE = String.Format("{0:000}", Row.GetMemberValue("ENTS_ID"))
                        .DESCRIPTION = Row.GetMemberValue("ENTS_GRDESC").ToString.TrimEnd
                        .COLOR = Nothing
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing

                        ' The company is found by rebuilding the Guid that the ENTP case stored,
                        ' so ENTP_ID 3 looks up 00000003-0000-0000-0000-000000000000. If that
                        ' company was never migrated, the lookup returns Nothing and the branch
                        ' has no company.
                        .Company = TargetSession.GetObjectByKey(XPLiteObjects("COMPANY"), New Guid(String.Format("{0:00000000}-0000-0000-0000-000000000000", Row.GetMemberValue("ENTP_ID"))))
                        .Title = Row.GetMemberValue("ENTS_GRDESC").ToString.TrimEnd
                        .City = TargetSession.GetObjectByKey(XPLiteObjects("CITY"), Guid.Empty)
                        .Address = Nothing
                        .AreaCode = Nothing
                        .Lat = "0"
                        .Lon = "0"
                    End With
                    CType(oBranch.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "ENFS"
                Try
                    ' A warehouse takes the same raw-key treatment as a company: the unconverted
                    ' source key is written to both Counter and CODE, and OID holds KEY.
                    Dim oWarehouse = New Model.Warehouse(TargetSession)
                    With oWarehouse
                        .OID = KEY
                        .Counter = Row.GetMemberValue(ID)
                        .Created = Date.Today.Date
                        .Updated = Date.Today.Date
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedByMachine = "dbMigration"

                        .CODE = Row.GetMemberValue(ID)
                        .DESCRIPTION = Row.GetMemberValue("ENFS_GRDESC").ToString.TrimEnd
                        .COLOR = System.Drawing.Color.FromName(Row.GetMemberValue("ENTP_COLOR")).ToArgb
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing
                    End With
                    CType(oWarehouse.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "DRCT"
                Try
                    ' Cities are numbered with idx + 1. They are stamped with Date.Now, which
                    ' includes the time of day, rather than the midnight value that Date.Today
                    ' gives.
                    Dim oCity = New Model.City(TargetSession)
                    With oCity
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Now
                        .Updated = Date.Now
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = Nothing

                        .CODE = Nothing
                        .DESCRIPTION = Row.GetMemberValue("DRCT_DESC").ToString.TrimEnd
                        .COLOR = Row.GetMemberValue("DRCT_COLOR")
                        .ICON = Nothing
                        .ENABLED = Row.GetMemberValue("DRCT_ENABLED")
                        .SORT = Nothing

                        .FoundAs = Nothing
                        ' DRCT_LOCATION is split on commas. The part before the first comma
                        ' becomes Lat and the part after it becomes Lon, so 37.9,23.7 gives Lat
                        ' 37.9 and Lon 23.7. Both parts stay as text, including any spaces. A
                        ' value with no comma has no second part, so indexing it throws and the
                        ' city is reported as Error.
                        .Lat = CStr(Row.GetMemberValue("DRCT_LOCATION")).Split(",")(0)
                        .Lon = CStr(Row.GetMemberValue("DRCT_LOCATION")).Split(",")(1)
                    End With
                    CType(oCity.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "DROM"
                Try
                    Dim oRegion = New Model.Region(TargetSession, True)
                    With oRegion
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Now
                        .Updated = Date.Now
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = Nothing
                        ' Region records the local computer name as both the creating and the
                        ' updating machine. The company and branch cases write the literal
                        ' dbMigration into those fields instead.
                        .CreatedByMachine = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = String.Format("{0:000}", CStr(Row.GetMemberValue("DROM_CODE")))
                        .DESCRIPTION = Row.GetMemberValue("DROM_GRDESC").ToString.TrimEnd
                        .COLOR = Row.GetMemberValue("DROM_COLOR")
                        .ICON = Nothing
                        .ENABLED = Row.GetMemberValue("DROM_Visible")
                        .SORT = Nothing

                        ' The city is looked up by the raw DRCT_ID, with no Integer-to-Guid
                        ' conversion. It therefore only matches when DRCT_ID has the same form as
                        ' the key the DRCT case stored as OID; otherwise City is Nothing.
                        .City = TargetSession.GetObjectByKey(XPLiteObjects("CITY"), Row.GetMemberValue("DRCT_ID"))
                        .Discount = Row.GetMemberValue("DROM_DISCPRC")
                        .FoundAs = Nothing
                        ' Municipality, Sector and Warehouse are not drawn from the source row.
                        ' Each is fetched from the target by the Guid.Empty key.
                        .Municipality = TargetSession.GetObjectByKey(XPLiteObjects("MUNICIPALITY"), Guid.Empty)
                        ' DROM_POINT is split the same way as DRCT_LOCATION, so the text before
                        ' the comma becomes Lat and the text after it becomes Lon. A point with no
                        ' comma makes the region fail as Error.
                        .Lat = CStr(Row.GetMemberValue("DROM_POINT")).Split(",")(0)
                        .Lon = CStr(Row.GetMemberValue("DROM_POINT")).Split(",")(1)
                        .PolygonID = 0
                        .Sector = TargetSession.GetObjectByKey(XPLiteObjects("SECTOR"), Guid.Empty)
                        .Warehouse = TargetSession.GetObjectByKey(XPLiteObjects("WAREHOUSE"), Guid.Empty)
                    End With
                    CType(oRegion.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    ' The failing row and its exception are recorded through AddErrorLog before
                    ' the region is reported as Error, so the cause of the failure is kept.
                    AddErrorLog(Row, ex)
                    result = ImportStatus.Error
                End Try
            Case "MTPL"
                Try
                    ' A price list takes its description and enabled flag from the source. Its
                    ' code and type are Nothing, it has no transport charge and no discount rules,
                    ' and it links to the collaborator keyed by Guid.Empty.
                    Dim oPricelist As New Model.Pricelist(TargetSession)
                    With oPricelist
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Now
                        .Updated = Date.Now
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = Nothing

                        .CODE = Nothing
                        .DESCRIPTION = Row.GetMemberValue("MTPL_GRDESC").ToString.TrimEnd
                        ' COLOR is the fixed text 16777215, so every price list gets the same
                        ' value. Several later cases assign this same text to their own records.
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = Row.GetMemberValue("MTPL_ACTIVE")
                        .SORT = Nothing

                        .Type = Nothing
                        .TransportationCharge = 0.0
                        .UseDiscountRules = 0

                        .Collaborator = TargetSession.GetObjectByKey(XPLiteObjects("COLLABORATOR"), Guid.Empty)
                    End With
                    CType(oPricelist.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "MTCP"
                Try
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "PRFS"
                Try
                    ' Professions, tax offices, floors and advertisements follow one pattern. OID
                    ' comes from KEY, Counter from idx + 1, timestamps from Date.Now and the
                    ' description from the source row, while ENABLED is always True.
                    Dim oProfession As New Model.Profession(TargetSession)
                    With oProfession
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Now
                        .Updated = Date.Now
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = Nothing

                        .CODE = Nothing
                        .DESCRIPTION = Row.GetMemberValue("PRFS_GRDESC").ToString.TrimEnd
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing
                    End With
                    CType(oProfession.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "TXOF"
                Try
                    Dim oTaxOffice As New Model.TaxOffice(TargetSession)
                    With oTaxOffice
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Now
                        .Updated = Date.Now
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = Nothing

                        ' Among these four lookup tables, only the tax office keeps a CODE and a
                        ' phone number from the source. Both are assigned as read, without
                        ' trimming.
                        .CODE = Row.GetMemberValue("TXOF_CODE")
                        .DESCRIPTION = Row.GetMemberValue("TXOF_GRDESC").ToString.TrimEnd
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing

                        .Phone = Row.GetMemberValue("TXOF_TEL")
                    End With
                    CType(oTaxOffice.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "FLOOR"
                Try
                    Dim oFloor As New Model.Floor(TargetSession)
                    With oFloor
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Now
                        .Updated = Date.Now
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = Nothing

                        .CODE = Nothing
                        .DESCRIPTION = Row.GetMemberValue("FLOOR_GRDESC").ToString.TrimEnd
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing
                    End With
                    CType(oFloor.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "CNTS"
                Try
                    Dim oAdvertisment As New Model.Advertisement(TargetSession)
                    With oAdvertisment
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Now
                        .Updated = Date.Now
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = Nothing

                        .CODE = Nothing
                        ' The advertisement description is assigned without ToString.TrimEnd.
                        ' Trailing padding in CNTS_GRDESC is therefore kept, and a null value
                        ' stays Nothing instead of throwing.
                        .DESCRIPTION = Row.GetMemberValue("CNTS_GRDESC")
                        .COLOR = Row.GetMemberValue("CNTS_COLOR")
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing
                    End With
                    CType(oAdvertisment.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "CNT"

                Try
                    Dim LastCName As String = Nothing
                    Dim FirstCName As String = Nothing
                    ' Object.Equals against Nothing is true only for a null reference, so an empty
                    ' first name still counts as present. The blank check below applies to the
                    ' last name only.
                    Dim hasFName = Not Object.Equals(Row.GetMemberValue("CNT_FIRST_NAME"), Nothing)
                    If (hasFName) Then
                        FirstCName = Row.GetMemberValue("CNT_FIRST_NAME")
                    End If

                    Dim hasLName = Not Object.Equals(Row.GetMemberValue("CNT_LAST_NAME"), Nothing)
                    If (hasLName) Then
                        LastCName = Row.GetMemberValue("CNT_LAST_NAME")
                    End If

                    ' OrElse stops Trim from running when the last name is Nothing. When the last
                    ' name is missing or only spaces, CNT_GRNAME replaces it as read. FirstName
                    ' keeps whatever was read above, which may be Nothing.
                    Dim isLNameVoid = (Object.Equals(LastCName, Nothing)) OrElse (LastCName.Trim.Length = 0)
                    If (isLNameVoid) Then
                        LastCName = Row.GetMemberValue("CNT_GRNAME")
                    End If

                    ' With a CNT_NUMBER the address is the street, one space and the number, as in
                    ' Oak 5. Without one it is the street alone, which avoids a trailing space.
                    Dim hasNumber = Not Object.Equals(Row.GetMemberValue("CNT_NUMBER"), Nothing)
                    Dim CustAddress As String
                    If (hasNumber) Then
                        CustAddress = String.Format("{0} {1}", Row.GetMemberValue("CNT_STREET"), Row.GetMemberValue("CNT_NUMBER"))
                    Else
                        CustAddress = Row.GetMemberValue("CNT_STREET")
                    End If
                    Dim CustLat, CustLon As String


                    ' CNT_GL counts as a coordinate pair when splitting it on commas gives more
                    ' than one part. Here the second part is read as latitude and the first as
                    ' longitude, the reverse of DRCT_LOCATION and DROM_POINT, so 23.7,37.9 gives
                    ' Lat 37.9 and Lon 23.7. Text without a comma, including empty text, leaves
                    ' both at 0.
                    Dim hasLatLon = (CStr(Row.GetMemberValue("CNT_GL")).Split(",").Count > 1)
                    If (hasLatLon) Then
                        CustLat = CStr(Row.GetMemberValue("CNT_GL")).Split(",")(1)
                        CustLon = CStr(Row.GetMemberValue("CNT_GL")).Split(",")(0)
                    Else
                        CustLat = "0"
                        CustLon = "0"
                    End If
                    '--------------------------------------------------------

                    Dim oCustomer = New Customer(TargetSession)
                    With oCustomer
                        .OID = KEY
                        .Counter = idx + 1
                        ' Unlike the lookup tables above, the customer keeps its source audit
                        ' data. Creation and update times come from CNT_CD and CNT_UD, and the
                        ' creating and updating users from CNT_CU and CNT_UU.
                        .Created = Row.GetMemberValue("CNT_CD")
                        .Updated = Row.GetMemberValue("CNT_UD")
                        .CreatedBy = Row.GetMemberValue("CNT_CU")
                        .UpdatedBy = Row.GetMemberValue("CNT_UU")

                        .LastName = LastCName
                        .FirstName = FirstCName
                        ' The branch is found with the same eight-digit Guid pattern that ENTS
                        ' rows are keyed by, so ENTS_ID 2 finds the branch stored under
                        ' 00000002-0000-0000-0000-000000000000.
                        .Branch = TargetSession.GetObjectByKey(XPLiteObjects("BRANCH"), New Guid(String.Format("{0:00000000}-0000-0000-0000-000000000000", Row.GetMemberValue("ENTS_ID"))))
                        ' This lookup and the remaining ones pass raw source IDs. Region, price
                        ' list, profession, tax office, floor, advertisement and payment method
                        ' therefore only match target objects whose OID was stored in that same
                        ' form, and a miss leaves the reference Nothing.
                        .Region = TargetSession.GetObjectByKey(XPLiteObjects("REGION"), Row.GetMemberValue("DROM_ID"))
                        .Address = CustAddress
                        .AreaCode = Row.GetMemberValue("CNT_AREACODE")
                        .HomePhone = Row.GetMemberValue("CNT_TEL1")
                        .WorkPhone = Row.GetMemberValue("CNT_TEL2")
                        ' Phone columns are mapped by position, not by matching names. CNT_FAX
                        ' fills MobilePhone, CNT_TEL_LOCAL fills OtherPhone, and the two mobile
                        ' columns fill the extra phones.
                        .MobilePhone = Row.GetMemberValue("CNT_FAX")
                        .OtherPhone = Row.GetMemberValue("CNT_TEL_LOCAL")
                        .ExtraPhone1 = Row.GetMemberValue("CNT_TEL_MOBILE_1")
                        .ExtraPhone2 = Row.GetMemberValue("CNT_TEL_MOBILE_2")
                        .Remark1 = Row.GetMemberValue("CNT_REMARKS")
                        .Remark2 = Row.GetMemberValue("CNT_REMARKS2")
                        .Remark3 = Row.GetMemberValue("CNT_REMARKS3")
                        .Photo = Nothing
                        .Discount = Row.GetMemberValue("CNT_DISCPRC")

                        .eMail = Row.GetMemberValue("CNT_EMAD")
                        .Website = Nothing
                        .Facebook = Nothing
                        .GooglePlus = Nothing
                        .Twitter = Nothing

                        .Pricelist = TargetSession.GetObjectByKey(XPLiteObjects("PRICELIST"), Row.GetMemberValue("MTPL_ID"))
                        .Profession = TargetSession.GetObjectByKey(XPLiteObjects("PROFESSION"), Row.GetMemberValue("PRFS_ID"))
                        .TaxOffice = TargetSession.GetObjectByKey(XPLiteObjects("TAXOFFICE"), Row.GetMemberValue("TXOF_ID"))
                        .Vat = Row.GetMemberValue("CNT_VAT")
                        .Floor = TargetSession.GetObjectByKey(XPLiteObjects("FLOOR"), Row.GetMemberValue("FLOOR_ID"))
                        .Active = Row.GetMemberValue("CNT_ACTIVE")
                        .FoundAs = Row.GetMemberValue("CNT_ADDRESS_GOOGLE")
                        ' TAXC_ID is converted with CInt and then cast to TaxStatuses. CInt turns
                        ' a null value into 0, and a number with no matching enum member is still
                        ' stored as that number.
                        .TaxStatus = CType(CInt(Row.GetMemberValue("TAXC_ID")), TaxStatuses)
                        .Advertisement = TargetSession.GetObjectByKey(XPLiteObjects("ADVERTISEMENT"), Row.GetMemberValue("CNTS_ID"))
                        .Lat = CustLat
                        .Lon = CustLon
                        .AllowMessages = Row.GetMemberValue("CNT_ALLOW_SMS")
                        .Firm = Row.GetMemberValue("CNT_TITLE")

                        .Collaborator = TargetSession.GetObjectByKey(XPLiteObjects("COLLABORATOR"), Guid.Empty)
                        .Bank = TargetSession.GetObjectByKey(XPLiteObjects("BANK"), Guid.Empty)
                        .PaymentMethod = TargetSession.GetObjectByKey(XPLiteObjects("PAYMENTMETHOD"), Row.GetMemberValue("PAYT_ID"))
                        .Evaluation = TargetSession.GetObjectByKey(XPLiteObjects("EVALUATION"), Row.GetMemberValue("CNTS_ID"))
                        .Wholesale = Row.GetMemberValue("CNT_IS_SALER")
                    End With
                    CType(oCustomer.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    ' As with regions, the failing customer row is passed to AddErrorLog before it
                    ' is reported as Error.
                    AddErrorLog(Row, ex)
                    result = ImportStatus.Error
                End Try
            Case "CNAD"
                Try
                    ' An address stores Nothing in both Created and Updated instead of a migration
                    ' time. It writes dbMigration as both creating and updating user and an empty
                    ' creating machine.
                    Dim oAddress = New Address(TargetSession)
                    With oAddress
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Nothing
                        .Updated = Nothing
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = ""
                        .UpdatedBy = "dbMigration"

                        ' The owning customer is found by the raw CNT_ID, so CNT rows have to be
                        ' in the target before CNAD rows are migrated.
                        .Customer = TargetSession.GetObjectByKey(XPLiteObjects("CUSTOMER"), Row.GetMemberValue("CNT_ID"))
                        .DESCRIPTION = Row.GetMemberValue("CNAD_DESC")
                        ' Street and number are joined by a comma with no space, so Oak and 5 give
                        ' Oak,5. A missing number leaves a trailing comma, as in Oak,.
                        .Name = String.Format("{0},{1}", Row.GetMemberValue("CNAD_STREET"), Row.GetMemberValue("CNAD_NUMBER"))
                        .Region = TargetSession.GetObjectByKey(XPLiteObjects("REGION"), Row.GetMemberValue("DROM_ID"))
                        .AreaCode = Row.GetMemberValue("CNAD_AREACODE")
                        ' Coordinates come from two separate columns, with no splitting:
                        ' CNAD_POINTX goes to Lat and CNAD_POINTY goes to Lon.
                        .Lat = Row.GetMemberValue("CNAD_POINTX")
                        .Lon = Row.GetMemberValue("CNAD_POINTY")
                        .FoundAs = Row.GetMemberValue("CNAD_GL")
                        .Floor = TargetSession.GetObjectByKey(XPLiteObjects("REGION"), Guid.Empty)
                    End With
                    CType(oAddress.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "CNNT"
                'CNNT_GRDESC=note --- CNNT_ID=pk, 
                Try
                    ' A note attaches to its customer by the raw CNT_ID, always has Type 0, and
                    ' takes its text from CNNT_GRDESC.
                    Dim oCustNotes = New Note(TargetSession)
                    With oCustNotes
                        .OID = KEY
                        .Counter = idx + 1
                        ' CNNT_ENTRY fills both Created and Updated, so the two timestamps of a
                        ' migrated note are equal.
                        .Created = Row.GetMemberValue("CNNT_ENTRY")
                        .Updated = Row.GetMemberValue("CNNT_ENTRY")
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = "dbMigration"
                        .UpdatedByMachine = ""

                        .Customer = TargetSession.GetObjectByKey(XPLiteObjects("CUSTOMER"), Row.GetMemberValue("CNT_ID"))
                        .Type = 0
                        .Content = Row.GetMemberValue("CNNT_GRDESC")
                    End With
                    CType(oCustNotes.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            ' A payment method gets an empty CODE and MyDataCode False. CNT rows look payment
            ' methods up by PAYT_ID, so PAYT rows have to be migrated before customers.
            Case "PAYT"
                Try
                    Dim oPaymentMethod As New Model.PaymentMethod(TargetSession)
                    With oPaymentMethod
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today.Date
                        .Updated = Date.Today.Date
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = "dbMigration"
                        .UpdatedByMachine = ""

                        .CODE = ""
                        .DESCRIPTION = Row.GetMemberValue("PAYT_GRDESC")
                        .ENABLED = True
                        .MyDataCode = False
                    End With

                    CType(oPaymentMethod.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "CLRM"
                Try
                    ' Colors, categories and sizes set only their key, counter, code, description,
                    ' enabled flag and COLOR (plus a few category fields). None of them assigns
                    ' the audit fields here.
                    Dim oColor As New Model.Color(TargetSession)
                    With oColor
                        .OID = KEY
                        .Counter = idx + 1

                        .CODE = Row.GetMemberValue("CLRM_CODE")
                        .DESCRIPTION = Row.GetMemberValue("CLRM_GRDESC").ToString.TrimEnd
                        .ENABLED = True
                        .COLOR = CStr(16777215)
                    End With

                    CType(oColor.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "MTRC"
                Try
                    ' A category gets CategoryType MaterialAndLabor, a zero minimum quantity and
                    ' AllwaysUrgent False. Carpets later look categories up by MTRC_ID, so MTRC
                    ' rows have to come before TRNC and TRNM rows.
                    Dim oCategorie As New Model.Categorie(TargetSession)
                    With oCategorie
                        .OID = KEY
                        .Counter = idx + 1

                        .CODE = Row.GetMemberValue("MTRC_CODE")
                        .DESCRIPTION = Row.GetMemberValue("MTRC_GRDESC").ToString.TrimEnd
                        .ENABLED = True
                        .COLOR = CStr(16777215)
                        .Collaborator = TargetSession.GetObjectByKey(XPLiteObjects("COLLABORATOR"), Guid.Empty)
                        .CategoryType = CategoryTypes.MaterialAndLabor
                        ' The five list fields (AllowedServices, AllowedQualities, AllowedSizes,
                        ' ALTERNATIVES and DefaultServices) receive the text form of Guid.Empty
                        ' rather than any source data.
                        .AllowedServices = Guid.Empty.ToString
                        .AllowedQualities = Guid.Empty.ToString
                        .AllowedSizes = Guid.Empty.ToString
                        .ALTERNATIVES = Guid.Empty.ToString
                        .DefaultServices = Guid.Empty.ToString
                        .AllwaysUrgent = False
                        .MIN_QNT = 0.0
                    End With

                    CType(oCategorie.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "SZ"
                Try
                    Dim oSize As New Model.Size(TargetSession)
                    With oSize
                        .OID = KEY
                        .Counter = idx + 1

                        .CODE = Row.GetMemberValue("SZ_CODE")
                        .DESCRIPTION = Row.GetMemberValue("SZ_GRDESC").ToString.TrimEnd
                        .COLOR = CStr(16777215)
                        .ENABLED = True
                        .SORT = Nothing
                    End With
                    CType(oSize.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "STGL"
                Try
                    ' A shelf keeps its code and description from the source. Its height, width,
                    ' depth and level are all 0, and it is marked as not temporary. Carpets later
                    ' find shelves through TRNC_POSITION, so STGL rows have to be migrated before
                    ' TRNC and TRNM rows.
                    Dim oShelf As New Model.Shelf(TargetSession)
                    With oShelf
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Now
                        .Updated = Date.Now
                        .CreatedBy = "dbMigration"
                        .UpdatedBy = Nothing
                        .CreatedByMachine = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = Row.GetMemberValue("STGL_CODE")
                        .DESCRIPTION = Row.GetMemberValue("STGL_GRDESC").ToString.TrimEnd
                        .COLOR = CStr(16777215)
                        .ENABLED = True
                        .SORT = Nothing

                        ' The warehouse, floor and category links are each fetched from the target
                        ' by the Guid.Empty key, not read from the source.
                        .Warehouse = TargetSession.GetObjectByKey(XPLiteObjects("WAREHOUSE"), Guid.Empty)
                        .Floor = TargetSession.GetObjectByKey(XPLiteObjects("FLOOR"), Guid.Empty)
                        .Temporary = False
                        .Category = TargetSession.GetObjectByKey(XPLiteObjects("CATEGORIE"), Guid.Empty)

                        .Height = 0.0
                        .Width = 0.0
                        .Depth = 0.0
                        .Level = 0
                    End With

                    CType(oShelf.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "PRDT"
                Try
                    ' Services are looked up later by PRDT_ID, both in the task lines of received
                    ' carpets and in the fields of scanned carpets. PRDT rows therefore have to be
                    ' migrated before either of those.
                    Dim oService As New Model.Service(TargetSession)
                    With oService
                        .OID = KEY
                        .Counter = idx + 1
                        .CODE = Row.GetMemberValue("PRDT_CODE")
                        .DESCRIPTION = Row.GetMemberValue("PRDT_GRDESC").ToString.TrimEnd
                        .Shortcut = Row.GetMemberValue("PRDT_SORT").ToString.TrimEnd
                        .ServiceType = 0
                        .ENABLED = True
                        .COLOR = CStr(16777215)
                        ' SORT copies the Counter assigned just above, so services keep their
                        ' order within the source batch; idx 4 gives Counter 5 and SORT 5.
                        ' TaxScale is fixed at 3 for every service.
                        .SORT = .Counter
                        .TaxScale = 3
                        .ShowInLine = True
                        .ShowInBeakMenu = True
                        .CategoryTypes = ""
                        .CalcOrderDiscount = False
                        .FreeOfCharge = Row.GetMemberValue("PRDT_NV")
                        .Relative = TargetSession.GetObjectByKey(XPLiteObjects("SERVICE"), Guid.Empty)
                    End With
                    CType(oService.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported

                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "AppointmentTypes"
                Try
                    ' Every appointment type gets CODE 000 and Counter 0, so only OID and the
                    ' source description tell them apart. All three send flags are off.
                    Dim oAppType = New AppType(TargetSession)
                    With oAppType
                        .OID = KEY
                        .Counter = 0
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = "dbMigration"
                        .UpdatedByMachine = "dbMigration"

                        .CODE = "000"
                        .DESCRIPTION = Row.GetMemberValue("ApType_GrDesc")
                        .COLOR = Row.GetMemberValue("ApType_Color")
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing

                        .Related = Guid.Empty.ToString
                        .ServiceDocForRetail = Nothing
                        .ServiceDocForTraders = Nothing
                        .Campain = Nothing
                        .SendOnInsert = False
                        .SendOnUpdate = False
                        .SendOnButtonClick = False
                    End With
                    CType(oAppType.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "DRHG"
                Try
                    ' An hour group takes its Start and Finish straight from DRHG_FROM and
                    ' DRHG_TO, and every group gets CODE 000.
                    Dim oDrHrGroup = New HourGroup(TargetSession)
                    With oDrHrGroup
                        .OID = KEY
                        .Counter = 0
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        ' UpdatedBy holds the computer name here rather than a user name, and
                        ' UpdatedByMachine holds the same value.
                        .UpdatedBy = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = "000"
                        .DESCRIPTION = Row.GetMemberValue("DRHG_GRDESC")
                        .COLOR = Row.GetMemberValue("DRHG_COLOR")
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing

                        .Start = Row.GetMemberValue("DRHG_FROM")
                        .Finish = Row.GetMemberValue("DRHG_TO")
                        ' ForeColor is the ARGB integer of Color.White for every hour group,
                        ' whatever the source color column holds.
                        .ForeColor = System.Drawing.Color.White.ToArgb
                    End With
                    CType(oDrHrGroup.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "Appointments"
                Try
                    ' Each appointment takes its timestamps from App_RD and its times and
                    ' description from the source row. Priority, ExtraWork, Distance, Group,
                    ' CallBefore and Canceled all start at 0.
                    Dim oApp = New Appointment(TargetSession)
                    With oApp
                        .OID = KEY
                        .Counter = 0
                        .Created = Row.GetMemberValue("App_RD")
                        .Updated = Row.GetMemberValue("App_RD")
                        .CreatedBy = "App_RU"
                        .CreatedByMachine = "App_RU"
                        .UpdatedBy = "dbMigration"
                        .UpdatedByMachine = "dbMigration"

                        ' DoDate is the calendar day of StartDateTime with the time removed, while
                        ' Start and Finish keep the full source values.
                        .DoDate = CDate(Row.GetMemberValue("StartDateTime")).Date
                        .Start = Row.GetMemberValue("StartDateTime")
                        .Finish = Row.GetMemberValue("EndDateTime")
                        .Customer = TargetSession.GetObjectByKey(XPLiteObjects("CUSTOMER"), Row.GetMemberValue("CustomerId"))
                        .Description = Row.GetMemberValue("Description")
                        .Priority = 0
                        ' The customer, hour group and delivery address are found by raw source
                        ' IDs, so CNT, DRHG and CNAD rows have to be migrated first.
                        .HourGroup = TargetSession.GetObjectByKey(XPLiteObjects("HOURGROUP"), Row.GetMemberValue("DRHG_ID"))
                        .Route = TargetSession.GetObjectByKey(XPLiteObjects("ROUTE"), Guid.Empty)
                        .ExtraWork = 0
                        .Sort = Nothing
                        ' Arrival, ExtraTime and Duration are all set to midnight of DoDate. A
                        ' start at 14:30 therefore gives 00:00 of that same day in all three
                        ' fields.
                        .Arrival = New Date(.DoDate.Year, .DoDate.Month, .DoDate.Day)
                        .ExtraTime = New Date(.DoDate.Year, .DoDate.Month, .DoDate.Day)
                        .Distance = 0.0
                        .Duration = New Date(.DoDate.Year, .DoDate.Month, .DoDate.Day)
                        .Group = 0
                        .CallBefore = 0
                        .Quantity = Row.GetMemberValue("quantity")
                        ' The deadline is always 31 December of the year that DoDate falls in.
                        .Deadline = New Date(.DoDate.Year, 12, 31)
                        .Tasks = Guid.Empty.ToString
                        .DeliveryAddress = TargetSession.GetObjectByKey(XPLiteObjects("ADDRESS"), Row.GetMemberValue("CNAD_ID"))
                        .Canceled = 0
                    End With
                    CType(oApp.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "MTRL"
                Try
                    'Material and Units
                    Dim unitCode As Units = Nothing

                    ' The unit comes from the source MTRU table. GetTableRow fetches the row keyed
                    ' by MTRU_ID, and its MTRU_CODE is converted to Units. With no matching row,
                    ' unitCode keeps its Nothing default and the item is still created.
                    Dim rec = GetTableRow(SourceSession, "MTRU", Row.GetMemberValue("MTRU_ID"))

                    Dim rec2 = rec IsNot Nothing
                    If (rec2) Then
                        unitCode = rec.GetMemberValue("MTRU_CODE")
                    End If

                    Dim oMaterial = New Model.Item(TargetSession)
                    With oMaterial
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Row.GetMemberValue("MTRL_CD")
                        .Updated = Row.GetMemberValue("MTRL_UD")
                        .CreatedBy = "MTRL_CU"
                        .CreatedByMachine = "MTRL_UU"
                        .UpdatedBy = "dbMigration"
                        .UpdatedByMachine = "dbMigration"

                        .CODE = Row.GetMemberValue("MTRL_CODE")
                        .DESCRIPTION = Row.GetMemberValue("MTRL_GRDESC").ToString.TrimEnd
                        .Unit = unitCode
                        .Price = Row.GetMemberValue("MTRL_RPRICE")
                    End With
                    CType(oMaterial.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "CLBR"
                Try
                    ' A collaborator takes CODE and DESCRIPTION from columns with those same
                    ' names. It gets zero commission, storage updates allowed, and warehouse and
                    ' customer links fetched by the Guid.Empty key.
                    Dim oCollaborator = New Collaborator(TargetSession)
                    With oCollaborator
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = Row.GetMemberValue("CODE")
                        .DESCRIPTION = Row.GetMemberValue("DESCRIPTION")
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing

                        .AllowUpdateStorage = True

                        .Commision = 0.0

                        .Warehouse = TargetSession.GetObjectByKey(XPLiteObjects("WAREHOUSE"), Guid.Empty)
                        .Customer = TargetSession.GetObjectByKey(XPLiteObjects("CUSTOMER"), Guid.Empty)

                    End With
                    CType(oCollaborator.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "VPIN"
                Try
                    ' The matching VPUI row is found by scanning the whole VPUI table for each
                    ' VPIN row and comparing VPIN_ID values. FirstOrDefault returns Nothing when
                    ' nothing matches. The first hasAccount.GetMemberValue below then throws, so
                    ' an account with no VPUI row is reported as Error.
                    Dim hasAccount = (From v In GetTable(SourceSession, "VPUI", Nothing)
                                      Where v.GetMemberValue("VPIN_ID") = Row.GetMemberValue("VPIN_ID")).FirstOrDefault
                    Dim oVoipAcc = New Model.VoipAccount(TargetSession)
                    With oVoipAcc
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = "dbMigration"
                        .UpdatedByMachine = "dbMigration"

                        .DESCRIPTION = Row.GetMemberValue("VPIN_UserID")
                        .UserName = Row.GetMemberValue("VPIN_UserID")
                        .Password = Row.GetMemberValue("VPIN_Password")
                        .Enabled = True

                        .AccountType = PhoneAccountType.Familly
                        .AuthorizationName = Row.GetMemberValue("VPIN_UserID")
                        .SipProxy = Row.GetMemberValue("VIPN_SipProxy")
                        .OutBoundProxy = Row.GetMemberValue("VPIN_OutBoundProxy")
                        .Lines = Row.GetMemberValue("VPIN_Lines")
                        ' All registration, sound-device, tone, codec and volume settings are
                        ' copied from that one VPUI row, each under the same name with the VPUI_
                        ' prefix.
                        .RegisterToProxy = hasAccount.GetMemberValue("VPUI_RegisterToProxy")
                        .AutoRegister = hasAccount.GetMemberValue("VPUI_AutoRegister")
                        .CaptureSoundDevice = hasAccount.GetMemberValue("VPUI_CaptureSoundDevice")
                        .PlayDialTone = hasAccount.GetMemberValue("VPUI_PlayDialTone")
                        .PlayRingTone = hasAccount.GetMemberValue("VPUI_PlayRingTone")
                        .RingTone = hasAccount.GetMemberValue("VPUI_RingTone")
                        .EchoCancel = hasAccount.GetMemberValue("VPUI_EchoCancel")
                        .AGC = hasAccount.GetMemberValue("VPUI_AGC")
                        .MicBoost = hasAccount.GetMemberValue("VPUI_MicBoost")
                        .ForceInbandDTMF = hasAccount.GetMemberValue("VPUI_ForceInbandDTMF")
                        .GSM610 = hasAccount.GetMemberValue("VPUI_GSM610")
                        .iLBC = hasAccount.GetMemberValue("VPUI_iLBC")
                        .G729 = hasAccount.GetMemberValue("VPUI_G729")
                        .G711A = hasAccount.GetMemberValue("VPUI_G711A")
                        .G711U = hasAccount.GetMemberValue("VPUI_G711U")
                        .SpkVol = hasAccount.GetMemberValue("VPUI_SpkVol")
                        .MicVol = hasAccount.GetMemberValue("VPUI_MicVol")
                        .AudioIn = hasAccount.GetMemberValue("VPUI_AudioIn")
                        .AudioOut = hasAccount.GetMemberValue("VPUI_AudioOut")
                        .Rights = "00"
                        .UsePrefix = True
                        .Prefix = "0"
                    End With

                    CType(oVoipAcc.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "VPCH"
                Try
                    ' The status and direction rows are found by scanning VPCS for the ID
                    ' VPCH_STATUS and VPCT for the ID VPCH_TYPE. If the whole table must be read
                    ' for every call row, the cost grows with the table sizes.
                    Dim icclState = (From v In GetTable(SourceSession, "VPCS", Nothing)
                                      Where v.GetMemberValue("VPCS_ID") = Row.GetMemberValue("VPCH_STATUS")).FirstOrDefault
                    Dim directionRow = (From v In GetTable(SourceSession, "VPCT", Nothing)
                                  Where v.GetMemberValue("VPCT_ID") = Row.GetMemberValue("VPCH_TYPE")).FirstOrDefault

                    ' When a matching row exists, its own ID, which equals the source value, is
                    ' stored as the enum. Otherwise the defaults stay. So VPCH_STATUS 3 with a
                    ' VPCS row of ID 3 gives CallState 3, and a status with no VPCS row gives
                    ' CallState.Unknown.
                    Dim vpch_Status = CallState.Unknown
                    Dim vpch_Type = CallDirection.NotSet
                    If (icclState IsNot Nothing) Then
                        vpch_Status = icclState.GetMemberValue("VPCS_ID")
                    End If
                    If (directionRow IsNot Nothing) Then
                        vpch_Type = directionRow.GetMemberValue("VPCT_ID")
                    End If

                    Dim oCallLog = New Model.CallLog(TargetSession)
                    With oCallLog
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = "dbMigration"
                        .UpdatedByMachine = "dbMigration"

                        ' The account is found by the raw VPIN_ID through the ACCOUNT entry of
                        ' XPLiteObjects, so VPIN rows have to be migrated before call logs. The
                        ' customer is found by the raw CNT_ID.
                        .Account = TargetSession.GetObjectByKey(XPLiteObjects("ACCOUNT"), Row.GetMemberValue("VPIN_ID"))

                        .Direction = vpch_Type
                        .DoDate = Row.GetMemberValue("VPCH_DATE")
                        .CallState = vpch_Status
                        .CallID = Row.GetMemberValue("VPCH_CallID")
                        .CallerID = Row.GetMemberValue("VPCH_NUMBER")
                        .Customer = TargetSession.GetObjectByKey(XPLiteObjects("CUSTOMER"), Row.GetMemberValue("CNT_ID"))
                        .RingTime = Row.GetMemberValue("VPCH_RingTime")
                        .TalkTime = Row.GetMemberValue("VPCH_TalkTime")
                    End With

                    CType(oCallLog.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try

            Case "DLVR"
                Try
                    ' Shipping methods, shipping purposes, document series and trucks all get CODE
                    ' 000. Within these four tables, only the OID and the source fields tell
                    ' records apart.
                    Dim oShippingMethod = New ShippingMethod(TargetSession)
                    With oShippingMethod
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = "000"
                        .DESCRIPTION = Row.GetMemberValue("DLVR_GRDESC")
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing
                    End With
                    CType(oShippingMethod.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "TRRS"
                Try
                    Dim oShippingPurpose = New ShippingPurpose(TargetSession)
                    With oShippingPurpose
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = "000"
                        .DESCRIPTION = Row.GetMemberValue("TRRS_GRDESC")
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = True
                        .SORT = Nothing
                    End With

                    CType(oShippingPurpose.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "TRTD"
                Try
                    ' A document type keeps its code, enabled flag and fiscal code from the
                    ' source. Reversal and Trans are both fetched from the target by the
                    ' Guid.Empty key, and SaveToDB, Print and BulkTrans are off.
                    Dim oDocType = New DocumentType(TargetSession)
                    With oDocType
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = Row.GetMemberValue("TRTD_CODE")
                        .DESCRIPTION = Row.GetMemberValue("TRTD_GRDESC")
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = Row.GetMemberValue("TRTD_ENABLED")
                        .SORT = Nothing

                        .SaveToDB = False
                        .FiscalCode = Row.GetMemberValue("TRTD_FISCAL_CODE")
                        .Print = False
                        .Reversal = TargetSession.GetObjectByKey(XPLiteObjects("DOCUMENTTYPE"), Guid.Empty)
                        .Trans = TargetSession.GetObjectByKey(XPLiteObjects("DOCUMENTTYPE"), Guid.Empty)
                        .BulkTrans = False
                        .MailTemplate = Nothing
                        .Terms = Nothing
                        .MyDataCode = 0
                    End With
                    CType(oDocType.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "TRSR"
                Try
                    ' Document series are referenced later by TRNM_SERIE in receipts and sales, so
                    ' TRSR rows have to be in the target before TRNM rows.
                    Dim oDocSerie = New DocumentSerie(TargetSession)
                    With oDocSerie
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = "000"
                        .DESCRIPTION = Row.GetMemberValue("TRSR_DESC")
                        .COLOR = CStr(16777215)
                        .ICON = Nothing
                        .ENABLED = Row.GetMemberValue("TRSR_ENABLED")
                        .SORT = Nothing
                    End With
                    CType(oDocSerie.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            Case "TRCK"
                Try
                    ' A truck takes its color, enabled flag and plate from the source, and Pieces
                    ' starts at 0. TRNM headers link trucks through TRCK_ID.
                    Dim oTruck = New Truck(TargetSession)
                    With oTruck
                        .OID = KEY
                        .Counter = idx + 1
                        .Created = Date.Today
                        .Updated = Date.Today
                        .CreatedBy = "dbMigration"
                        .CreatedByMachine = "dbMigration"
                        .UpdatedBy = My.Computer.Name
                        .UpdatedByMachine = My.Computer.Name

                        .CODE = "000"
                        .DESCRIPTION = Row.GetMemberValue("TRCK_GRDESC")
                        .COLOR = Row.GetMemberValue("TRCK_COLOR")
                        .ICON = Nothing
                        .ENABLED = Row.GetMemberValue("TRCK_ACTIVE")
                        .SORT = Nothing

                        .Plate = Row.GetMemberValue("TRCK_RN")
                        .Pieces = 0
                    End With
                    CType(oTruck.Session, NortaVan.Data.BaseObjects.oUnitOfWork).CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            ' The lines of a TRNM header decide what it becomes. If it has TRNC lines with
            ' TRNC_COUNTER 0, it becomes a Receipt with carpets and tasks. Otherwise, if it has
            ' TRNR lines, it becomes a Sale with sale items. With neither, the row is only logged
            ' and Ingnored is returned. The receipt and sale paths each commit their whole object
            ' graph with a single CommitChanges call.
            Case "TRNM"
                Try
                    ' The header ID has to convert to a Guid. A value that cannot convert throws,
                    ' and the outer Catch logs it and reports Error.
                    Dim trnmId As Guid = Row.GetMemberValue("TRNM_ID")

                    Dim table As XPCollection = MyBase.GetTableRows(SourceSession, "TRNC", "TRNM_ID", trnmId)
                    Dim xp = SourceSession.GetClassInfo(Nothing, "TRNC")
                    ' Only lines with TRNC_COUNTER 0 are kept, and each must also hold trnmId
                    ' under the name of SourceInfo's key property. And evaluates both comparisons
                    ' for every row. The query is deferred, so it runs again each time rows is
                    ' enumerated: once for the count and once in the carpet loop below.
                    Dim rows As IEnumerable(Of Object) = (From r In table
                                         Where r.GetMemberValue("TRNC_COUNTER") = 0 And r.GetMemberValue(SourceInfo.KeyProperty.Name) = trnmId
                                         Select r)

                    ' Counting enumerates the query once. A header whose TRNC lines all have a
                    ' nonzero counter ends up with 0 here and moves on to the TRNR check.
                    Dim lines As Integer = rows.count

                    Dim hasLines = lines > 0

                    ' The receipt path runs under one Try, so any failure from the header, a
                    ' carpet or a task drops every change made for this document.
                    If hasLines Then
                        Try
                            '-------------------------------------------------------------------------------         
                            '------------------------------- Receipt --------------------------------------------         
                            '-------------------------------------------------------------------------------           
                            Dim oReceipt As Receipt
                            Try
                                ' The receipt uses KEY as its OID and takes its audit data from
                                ' TRNM_CD, TRNM_UD, TRNM_CU and TRNM_UU. The user in TRNM_UU
                                ' becomes the creating machine.
                                oReceipt = New Receipt(TargetSession)
                                With oReceipt
                                    .OID = KEY
                                    .Counter = idx + 1
                                    .Created = Row.GetMemberValue("TRNM_CD")
                                    .Updated = Row.GetMemberValue("TRNM_UD")
                                    .CreatedBy = Row.GetMemberValue("TRNM_CU")
                                    .CreatedByMachine = Row.GetMemberValue("TRNM_UU")
                                    .UpdatedBy = "dbMigration"
                                    .UpdatedByMachine = "dbMigration"

                                    .PUBLISHED = Row.GetMemberValue("TRNM_DATE")

                                    .ACCEPTER = TargetSession.GetObjectByKey(XPLiteObjects("CUSTOMER"), Row.GetMemberValue("CNT_ID"))

                                    .SERIE = TargetSession.GetObjectByKey(XPLiteObjects("DOCUMENTSERIE"), Row.GetMemberValue("TRNM_SERIE"))
                                    .NUMBER = Row.GetMemberValue("TRNM_DOCN")
                                    .TYPE = TargetSession.GetObjectByKey(XPLiteObjects("DOCUMENTTYPE"), Row.GetMemberValue("TRTD_ID"))
                                    .PRINTED = Row.GetMemberValue("TRNM_PRN")
                                    ' The branch is found with the eight-digit Guid pattern built
                                    ' from ENTS_ID, the same form under which branches were
                                    ' stored.
                                    .Branch = TargetSession.GetObjectByKey(XPLiteObjects("BRANCH"), New Guid(String.Format("{0:00000000}-0000-0000-0000-000000000000", Row.GetMemberValue("ENTS_ID"))))
                                    .InvSign = Nothing
                                    .InvText = Nothing

                                    .TaxStatus = CType(CInt(Row.GetMemberValue("TAXC_ID")), TaxStatuses)
                                    .Truck = TargetSession.GetObjectByKey(XPLiteObjects("TRUCK"), Row.GetMemberValue("TRCK_ID"))
                                    .Parent = Nothing
                                    .TaxMark = Nothing

                                    oReceipt.ADVANCE = Row.GetMemberValue("TRNM_PRK")
                                    ' Reading the price list through ACCEPTER requires a migrated
                                    ' customer. With none, ACCEPTER is Nothing, reading Pricelist
                                    ' throws, and the outer Catch drops everything built for this
                                    ' document.
                                    .Pricelist = .ACCEPTER.Pricelist
                                    .Remarks = Row.GetMemberValue("TRNM_REMARKS")
                                    ' AgreedDate is always 31 December of the publishing year, and
                                    ' MonthOfDelivery is always 12.
                                    .AgreedDate = New Date(.PUBLISHED.Year, 12, 31)
                                    .MonthOfDelivery = 12
                                    .DeliveryAddress = TargetSession.GetObjectByKey(XPLiteObjects("ADDRESS"), Row.GetMemberValue("CNAD_ID"))
                                    .AgreedPrice = 0.0
                                    .Discount = 0.0
                                    .ShippingMethod = TargetSession.GetObjectByKey(XPLiteObjects("SHIPPINGMETHOD"), Row.GetMemberValue("DLVR_ID"))
                                    .ShippingPurpose = TargetSession.GetObjectByKey(XPLiteObjects("SHIPPINGPURPOSE"), Row.GetMemberValue("TRRS_ID"))
                                    .PreNumbered = 0
                                    .Urgent = Row.GetMemberValue("TRNM_SOS")
                                End With
                            Catch ex As Exception
                                ' The exception is passed on to the outer Catch, which logs it,
                                ' drops the session changes and reports Error.
                                Throw ex
                            End Try
                            '------------------------------------------------------------- 
                            '------------------------------  Items
                            '-------------------------------------------------------------  
                            For Each line As Object In rows
                                ' Each counter-zero line yields one Incoming, with a fresh Guid
                                ' and linked to the receipt, plus one Carpet built from the line.
                                Dim oIncoming = New Model.Incoming(TargetSession)
                                oIncoming.OID = Guid.NewGuid
                                oIncoming.Receipt = oReceipt
                                Dim oCarpet As Carpet
                                Try
                                    ' TRNC_EAN is passed to the Carpet constructor, and the
                                    ' carpet's OID is then used as the TRNC_EAN value when its
                                    ' TRCP and TRCR lines are read below.
                                    oCarpet = New Carpet(TargetSession, line.GetMemberValue("TRNC_EAN"))
                                    With oCarpet
                                        .Created = Date.Today
                                        .Updated = Date.Today
                                        .CreatedBy = "dbMigration"
                                        .CreatedByMachine = "dbMigration"
                                        .UpdatedBy = "dbMigration"
                                        .UpdatedByMachine = "dbMigration"

                                        ' Category, color, size and shelf are found by the line's
                                        ' raw source IDs, so MTRC, CLRM, SZ and STGL have to be
                                        ' migrated first. Quality is fetched by the Guid.Empty
                                        ' key.
                                        .Categorie = TargetSession.GetObjectByKey(XPLiteObjects("CATEGORIE"), line.GetMemberValue("MTRC_ID"))
                                        .Color = TargetSession.GetObjectByKey(XPLiteObjects("COLOR"), line.GetMemberValue("CLRM_ID"))
                                        .Colors = Nothing
                                        .Size = TargetSession.GetObjectByKey(XPLiteObjects("SIZE"), line.GetMemberValue("SZ_ID"))
                                        .Length = line.GetMemberValue("TRNC_HEIGTH")
                                        .Width = line.GetMemberValue("TRNC_WIDTH")
                                        .Shelf = TargetSession.GetObjectByKey(XPLiteObjects("SHELF"), line.GetMemberValue("TRNC_POSITION"))
                                        .Photo = Nothing
                                        ' Finalized, Packed and Placed copy the state flags of the
                                        ' line. The carpet is marked as coming from the import
                                        ' command.
                                        .Finalized = line.GetMemberValue("TRNC_FINALIZED")
                                        .Remark1 = Nothing
                                        .Remark2 = Nothing
                                        .UpdatedFrom = UpdatedFrom.ImportCommand
                                        .Packed = line.GetMemberValue("TRNC_PACKING")
                                        .Placed = line.GetMemberValue("TRNC_DEPOSITION")
                                        .PlcRemarks = Nothing
                                        .Imported = Nothing
                                        .Exported = Nothing
                                        .Quality = TargetSession.GetObjectByKey(XPLiteObjects("QUALITY"), Guid.Empty)
                                        .AgreedValue = CDec(0.0)
                                        .SafeKeeping = False
                                        .Urgent = False
                                        .FinalDiscount = CDec(0.0)
                                    End With
                                Catch ex As Exception
                                    Throw ex
                                End Try

                                Dim svc_Lines = MyBase.GetTableRows(SourceSession, "TRCP", "TRNC_EAN", oCarpet.OID)
                                Dim itm_Lines = MyBase.GetTableRows(SourceSession, "TRCR", "TRNC_EAN", oCarpet.OID)
                                ' When the carpet has any TRCR line, only those lines become
                                ' tasks, carrying quantity, unit and price. Only when it has no
                                ' TRCR line do its TRCP lines become tasks, with zero quantity and
                                ' price but the source cancel flag. A carpet with neither gets no
                                ' task.
                                If itm_Lines.Count = 0 Then
                                    For Each child As Object In svc_Lines
                                        Dim TaskLine As Model.Task
                                        Try
                                            TaskLine = New Model.Task(TargetSession)
                                            With TaskLine
                                                ' These tasks reuse the source TRCP_ID as their OID
                                                ' instead of getting a fresh Guid, so the source
                                                ' line ID stays the key in the target.
                                                .OID = child.GetMemberValue("TRCP_ID")
                                                .Created = Date.Today
                                                .Updated = Date.Today
                                                .CreatedBy = "dbMigration"
                                                .CreatedByMachine = "dbMigration"
                                                .UpdatedBy = "dbMigration"
                                                .UpdatedByMachine = "dbMigration"

                                                .Carpet = oCarpet
                                                .Service = TargetSession.GetObjectByKey(XPLiteObjects("SERVICE"), child.GetMemberValue("PRDT_ID"))
                                                .Quantity = 0.0
                                                .Unit = Nothing
                                                .Price = 0.0
                                                .DiscountRate = 0.0
                                                .Remarks = child.GetMemberValue("TRCP_REMARKS")
                                                .AgreedPrice = 0.0
                                                .AgreedValue = 0.0
                                                .Canceled = child.GetMemberValue("TRCP_CANCEL")
                                                .UpdatedFrom = Nothing
                                            End With

                                        Catch ex As Exception
                                            Throw ex
                                        End Try

                                    Next
                                Else
                                    ' Each TRCR line resolves its own unit in MTRU, the same way
                                    ' the MTRL case does. A line with no unit row keeps the
                                    ' default unitCode.
                                    For Each child As Object In itm_Lines
                                        Dim TaskLine As Model.Task
                                        Try
                                            Dim unitCode As Units = Nothing

                                            Dim rec = GetTableRow(SourceSession, "MTRU", child.GetMemberValue("MTRU_ID"))

                                            Dim rec2 = rec IsNot Nothing
                                            If (rec2) Then
                                                unitCode = rec.GetMemberValue("MTRU_CODE")
                                            End If

                                            TaskLine = New Model.Task(TargetSession)
                                            With TaskLine
                                                ' The source TRCR_ID becomes the task's OID.
                                                ' Canceled, Done and Counter all start at 0 for
                                                ' every such task.
                                                .OID = child.GetMemberValue("TRCR_ID")
                                                .Created = Date.Today
                                                .Updated = Date.Today
                                                .CreatedBy = "dbMigration"
                                                .CreatedByMachine = "dbMigration"
                                                .UpdatedBy = "dbMigration"
                                                .UpdatedByMachine = "dbMigration"

                                                .Carpet = oCarpet
                                                .Service = TargetSession.GetObjectByKey(XPLiteObjects("SERVICE"), child.GetMemberValue("PRDT_ID"))
                                                ' Quantity and price come straight from the line,
                                                ' and DiscountRate, AgreedPrice and AgreedValue are
                                                ' zero.
                                                .Quantity = child.GetMemberValue("TRCR_QNT")
                                                .Unit = unitCode
                                                .Price = child.GetMemberValue("TRCR_PRICE")
                                                .DiscountRate = 0.0
                                                .Remarks = child.GetMemberValue("TRCR_REMARKS")
                                                .AgreedPrice = 0.0
                                                .AgreedValue = 0.0
                                                .Canceled = 0
                                                .Done = 0
                                                .Counter = 0
                                                .UpdatedFrom = Nothing
                                            End With

                                        Catch ex As Exception
                                            Throw ex
                                        End Try
                                    Next
                                End If

                                ' The Incoming created at the top of the loop gets its carpet only
                                ' now, after the tasks are built. Nothing in the loop is committed
                                ' yet.
                                oIncoming.Carpet = oCarpet
                            Next
                            ' One commit writes the header, every Incoming, every carpet and every
                            ' task, so the document reaches the target as a whole.
                            TargetSession.CommitChanges()
                            result = ImportStatus.Imported
                        Catch ex As Exception
                            AddErrorLog(Row, ex)
                            ' DropChanges throws away every uncommitted object built for this
                            ' document. TargetSession is the session every case writes to, so
                            ' without this the half-built objects could be saved by a later
                            ' commit.
                            TargetSession.DropChanges()
                            result = ImportStatus.Error
                        End Try
                        ' Returning here means a header that became a receipt is never checked for
                        ' TRNR lines.
                        Return result
                    End If


                    ' This is reached only when there is no counter-zero TRNC line. The header's
                    ' TRNR lines now decide whether it becomes a sale.
                    Dim lines2 = MyBase.GetTableRows(SourceSession, "TRNR", "TRNM_ID", Row.GetMemberValue("TRNM_ID"))
                    Dim hasLines2 As Boolean = lines2.Count > 0

                    If hasLines2 Then

                        Dim svc_count = (From r In lines2
                                         Select r).Count
                        Dim hasServices = svc_count > 0

                        If hasServices Then
                            '-------------------------------------------------------------------------------         
                            '------------------------------- Sale --------------------------------------------         
                            '-------------------------------------------------------------------------------
                            Try

                                ' The sale copies the same header fields as the receipt, with KEY
                                ' as OID. It takes its amounts directly from the header: gross,
                                ' discount rate, discount, net, tax, payable, deposit and
                                ' remaining total.
                                Dim oSale = New Model.Sale(TargetSession)
                                With oSale
                                    .OID = KEY
                                    .Counter = idx + 1
                                    .Created = Row.GetMemberValue("TRNM_CD")
                                    .Updated = Row.GetMemberValue("TRNM_UD")
                                    .CreatedBy = Row.GetMemberValue("TRNM_CU")
                                    .CreatedByMachine = Row.GetMemberValue("TRNM_UU")
                                    .UpdatedBy = "dbMigration"
                                    .UpdatedByMachine = "dbMigration"

                                    .PUBLISHED = Row.GetMemberValue("TRNM_DATE")

                                    .ACCEPTER = TargetSession.GetObjectByKey(XPLiteObjects("CUSTOMER"), Row.GetMemberValue("CNT_ID"))

                                    .SERIE = TargetSession.GetObjectByKey(XPLiteObjects("DOCUMENTSERIE"), Row.GetMemberValue("TRNM_SERIE"))
                                    .NUMBER = Row.GetMemberValue("TRNM_DOCN")
                                    .TYPE = TargetSession.GetObjectByKey(XPLiteObjects("DOCUMENTTYPE"), Row.GetMemberValue("TRTD_ID"))
                                    .PRINTED = Row.GetMemberValue("TRNM_PRN")
                                    .Branch = TargetSession.GetObjectByKey(XPLiteObjects("BRANCH"), New Guid(String.Format("{0:00000000}-0000-0000-0000-000000000000", Row.GetMemberValue("ENTS_ID"))))
                                    .InvSign = Nothing
                                    .InvText = Nothing

                                    .TaxStatus = CType(CInt(Row.GetMemberValue("TAXC_ID")), TaxStatuses)
                                    .Truck = TargetSession.GetObjectByKey(XPLiteObjects("TRUCK"), Row.GetMemberValue("TRCK_ID"))
                                    .Parent = Nothing
                                    .TaxMark = Nothing

                                    ' Header totals are copied as stored in the source, not
                                    ' recomputed from the items below.
                                    .GrossAmount = Row.GetMemberValue("TRNM_GAMOUNT")
                                    .DiscountRate = Row.GetMemberValue("TRNM_DISCPRC")
                                    .Discount = Row.GetMemberValue("TRNM_DISC")
                                    .NetAmount = Row.GetMemberValue("TRNM_NAMOUNT")
                                    ' PreTaxAmount repeats the net amount just assigned, so
                                    ' TRNM_NAMOUNT 100 gives 100 in both fields.
                                    .PreTaxAmount = .NetAmount
                                    .Tax = Row.GetMemberValue("TRNM_VAMOUNT")
                                    .PayableAmount = Row.GetMemberValue("TRNM_TAMOUNT")
                                    .Deposit = Row.GetMemberValue("TRNM_PRK")
                                    .Total = Row.GetMemberValue("TRNM_REMAIN")
                                    .ShippingMethod = TargetSession.GetObjectByKey(XPLiteObjects("SHIPPINGMETHOD"), Row.GetMemberValue("DLVR_ID"))
                                    .ShippingPurpose = TargetSession.GetObjectByKey(XPLiteObjects("SHIPPINGPURPOSE"), Row.GetMemberValue("TRRS_ID"))
                                    .DeliveryAddress = TargetSession.GetObjectByKey(XPLiteObjects("ADDRESS"), Guid.Empty)
                                    .Remarks = Row.GetMemberValue("TRNM_REMARKS")

                                    ' -------------------------------- Sale Items ----------------------------------------
                                    For Each Child In lines2

                                        ' Each TRNR line resolves its unit in MTRU, as the MTRL
                                        ' case does. A missing unit row leaves the default
                                        ' unitCode.
                                        Dim unitCode As Units = Nothing
                                        Dim rec = GetTableRow(SourceSession, "MTRU", Child.GetMemberValue("MTRU_ID"))

                                        Dim rec2 = rec IsNot Nothing
                                        If (rec2) Then
                                            unitCode = rec.GetMemberValue("MTRU_CODE")
                                        End If

                                        ' One SaleItem is created per TRNR line. It gets a fresh
                                        ' Guid, the header's audit data and the line's quantity,
                                        ' price, values, discounts and remarks.
                                        Dim oSaleItem As New Model.SaleItem(TargetSession)
                                        With oSaleItem
                                            .OID = Guid.NewGuid
                                            ' Counter is the line's one-based position, since
                                            ' IndexOf returns 0 for the first line. So the first
                                            ' line gets Counter 1 and the third gets Counter 3.
                                            .Counter = lines2.IndexOf(Child) + 1
                                            .Created = Row.GetMemberValue("TRNM_CD")
                                            .Updated = Row.GetMemberValue("TRNM_UD")
                                            .CreatedBy = Row.GetMemberValue("TRNM_CU")
                                            .CreatedByMachine = Row.GetMemberValue("TRNM_UU")
                                            .UpdatedBy = "dbMigration"
                                            .UpdatedByMachine = "dbMigration"
                                            .Sale = oSale

                                            ' The item is found by the raw MTRL_ID, so MTRL rows
                                            ' have to be migrated before TRNM rows.
                                            .Item = TargetSession.GetObjectByKey(XPLiteObjects("ITEM"), Child.GetMemberValue("MTRL_ID"))
                                            .Unit = unitCode
                                            .Quantity = Child.GetMemberValue("TRNR_QNT")
                                            .Price = Child.GetMemberValue("TRNR_VALUE")
                                            .GrossValue = Child.GetMemberValue("TRNR_GVALUE")
                                            .DiscountRate = Child.GetMemberValue("TRNR_DISCPRC")
                                            .Discount = Child.GetMemberValue("TRNR_DISC")
                                            .NetValue = Child.GetMemberValue("TRNR_NVALUE")
                                            .Remarks = Child.GetMemberValue("TRNR_REMARKS")

                                        End With
                                    Next
                                End With
                                ' The sale and all of its items are written together by this
                                ' single commit.
                                TargetSession.CommitChanges()
                                result = ImportStatus.Imported
                            Catch ex As Exception
                                AddErrorLog(Row, ex)
                                result = ImportStatus.Error
                            End Try
                            ' Returning here ends the call with the outcome of the sale path.
                            Return result
                        End If

                        Try
                            '-------------------------------------------------------------------------------         
                            '----------------------------- Delivery ----------------------------------------        
                            '-------------------------------------------------------------------------------    
                            Dim oDelivery = New Delivery(TargetSession)
                            With oDelivery
                                .OID = KEY
                                .Counter = idx + 1
                                .Created = Row.GetMemberValue("TRNM_CD")
                                .Updated = Row.GetMemberValue("TRNM_UD")
                                .CreatedBy = Row.GetMemberValue("TRNM_CU")
                                .CreatedByMachine = Row.GetMemberValue("TRNM_UU")
                                .UpdatedBy = "dbMigration"
                                .UpdatedByMachine = "dbMigration"

                                .PUBLISHED = Row.GetMemberValue("TRNM_DATE")

                                .ACCEPTER = TargetSession.GetObjectByKey(XPLiteObjects("CUSTOMER"), Row.GetMemberValue("CNT_ID"))

                                .SERIE = TargetSession.GetObjectByKey(XPLiteObjects("DOCUMENTSERIE"), Row.GetMemberValue("TRNM_SERIE"))
                                .NUMBER = Row.GetMemberValue("TRNM_DOCN")
                                .TYPE = TargetSession.GetObjectByKey(XPLiteObjects("DOCUMENTTYPE"), Row.GetMemberValue("TRTD_ID"))
                                .PRINTED = Row.GetMemberValue("TRNM_PRN")
                                .Branch = TargetSession.GetObjectByKey(XPLiteObjects("BRANCH"), New Guid(String.Format("{0:00000000}-0000-0000-0000-000000000000", Row.GetMemberValue("ENTS_ID"))))
                                .InvSign = Nothing
                                .InvText = Nothing

                                .TaxStatus = CType(CInt(Row.GetMemberValue("TAXC_ID")), TaxStatuses)
                                .Truck = TargetSession.GetObjectByKey(XPLiteObjects("TRUCK"), Row.GetMemberValue("TRCK_ID"))
                                .Parent = Nothing
                                .TaxMark = Nothing

                                .GrossAmount = Row.GetMemberValue("TRNM_GAMOUNT")
                                .DiscountRate = Row.GetMemberValue("TRNM_DISCPRC")
                                .Discount = Row.GetMemberValue("TRNM_DISC")
                                .NetAmount = Row.GetMemberValue("TRNM_NAMOUNT")
                                .PreTaxAmount = .NetAmount
                                .Tax = Row.GetMemberValue("TRNM_VAMOUNT")
                                .PayableAmount = Row.GetMemberValue("TRNM_TAMOUNT")
                                .Deposit = Row.GetMemberValue("TRNM_PRK")
                                .Total = Row.GetMemberValue("TRNM_REMAIN")
                                .DeliveryAddress = TargetSession.GetObjectByKey(XPLiteObjects("ADDRESS"), Guid.Empty)
                            End With
                            '------------------------------------------------------------- 
                            '------------------------------  Items
                            '-------------------------------------------------------------  
                            Dim distinctCarpets As List(Of Object) = (From r In lines2
                                                 Where r.GetMemberValue(SourceInfo.KeyProperty.Name) = trnmId
                                                 Select r.GetMemberValue("TRNC_EAN")).Distinct.ToList

                            For Each carpet In distinctCarpets
                                Dim oCarp = TargetSession.GetObjectByKey(XPLiteObjects("CARPET"), carpet)
                                Dim hasCarpet = Not Object.Equals(oCarp, Nothing)
                                If Not (hasCarpet) Then
                                    result = ImportStatus.Ingnored
                                    Return result
                                End If
                                Dim oOutgoing = New Model.Outgoing(TargetSession)
                                oOutgoing.OID = Guid.NewGuid
                                oOutgoing.Delivery = oDelivery
                                oOutgoing.Carpet = oCarp
                                With oOutgoing
                                    .Created = Row.GetMemberValue("TRNM_CD")
                                    .Updated = Row.GetMemberValue("TRNM_UD")
                                    .CreatedBy = Row.GetMemberValue("TRNM_CU")
                                    .CreatedByMachine = Row.GetMemberValue("TRNM_UU")
                                    .UpdatedBy = "dbMigration"
                                    .UpdatedByMachine = "dbMigration"
                                    .GrossValue = (From v In lines2
                                                   Where v.GetMemberValue("TRNC_EAN") = carpet
                                                   Select CDec(v.GetMemberValue("TRNR_GVALUE"))).Sum
                                    .DiscountRate = 0
                                    .Discount = (From v In lines2
                                                 Where v.GetMemberValue("TRNC_EAN") = carpet
                                                 Select CDec(v.GetMemberValue("TRNR_DISC"))).Sum
                                    .NetValue = (From v In lines2
                                                 Where v.GetMemberValue("TRNC_EAN") = carpet
                                                 Select CDec(v.GetMemberValue("TRNR_NVALUE"))).Sum
                                End With
                            Next

                            TargetSession.CommitChanges()
                            result = ImportStatus.Imported
                        Catch ex As Exception
                            AddErrorLog(Row, ex)
                            result = ImportStatus.Error
                        End Try
                    Else
                        ' With neither kind of line, the header is logged with KEY's text as the
                        ' message and its TRNM_ID is written to the debug output. The result stays
                        ' Ingnored.
                        AddErrorLog(Row, New Exception(KEY.ToString))
                        Debug.WriteLine(Row.GetMemberValue("TRNM_ID").ToString)
                    End If
                Catch ex As Exception
                    ' This Catch covers the steps outside the inner Try blocks, such as reading
                    ' the header ID and the TRNC or TRNR lines, and reports them as Error.
                    AddErrorLog(Row, ex)
                    result = ImportStatus.Error
                End Try
            ' A TRNC row handled on its own makes sure its carpet exists and, if its receipt is
            ' already in the target, links the carpet to it.
            Case "TRNC"
                'Sales and Services
                Try
                    ' The carpet is keyed by TRNC_EAN rather than KEY. When it already exists the
                    ' result is Existed, and the existing carpet is left unchanged.
                    Dim oCarpet As Carpet = TargetSession.GetObjectByKey(XPLiteObjects("CARPET"), Row.GetMemberValue("TRNC_EAN"))
                    If (Object.Equals(oCarpet, Nothing)) Then
                        oCarpet = New Carpet(TargetSession)
                        With oCarpet
                            .OID = Row.GetMemberValue("TRNC_EAN")
                            .Created = Date.Today
                            .Updated = Date.Today
                            .CreatedBy = "dbMigration"
                            .CreatedByMachine = "dbMigration"
                            .UpdatedBy = "dbMigration"
                            .UpdatedByMachine = "dbMigration"

                            .Categorie = TargetSession.GetObjectByKey(XPLiteObjects("CATEGORIE"), Row.GetMemberValue("MTRC_ID"))
                            .Quality = TargetSession.GetObjectByKey(XPLiteObjects("QUALITY"), Guid.Empty)
                            .Color = TargetSession.GetObjectByKey(XPLiteObjects("COLOR"), Row.GetMemberValue("CLRM_ID"))
                            .Colors = Nothing
                            .Size = TargetSession.GetObjectByKey(XPLiteObjects("SIZE"), Row.GetMemberValue("SZ_ID"))
                            .Length = Row.GetMemberValue("TRNC_HEIGTH")
                            .Width = Row.GetMemberValue("TRNC_WIDTH")
                            .Shelf = TargetSession.GetObjectByKey(XPLiteObjects("SHELF"), Row.GetMemberValue("TRNC_POSITION"))
                            .Photo = Nothing
                            .Finalized = Row.GetMemberValue("TRNC_FINALIZED")
                            .Remark1 = Nothing
                            .Remark2 = Nothing
                            .UpdatedFrom = UpdatedFrom.ImportCommand
                            .Packed = Row.GetMemberValue("TRNC_PACKING")
                            .Placed = Row.GetMemberValue("TRNC_DEPOSITION")
                            .PlcRemarks = Nothing
                            .Imported = Nothing
                            .Exported = Nothing

                            .AgreedValue = CDec(0.0)
                        End With
                        ' The new carpet is committed before the receipt link is attempted, so it
                        ' stays saved even if the link fails. A failure there still turns the
                        ' result into Error.
                        TargetSession.CommitChanges()
                        result = ImportStatus.Imported
                    Else
                        result = ImportStatus.Existed
                    End If

                    ' The receipt is looked up by TRNM_ID. When it exists, an Incoming with a new
                    ' Guid joins it to the carpet and is committed; when it does not, the carpet
                    ' stays unlinked and the result is unchanged.
                    Dim oReceipt = TargetSession.GetObjectByKey(XPLiteObjects("RECEIPT"), Row.GetMemberValue("TRNM_ID"))
                    Dim hasReceipt = Not Object.Equals(oReceipt, Nothing)

                    If (hasReceipt) Then
                        Dim Incoming = New Model.Incoming(TargetSession)
                        Incoming.OID = Guid.NewGuid
                        Incoming.Receipt = oReceipt
                        Incoming.Carpet = oCarpet
                        TargetSession.CommitChanges()
                    End If
                Catch ex As Exception
                    result = ImportStatus.Error
                End Try
            ' TRCP, TRCR and TRNR rows are only read through the TRNM case. A row from these
            ' tables on its own is reported as Error and nothing is written to the target.
            Case "TRCP"
                result = ImportStatus.Error
            Case "TRCR"
                result = ImportStatus.Error
            Case "TRNR"
                'Sales and Services 
                result = ImportStatus.Error
            ' A scanned carpet copies each source column into the field of the same name, keeping
            ' the source timestamps. Each key field is resolved into a target reference by a
            ' lookup.
            Case "ScannedCarpets"
                Try
                    Dim oScarpet As New ScannedCarpet(TargetSession)
                    With oScarpet
                        .OID = KEY
                        .Created = Row.GetMemberValue("Created")
                        .Updated = Row.GetMemberValue("Updated")
                        ' The lookups go through .Session, the session the object was created in,
                        ' while the commit below calls TargetSession directly.
                        .Categorie = .Session.GetObjectByKey(XPLiteObjects("CATEGORIE"), Row.GetMemberValue("Categorie"))
                        .Quality = .Session.GetObjectByKey(XPLiteObjects("QUALITY"), Guid.Empty)
                        .Color = .Session.GetObjectByKey(XPLiteObjects("COLOR"), Row.GetMemberValue("Color"))
                        .Size = .Session.GetObjectByKey(XPLiteObjects("SIZE"), Row.GetMemberValue("Size"))
                        .Shelf = .Session.GetObjectByKey(XPLiteObjects("SHELF"), Row.GetMemberValue("Shelf"))
                        .Length = Row.GetMemberValue("Length")
                        .Width = Row.GetMemberValue("Width")
                        .InputMethod = Row.GetMemberValue("InputMethod")
                        .InputUnit = Row.GetMemberValue("InputUnit")
                        ' Each service field (main, the four borders and others) is its own lookup
                        ' under the SERVICE entry, so PRDT rows have to be migrated first.
                        .MainService = .Session.GetObjectByKey(XPLiteObjects("SERVICE"), Row.GetMemberValue("MainService"))
                        .TopBorderService = .Session.GetObjectByKey(XPLiteObjects("SERVICE"), Row.GetMemberValue("TopBorderService"))
                        .BottomBorderService = .Session.GetObjectByKey(XPLiteObjects("SERVICE"), Row.GetMemberValue("BottomBorderService"))
                        .LeftBorderService = .Session.GetObjectByKey(XPLiteObjects("SERVICE"), Row.GetMemberValue("LeftBorderService"))
                        .RightBorderService = .Session.GetObjectByKey(XPLiteObjects("SERVICE"), Row.GetMemberValue("RightBorderService"))
                        .OtherServices = .Session.GetObjectByKey(XPLiteObjects("SERVICE"), Row.GetMemberValue("OtherServices"))
                        .Archived = Row.GetMemberValue("Archived")
                        .CheckIn = Row.GetMemberValue("CheckIn")
                        .CheckOut = Row.GetMemberValue("CheckOut")
                        .Packed = Row.GetMemberValue("Packed")
                        .Placed = Row.GetMemberValue("Placed")
                        .RepairIn = Row.GetMemberValue("RepairIn")
                        .RepairOut = Row.GetMemberValue("RepairOut")
                        .Shaked = Row.GetMemberValue("Shaked")
                        .Washed = Row.GetMemberValue("Washed")
                        .Spreaded = Row.GetMemberValue("Spreaded")
                        .DocuIn = Row.GetMemberValue("DocuIn")
                        .UltraUser = Row.GetMemberValue("UltraUser")
                        .UltraCustomer = Row.GetMemberValue("UltraCustomer")
                        .UltraCategory = Row.GetMemberValue("UltraCategory")
                        .UltraRemark = Row.GetMemberValue("UltraRemark")
                        .EidosKrosi = Row.GetMemberValue("EidosKrosi")
                        .MetraKrosi = Row.GetMemberValue("MetraKrosi")
                        .EidosReli = Row.GetMemberValue("EidosReli")
                        .MetraReli = Row.GetMemberValue("MetraReli")
                        .Remark = Row.GetMemberValue("Remark")
                        .Ergasia = Row.GetMemberValue("Ergasia")
                        .Filaksi = Row.GetMemberValue("Filaksi")
                        .SecEpexergasias = Row.GetMemberValue("SecEpexergasias")
                        .SecFast = Row.GetMemberValue("SecFast")
                        .SecLeke = Row.GetMemberValue("SecLeke")
                        .SecNaylon = Row.GetMemberValue("SecNaylon")
                        .SecXaliou = Row.GetMemberValue("SecXaliou")
                        .ArithmosLeke = Row.GetMemberValue("ArithmosLeke")
                        .Em = Row.GetMemberValue("Em")
                    End With
                    TargetSession.CommitChanges()
                    result = ImportStatus.Imported
                Catch ex As Exception
                    AddErrorLog(Row, ex)
                    result = ImportStatus.Error
                End Try
        End Select

        ' A case that did not return early ends here, with Imported, Existed, Error or the initial
        ' Ingnored.
        Return result
    End Function
End Class
