' A user control that shows the incoming items of one appointment in a grid and fits the grid
' columns with lookup editors. Assign runs a raw SQL query on Incoming for a given appointment,
' maps each row by column position into Incoming objects and binds the list to GridControl. On
' Load, InitializeCombos fills the collaborator, category, size, service and repairs editors from
' the uow field. Assign instead uses the unit of work passed to it, so grid rows and lookup lists
' can come from different sessions.
Option Explicit On
Imports DevExpress.Xpo
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Public Class uc_UltraMobileItems
    ''' <summary>
    ''' Created with the control and used only by InitializeCombos; the uow parameter of Assign
    ''' shadows it inside that method.
    ''' </summary>
    Dim uow As oUnitOfWork = dbHelper.NewUnitOfWork

    Public Sub Assign(uow As UnitOfWork, OID As Guid)
        ' The appointment OID fills every {0}. When a row's Service equals the fixed placeholder
        ' in the CASE, or its Keeping is -1, the value is taken from the Appointment row instead.
        ' The order of the selected columns matters because the mapping below reads values by
        ' index.
        Dim sqlcmd As String = String.Format("SELECT 
                                                OID,
                                                Appointment,
                                                Carpet,
                                                case Service when '000000000-0000-0000-0000-000000000000' then (select MainService from Appointment where OID='{0}') ELSE Service END AS Service,
                                                Category,Color,Size,Repairs,Remarks,
                                                case Keeping when -1 then (select keeping from Appointment where OID='{0}') ELSE Keeping END,
                                                Canceled,CarpetRemarks
                                           FROM Incoming 
                                           WHERE Appointment='{0}'", OID.ToString)


        ' Rows are read from ResultSet(1) because a query run with metadata returns the column
        ' descriptions in the first result set and the data in the second.
        Dim result As DB.SelectedData = uow.ExecuteQueryWithMetadata(sqlcmd)


        ' Values are read by position: 3 is the resolved Service and 9 the resolved Keeping, while
        ' index 5 (Color) is never mapped. A NULL in a Guid, string or numeric column makes its
        ' conversion throw, which aborts the whole load.
        Dim collection As List(Of NortaVan.Data.UltraMobile.Model.Incoming) =
                (From m As DB.SelectStatementResultRow In result.ResultSet(1).Rows Select New NortaVan.Data.UltraMobile.Model.Incoming(uow) With {
                  .OID = New Guid(m.Values(0).ToString),
                  .Appointment = uow.GetObjectByKey(GetType(NortaVan.Data.UltraMobile.Model.Appointment), New Guid(m.Values(1).ToString)),
                  .Carpet = NortaVan.Data.PersistentObjects.dbHelper.Tools.FixID(CStr(m.Values(2)), "000"),
                  .Service = New Guid(m.Values(3).ToString),
                  .Category = New Guid(m.Values(4).ToString),
                  .Size = New Guid(m.Values(6).ToString),
                  .Repairs = CStr(m.Values(7)),
                  .Remarks = CStr(m.Values(8)),
                  .Keeping = CInt(m.Values(9)),
                  .Canceled = CBool(m.Values(10)),
                  .CarpetRemarks = CStr(m.Values(11))
                         }).ToList()

        ' Each call replaces the grid's previous data source with the new list.
        With GridControl
            .DataSource = collection
        End With

    End Sub


    Private Sub InitData(ByVal OID As Guid)


    End Sub

    ''' <summary>
    ''' Builds the column editors as soon as the control loads, so lookups resolve no matter when
    ''' Assign is called.
    ''' </summary>
    Private Sub uc_UltraMobileItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeCombos()
    End Sub

    ''' <summary>
    ''' Each lookup uses the OID key as its value and shows Description. The key column is added but
    ''' hidden, so only descriptions appear in the dropdown.
    ''' </summary>
    Protected Friend Sub InitializeCombos()

        Dim riColltrct As New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        With riColltrct
            .Name = "ri_Collaborator"
            ' Collaborators are keyed by CODE converted with CInt, not by a Guid. col_Collaborator
            ' values must therefore be integers matching CODE, and a non-numeric CODE makes CInt
            ' throw.
            .DataSource = (From iCityPc As Collaborator In New XPQuery(Of Collaborator)(uow)
                           Order By iCityPc.DESCRIPTION Ascending Select New With {Key .OID = CInt(iCityPc.CODE), Key .Description = iCityPc.DESCRIPTION}).ToList
            .ValueMember = "OID"
            .DisplayMember = "Description"
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Description", .Caption = "Περιγραφή", .Visible = True})
        End With
        col_Collaborator.ColumnEdit = riColltrct

        Dim riCatgr As New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        With riCatgr
            .Name = "ri_Category"
            .DataSource = (From iCityPc As Categorie In New XPQuery(Of Categorie)(uow)
                           Order By iCityPc.DESCRIPTION Ascending Select New With {Key .OID = iCityPc.OID, Key .Description = iCityPc.DESCRIPTION}).ToList
            .ValueMember = "OID"
            .DisplayMember = "Description"
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Description", .Caption = "Περιγραφή", .Visible = True})
        End With
        col_Category.ColumnEdit = riCatgr

        Dim riSize As New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        With riSize
            .Name = "re_Size"
            .DataSource = (From iCityPc As PersistentObjects.Model.Size In New XPQuery(Of PersistentObjects.Model.Size)(uow)
                           Order By iCityPc.DESCRIPTION Ascending Select New With {Key .OID = iCityPc.OID, Key .Description = iCityPc.DESCRIPTION}).ToList
            .ValueMember = "OID"
            .DisplayMember = "Description"
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Description", .Caption = "Περιγραφή", .Visible = True})
        End With
        col_Size.ColumnEdit = riSize

        Dim reServtmp As New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        With reServtmp
            .Name = "re_Service"
            ' Only services with ServiceType 1 are offered in the Service column. Every other type
            ' goes to the Repairs editor below, so the two lists split the services between them.
            .DataSource = (From iCityPc As Service In New XPQuery(Of Service)(uow)
                           Where iCityPc.ServiceType = 1
                           Order By iCityPc.DESCRIPTION Ascending Select New With {Key .OID = iCityPc.OID, Key .Description = iCityPc.DESCRIPTION}).ToList
            .ValueMember = "OID"
            .DisplayMember = "Description"
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Description", .Caption = "Περιγραφή", .Visible = True})
        End With
        col_Service.ColumnEdit = reServtmp

        ' A checked combo lets several services be picked for Repairs, which Assign maps as a
        ' string.
        Dim reServ As New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        With reServ
            .Name = "re_Service"
            .DataSource = (From iCityPc As Service In New XPQuery(Of Service)(uow)
                           Where iCityPc.ServiceType <> 1
                           Order By iCityPc.DESCRIPTION Ascending Select New With {Key .OID = iCityPc.OID, Key .Description = iCityPc.DESCRIPTION}).ToList
            .ValueMember = "OID"
            .DisplayMember = "Description"
            ' An empty NullText shows a blank cell instead of a placeholder when Repairs has no
            ' value.
            .NullText = ""
        End With
        col_Repairs.ColumnEdit = reServ


    End Sub

End Class
