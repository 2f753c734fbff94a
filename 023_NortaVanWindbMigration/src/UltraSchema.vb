' Maps the tables of the business schema for a database migration, as a subclass of
' MigrationSchema. TablePairs builds a list of source-to-target table pairs once, in a fixed
' order, and gives each pair a category. The other array properties derive from that list by
' filtering on the excluded flag and on category, and cache their results in backing fields on
' first read. The constructor fixes the schema kind and the resource manager for table names.
' FindAuxFromText looks up an auxiliary record by one field in the target session and, when asked,
' creates and commits one, handing it back mapped into the caller's nested unit of work.
Imports System.Resources
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Partial Public Class UltraSchema
    Inherits MigrationSchema

    ''' <summary>
    ''' Sets the values that Schema and TableNames return; neither property recomputes them.
    ''' </summary>
    Public Sub New()
        _Schema = dbSchema.Bussiness
        _TableNames = My.Resources.BusinessTables.ResourceManager
    End Sub

    ''' <summary>
    ''' Filters on the excluded flag alone, so it yields the same tables as Excluded, but each
    ''' property caches its own array.
    ''' </summary>
    Public Overrides ReadOnly Property ExcludedFromSchema As String()
        Get
            ' Tests for Nothing rather than for length, because ToArray returns an empty array on
            ' no match; a schema with no excluded tables is therefore queried once and then served
            ' from the cache.
            If Object.Equals(_ExcludedFromSchema, Nothing) Then
                _ExcludedFromSchema = (From o In TablePairs Where o.Excluded Select o.SourceTable).ToArray
            End If
            Return _ExcludedFromSchema
        End Get
    End Property

    Public Overrides ReadOnly Property Excluded As String()
        Get
            If Object.Equals(_Excluded, Nothing) Then
                _Excluded = (From o In TablePairs Where o.Excluded Select o.SourceTable).ToArray
            End If
            Return _Excluded
        End Get
    End Property

    ''' <summary>
    ''' Takes only non-excluded pairs of the Basics category, in the order TablePairs adds them. The
    ''' Delete-category entry falls into none of Basics, Contacts or Transactions, since each
    ''' filters on its own category.
    ''' </summary>
    Public Overrides ReadOnly Property Basics As String()
        Get
            If Object.Equals(_Basics, Nothing) Then
                _Basics = (From o In TablePairs Where Not o.Excluded AndAlso o.Category = TableCategory.Basics Select o.SourceTable).ToArray
            End If
            Return _Basics
        End Get
    End Property

    Public Overrides ReadOnly Property Contacts As String()
        Get
            If Object.Equals(_Contacts, Nothing) Then
                _Contacts = (From o In TablePairs Where Not o.Excluded AndAlso o.Category = TableCategory.Contacts Select o.SourceTable).ToArray
            End If
            Return _Contacts
        End Get
    End Property

    ''' <summary>
    ''' Caches in _Apps, not in a field named after the property.
    ''' </summary>
    Public Overrides ReadOnly Property Transactions As String()
        Get
            If Object.Equals(_Apps, Nothing) Then
                _Apps = (From o In TablePairs Where Not o.Excluded AndAlso o.Category = TableCategory.Transactions Select o.SourceTable).ToArray
            End If
            Return _Apps
        End Get
    End Property

    Public Overrides ReadOnly Property TableNames As ResourceManager
        Get
            Return _TableNames
        End Get
    End Property

    Public Overrides ReadOnly Property Schema() As dbSchema
        Get
            Return _Schema
        End Get
    End Property

    ''' <summary>
    ''' Built on first read and then kept, so the order of the additions is the order the derived
    ''' arrays report. CleanBefore is read only at that moment, and changing it later neither adds
    ''' nor removes the DELETE entry.
    ''' </summary>
    Public Overrides ReadOnly Property TablePairs() As List(Of TablesPair)
        Get
            If Object.Equals(_TablePairs, Nothing) Then
                _TablePairs = New List(Of TablesPair)
                With _TablePairs
                    ' When CleanBefore is on, the Delete-category pair goes in first, ahead of
                    ' every table pair.
                    If My.Settings.CleanBefore Then .Add(New TablesPair("DELETE", "DELETE", TableCategory.Delete, False, False, Nothing))
                    .Add(New TablesPair("CLBR", "Collaborators", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("ENTP", "Companies", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("ENTS", "Branches", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("DRCT", "Cities", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("DROM", "Regions", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("MTPL", "Pricelists", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("MTCP", "Prices", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("PRFS", "Professions", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("TXOF", "TaxOffices", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("FLOOR", "Floors", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("CNTS", "Advertisements", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("PAYT", "PaymentMethods", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("MTRC", "Categories", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("CLRM", "Colors", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("SZ", "Sizes", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("PRDT", "Services", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("STGL", "Shelves", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("MTRL", "Items", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("VPIN", "Accounts", TableCategory.Basics, False, False, Nothing))


                    ' Only this pair and the Invoices pair pass a two-element string array as the
                    ' last argument; the others pass Nothing.
                    .Add(New TablesPair("CNT", "Customers", TableCategory.Contacts, False, False, {"CNT_CD", ""}))
                    .Add(New TablesPair("CNAD", "Addresses", TableCategory.Contacts, False, False, Nothing))
                    .Add(New TablesPair("CNNT", "Notes", TableCategory.Contacts, False, False, Nothing))

                    .Add(New TablesPair("VPCH", "CallLogs", TableCategory.Transactions, False, False, Nothing))
                    ' Although it is added after the Contacts and CallLogs pairs, its category is
                    ' Basics. Basics therefore lists it after VPIN, because filtering keeps list
                    ' order and does not regroup by position.
                    .Add(New TablesPair("DRHG", "HourGroups", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("AppointmentTypes", "AppTypes", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("Appointments", "Appointments", TableCategory.Transactions, False, False, Nothing))
                    .Add(New TablesPair("DLVR", "ShippingMethods", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("TRRS", "ShippingPurposes", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("TRTD", "DocumentTypes", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("TRSR", "DocumentSeries", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("TRCK", "Trucks", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("PAYT", "PaymentMethods", TableCategory.Basics, False, False, Nothing))
                    .Add(New TablesPair("TRNM", "Invoices", TableCategory.Transactions, False, False, {"TRNM_CD", "TRNM_DOCN"}))
                    .Add(New TablesPair("ScannedCarpets", "ScannedCarpets", TableCategory.Transactions, False, False, Nothing))

                End With
            End If
            Return _TablePairs
        End Get
    End Property

    ''' <summary>
    ''' Searches TargetSession, not ps. With CreateIfNotExists set to False, a miss returns Nothing.
    ''' </summary>
    Public Function FindAuxFromText(ByVal ps As NestedUnitOfWork, ByVal TargetInfo As DevExpress.Xpo.Metadata.XPClassInfo, ByVal FieldName As String, ByVal Value As String, Optional ByVal CreateIfNotExists As Boolean = True) As Model.Auxiliary
        Dim _Result As Model.Auxiliary = Nothing

        ' FieldName is written into the criteria text, while Value is bound as a parameter. For
        ' example, FieldName "DESCRIPTION" and Value "Red" give the criteria "DESCRIPTION=?" with
        ' "Red" as its parameter.
        _Result = TargetSession.FindObject(TargetInfo, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", FieldName), Value))
        If Object.Equals(_Result, Nothing) AndAlso CreateIfNotExists Then
            ' Creates the new object in a fresh nested unit of work under TargetSession, so it can
            ' be committed on its own.
            Dim _ItemsX As Model.Auxiliary = TargetInfo.CreateNewObject(TargetSession.BeginNestedUnitOfWork)
            With _ItemsX
                .DESCRIPTION = Value
                .COLOR = "16777215"
                .ENABLED = True
                .CreatedBy = "dbMigration"
            End With
            ' Commits that nested unit of work, which pushes the new object into its parent,
            ' TargetSession.
            CType(_ItemsX.Session, NestedUnitOfWork).CommitChanges()
            ' Maps the committed object into ps, so the caller gets an instance in its own
            ' session; a found object, by contrast, comes back as TargetSession holds it.
            _Result = ps.GetNestedObject(Of Model.Auxiliary)(_ItemsX)
        End If

        Return _Result
    End Function

End Class
