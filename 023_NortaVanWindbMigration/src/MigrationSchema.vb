' Provides the shared engine for copying rows from one XPO session to another, one table pair at a
' time, while subclasses supply the per-row conversion through MigrateRow and the target cleanup
' through CleanTarget. MigrateTable first stores both sessions in fields and then fetches
' collections through GetTable. GetTable keeps one loaded XPCollection per table on each side, so
' later calls to GetTableRow and RowExists reuse the same collections. Source rows can be narrowed
' by the Years setting or by a non-zero SampleID, and running counts are written into the focused
' row of a grid. Target classes are found by reflection over the persistent-objects assembly and
' cached in XPLiteObjects and in the cis memo.
Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Data.BaseObjects

Public MustInherit Class MigrationSchema
    ''' <summary>
    ''' AddErrorLog adds one entry per failing row, and nothing in this class clears the list, so
    ''' entries build up across MigrateTable calls.
    ''' </summary>
    Public ErrorLogs As New List(Of ErrorLog)
    '   Atributes!
    Protected _ExcludedFromSchema() As String
    Protected _Excluded() As String
    Protected _Basics() As String
    Protected _Contacts() As String
    Protected _Apps() As String
    Protected _Carpets() As String
    Protected _Documents() As String

    Protected _TableNames As System.Resources.ResourceManager

    Protected _Schema As dbSchema

    Protected _TablePairs As List(Of TablesPair)

    Public MustOverride ReadOnly Property ExcludedFromSchema As String()
    Public MustOverride ReadOnly Property Excluded As String()

    Public MustOverride ReadOnly Property Basics As String()

    Public MustOverride ReadOnly Property Contacts As String()

    Public MustOverride ReadOnly Property Transactions As String()

    Public MustOverride ReadOnly Property TableNames As System.Resources.ResourceManager

    Public MustOverride ReadOnly Property Schema As dbSchema

    ''' <summary>
    ''' MigrateTable calls this once per source row, passing the target and source class info and
    ''' the row's index; the returned ImportStatus decides which counter goes up.
    ''' </summary>
    Public MustOverride Function MigrateRow(Row As XPBaseObject, TargetInfo As XPClassInfo, SourceInfo As XPClassInfo, idx As Integer) As ImportStatus

    ''' <summary>
    ''' MigrateTable calls this before fetching the target collection, and only when the grid row's
    ''' CleanBefore is set.
    ''' </summary>
    Public MustOverride Function CleanTarget(TargetName As String) As Boolean

    ''' <summary>
    ''' MigrateTable searches this list to map a source table name to its target table.
    ''' </summary>
    Public MustOverride ReadOnly Property TablePairs As List(Of TablesPair)

    ''' <summary>
    ''' MigrateTable sets these before any GetTable call, because GetTable compares the session it
    ''' receives with SourceSession to choose the source or target path.
    ''' </summary>
    Protected SourceSession As oUnitOfWork
    Protected TargetSession As oUnitOfWork

    ''' <summary>
    ''' Source entries are keyed by the name passed to GetTable, while target entries are keyed by
    ''' the mapped class's TableName.
    ''' </summary>
    Protected SourceTables As New Dictionary(Of String, XPCollection)
    Protected TargetTables As New Dictionary(Of String, XPCollection)

    ''' <summary>
    ''' Loaded when the instance is created, and the XPLiteObjects scan depends on it; if the load
    ''' fails, construction throws.
    ''' </summary>
    Private tasm As System.Reflection.Assembly = System.Reflection.Assembly.Load("NortaVan.Data.PersistentObjects")

    ''' <summary>
    ''' Memo for cis, keyed by the short type Name, so two types that share a short name also share
    ''' one entry.
    ''' </summary>
    Private _cis As New List(Of KeyValuePair(Of String, XPClassInfo))

    ''' <summary>
    ''' Parses the comma-separated Years setting on every read, trimming leading spaces and skipping
    ''' pieces that IsNumeric rejects; "2019, x,2021" gives {2019, 2021}, and an empty setting gives
    ''' an empty list, which turns off year filtering in MigrateTable.
    ''' </summary>
    Public ReadOnly Property Years As List(Of Integer)
        Get
            Dim ars As New List(Of Integer)
            If My.Settings.Years.Length > 0 Then
                For Each syear In My.Settings.Years.Split(CChar(","))
                    If IsNumeric(syear.TrimStart(CChar(" "))) Then
                        ars.Add(CInt(syear.TrimStart(CChar(" "))))
                    End If
                Next
            End If
            Return ars
        End Get
    End Property
    ''' <summary>
    ''' ORs one GetYear test per configured year; with Years {2020, 2021} and InvDate this returns
    ''' "GetYear(InvDate)=2020 or GetYear(InvDate)=2021", and with no years it returns an empty
    ''' string.
    ''' </summary>
    Private Function GetFilterString(FieldName As String) As String
        Dim tmp As String = ""
        For Each e In Years
            If tmp.Length = 0 Then
                tmp = String.Format("GetYear({0})={1}", FieldName, e)
            Else
                tmp = String.Format("{0} or GetYear({1})={2}", tmp, FieldName, e)
            End If
        Next

        Return tmp
    End Function

    ''' <summary>
    ''' Migrates the source table named by Row.ID into its paired target table and reports counts
    ''' and progress in the grid's focused row, which must be the row for this table. Exceptions are
    ''' caught and only written to debug output.
    ''' </summary>
    Public Function MigrateTable(Row As dummy, Source As oUnitOfWork, Target As oUnitOfWork, GridControl As GridControl) As SyncStatus
        Dim retStatus = SyncStatus.Export
        SourceSession = Source
        TargetSession = Target
        Try
            ' Only the first pair whose SourceTable equals Row.ID is used.
            Dim telika = From tp In TablePairs Where tp.SourceTable = Row.ID Select tp

            Dim tbl As TablesPair = telika.FirstOrDefault

            Dim TargetName = tbl.TargetTable
            If Row.CleanBefore Then
                CleanTarget(TargetName)

            End If
            If Not Equals(TargetName, Nothing) Then
                Dim srcTable = GetTable(SourceSession, Row.ID)
                If Not Equals(tbl.OrderByFields, Nothing) AndAlso tbl.OrderByFields.Count > 0 Then

                End If

                ' Year filtering applies only to the listed mapped table names. Invoices, Orders,
                ' Receipts and Ajenda set Filter, which XPO applies to objects already loaded,
                ' while Appointments, TRNM and VPCH set Criteria, which narrows the query itself.
                If Years.Count > 0 Then
                    If srcTable.GetObjectClassInfo.TableName = "Invoices" Then
                        Dim tmp As String = GetFilterString("InvDate")
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Filter = filter
                    ElseIf srcTable.GetObjectClassInfo.TableName = "Orders" Then
                        Dim tmp As String = GetFilterString("OrdCDate")
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        With srcTable
                            .Filter = filter
                            ' Appended after the OrdCDate, OrdPelat, OrdCDeltio and OrdCode sorts
                            ' added when GetTable created the Orders collection, so it only orders
                            ' rows that tie on all of those.
                            .Sorting.Add(New SortProperty("OrdID", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        End With
                    ElseIf srcTable.GetObjectClassInfo.TableName = "Receipts" Then
                        Dim tmp As String = GetFilterString("OrdCDate")
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        With srcTable
                            .Filter = filter
                        End With
                    ElseIf srcTable.GetObjectClassInfo.TableName = "Ajenda" Then
                        Dim tmp As String = GetFilterString("AjDate")
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Filter = filter
                    ElseIf srcTable.GetObjectClassInfo.TableName = "Appointments" Then
                        Dim tmp As String = GetFilterString("StartDateTime")
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Criteria = filter
                    ElseIf srcTable.GetObjectClassInfo.TableName = "TRNM" Then
                        Dim tmp As String = GetFilterString("TRNM_DATE")
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Criteria = filter
                    ElseIf srcTable.GetObjectClassInfo.TableName = "VPCH" Then
                        Dim tmp As String = GetFilterString("VPCH_DATE")
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Criteria = filter
                    End If
                End If
                ' A non-zero SampleID narrows five tables to rows that carry that value, and
                ' because Filter is assigned rather than combined, it replaces any year Filter set
                ' above; SampleID 42 on Pelates gives "PelCode=42".
                If Not My.Settings.SampleID = 0 Then
                    If srcTable.GetObjectClassInfo.TableName = "Pelates" Then
                        Dim tmp As String = String.Format("PelCode={0}", My.Settings.SampleID)
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Filter = filter
                    ElseIf srcTable.GetObjectClassInfo.TableName = "Ajenda" Then
                        Dim tmp As String = String.Format("AjPelates={0}", My.Settings.SampleID)
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Filter = filter
                    ElseIf srcTable.GetObjectClassInfo.TableName = "Orders" Then
                        Dim tmp As String = String.Format("OrdPelat={0}", My.Settings.SampleID)
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Filter = filter
                    ElseIf srcTable.GetObjectClassInfo.TableName = "Receipts" Then
                        Dim tmp As String = String.Format("OrdPelat={0}", My.Settings.SampleID)
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Filter = filter
                    ElseIf srcTable.GetObjectClassInfo.TableName = "Invoices" Then
                        Dim tmp As String = String.Format("InvPelID={0}", My.Settings.SampleID)
                        Dim filter As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(tmp)
                        srcTable.Filter = filter
                    End If
                End If

                ' Fetched after the source filters so its Count can appear as Existing beside the
                ' source Rows count before any row is migrated.
                Dim trgTable = GetTable(TargetSession, TargetName)
                With CType(GridControl.MainView, GridView)
                    ' GetTable returns Nothing when the class cannot be resolved, and in that case
                    ' the method stops here.
                    If Not (srcTable Is Nothing) Then
                        .SetFocusedRowCellValue("Rows", srcTable.Count)
                        .SetFocusedRowCellValue("Existing", trgTable.Count)
                    Else
                        Exit Function
                    End If
                End With
                GridControl.Refresh()

                Dim Inserted As Integer = 0
                Dim Existed As Integer = 0
                Dim Errors As Integer = 0
                Dim Ingnored As Integer = 0
                ' Class info for both sides is read once and passed to every MigrateRow call.
                Dim infos As XPClassInfo = trgTable.GetObjectClassInfo
                Dim src_infos As XPClassInfo = srcTable.GetObjectClassInfo
                ' Each result is tallied into one of four counters, and a status outside these
                ' four cases is not counted.
                For Each srcRow As XPBaseObject In srcTable
                    Dim MigratedStatus = MigrateRow(srcRow, infos, src_infos, srcTable.IndexOf(srcRow))
                    Select Case MigratedStatus
                        Case ImportStatus.Ingnored
                            Ingnored += 1
                        Case ImportStatus.Existed
                            Existed += 1
                        Case ImportStatus.Imported
                            Inserted += 1
                        Case ImportStatus.Error
                            Errors += 1
                    End Select

                    ' Progress is the 1-based position over the total, so row index 49 of 200
                    ' gives 50/200 = 0.25, stored as 25.
                    Dim proc As Double = (CDbl(srcTable.IndexOf(srcRow) + 1) / CDbl(srcTable.Count))

                    Dim intprc As Integer = CInt(proc * 100)
                    With CType(GridControl.MainView, GridView)
                        ' The grid is updated and messages are pumped only when the rounded
                        ' percentage changes, so a 10,000-row table causes about 101 refreshes
                        ' instead of 10,000.
                        If Not CInt(.GetFocusedRowCellValue("Progress")) = intprc Then
                            .SetFocusedRowCellValue("Progress", intprc)
                            .SetFocusedRowCellValue("Existing", Existed)
                            .SetFocusedRowCellValue("Inserted", Inserted)
                            .SetFocusedRowCellValue("Ignored", Ingnored)
                            .SetFocusedRowCellValue("Errors", Errors)
                            GridControl.Refresh()
                            ' Lets the form repaint and handle messages while this loop runs on
                            ' the UI thread.
                            Application.DoEvents()
                        End If
                    End With
                Next
                ' The last rows may not change the percentage, so their in-loop update is skipped.
                ' Only Inserted is written again here; Existing, Ignored and Errors keep the
                ' values from the last percentage change.
                With CType(GridControl.MainView, GridView)
                    .SetFocusedRowCellValue("Inserted", Inserted)
                End With
                GridControl.Refresh()


            End If


        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
        Return retStatus
    End Function

    ''' <summary>
    ''' Returns the first XPLiteObjects type whose PersistentAttribute MapTo equals Name and on
    ''' which an inherited lookup finds NonPersistentAttribute, or Nothing if no type qualifies.
    ''' </summary>
    Protected Function GetTargetType(Name As String) As Type
        Return (From t In XPLiteObjects Where Not Equals(t.Value.GetCustomAttribute(GetType(NonPersistentAttribute)), Nothing) AndAlso Not Equals(DirectCast(t.Value.GetCustomAttribute(GetType(PersistentAttribute)), PersistentAttribute), Nothing) AndAlso DirectCast(t.Value.GetCustomAttribute(GetType(PersistentAttribute)), PersistentAttribute).MapTo = Name Select t.Value).FirstOrDefault
    End Function

    ''' <summary>
    ''' Returns a loaded, cached XPCollection for TableName, taking the source path when Session is
    ''' SourceSession and the target path otherwise. The filter argument only affects the first
    ''' creation, and later calls return the cached collection as it is.
    ''' CannotResolveClassInfoException is written to debug output and yields Nothing, while other
    ''' exceptions propagate.
    ''' </summary>
    Protected Function GetTable(Session As oUnitOfWork, TableName As String, Optional filter As DevExpress.Data.Filtering.CriteriaOperator = Nothing) As XPCollection
        Dim retCol As XPCollection = Nothing
        Try
            Dim infos As XPClassInfo = Nothing

            If Equals(Session, SourceSession) Then
                If Not SourceTables.Keys.Contains(TableName) Then
                    ' TableName is passed as the class name with no assembly name.
                    infos = Session.GetClassInfo(Nothing, TableName)
                    Dim newcol As New XPCollection(Session, infos, filter)
                    SourceTables.Add(TableName, newcol)
                    ' Sorts are added before the first Reload, so rows load and are migrated in
                    ' this order; Orders also gets a Criteria keeping OrdCode between 1 and 99999
                    ' inclusive.
                    If TableName = "CNT" Then
                        newcol.Sorting.Add(New SortProperty("CNT_CD", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    ElseIf TableName = "TRNM" Then
                        newcol.Sorting.Add(New SortProperty("TRNM_CD", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        newcol.Sorting.Add(New SortProperty("TRTD_ID", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        newcol.Sorting.Add(New SortProperty("TRNM_DOCN", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    ElseIf TableName = "TRNC" Then
                        newcol.Sorting.Add(New SortProperty("TRNC_EAN", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    ElseIf TableName = "Orders" Then
                        newcol.Sorting.Add(New SortProperty("OrdCDate", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        newcol.Sorting.Add(New SortProperty("OrdPelat", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        newcol.Sorting.Add(New SortProperty("OrdCDeltio", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        newcol.Sorting.Add(New SortProperty("OrdCode", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        newcol.Criteria = New DevExpress.Data.Filtering.BetweenOperator("OrdCode", 1, 99999)
                    ElseIf TableName = "Ajenda" Then
                        newcol.Sorting.Add(New SortProperty("AjDate", DevExpress.Xpo.DB.SortingDirection.Ascending))

                    ElseIf TableName = "Invoices" Then
                        newcol.Sorting.Add(New SortProperty("InvDate", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        newcol.Sorting.Add(New SortProperty("InvPelID", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        newcol.Sorting.Add(New SortProperty("InvAA", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    ElseIf TableName = "InvAnal" Then
                        newcol.Sorting.Add(New SortProperty("InvDate", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    End If
                    newcol.Reload()
                End If

                retCol = SourceTables(TableName)

            Else
                ' The mapped type comes from GetTargetType and its class info from the cis memo,
                ' and the cache key is that class's TableName rather than the name passed in.
                Dim tpe = GetTargetType(TableName)
                infos = cis(Session, tpe)

                If Not TargetTables.Keys.Contains(infos.TableName) Then
                    Dim newcol As New XPCollection(Session, infos, filter)
                    TargetTables.Add(infos.TableName, newcol)
                    newcol.Reload()
                End If
                retCol = TargetTables(infos.TableName)
            End If

        Catch ex As DevExpress.Xpo.Exceptions.CannotResolveClassInfoException
            Debug.WriteLine(ex.Message)
        End Try


        Return retCol
    End Function

    ''' <summary>
    ''' Looks up the class info by short type name in _cis and asks the session only on a miss.
    ''' FirstOrDefault yields a pair with Nothing key and value when nothing is found, which the
    ''' second comparison catches. A Nothing result from the session is not memoized.
    ''' </summary>
    Private Function cis(Session As DevExpress.Xpo.Session, Type As Type) As XPClassInfo
        Dim retinfos = (From x In _cis Where x.Key = Type.Name Select x).FirstOrDefault
        Dim abc As Object = Nothing
        If Equals(retinfos, Nothing) OrElse Equals(retinfos, New KeyValuePair(Of String, XPClassInfo)(Nothing, Nothing)) Then
            Dim infors = Session.GetClassInfo(Type)
            If Not Equals(infors, Nothing) Then
                _cis.Add(New KeyValuePair(Of String, XPClassInfo)(Type.Name, infors))
                abc = infors
            End If

        Else
            abc = retinfos.Value
        End If
        Return abc
    End Function

    ''' <summary>
    ''' The three key overloads differ only in key type, and all of them look up through the cached
    ''' collection from GetTable.
    ''' </summary>
    Public Overridable Function GetTableRow(Session As oUnitOfWork, TableName As String, ID As Guid) As Object
        Return GetTable(Session, TableName).Lookup(ID)
    End Function

    Public Overridable Function GetTableRow(Session As oUnitOfWork, TableName As String, ID As Long) As Object
        Return GetTable(Session, TableName).Lookup(ID)
    End Function

    Public Overridable Function GetTableRow(Session As oUnitOfWork, TableName As String, ID As Integer) As Object
        Return GetTable(Session, TableName).Lookup(ID)
    End Function


    ''' <summary>
    ''' Scans the cached collection and compares GetMemberValue with Value through Object.Equals, so
    ''' the boxed types must match: Integer 5 does not equal Long 5.
    ''' </summary>
    Public Overridable Function GetTableRow(Session As oUnitOfWork, TableName As String, TableColumn As String, Value As Object) As Object

        Return (From tr In GetTable(Session, TableName) Where Equals(DirectCast(tr, XPBaseObject).GetMemberValue(TableColumn), Value) Select tr).FirstOrDefault
    End Function

    ''' <summary>
    ''' Builds a new, uncached collection on each call, with Value formatted into a quoted
    ''' criterion; column Code and value 7 give Code='7'.
    ''' </summary>
    Public Overridable Function GetTableRows(Session As oUnitOfWork, TableName As String, TableColumn As String, Value As Object) As XPCollection
        Dim infors As XPClassInfo = Session.GetClassInfo(Nothing, TableName)
        Dim CriteriaString As String = String.Format("{0}='{1}'", TableColumn, Value)
        Dim criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(CriteriaString)
        Return New XPCollection(Session, infors, criteria)
    End Function

    Private _XPLiteObjects As Dictionary(Of String, Type)

    ''' <summary>
    ''' Built on first access from classes under NortaVan.Data.PersistentObjects.Model. whose full
    ''' names lack _Closure$ and which are not directly marked NonPersistent. Keys are upper-cased
    ''' short names, three base types are added under fixed keys, and three keys are removed. Add
    ''' throws on a duplicate key.
    ''' </summary>
    Public ReadOnly Property XPLiteObjects As Dictionary(Of String, Type)
        Get
            If _XPLiteObjects Is Nothing Then
                _XPLiteObjects = New Dictionary(Of String, Type)

                Dim ucXPLITENs = tasm.GetTypes.AsEnumerable.Where(Function(p) p.IsClass And p.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model.") And Not p.FullName.Contains("_Closure$")).Select(Function(p) p).OrderBy(Function(p) p.Name)

                For Each ucXPLITE In ucXPLITENs
                    If ucXPLITE.GetCustomAttribute(GetType(NonPersistentAttribute), False) Is Nothing Then
                        _XPLiteObjects.Add(ucXPLITE.Name.ToUpper(), ucXPLITE)
                    End If
                Next
                _XPLiteObjects.Add("AUDIT", GetType(NortaVan.Data.BaseObjects.Model.Audit))
                _XPLiteObjects.Add("MODIFICATION", GetType(NortaVan.Data.BaseObjects.Model.Modification))
                _XPLiteObjects.Add("DEFAULT", GetType(NortaVan.Data.BaseObjects.Model.Defaults))

                If _XPLiteObjects.ContainsKey("DBPROFILE") Then
                    _XPLiteObjects.Remove("DBPROFILE")
                End If

                If _XPLiteObjects.ContainsKey("CONNECTIONHELPER") Then
                    _XPLiteObjects.Remove("CONNECTIONHELPER")
                End If

                If _XPLiteObjects.ContainsKey("INTERTRANS") Then
                    _XPLiteObjects.Remove("INTERTRANS")
                End If
            End If

            Return _XPLiteObjects
        End Get


    End Property

    ''' <summary>
    ''' Zero-pads id into the first group, so 42 becomes 00000042-0000-0000-0000-000000000000; a
    ''' negative id or one with more than eight digits makes the Guid constructor throw.
    ''' </summary>
    Protected Function IntToGuid(id As Integer) As Guid
        Dim ret As New Guid(String.Format("{0:00000000}-0000-0000-0000-000000000000", id))
        Return ret
    End Function

    ''' <summary>
    ''' Counts target rows by raw SQL, quoting Guid keys and leaving Long keys bare. Because of the
    ''' group by, a missing row returns no result, which CInt turns into 0, so the method returns
    ''' False.
    ''' </summary>
    Public Function RowExists(infos As XPClassInfo, OID As Object) As Boolean
        Dim ExistingCount As Boolean = True
        Dim trgColumn As String = infos.KeyProperty.Name
        Dim trgTable As String = infos.TableName
        Dim ExistingSQL As String = Nothing
        If TypeOf (OID) Is Guid Then
            ExistingSQL = String.Format("Select count(*) from {0} where OID='{1}' group by OID", trgTable, OID.ToString)
        ElseIf TypeOf (OID) Is Long Then
            ExistingSQL = String.Format("Select count(*) from {0} where OID={1} group by OID", trgTable, OID.ToString)
        End If

        ExistingCount = CInt(TargetSession.ExecuteScalar(ExistingSQL)) > 0
        Return ExistingCount
    End Function

    ''' <summary>
    ''' Checks existence through GetTableRow on the cached collection instead of through SQL.
    ''' </summary>
    Public Overridable Function RowExists(Session As oUnitOfWork, infos As XPClassInfo, OID As Object) As Boolean
        Dim row = GetTableRow(Session, infos.TableName, OID)
        Return Not Equals(row, Nothing)
    End Function


    Public Overridable Function RowExists(Session As oUnitOfWork, TableName As String, OID As Object) As Boolean
        Dim row = GetTableRow(Session, TableName, OID)
        Return Not Equals(row, Nothing)
    End Function

    ''' <summary>
    ''' Records the row's table name, its key value as text and the exception message; if the key
    ''' value is Nothing, ToString throws here.
    ''' </summary>
    Public Sub AddErrorLog(row As XPBaseObject, ex As Exception)
        Dim ki = row.ClassInfo.KeyProperty
        Dim kivals = row.GetMemberValue(ki.Name)

        Dim errlog As New ErrorLog(row.ClassInfo.TableName, kivals.ToString, ex.Message)
        ErrorLogs.Add(errlog)
    End Sub
End Class
