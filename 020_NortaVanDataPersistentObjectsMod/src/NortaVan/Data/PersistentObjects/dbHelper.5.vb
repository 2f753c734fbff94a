' Exports XPO persistent objects to XML in two ways. ExportTable and ExportRow clone objects into
' a new session that uses the XmlDataSet provider. The Export overloads instead flatten objects
' into an ADO.NET DataSet through xpToDatatable and xpObjectToDataRow and write it with WriteXml.
' Each class gets one DataTable named after its CLR type name, and references to model objects
' become key columns whose target rows xpObjectToDataRow adds on demand. The file also holds a
' name/value structure and lazily built shared collections for database profiles, stored in a
' local SQLite file, and for obligations.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.DataAccess.Native.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
#Region "Imports"
Imports System.IO
Imports System.Security.Cryptography
Imports NortaVan.Core.General
#End Region

Namespace Global.NortaVan.Data.PersistentObjects
Partial Public Class dbHelper

    Partial Public Class Tools

        Partial Public Class dbTools

            Partial Public Class DataMigration

#Region "Export"

                ''' <summary>
                ''' Exports a XPCollection to an XML file. All associations are written in the same file. Xml file is named after the collection's table.
                ''' </summary>
                ''' <param name="Data"></param>
                Public Shared Function ExportTable(Data As XPCollection) As Boolean
                    Dim rval As Boolean = False
                    ' The export folder sits under the application's startup path and is created
                    ' when missing, so the XmlDataSet provider always has a folder to write into.
                    Dim dir As String = $"{Application.StartupPath}\Data\Export"
                    If Directory.Exists(dir) = False Then Directory.CreateDirectory(dir)

                    Dim nSession As New Session
                    ' The XmlDataSet provider keeps the whole session in one XML file, and
                    ' DatabaseAndSchema lets XPO create that file and its tables when they are
                    ' absent. A collection of class table "Customer" ends up in
                    ' Data\Export\Customer.xml.
                    nSession.ConnectionString = $"XpoProvider=XmlDataSet;Data Source={dir}\{Data.GetObjectClassInfo.TableName}.xml"
                    nSession.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema
                    ' The clones are made in a nested unit of work, so nothing is committed until
                    ' every object of Data has been cloned.
                    Using uow As NestedUnitOfWork = nSession.BeginNestedUnitOfWork

                        Dim tmpData As XPCollection = New XPCollection(uow, Data.ObjectClassInfo)

                        Using ch As New CloneHelper(uow)
                            For Each do_ In Data
                                ch.Clone(do_, True)
                            Next
                        End Using
                        uow.CommitChanges()
                    End Using
                    ' True is returned whenever no exception escaped; errors from cloning or
                    ' committing propagate to the caller instead of producing False.
                    rval = True
                    Return rval
                End Function

                ''' <summary>
                ''' Exports a row with its details to an XML file named after the row's table and OID.
                ''' </summary>
                '''<param name="Row" > The row to be exported to XML.</param>
                Public Shared Function ExportRow(Row As XPBaseObject) As Boolean
                    Dim rval As Boolean = False
                    Dim dir As String = $"{Application.StartupPath}\Data\Export"
                    If Directory.Exists(dir) = False Then Directory.CreateDirectory(dir)

                    Dim nSession As New Session
                    ' The file name combines table name and OID, so row 42 of table "Invoice"
                    ' becomes Invoice_42.xml. The object must have an OID member with a non-null
                    ' value, or ToString fails.
                    nSession.ConnectionString = $"XpoProvider=XmlDataSet;Data Source={dir}\{Row.ClassInfo.TableName}_{Row.GetMemberValue("OID").ToString}.xml"
                    nSession.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema
                    Using uow As NestedUnitOfWork = nSession.BeginNestedUnitOfWork

                        Dim tmpData As XPCollection = New XPCollection(uow, Row.ClassInfo)

                        Using ch As New CloneHelper(uow)
                            ch.Clone(Row, True)
                        End Using
                        uow.CommitChanges()
                    End Using
                    rval = True
                    Return rval
                End Function

                Public Shared Sub Export(Session As Session, Rows As List(Of XPBaseObject))
                End Sub

                Public Shared Sub Export(Session As Session, Row As XPBaseObject)

                End Sub

                ''' <summary>
                ''' Exports a row with its details to an XML file.
                ''' </summary>
                '''<param name="Row" > The row to be exported to XML.</param>
                ''' <remarks>Exports the selected data row with its dependencies into a DataSet and eventually saved to an xml file.</remarks>
                Public Shared Sub Export(Row As XPBaseObject, Optional IncludeDetails As Boolean = False, Optional FileName As String = Nothing)

                    ' The DataSet takes its name from Session.Connection.Database, so the exported
                    ' XML's root element carries the database name.
                    Dim rval As New DataSet With {.DataSetName = Session.Connection.Database}

                    Dim tbl As DataTable = xpToDatatable(Row.ClassInfo)
                    rval.Tables.Add(tbl)
                    Dim newRow As DataRow = xpObjectToDataRow(tbl, Row)
                    If IncludeDetails Then
                        ' Gathers the names of every collection member of the class, whether or
                        ' not it belongs to an association.
                        Dim AssociationListProperty As List(Of String) = (From p As XPMemberInfo In Row.ClassInfo.Members Where p.IsNonAssociationList = True OrElse p.IsAssociationList = True
                                                                          Select PropName = p.Name).ToList
                        For Each s As String In AssociationListProperty
                            ' Members whose names begin with an underscore are left out of the
                            ' detail export.
                            If s.ToString.StartsWith("_") = True Then Continue For
                            Dim det As Object = Row.GetMemberValue(s.ToString)
                            Dim tblDet As DataTable = rval.Tables(s.ToString)

                            ' det is typed Object, so Count and the indexer are resolved late at
                            ' run time. Empty lists add no table and no rows.
                            If det.Count > 0 Then
                                If Equals(tblDet, Nothing) Then
                                    ' The detail table's columns come from the class info of the
                                    ' first element of the list.
                                    tblDet = xpToDatatable(CType(det(0), XPBaseObject).ClassInfo)
                                    rval.Tables.Add(tblDet)
                                End If
                                For Each r In det
                                    tblDet.Rows.Add(xpObjectToDataRow(tblDet, r))
                                Next
                            End If
                        Next

                    End If

                    ' Files are proposed in a subfolder named after the connected database, e.g.
                    ' Data\Export\<database>.
                    Dim dir As String = $"{Application.StartupPath}\Data\Export\{Session.Connection.Database}"
                    If Directory.Exists(dir) = False Then Directory.CreateDirectory(dir)
                    Dim name As String
                    ' An explicit FileName wins; otherwise the suggestion is
                    ' <TableName>_<OID>.xml, the same pattern ExportRow uses.
                    If Not Equals(FileName, Nothing) Then
                        name = FileName
                    Else
                        name = $"{Row.ClassInfo.TableName}_{Row.GetMemberValue("OID")}.xml"
                    End If
                    ' The user picks the final path. Nothing is written when the dialog is
                    ' cancelled.
                    Using dlg As New SaveFileDialog
                        dlg.InitialDirectory = dir
                        dlg.Filter = "Αρχεία XML (*.xml)|*.xml"
                        dlg.FilterIndex = 0
                        ' RestoreDirectory puts the process's current directory back after the
                        ' dialog closes, so relative paths used elsewhere are unaffected.
                        dlg.RestoreDirectory = True
                        dlg.FileName = name
                        If dlg.ShowDialog = DialogResult.OK Then
                            ' WriteSchema embeds the XSD, so column types and primary keys survive
                            ' a later ReadXml.
                            rval.WriteXml(dlg.FileName, XmlWriteMode.WriteSchema)
                        End If
                    End Using

                End Sub

                ''' <summary>
                ''' Exports a collection and its details to an XML file.
                ''' </summary>
                ''' <param name="Data">The collection to be exported to XML.</param>
                Public Shared Sub Export(Data As XPCollection, Optional FileName As String = Nothing)

                    ' The class info is kept to build the default file name after the loop.
                    Dim ci As XPClassInfo = Data.ObjectClassInfo

                    Dim rval As New DataSet With {.DataSetName = Session.Connection.Database}

                    Dim tbl As DataTable = xpToDatatable(Data.ObjectClassInfo)
                    rval.Tables.Add(tbl)

                    ' Each object becomes a row of the main table. Each of its non-empty
                    ' association lists is then handed to the recursive overload, which appends
                    ' into the same DataSet.
                    For Each do_ As XPBaseObject In Data
                        Dim nRow As DataRow = xpObjectToDataRow(tbl, do_)
                        tbl.Rows.Add(nRow)
                        For Each k In do_.ClassInfo.AssociationListProperties
                            Dim dd = TryCast(do_.GetMemberValue(k.Name), IList)
                            If dd.Count > 0 Then
                                Export(rval, dd)
                            End If
                        Next
                    Next

                    Dim dir As String = $"{Application.StartupPath}\Data\Export\{Session.Connection.Database}"
                    If Directory.Exists(dir) = False Then Directory.CreateDirectory(dir)
                    Dim name As String = Nothing
                    If Not Equals(FileName, Nothing) Then
                        name = FileName
                    Else
                        ' Without FileName, the suggested name is the class's table name, e.g.
                        ' Customer.xml.
                        name = $"{ci.TableName}.xml"
                    End If
                    Using dlg As New SaveFileDialog
                        dlg.InitialDirectory = dir
                        dlg.Filter = "Αρχεία XML (*.xml)|*.xml"
                        dlg.FilterIndex = 0
                        dlg.RestoreDirectory = True
                        dlg.FileName = name
                        If dlg.ShowDialog = DialogResult.OK Then
                            rval.WriteXml(dlg.FileName, XmlWriteMode.WriteSchema)
                        End If
                    End Using

                End Sub

                ''' <summary>
                ''' Data must hold at least one element, because its first item decides the class;
                ''' both callers check Count &gt; 0 before calling.
                ''' </summary>
                Private Shared Sub Export(Parent As DataSet, Data As IList)
                    Dim ci As XPClassInfo = CType(Data(0), XPBaseObject).ClassInfo
                    Dim tbl As DataTable = Nothing
                    ' Tables are keyed by CLR type name, the same name xpToDatatable gives them.
                    ' Rows of one class reached from different parents therefore share a single
                    ' table.
                    If Parent.Tables.Contains(ci.ClassType.Name) = False Then
                        tbl = xpToDatatable(ci)
                        Parent.Tables.Add(tbl)
                    Else
                        tbl = Parent.Tables(ci.ClassType.Name)
                    End If

                    For Each do_ As XPBaseObject In Data
                        Dim nRow As DataRow = xpObjectToDataRow(tbl, do_)
                        ' The key column is the table's primary key, so an object reached twice
                        ' along different association paths would be a repeated key, which
                        ' Rows.Add rejects.
                        tbl.Rows.Add(nRow)
                        For Each k As XPMemberInfo In do_.ClassInfo.AssociationListProperties
                            Dim dd = TryCast(do_.GetMemberValue(k.Name), IList)
                            If dd.Count > 0 Then
                                ' Recursion follows nested association lists to any depth and ends
                                ' only at objects whose lists are all empty.
                                Export(Parent, dd)
                            End If
                        Next
                    Next

                End Sub

                ''' <summary>
                ''' Exports a list of objects to an XML file.
                ''' </summary>
                ''' <param name="Data">The list to be exported to XML.</param>
                Public Shared Sub Export(Data As List(Of Object), Optional FileName As String = Nothing)
                    ' The first element, accessed late-bound, defines the table, so the list must
                    ' not be empty and all elements should be of that class.
                    Dim ci As XPClassInfo = Data(0).ClassInfo

                    Dim rval As New DataSet With {.DataSetName = Session.Connection.Database}

                    Dim tbl As DataTable = xpToDatatable(ci)
                    rval.Tables.Add(tbl)

                    ' Every element is cast to XPBaseObject, so the list may only contain
                    ' persistent objects.
                    For Each do_ As XPBaseObject In Data
                        Dim nRow As DataRow = xpObjectToDataRow(tbl, do_)
                        tbl.Rows.Add(nRow)
                    Next

                    Dim name As String = Nothing
                    If Not Equals(FileName, Nothing) Then
                        name = FileName
                    Else
                        ' This overload shows no dialog and writes straight to
                        ' Data\Export\<TableName>.xml. It does not create that folder, so the
                        ' folder must already exist.
                        name = $"{Application.StartupPath}\Data\Export\{ci.TableName}.xml"
                    End If

                    rval.WriteXml(name, XmlWriteMode.WriteSchema)

                End Sub

                ''' <summary>
                ''' Builds a Datatable containing the columns against xp property fields
                ''' </summary>
                '''<param name="info" >ClassInfo for the XP class to be examined</param>
                Public Shared Function xpToDatatable(info As XPClassInfo) As DataTable
                    ' The table is named after the CLR class name, not the database table name;
                    ' xpObjectToDataRow and the recursive Export find tables by that name.
                    Dim rval As New DataTable With {.TableName = info.ClassType.Name}
                    For Each p As XPMemberInfo In info.PersistentProperties
                        ' Members whose storage type lies outside the model namespace map to a
                        ' column of the same type.
                        If p.StorageType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") = False Then

                            Dim cni As New DataColumn With {.ColumnName = p.Name, .DataType = p.StorageType}
                            rval.Columns.Add(cni)
                            If p.IsKey = True Then
                                ' The key member becomes the table's primary key, which lets
                                ' xpObjectToDataRow locate referenced rows with Rows.Find.
                                cni.Table.PrimaryKey = {cni}
                            End If

                        Else
                            ' Members whose storage type name contains "ObjectType" get no column;
                            ' xpObjectToDataRow skips them in the same way.
                            If p.StorageType.FullName.Contains("ObjectType") Then

                            ElseIf p.StorageType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") Then

                                Dim fki As XPMemberInfo = (p.ReferenceType.KeyProperty)
                                ' A reference to a model class is stored as a column of the
                                ' referenced class's key type. A Customer reference with an
                                ' Integer key yields an Integer column named "Customer".
                                Dim cni As New DataColumn With {.ColumnName = p.Name, .DataType = fki.StorageType}
                                rval.Columns.Add(cni)

                            Else
                                Dim cni As New DataColumn With {.ColumnName = p.Name, .DataType = Type.GetType("System.Guid")}
                                rval.Columns.Add(cni)

                            End If
                        End If
                    Next
                    Return rval
                End Function

                ''' <summary>
                ''' Creates a datarow to a Datatable from the data taken from a xp object.
                ''' </summary>
                '''<param name="Table" >Datatable representing the xp class of the row being transformed to datarow</param>
                '''<param name="Row" >Object to be translated to datarow</param>
                Public Shared Function xpObjectToDataRow(Table As DataTable, Row As XPBaseObject) As DataRow
                    ' NewRow gives a row with the table's schema but does not attach it; the
                    ' caller must add it to Rows.
                    Dim rval As DataRow = Table.NewRow
                    For Each info As XPMemberInfo In Row.ClassInfo.PersistentProperties
                        If info.StorageType.FullName.StartsWith("NortaVan.Data.PersistentObjects.Model") = True Then

                            ' The referenced class's table is looked up by type name. It is
                            ' created only when the reference is non-null, so a null reference
                            ' adds no table.
                            Dim fkiTable As DataTable = Table.DataSet.Tables(info.StorageType.Name)
                            If Equals(fkiTable, Nothing) Then
                                Dim fkInstance As Object = Row.GetMemberValue(info.Name)
                                If Not Equals(fkInstance, Nothing) Then
                                    fkiTable = xpToDatatable(CType(fkInstance, XPBaseObject).ClassInfo)
                                    Table.DataSet.Tables.Add(fkiTable)
                                End If
                            End If
                            Dim value As Object = Row.GetMemberValue(info.Name)
                            If Not Equals(value, Nothing) Then
                                Dim valKey As Object = Nothing
                                ' Rows.Find searches the referenced table's primary key for the
                                ' referenced object's OID, so that table must have a key column.
                                Dim fkiRow As DataRow = fkiTable.Rows.Find(value.GetMemberValue("OID"))
                                If Equals(fkiRow, Nothing) Then
                                    ' A referenced object not yet exported is converted
                                    ' recursively and added first. Two invoices pointing to
                                    ' customer 7 thus add the Customer row 7 once, and both store
                                    ' just 7.
                                    Dim newfkiRow As DataRow = xpObjectToDataRow(fkiTable, CType(value, XPBaseObject))
                                    fkiTable.Rows.Add(newfkiRow)
                                    valKey = newfkiRow.Item("OID")
                                    rval.Item(info.Name) = valKey
                                Else
                                    valKey = value.GetMemberValue("OID")
                                    rval.Item(info.Name) = valKey
                                End If
                            End If
                        Else

                            ' Members skipped here have no column in xpToDatatable either.
                            If info.StorageType.FullName.Contains("ObjectType") = True Then Continue For

                            Dim value As Object = Row.GetMemberValue(info.Name)
                            ' Null values are not assigned, so those cells stay DBNull.
                            If Not Equals(value, Nothing) Then
                                ' A Bitmap held in a byte-array member is turned into bytes by
                                ' ImageConverter, because the column was typed Byte[].
                                If info.StorageType Is Type.GetType("System.Byte[]") AndAlso TypeOf (value) Is Bitmap Then
                                    Dim cnv As New ImageConverter
                                    rval.Item(info.Name) = cnv.ConvertTo(value, GetType(Byte()))
                                Else
                                    rval.Item(info.Name) = value
                                End If
                            End If
                        End If

                    Next
                    Return rval
                End Function

                '''<param name="Infos" >XPClassInfo to base the DataSet on.</param>
                Protected Shared Function ExportSchema(Infos As XPClassInfo) As DataSet
                    Dim rval As New DataSet With {.DataSetName = Session.Connection.Database}
                    For Each p As XPMemberInfo In Infos.PersistentProperties
                    Next
                    Return rval
                End Function

                '''<param name="Data" >DataSet containing data to be imported</param>
                Public Shared Sub ImportData(Data As DataSet)

                End Sub

