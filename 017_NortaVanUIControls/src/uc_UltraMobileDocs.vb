' Sets up in-place lookup editors for a grid of documents. When the grid gets a non-null data
' source, the change handler calls InitializeCombos if the customer column has no editor yet.
' InitializeCombos gives the main service column a lookup over persisted Service objects, and
' gives the delivery month column a lookup built from the current culture's month names.
Imports DevExpress.Xpo

Public Class uc_UltraMobileDocs

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub GridControl_DataSourceChanged(sender As Object, e As EventArgs) Handles GridControl.DataSourceChanged
        Try
            ' When the data source is cleared, the handler returns before building any editors.
            If Object.Equals(DirectCast(sender, DevExpress.XtraGrid.GridControl).DataSource, Nothing) Then
                Exit Sub
            End If

            ' Editors are built only while the customer column has no editor assigned.
            If Object.Equals(Me.col_Customer.ColumnEdit, Nothing) Then
                InitializeCombos()
            End If

            If Not Object.Equals(Me.col_Customer.ColumnEdit, Nothing) AndAlso Object.Equals(Me.GridControl.DataSource, Nothing) Then
                With DirectCast(Me.col_Customer.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit)
                    .DataSource = Nothing
                End With
            ElseIf Not Object.Equals(Me.GridControl.DataSource, Nothing) Then
                If Me.GridView.RowCount > 0 Then

                End If

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Protected Friend Sub InitializeCombos()

#Region "Services"
        Dim ri As New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        With ri
            .Name = "ri_Basic"
            ' Services load through a new unit of work from the data helper. The cell stores the
            ' service OID and shows its Shortcut.
            .DataSource = New XPCollection(Of Data.PersistentObjects.Model.Service)(Data.Controler.dbHelper.NewUnitOfWork)
            .ValueMember = "OID"
            .DisplayMember = "Shortcut"
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "Shortcut", .Caption = "Περιγραφή", .Visible = True})
        End With
        Me.col_MainService.ColumnEdit = ri
#End Region


#Region "Months"

#Region "ColumnCombo"
        Dim ri2 As New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        With ri2
            .Name = "ri_Months"
            ' Each month name is paired with its zero-based position in the culture's list, so
            ' January gets OID 0 and December OID 11; the cell stores that number.
            .DataSource = System.Globalization.DateTimeFormatInfo.CurrentInfo.MonthNames.Select(Function(m) New With {.OID = System.Globalization.DateTimeFormatInfo.CurrentInfo.MonthNames.ToList.IndexOf(m), .DESC = m}).ToList
            .ValueMember = "OID"
            .DisplayMember = "DESC"
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "OID", .Caption = "Κλειδί", .Visible = False})
            .View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn() With {.FieldName = "DESC", .Caption = "Περιγραφή", .Visible = True})
        End With
        Me.col_MonthOfDelivery.ColumnEdit = ri2
#End Region

#End Region


    End Sub


End Class
