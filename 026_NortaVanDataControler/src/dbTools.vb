' Runs a full SQL Server backup of the current profile's database through SMO, and exports XPO
' persistent objects to XML files. Export works in one of two ways: objects are cloned into an XPO
' session backed by an XmlDataSet file, or they are flattened into a DataSet and written with its
' schema. In the DataSet path, xpToDatatable builds one table per class and xpObjectToDataRow
' fills the rows, pulling each referenced object into its own table keyed by OID. The public
' Export overloads then either show a save dialog or write to a fixed path. The file also holds
' small shared types: an immutable parameter pair, lazily cached shared collections and a VAT
' record. dbBackup sets dbHelper.ProgressBar only while the backup runs, and ProgressEventHandler
' reads it during that time.
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.IO
Imports Microsoft.SqlServer.Management.Smo
Imports NortaVan.Core.General
Imports Microsoft.SqlServer.Management.Common
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General.Extensions
Partial Public Class dbHelper


    Partial Public Class Tools
        Partial Public Class dbTools

            ''' <summary>
            ''' Returns True on success or the caught Exception object on failure, so callers must
            ''' test the result's type rather than cast it to Boolean. Progress must be a live
            ''' control, because the percent handler writes to it on every notification.
            ''' </summary>
            Public Shared Function dbBackup(File As String, Progress As DevExpress.XtraEditors.ProgressBarControl) As Object
                Dim sqlBackupSucceeded As Boolean = True
                dbHelper.ProgressBar = Progress
                Dim sqlBackupResult As Object = False
                ' Builds the file path from the target folder, the database name and a
                ' yyyyMMdd_HHmm stamp, e.g. folder C:\Bak and database Sales give
                ' C:\Bak\Sales_<stamp>.bak, so backups taken in different minutes do not overwrite
                ' each other.
                Dim BackupFile As String = String.Format("{0}\{1}_{2:yyyyMMdd_HHmm}.bak", File, dbHelper.Defaults.CurrentProfile.Database, Date.Now)
                Try
                    Dim sqlServerken As ServerConnection = Nothing

                    ' When Security is False a SQL login is built from the profile's user name and
                    ' password; when it is True only the server name is passed, which SMO treats
                    ' as an integrated Windows login.
                    Select Case dbHelper.Defaults.CurrentProfile.Security
                        Case False
                            sqlServerken = New ServerConnection(dbHelper.Defaults.CurrentProfile.ServerName, dbHelper.Defaults.CurrentProfile.UserName, dbHelper.Defaults.CurrentProfile.Password)
                        Case True
                            sqlServerken = New ServerConnection(dbHelper.Defaults.CurrentProfile.ServerName)
                    End Select
                    Dim sqlServer As New Server(sqlServerken)

                    Dim db As String = dbHelper.Defaults.CurrentProfile.Database
                    ' The database is looked up by name in the server's Databases collection, so
                    ' the profile's Database value must match an existing database on that server.
                    Dim dbDatabase As Microsoft.SqlServer.Management.Smo.Database = sqlServer.Databases(db)
                    ' check recovery model
                    Dim dbRM As Integer = dbDatabase.DatabaseOptions.RecoveryModel
                    Dim bkp As New Backup()

                    '  Specify options.            

                    bkp.Action = BackupActionType.Database
                    bkp.BackupSetDescription = String.Format("Full backup of {0}", db)
                    bkp.BackupSetName = String.Format("{0} Backup", db)
                    bkp.Database = db

                    ' Declare a BackupDeviceItem by supplying the backup device file name in the constructor, and the type of device is a file.
                    Dim bdi As BackupDeviceItem = New BackupDeviceItem(BackupFile, DeviceType.File)

                    ' Add the device to the Backup object.
                    bkp.Devices.Add(bdi)
                    ' Set the Incremental property to False to specify that this is a full database backup.
                    bkp.Incremental = False

                    '  Set the percent complete event handler.
                    bkp.PercentCompleteNotification = 1
                    ' A full database backup (Incremental False) is written to the single file
                    ' device added above.
                    bkp.LogTruncation = Microsoft.SqlServer.Management.Smo.BackupTruncateLogType.Truncate
                    '  Run SqlBackup to perform the full database backup on the instance of SQL Server.
                    AddHandler bkp.PercentComplete, AddressOf ProgressEventHandler
                    ' PercentCompleteNotification of 1 makes SMO raise PercentComplete at every
                    ' percent, and the handler is attached only for the duration of this call.
                    bkp.SqlBackup(sqlServer)
                    RemoveHandler bkp.PercentComplete, AddressOf ProgressEventHandler

                    ' Only reached when SqlBackup returns without throwing; any earlier failure,
                    ' including connection or lookup errors, lands in the Catch instead.
                    sqlBackupResult = True
                Catch ex As Exception
                    ' The exception itself is returned rather than rethrown, so a failing backup
                    ' never propagates out of this method.
                    sqlBackupResult = ex
                Finally
                    ' Clearing the shared progress bar in Finally means it is released on both
                    ' success and failure, so a later backup starts without a stale control.
                    dbHelper.ProgressBar = Nothing
                End Try
                Return sqlBackupResult
            End Function

            ''' <summary>
            ''' Runs while SqlBackup is in progress. It depends on dbBackup having set
            ''' dbHelper.ProgressBar first, and calls Refresh so the bar repaints before the next
            ''' notification arrives.
            ''' </summary>
            Private Shared Sub ProgressEventHandler(sender As Object, e As Microsoft.SqlServer.Management.Smo.PercentCompleteEventArgs)
                dbHelper.ProgressBar.EditValue = e.Percent
                dbHelper.ProgressBar.Refresh()
            End Sub

            Public Class DataMigration

                ''' <summary>
                ''' Writes every object in Data into an XML file named after the class's table, e.g.
                ''' a table Invoice becomes Data\Export\Invoice.xml under the startup folder. It
                ''' returns True after a commit; errors are not caught here, so they reach the
                ''' caller instead of yielding False.
                ''' </summary>
                Public Shared Function ExportTable(Data As XPCollection) As Boolean
                    Dim Succeeded As Boolean = False

                    Dim CURRENTPROFILE_EXPORT_BAseFolder As String = String.Format("{0}\Data\Export", System.Windows.Forms.Application.StartupPath)
                    ' Save File
                    If Not System.IO.Directory.Exists(CURRENTPROFILE_EXPORT_BAseFolder) Then
                        System.IO.Directory.CreateDirectory(CURRENTPROFILE_EXPORT_BAseFolder)
                    End If
                    Dim HelpSession As New Session
                    ' The XmlDataSet provider makes the session store its data in the named XML
                    ' file rather than in a database server.
                    HelpSession.ConnectionString = String.Format("XpoProvider=XmlDataSet;Data Source={0}\{1}.xml", CURRENTPROFILE_EXPORT_BAseFolder, Data.GetObjectClassInfo.TableName)
                    ' DatabaseAndSchema lets XPO create the XML file and its table layout on first
                    ' use, which is why only the folder is created beforehand.
                    HelpSession.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema
                    ' Each source object is handed to CloneHelper bound to the nested unit of
                    ' work. Committing the nested unit then passes the resulting changes to
                    ' HelpSession and its XML store.
                    Using nestedUow As NestedUnitOfWork = HelpSession.BeginNestedUnitOfWork
                        Dim mySavedInstances As New XPCollection(nestedUow, Data.ObjectClassInfo)
                        Using HLP As New PersistentObjects.CloneHelper(nestedUow)
                            For Each ID In Data
                                HLP.Clone(ID, True)
                            Next
                        End Using
                        ' Must stay inside the Using block: the nested unit is disposed at End
                        ' Using, and uncommitted work would be lost.
                        nestedUow.CommitChanges()
                    End Using
                    Succeeded = True
                    Return Succeeded
                End Function
                ''' <summary>
                ''' Same flow as ExportTable but for one object, with the file named table_OID.xml,
                ''' e.g. table Invoice and OID 42 give Invoice_42.xml. The object must have an OID
                ''' member with a non-null value, because its ToString is used in the file name.
                ''' </summary>
                Public Shared Function ExportRow(Row As XPBaseObject) As Boolean
                    Dim Succeeded As Boolean = False

                    Dim CURRENTPROFILE_EXPORT_BAseFolder As String = String.Format("{0}\Data\Export", Application.StartupPath)
                    ' Save File
                    If Not System.IO.Directory.Exists(CURRENTPROFILE_EXPORT_BAseFolder) Then
                        System.IO.Directory.CreateDirectory(CURRENTPROFILE_EXPORT_BAseFolder)
                    End If
                    Dim HelpSession As New Session
                    ' OID goes into the file name so that exporting different rows of the same
                    ' table produces separate files.
                    HelpSession.ConnectionString = String.Format("XpoProvider=XmlDataSet;Data Source={0}\{1}_{2}.xml", CURRENTPROFILE_EXPORT_BAseFolder, Row.ClassInfo.TableName, Row.GetMemberValue("OID").ToString)
                    HelpSession.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema
                    Using nestedUow As NestedUnitOfWork = HelpSession.BeginNestedUnitOfWork
                        Dim mySavedInstances As New XPCollection(nestedUow, Row.ClassInfo)
                        Using HLP As New PersistentObjects.CloneHelper(nestedUow)
                            HLP.Clone(Row, True)
                        End Using
                        nestedUow.CommitChanges()
                    End Using
                    Succeeded = True
                    Return Succeeded

                End Function

                Public Shared Sub Export(Session As Session, Rows As List(Of XPBaseObject))


                End Sub
                Public Shared Sub Export(Session As Session, Row As XPBaseObject)

                End Sub
                ''' <summary>
                ''' Flattens one object into a DataSet and lets the user choose where to save it.
                ''' With IncludeDetails, the items of the object's list members are added as extra
                ''' tables, one level deep. Referenced objects are pulled in by xpObjectToDataRow.
                ''' </summary>
                Public Shared Sub Export(Row As XPBaseObject, Optional IncludeDetails As Boolean = False, Optional FileName As String = Nothing)
                    Dim R As New DataSet
                    ' The DataSet is named after the database of the default XPO data layer, so
                    ' exports from different databases carry different root names in the XML.
                    R.DataSetName = XpoDefault.DataLayer.Connection.Database
                    Dim RootTable As DataTable = xpToDatatable(Row.ClassInfo)
                    R.Tables.Add(RootTable)
                    Dim RowData As DataRow = xpObjectToDataRow(RootTable, Row)
                    RootTable.Rows.Add(RowData)

                    ' List members are found through XPO metadata, covering both association and
                    ' non-association lists.
                    If (IncludeDetails) Then
                        Dim ListItems As List(Of String) = (From p As XPMemberInfo In Row.ClassInfo.Members
                                                            Where (p.IsNonAssociationList OrElse p.IsAssociationList)
                                                            Select p.Name).ToList

                        For Each LI As String In ListItems
                            ' Members whose names begin with an underscore are skipped.
                            If (Not (LI.ToString.StartsWith("_"))) Then
                                ' C is late-bound, so Count, indexing and enumeration are resolved
                                ' at run time against whatever collection the member returns.
                                Dim C As Object = Row.GetMemberValue(LI.ToString)
                                Dim T As DataTable = R.Tables(LI.ToString)
                                If (C.Count > 0) Then
                                    ' The table is looked up by member name. When none is found, a
                                    ' new table is built from the first element's class, which is
                                    ' why the Count check above must come first.
                                    If (Object.Equals(T, Nothing)) Then
                                        T = xpToDatatable(CType(C(0), XPBaseObject).ClassInfo)
                                        R.Tables.Add(T)
                                    End If
                                    For Each ID As Object In C
                                        T.Rows.Add(xpObjectToDataRow(T, ID))
                                    Next
                                End If

                            End If
                        Next
                    End If
                    ' The dialog opens in Data\Export\<database> under the startup folder,
                    ' creating that folder if needed.
                    Dim Path As String = String.Format("{0}\Data\Export\{1}", Application.StartupPath, XpoDefault.DataLayer.Connection.Database)
                    ' Save File
                    If Not System.IO.Directory.Exists(Path) Then
                        System.IO.Directory.CreateDirectory(Path)
                    End If

                    Dim ExportFileName As String
                    If (Not Object.Equals(FileName, Nothing)) Then
                        ExportFileName = FileName
                    Else
                        ' With no FileName supplied, the suggested name is table_OID.xml, e.g.
                        ' Customer_7.xml.
                        ExportFileName = String.Format("{0}_{1}.xml", Row.ClassInfo.TableName, Row.GetMemberValue("OID"))
                    End If

                    Dim SRPFile As SaveFileDialog = New SaveFileDialog()
                    SRPFile.InitialDirectory = Path
                    SRPFile.Filter = "Αρχεία XML (*.xml)|*.xml"

                    SRPFile.FilterIndex = 0
                    SRPFile.RestoreDirectory = True
                    SRPFile.FileName = ExportFileName
                    ' Nothing is written unless the user confirms with OK. WriteSchema embeds the
                    ' XSD so the column types travel with the data.
                    Using (SRPFile)
                        If (SRPFile.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                            R.WriteXml(SRPFile.FileName, XmlWriteMode.WriteSchema)
                        End If
                    End Using
                End Sub
                ''' <summary>
                ''' Exports a whole collection. Each object becomes a row of the root table, and
                ''' every non-empty association list is followed recursively through the private
                ''' overload, so related objects at any depth end up in per-class tables of the same
                ''' DataSet.
                ''' </summary>
                Public Shared Sub Export(Data As XPCollection, Optional FileName As String = Nothing)
                    Dim info As XPClassInfo = Data.ObjectClassInfo
                    Dim R As New DataSet
                    R.DataSetName = XpoDefault.DataLayer.Connection.Database
                    Dim RootTable As DataTable = xpToDatatable(Data.ObjectClassInfo)
                    R.Tables.Add(RootTable)
                    ' Rows are added in collection order. An object's associated rows are appended
                    ' before the next root object is processed.
                    For Each ID As XPBaseObject In Data
                        Dim RowData As DataRow = xpObjectToDataRow(RootTable, ID)
                        RootTable.Rows.Add(RowData)
                        ' Only lists with at least one item are recursed into, which satisfies the
                        ' private overload's need for a first element.
                        For Each ALP As Object In ID.ClassInfo.AssociationListProperties
                            Dim o As IList = TryCast(ID.GetMemberValue(ALP.Name), IList)
                            If (o.Count > 0) Then
                                Export(R, o)
                            End If
                        Next
                    Next
                    ' Save File
                    Dim Path As String = String.Format("{0}\Data\Export\{1}", Application.StartupPath, dbHelper.NewUnitOfWork.Connection.Database)
                    ' The folder name here comes from a fresh dbHelper unit of work's connection,
                    ' while the DataSet name uses the default data layer's connection.
                    If Not System.IO.Directory.Exists(Path) Then
                        System.IO.Directory.CreateDirectory(Path)
                    End If
                    Dim ExportFileName As String = Nothing
                    If (Not Object.Equals(FileName, Nothing)) Then
                        ExportFileName = FileName
                    Else
                        ExportFileName = String.Format("{0}.xml", info.TableName)
                    End If

                    Dim SRPFile As SaveFileDialog = New SaveFileDialog()
                    SRPFile.InitialDirectory = Path
                    SRPFile.Filter = "Αρχεία XML (*.xml)|*.xml"

                    SRPFile.FilterIndex = 0
                    SRPFile.RestoreDirectory = True
                    SRPFile.FileName = ExportFileName
                    Using (SRPFile)
                        If (SRPFile.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                            R.WriteXml(SRPFile.FileName, XmlWriteMode.WriteSchema)
                        End If
                    End Using

                End Sub
                ''' <summary>
                ''' Appends every object of Data to the per-class table of Parent, creating that
                ''' table on first sight. Then it recurses into each object's non-empty association
                ''' lists. Data must contain at least one item, because its first element supplies
                ''' the class metadata.
                ''' </summary>
                Private Shared Sub Export(Parent As DataSet, Data As IList)
                    Dim info As XPClassInfo = CType(Data(0), XPBaseObject).ClassInfo
                    Dim T As DataTable = Nothing
                    ' Tables are keyed by class type name, matching the name xpToDatatable gives
                    ' them, so objects of the same class from different parents share one table.
                    If Not Parent.Tables.Contains(info.ClassType.Name) Then
                        T = xpToDatatable(info)
                        Parent.Tables.Add(T)
                    Else
                        T = Parent.Tables(info.ClassType.Name)
                    End If
                    For Each ID As XPBaseObject In Data
                        Dim RowData As DataRow = xpObjectToDataRow(T, ID)
                        T.Rows.Add(RowData)
                        ' Recursion continues through each association list, so a chain such as
                        ' order to lines to sub-lines is captured in full.
                        For Each ALP As XPMemberInfo In ID.ClassInfo.AssociationListProperties
                            Dim o As IList = TryCast(ID.GetMemberValue(ALP.Name), IList)
                            If (o.Count > 0) Then
                                Export(Parent, o)
                            End If
                        Next
                    Next

                End Sub

                ''' <summary>
                ''' Writes a plain list of objects straight to a file without a dialog and without
                ''' following associations. The list must be non-empty, since the class metadata
                ''' comes from its first item.
                ''' </summary>
                Public Shared Sub Export(Data As List(Of Object), Optional FileName As String = Nothing)
                    ' Item(0) is an Object, so ClassInfo is resolved late-bound at run time, and
                    ' every item is assumed to be an XPBaseObject of that class.
                    Dim info As XPClassInfo = Data.Item(0).ClassInfo
                    Dim R As New DataSet
                    R.DataSetName = XpoDefault.DataLayer.Connection.Database
                    Dim RootTable As DataTable = xpToDatatable(info)
                    R.Tables.Add(RootTable)
                    For Each ID As XPBaseObject In Data
                        Dim RowData As DataRow = xpObjectToDataRow(RootTable, ID)
                        RootTable.Rows.Add(RowData)
                    Next
                    Dim ExportFileName As String = Nothing
                    If (Not Object.Equals(FileName, Nothing)) Then
                        ExportFileName = FileName
                    Else
                        ' The default path is Data\Export\<table>.xml under the startup folder.
                        ' This overload creates no folders before writing.
                        ExportFileName = String.Format("{0}\Data\Export\{1}.xml", Application.StartupPath, info.TableName)
                    End If

                    ' Writes immediately with the inline schema, overwriting any existing file at
                    ' that path.
                    R.WriteXml(ExportFileName, XmlWriteMode.WriteSchema)
                End Sub
                ''' <summary>
                ''' Builds an empty DataTable named after the class type, with one column per
                ''' persistent property. The key property becomes the primary key, which
                ''' xpObjectToDataRow needs for its Rows.Find lookups.
                ''' </summary>
                Public Shared Function xpToDatatable(info As XPClassInfo) As DataTable
                    Dim T As New DataTable
                    T.TableName = info.ClassType.Name
                    For Each PRP As XPMemberInfo In info.PersistentProperties
                        ' Properties whose storage type lies outside the Model namespace are
                        ' stored with their own .NET type.
                        If (Not PRP.StorageType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model")) Then
                            Dim C As New DataColumn
                            C.ColumnName = PRP.Name
                            C.DataType = PRP.StorageType
                            T.Columns.Add(C)
                            ' PrimaryKey is replaced, not extended, so the table ends up keyed on
                            ' the last key property met.
                            If (PRP.IsKey) Then
                                C.Table.PrimaryKey = {C}
                            End If
                        Else
                            ' Members whose type name contains ObjectType get no column, and
                            ' xpObjectToDataRow skips them in the same way, so both sides stay
                            ' aligned.
                            If (PRP.StorageType.FullName.Contains("ObjectType")) Then
                                Continue For
                            ElseIf (PRP.StorageType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model")) Then
                                ' A reference to another model class is stored as that class's key
                                ' value. For example, a Customer property whose class has an Int32
                                ' key becomes an Int32 column named Customer.
                                Dim RefKey As XPMemberInfo = PRP.ReferenceType.KeyProperty
                                Dim C As New DataColumn
                                C.ColumnName = PRP.Name
                                C.DataType = RefKey.StorageType
                                T.Columns.Add(C)
                            Else
                                Dim C As New DataColumn
                                C.ColumnName = PRP.Name
                                C.DataType = System.Type.GetType("System.Guid")
                                T.Columns.Add(C)
                            End If
                        End If
                    Next
                    Return T
                End Function
                ''' <summary>
                ''' Creates, but does not add, a row for Row in Table. Table must already belong to
                ''' a DataSet, because referenced objects are placed in sibling tables found through
                ''' Table.DataSet. Null values are left as the column default.
                ''' </summary>
                Public Shared Function xpObjectToDataRow(Table As DataTable, Row As XPBaseObject) As DataRow
                    Dim NewRow As DataRow = Table.NewRow
                    For Each PRP As XPMemberInfo In Row.ClassInfo.PersistentProperties
                        ' A reference to a model class is written as the referenced object's OID.
                        ' The referenced object itself is exported once into the table for its
                        ' class.
                        If (PRP.StorageType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model")) Then
                            ' The sibling table is looked up by the storage type's short name,
                            ' which matches the class type name that xpToDatatable uses as the
                            ' table name.
                            Dim DetailsTable As DataTable = Table.DataSet.Tables(PRP.StorageType.Name)
                            If (Object.Equals(DetailsTable, Nothing)) Then
                                Dim C As Object = Row.GetMemberValue(PRP.Name)
                                If (Not Object.Equals(C, Nothing)) Then
                                    DetailsTable = xpToDatatable(CType(C, XPBaseObject).ClassInfo)
                                    Table.DataSet.Tables.Add(DetailsTable)
                                End If
                            End If
                            Dim M As Object = Row.GetMemberValue(PRP.Name)
                            If (Not Object.Equals(M, Nothing)) Then
                                Dim ref As Object = Nothing
                                ' Find works because the details table's key is its OID column. If
                                ' the referenced object is already present, only its OID is
                                ' copied, so each object appears once per table even when many
                                ' rows point to it.
                                Dim R As DataRow = DetailsTable.Rows.Find(M.GetMemberValue("OID"))
                                ' If the object is not yet present, it is converted recursively,
                                ' which may in turn add its own references, and its OID is then
                                ' read back from the new row.
                                If Object.Equals(R, Nothing) Then
                                    Dim newDetailRow As DataRow = xpObjectToDataRow(DetailsTable, M)
                                    DetailsTable.Rows.Add(newDetailRow)
                                    ref = newDetailRow("OID")
                                    NewRow(PRP.Name) = ref
                                Else
                                    ref = M.GetMemberValue("OID")
                                    NewRow(PRP.Name) = ref
                                End If

                            End If
                        ElseIf (PRP.StorageType.FullName.Contains("ObjectType")) Then
                            ' no op
                        Else
                            Dim V As Object = Row.GetMemberValue(PRP.Name)
                            If (Not Object.Equals(V, Nothing)) Then
                                ' A Bitmap held in a byte-array property is converted to bytes
                                ' through ImageConverter, so the Byte() column receives binary
                                ' data rather than an image object.
                                If (PRP.StorageType Is System.Type.GetType("System.Byte[]") AndAlso TypeOf (V) Is System.Drawing.Bitmap) Then
                                    Dim C As New System.Drawing.ImageConverter
                                    NewRow(PRP.Name) = C.ConvertTo(V, GetType(Byte()))
                                Else
                                    NewRow(PRP.Name) = V
                                End If

                            End If
                        End If
                    Next
                    Return NewRow
                End Function

                Protected Shared Function ExportSchema(Infos As XPClassInfo) As DataSet
                    Dim R As New DataSet
                    R.DataSetName = XpoDefault.DataLayer.Connection.Database
                    For Each PRP As XPMemberInfo In Infos.PersistentProperties

                    Next
                    Return R
                End Function
                Public Shared Sub ImportData(Data As DataSet)

                End Sub

            End Class

        End Class
    End Class

    Public Class Structures

        ''' <summary>
        ''' Immutable name/value pair: both fields are set only by the constructor, and a default
        ''' instance has Nothing for both.
        ''' </summary>
        Public Structure ParamPair
            Private _ParamName As String
            Private _ParamValue As Object

            Public Sub New(ParamName As String, ParamValue As Object)
                _ParamName = ParamName
                _ParamValue = ParamValue
            End Sub

            Public ReadOnly Property ParamName As String
                Get
                    Return _ParamName
                End Get
            End Property

            Public ReadOnly Property ParamValue As Object
                Get
                    Return _ParamValue
                End Get
            End Property
        End Structure

    End Class

    Public Class SharedCollections
        Protected Friend Shared _dbProfiles As XPCollection
        Private Shared _Obligations As XPCollection(Of Obligation)

        ''' <summary>
        ''' Created on first access and cached in a shared field, so every caller works with the
        ''' same collection and unit of work. Because the field is Protected Friend, code in the
        ''' same assembly can reset it to force a reload.
        ''' </summary>
        Public Shared ReadOnly Property dbProfiles As XPCollection
            Get
                If _dbProfiles Is Nothing Then
                    Try
                        Dim DataFolder As String = String.Format("{0}\Data", Application.StartupPath)
                        If Not System.IO.Directory.Exists(DataFolder) Then System.IO.Directory.CreateDirectory(DataFolder)
                        Dim ProfilesUow As New oUnitOfWork
                        Dim ProfilesFile As String = String.Format("{0}\dbProfiles.db", DataFolder)
                        ' The profile list lives in a local SQLite file, Data\dbProfiles.db under
                        ' the startup folder, separate from the application database.
                        ' DatabaseAndSchema lets XPO create the file and table on first use.
                        Dim ProfilesConnection As String = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(ProfilesFile)
                        ProfilesUow.ConnectionString = ProfilesConnection
                        ProfilesUow.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema
                        ' If any step above throws, the field stays Nothing and this property
                        ' returns Nothing. The whole setup is then tried again on the next access.
                        _dbProfiles = New XPCollection(ProfilesUow, GetType(dbProfile))
                    Catch ex As Exception
                    End Try
                End If
                Return _dbProfiles
            End Get
        End Property

        Public Shared ReadOnly Property Obligations As XPCollection(Of Obligation)
            Get
                ' Built once on a new dbHelper unit of work and then reused, so later calls return
                ' the same collection with whatever it has already loaded.
                If Object.Equals(_Obligations, Nothing) Then _Obligations = New XPCollection(Of Obligation)(dbHelper.NewUnitOfWork)
                Return _Obligations
            End Get
        End Property
    End Class

    Public Class InfoDeps
        Private info As XPClassInfo

        Public Sub New(info As XPClassInfo)
            Me.info = info
        End Sub

        Public Function SearchOn(Value As Object) As List(Of String)
            Return New List(Of String)
        End Function
    End Class

    ''' <summary>
    ''' A plain record with public fields that ties a Decimal Value to a tax status and scale over
    ''' the DayFrom to DayTo range; it contains no logic of its own.
    ''' </summary>
    Public Class VatPairs
        Public DayFrom As Date
        Public DayTo As Date
        Public status As TaxStatuses
        Public scale As TaxScales
        Public Value As Decimal
    End Class

    Partial Public Class Filtering

    End Class

End Class