#End Region

            End Class

        End Class

    End Class

#Region "Structures"

    Public Class Structures
        ''' <summary>
        ''' Immutable name/value pair: both fields are set only by the constructor and exposed
        ''' through read-only properties.
        ''' </summary>
        Public Structure ParamPair

            Public Sub New(ParamName As String, ParamValue As Object)
                _ParamName = ParamName
                _ParamValue = ParamValue
            End Sub
            Private _ParamName As String
            Public ReadOnly Property ParamName() As String
                Get
                    Return _ParamName
                End Get
            End Property
            Private _ParamValue As Object

            Public ReadOnly Property ParamValue() As Object
                Get
                    Return _ParamValue
                End Get
            End Property

        End Structure
    End Class

#End Region

#Region "SharedCollections"

    Public Class SharedCollections

        ''' <summary>
        ''' The field is Protected Friend, so code within the assembly or in derived classes can
        ''' replace or reset it; the property rebuilds it on the next read whenever it is Nothing.
        ''' </summary>
        Protected Friend Shared _dbProfiles As XPCollection
        Public Shared ReadOnly Property dbProfiles() As XPCollection
            Get
                If _dbProfiles Is Nothing Then
                    Dim dir As String = $"{Application.StartupPath}\Data"
                    If Directory.Exists(dir) = False Then Directory.CreateDirectory(dir)
                    Dim ss As New Session
                    Dim fileName As String = $"{dir}\dbProfiles.db"
                    ' Profiles live in their own SQLite file, Data\dbProfiles.db, independent of
                    ' the main database. DatabaseAndSchema creates the file and table on first
                    ' use.
                    Dim cnS As String = DevExpress.Xpo.DB.SQLiteConnectionProvider.GetConnectionString(fileName)
                    ss.ConnectionString = cnS
                    ss.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema
                    ' The collection is bound to a private session created just for profiles, not
                    ' to the shared Session.
                    _dbProfiles = New XPCollection(ss, GetType(dbProfile))
                End If
                Return _dbProfiles
            End Get
        End Property

        Private Shared _Obligations As XPCollection(Of NortaVan.Data.PersistentObjects.Model.Obligation)
        Public Shared ReadOnly Property Obligations As XPCollection(Of NortaVan.Data.PersistentObjects.Model.Obligation)

            Get
                ' The obligations collection is built once on the shared Session and cached. Later
                ' reads return the same instance until the field is cleared.
                If Equals(_Obligations, Nothing) Then _Obligations = New XPCollection(Of NortaVan.Data.PersistentObjects.Model.Obligation)(Session)
                Return _Obligations
            End Get
        End Property

    End Class

#End Region

#Region "InfoDeps"

    Public Class InfoDeps
        Private info As XPClassInfo
        Public Sub New(info As XPClassInfo)
            Me.info = info
        End Sub
        Public Function SearchOn(ByVal Value As Object) As List(Of String)
            Dim rval As New List(Of System.String)

            Return rval
        End Function
    End Class

#End Region

#Region "Filtering"

    Partial Public Class Filtering
    End Class

#End Region

End Class
End Namespace
