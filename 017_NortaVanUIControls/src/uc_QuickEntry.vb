' Provides a quick-entry panel that binds lookup editors for collaborator, category and service
' and proposes a year, a starting item code and a piece count for new items on a receipt. Assign
' is the entry point: it stores the receipt, calls Initialize to bind the lookups and preselect
' values, and, for a receipt with no incomings, proposes the next code from existing incomings.
' All queries and default lookups share one lazily created unit of work, so their objects come
' from the same session. The F2 and F3 keys in the start field recompute the proposal for the
' chosen collaborator, and ApplyDefaults splits a packed 12-digit number back into year,
' collaborator and start.
Imports NortaVan.Data
Imports NortaVan.Data.Controler

Public Class uc_QuickEntry
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    Private _uow As NortaVan.Data.BaseObjects.oUnitOfWork
    ''' <summary>
    ''' Created on first access and then reused, so the lookup lists, the cached defaults and the
    ''' Max queries all read through the same unit of work.
    ''' </summary>
    Private ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property


    Public Sub Initialize()
        Dim el As Boolean = True
        With dx_gle_Collaborator
            ' Collaborators are loaded without an ENABLED filter and keyed by CODE, while the
            ' category and service editors below are keyed by OID.
            .Properties.DataSource = (From c In New DevExpress.Xpo.XPQuery(Of PersistentObjects.Model.Collaborator)(uow) Select c).ToList
            .Properties.ValueMember = "CODE"
            .Properties.DisplayMember = "CodeAndName"
            .Properties.View.GridControl.ForceInitialize()
            .Properties.View.OptionsView.ShowColumnHeaders = False

            'Check if we have assign account
            If Not receipt Is Nothing AndAlso Not receipt.ACCEPTER Is Nothing AndAlso Not receipt.ACCEPTER.Collaborator Is Nothing Then

                'Check if we have own numbering
                Dim x As Boolean = Not receipt.ACCEPTER.Collaborator.OID = Nothing AndAlso receipt.ACCEPTER.Collaborator.OwnNumbering

                ' When the receipt's collaborator has no own numbering, the default collaborator's
                ' code is preselected, or "000" if no default resolves.
                If Not x Then
                    If DefaultCollaborator IsNot Nothing Then
                        .EditValue = DefaultCollaborator.CODE
                    Else
                        .EditValue = "000"
                    End If
                Else
                    ' Only reached when x is True, and el is True, so this single arm always runs
                    ' here.
                    Select Case x
                        Case el
                            .EditValue = IIf(Not receipt.ACCEPTER.Collaborator Is Nothing, receipt.ACCEPTER.Collaborator.CODE, "000")
                    End Select
                End If

            End If

            ' Columns are added only if missing, because Assign calls Initialize again for every
            ' receipt and would otherwise stack duplicate columns.
            With .Properties.View.Columns
                If .ColumnByFieldName("oid") Is Nothing Then
                    .Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "OID", .Visible = False})
                End If
                If .ColumnByFieldName("CodeAndName") Is Nothing Then
                    .Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "CodeAndName", .Visible = True, .Caption = "Περιγραφή"})
                End If
            End With
        End With
        With dx_gle_Categorie
            .Properties.ValueMember = "OID"
            .Properties.DisplayMember = "CodeAndName"
            ' Only enabled categories are offered.
            .Properties.DataSource = (From c In New DevExpress.Xpo.XPQuery(Of PersistentObjects.Model.Categorie)(uow) Where c.ENABLED = True Select c).ToList
            With .Properties.View.Columns
                If .ColumnByFieldName("oid") Is Nothing Then
                    .Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "OID", .Visible = False})
                End If
                If .ColumnByFieldName("CodeAndName") Is Nothing Then
                    .Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "CodeAndName", .Visible = True, .Caption = "Περιγραφή"})
                End If
            End With
        End With
        With dx_gle_Service
            ' Only enabled services of ServiceType 1 are offered.
            .Properties.DataSource = (From s In New DevExpress.Xpo.XPQuery(Of PersistentObjects.Model.Service)(uow) Where s.ServiceType = 1 AndAlso s.ENABLED = True Select s).ToList
            .Properties.ValueMember = "OID"
            .Properties.DisplayMember = "CodeAndName"
            With .Properties.View.Columns
                If .ColumnByFieldName("oid") Is Nothing Then
                    .Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "OID", .Visible = False})
                End If
                If .ColumnByFieldName("CodeAndName") Is Nothing Then
                    .Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "CodeAndName", .Visible = True, .Caption = "Περιγραφή"})
                End If
            End With
        End With

        ' Runs after the receipt-based choice above, so the collaborator editor ends on the
        ' default collaborator's code whatever that branch set.
        dx_gle_Collaborator.EditValue = DefaultCollaborator.CODE
        dx_gle_Categorie.EditValue = DefaultCategorie.OID
        dx_gle_Service.EditValue = DefaultService.OID
    End Sub

    ''' <summary>
    ''' PreviewsMax packs four year digits, three collaborator digits and five sequence digits; the
    ''' three parts are split back into the year, collaborator and start editors.
    ''' </summary>
    Public Sub ApplyDefaults(ByVal PreviewsMax As Int64, ByVal Year As Int32, ByVal Collaborator As Int32)

        Try
            ' A zero value is rebuilt from Year and Collaborator with a zero sequence, and the
            ' formatted string is converted implicitly back to Int64.
            If PreviewsMax = 0 Then PreviewsMax = String.Format("{0:0000}{1:000}{2:00000}", Year, Collaborator, PreviewsMax)
            ' Example: 123404500012 gives y = 1234, c = 45 and k = 12. A value with fewer than 12
            ' digits makes Substring throw before any editor is set, and the empty Catch then
            ' skips to the defaults below.
            Dim y As Int32 = CType(PreviewsMax.ToString.Substring(0, 4), Int32)
            Dim c As Int32 = CType(PreviewsMax.ToString.Substring(4, 3), Int32)
            Dim k As Int32 = CType(PreviewsMax.ToString.Substring(7, 5), Int32)
            sx_spn_Year.EditValue = y
            dx_gle_Collaborator.EditValue = c
            sx_spn_From.EditValue = k
        Catch ex As Exception
        End Try
        ' These run whether or not the split succeeded, and they reset the piece count to 0.
        dx_gle_Categorie.EditValue = DefaultCategorie
        dx_gle_Service.EditValue = DefaultService
        dx_spe_Pieces.EditValue = 0

    End Sub

    ''' <summary>
    ''' Each default is cached after the first non-Nothing result; a Nothing result is looked up
    ''' again on the next access.
    ''' </summary>
    Private _DefaultCollaborator As PersistentObjects.Model.Collaborator = Nothing
    Private ReadOnly Property DefaultCollaborator As PersistentObjects.Model.Collaborator
        Get
            If Object.Equals(_DefaultCollaborator, Nothing) Then
                ' The Defaults row whose Table is 'Collaborators' holds the key of the default
                ' collaborator in its Value.
                Dim [Default] = CType(uow.FindObject(GetType(NortaVan.Data.BaseObjects.Model.Defaults), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Table='{0}'", "Collaborators"))), NortaVan.Data.BaseObjects.Model.Defaults)
                If Not Object.Equals([Default], Nothing) Then
                    _DefaultCollaborator = CType(uow.GetObjectByKey(GetType(PersistentObjects.Model.Collaborator), [Default].Value), PersistentObjects.Model.Collaborator)
                End If
                ' If no Defaults row exists or its key finds nothing, a second lookup by a fixed
                ' key is tried.
                If Object.Equals(_DefaultCollaborator, Nothing) Then _DefaultCollaborator = CType(uow.GetObjectByKey(GetType(PersistentObjects.Model.Collaborator), Guid.Empty), PersistentObjects.Model.Collaborator)
            End If
            Return _DefaultCollaborator
        End Get
    End Property
    Private _DefaultCategorie As PersistentObjects.Model.Categorie = Nothing
    Private ReadOnly Property DefaultCategorie As PersistentObjects.Model.Categorie
        Get
            If Object.Equals(_DefaultCategorie, Nothing) Then
                ' Same scheme as DefaultCollaborator, using the Defaults row for 'Categories'.
                Dim [Default] = CType(uow.FindObject(GetType(NortaVan.Data.BaseObjects.Model.Defaults), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Table='{0}'", "Categories"))), NortaVan.Data.BaseObjects.Model.Defaults)
                If Not Object.Equals([Default], Nothing) Then
                    _DefaultCategorie = CType(uow.GetObjectByKey(GetType(PersistentObjects.Model.Categorie), [Default].Value), PersistentObjects.Model.Categorie)
                End If
                If Object.Equals(_DefaultCategorie, Nothing) Then _DefaultCategorie = CType(uow.GetObjectByKey(GetType(PersistentObjects.Model.Categorie), Guid.Empty), PersistentObjects.Model.Categorie)
            End If
            Return _DefaultCategorie
        End Get
    End Property
    Private _DefaultService As PersistentObjects.Model.Service = Nothing
    Private ReadOnly Property DefaultService As PersistentObjects.Model.Service
        Get
            If Object.Equals(_DefaultService, Nothing) Then
                ' Same scheme again, using the Defaults row for 'Services'.
                Dim [Default] = CType(uow.FindObject(GetType(NortaVan.Data.BaseObjects.Model.Defaults), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Table='{0}'", "Services"))), NortaVan.Data.BaseObjects.Model.Defaults)
                If Not Object.Equals([Default], Nothing) Then
                    _DefaultService = CType(uow.GetObjectByKey(GetType(PersistentObjects.Model.Service), [Default].Value), PersistentObjects.Model.Service)
                End If
                If Object.Equals(_DefaultService, Nothing) Then _DefaultService = CType(uow.GetObjectByKey(GetType(PersistentObjects.Model.Service), Guid.Empty), PersistentObjects.Model.Service)
            End If
            Return _DefaultService
        End Get
    End Property

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Set by Assign; Initialize and the F2/F3 handler read it.
    ''' </summary>
    Dim receipt As PersistentObjects.Model.Receipt
    Public Sub Assign(ByVal Row As PersistentObjects.Model.Receipt)
        ' The receipt must be stored before Initialize, because Initialize reads receipt.ACCEPTER
        ' to choose the collaborator.
        sx_spn_Year.Text = Row.PUBLISHED.Year
        receipt = Row
        Initialize()
        ' Proposals are made only for a receipt that has no incomings yet; otherwise the editors
        ' keep the values Initialize set.
        If receipt.Incomings.Count = 0 Then
            Dim PreviewPerExtraction As Int32 = 0

            Try


                ' Takes the highest carpet code among incomings on receipts with the same
                ' PUBLISHED value and a carpet season equal to that year, plus one. If the query
                ' throws, the message is shown and the start stays 0.
                PreviewPerExtraction = (From i In New DevExpress.Xpo.XPQuery(Of PersistentObjects.Model.Incoming)(uow) Where i.Receipt.PUBLISHED = receipt.PUBLISHED AndAlso i.Carpet.Seazon = Row.PUBLISHED.Year Select i.Carpet.Code).Max + 1

            Catch ex As Exception
                UiHelper.ShowMessageBox("Εύρεση πρώτου κωδικού είδους", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End Try
            sx_spn_From.Text = PreviewPerExtraction
            dx_spe_Pieces.EditValue = 0
            ' The keeping switch starts from the current branch company's IsKeepingDefault.
            dx_tgs_Keeping.IsOn = dbHelper.Defaults.CurrentBranch.Company.IsKeepingDefault
            ' Focus moves to the start field with its text selected, so typing replaces the
            ' proposal.
            LayoutControl.ActiveControl = sx_spn_From
            sx_spn_From.SelectAll()
        End If
    End Sub

    Private Sub sx_spn_From_KeyDown(sender As Object, e As KeyEventArgs) Handles sx_spn_From.KeyDown
        Dim PreviewPerExtraction As Int32 = 0
        Select Case e.KeyCode
            Case Keys.F2

                Try
                    ' F2 narrows the incoming-based proposal to carpets of the collaborator
                    ' selected in the lookup, matching on its CODE.
                    PreviewPerExtraction = (From i In New DevExpress.Xpo.XPQuery(Of PersistentObjects.Model.Incoming)(uow) Where i.Receipt.PUBLISHED = receipt.PUBLISHED AndAlso i.Carpet.Seazon = receipt.PUBLISHED.Year AndAlso i.Carpet.Collaborator = CType(dx_gle_Collaborator.GetSelectedDataRow, PersistentObjects.Model.Collaborator).CODE Select i.Carpet.Code).Max + 1
                    sx_spn_From.Text = PreviewPerExtraction
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Εύρεση πρώτου κωδικού είδους", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try

            Case Keys.F3
                Try
                    ' F3 ignores receipts and takes the highest code over all carpets of that
                    ' season and collaborator, plus one; any exception is reported and leaves the
                    ' field unchanged.
                    PreviewPerExtraction = (From i In New DevExpress.Xpo.XPQuery(Of PersistentObjects.Model.Carpet)(uow) Where i.Seazon = receipt.PUBLISHED.Year AndAlso i.Collaborator = CType(dx_gle_Collaborator.GetSelectedDataRow, PersistentObjects.Model.Collaborator).CODE Select i.Code).Max + 1
                    sx_spn_From.Text = PreviewPerExtraction
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Εύρεση πρώτου κωδικού είδους", ex.Message, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try
        End Select
    End Sub
End Class
