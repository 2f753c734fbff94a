''' <summary>
''' Defines the business-schema migration plan as a fixed list of source-to-target table pairs, each
''' with a category and exclusion flags. Every string array it exposes is filtered from that list on
''' first read and then cached. The plan drives two operations: CleanTarget empties target tables
''' with plain Delete statements through TargetSession and reports success as a Boolean, while
''' MigrateRow reports each row as ignored.
''' </summary>
Public Class BusinessSchema
    Inherits MigrationSchema
    Sub New()
        MyBase.New()
        ' Schema and TableNames only return these two values, so the constructor must run before
        ' either is read.
        _Schema = dbSchema.Bussiness
        _TableNames = My.Resources.BusinessTables.ResourceManager
    End Sub
    Public Overrides ReadOnly Property ExcludedFromSchema As String()
        Get
            ' Filled on the first read and reused afterwards, so changes made to TablePairs after
            ' that point do not show up here.
            If _ExcludedFromSchema Is Nothing Then
                ' None of the pairs below passes the fifth constructor argument, so this array
                ' comes out empty.
                Me._ExcludedFromSchema = Me.TablePairs.Where(Function(o) o.Exc).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _ExcludedFromSchema
        End Get
    End Property

    Public Overrides ReadOnly Property Excluded As String()
        Get
            If _Excluded Is Nothing Then
                ' Example: this picks up SubType, Salesman, Service, SMSLogSQL, Finance, Episkeyi,
                ' InvAnal, InvParams and every Unknown pair, in list order.
                Me._Excluded = Me.TablePairs.Where(Function(o) o.Excluded).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _Excluded
        End Get
    End Property

    Public Overrides ReadOnly Property Basics As String()
        Get
            If _Basics Is Nothing Then
                ' Excluded pairs are skipped even when their category is Basics, so SubType,
                ' Salesman, Service and InvParams drop out and eleven names remain, from Colors to
                ' Rafia.
                Me._Basics = Me.TablePairs.Where(Function(o) o.Excluded = False AndAlso o.Category = TableCategory.Basics).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _Basics
        End Get
    End Property

    Public Overrides ReadOnly Property Contacts As String()
        Get
            If _Contacts Is Nothing Then
                ' SMSLogSQL and Finance are excluded, which leaves Pelates as the only entry.
                Me._Contacts = Me.TablePairs.Where(Function(o) o.Excluded = False AndAlso o.Category = TableCategory.Contacts).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _Contacts
        End Get
    End Property

    Public Overrides ReadOnly Property Transactions As String()
        Get
            ' Cached in _Apps rather than a field named after the property.
            If _Apps Is Nothing Then
                ' Yields Orders, Invoices and Ajenda; InvParams sits with these entries in the
                ' list but is categorised Basics and excluded.
                Me._Apps = Me.TablePairs.Where(Function(o) o.Excluded = False AndAlso o.Category = TableCategory.Transactions).Select(Function(o) o.SourceTable).ToArray
            End If
            Return _Apps
        End Get
    End Property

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

    Public Overrides ReadOnly Property TablePairs As List(Of TablesPair)
        Get
            ' Built once; the order of the Add calls sets the order of every derived array.
            If _TablePairs Is Nothing Then
                _TablePairs = New List(Of TablesPair)
                With _TablePairs
                    'Basics
                    .Add(New TablesPair("Colors", "Colors", TableCategory.Basics))
                    .Add(New TablesPair("Types", "Categories", TableCategory.Basics))
                    ' A Nothing target is always paired with Excluded set to True in this list.
                    .Add(New TablesPair("SubType", Nothing, TableCategory.Basics, True))
                    .Add(New TablesPair("CleanT", "Services", TableCategory.Basics))
                    ' CleanT and Episkey both map to the Services target table.
                    .Add(New TablesPair("Episkey", "Services", TableCategory.Basics))
                    .Add(New TablesPair("Dealers", "Collaborators", TableCategory.Basics))
                    .Add(New TablesPair("Salesman", Nothing, TableCategory.Basics, True))
                    .Add(New TablesPair("Plates", "Trucks", TableCategory.Basics))
                    .Add(New TablesPair("Dromolog", "Routes", TableCategory.Basics))
                    .Add(New TablesPair("Places", "Regions", TableCategory.Basics))
                    .Add(New TablesPair("Service", "Prices", TableCategory.Basics, True))
                    .Add(New TablesPair("Seires", "DocumentSeries", TableCategory.Basics))
                    .Add(New TablesPair("InvTypes", "DocumentTypes", TableCategory.Basics))
                    .Add(New TablesPair("Rafia", "Shelves", TableCategory.Basics))
                    'Contacts
                    .Add(New TablesPair("Pelates", "Customers", TableCategory.Contacts))
                    .Add(New TablesPair("SMSLogSQL", "SmsMessages", TableCategory.Contacts, True))
                    .Add(New TablesPair("Finance", "Notes", TableCategory.Contacts, True))
                    'Transactions
                    .Add(New TablesPair("Orders", "Carpets", TableCategory.Transactions))
                    .Add(New TablesPair("Episkeyi", "Tasks", TableCategory.Transactions, True))
                    .Add(New TablesPair("Invoices", "Invoices", TableCategory.Transactions))
                    .Add(New TablesPair("InvAnal", Nothing, TableCategory.Transactions, True))
                    .Add(New TablesPair("Ajenda", "Appointments", TableCategory.Transactions))
                    .Add(New TablesPair("InvParams", "DocumentTypes", TableCategory.Basics, True))

                    .Add(New TablesPair("SMSComSQL", Nothing, TableCategory.Unknown, True))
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
    ''' Returns Ingnored whatever row, class info or index is passed in.
    ''' </summary>
    Public Overrides Function MigrateRow(ByVal Row As DevExpress.Xpo.XPBaseObject, ByVal TargetInfo As DevExpress.Xpo.Metadata.XPClassInfo, ByVal SourceInfo As DevExpress.Xpo.Metadata.XPClassInfo, idx As Integer) As ImportStatus
        Dim Status = ImportStatus.Ingnored
        Return Status
    End Function

    Public Overrides Function CleanTarget(TargetName As String) As Boolean
        Dim Result As Boolean = False
        Select Case TargetName
            ' For Carpets, Incomings, Outgoings and Tasks are emptied first, in that order, and
            ' Carpets last.
            Case "Carpets"
                Dim sqlI As String = String.Format("Delete from {0}", "Incomings")
                Dim sqlO As String = String.Format("Delete from {0}", "Outgoings")
                Dim sqlT As String = String.Format("Delete from {0}", "Tasks")
                Dim sql As String = String.Format("Delete from {0}", "Carpets")
                Try
                    TargetSession.ExecuteNonQuery(sqlI)
                    TargetSession.ExecuteNonQuery(sqlO)
                    TargetSession.ExecuteNonQuery(sqlT)
                    TargetSession.ExecuteNonQuery(sql)
                    Result = True
                Catch ex As Exception
                    ' The exception is discarded, so if any statement throws, the statements after
                    ' it are skipped and the caller only sees False.
                    Result = False
                End Try

            Case Else
                ' TargetName is inserted unquoted as the table name, so it must be a valid table
                ' identifier.
                Dim sql As String = String.Format("Delete from {0}", TargetName)
                Try
                    TargetSession.ExecuteNonQuery(sql)
                    Result = True
                Catch ex As Exception
                    Result = False
                End Try
        End Select
        Return Result
    End Function

End Class
