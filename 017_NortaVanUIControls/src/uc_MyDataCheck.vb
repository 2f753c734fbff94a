' Fills the check form's lookup lists and date limits from the database when it loads, then keeps
' the action button enabled only while the inputs form a usable request. Each edit or toggle
' handler calls the same validation function, so the button always reflects the latest input
' state.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports Babel.Licensing
Imports NortaVan.Data.Tables
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraTreeList

Public Class uc_MyDataCheck


    Private Sub uc_MyDataCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' All queries share one unit of work, which is disposed once the lookups and limits are
        ' set.
        Using uow = dbHelper.NewUnitOfWork
            'get customer vat / company vat
            Dim companyVat = (From w In uow.Query(Of Data.PersistentObjects.Model.Company)() Where Not Object.Equals(w.Vat, Nothing) Select w.Vat).ToArray
            Dim customerVat = (From w In uow.Query(Of Data.PersistentObjects.Model.Customer)() Where Not Object.Equals(w.Vat, Nothing) Select w.Vat).ToArray
            ' The earliest publish date among invoices whose type has a non-zero MyData code
            ' becomes the lower bound for both date pickers. Today is the upper bound.
            Dim minDate = (From w In uow.Query(Of Data.PersistentObjects.Model.Invoice)() Where w.TYPE.MyDataCode <> 0 Select w.PUBLISHED).Min
            Dim maxDate = Date.Today.Date
            dx_mru_counterVatNumber.Properties.Items.AddRange(companyVat)
            ' Company VAT numbers are added as returned. Customer VAT numbers are kept only when
            ' exactly nine characters long, and are sorted.
            dx_mru_entityVatNumber.Properties.Items.AddRange((From x As String In customerVat Where x.Length = 9 Select s = x Order By s).ToArray)

            With dx_de_dateFrom.Properties
                .MinValue = minDate
                .MaxValue = maxDate
            End With
            With dx_de_dateTo.Properties
                .MinValue = minDate
                .MaxValue = maxDate
            End With

            With dx_ccbe_invType
                ' The invoice-type combo is bound to a table built from the enum and its localized
                ' resources. It stores OID and shows DES.
                .Properties.DataSource = NortaVan.Data.PersistentObjects.dbHelper.EnumTable(GetType(Core.General.MyData.invoiceType), Core.Resources.Enumerations.invoiceType.ResourceManager, False, False, Nothing)
                .Properties.ValueMember = "OID"
                .Properties.DisplayMember = "DES"
            End With
        End Using
    End Sub


    Private Sub dx_sb_Do_Click(sender As Object, e As EventArgs) Handles dx_sb_Do.Click

    End Sub

    Private Sub dx_de_dateFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dx_de_dateFrom.EditValueChanged
        ' Each input handler recomputes the button state, so changing any single field re-runs the
        ' full check.
        dx_sb_Do.Enabled = EnableProccess()
    End Sub

    Private Sub dx_de_dateTo_EditValueChanged(sender As Object, e As EventArgs) Handles dx_de_dateTo.EditValueChanged
        dx_sb_Do.Enabled = EnableProccess()
    End Sub

    Private Sub dx_mru_counterVatNumber_EditValueChanged(sender As Object, e As EventArgs) Handles dx_mru_counterVatNumber.EditValueChanged
        dx_sb_Do.Enabled = EnableProccess()
    End Sub

    Private Sub dx_mru_entityVatNumber_EditValueChanged(sender As Object, e As EventArgs) Handles dx_mru_entityVatNumber.EditValueChanged
        dx_sb_Do.Enabled = EnableProccess()
    End Sub

    Private Sub dx_ccbe_invType_EditValueChanged(sender As Object, e As EventArgs) Handles dx_ccbe_invType.EditValueChanged
        dx_sb_Do.Enabled = EnableProccess()
    End Sub

    Private Sub dx_tgs_check_local_Toggled(sender As Object, e As EventArgs) Handles dx_tgs_check_local.Toggled
        dx_sb_Do.Enabled = EnableProccess()

    End Sub

    Private Sub dx_tgs_check_remote_Toggled(sender As Object, e As EventArgs) Handles dx_tgs_check_remote.Toggled
        dx_sb_Do.Enabled = EnableProccess()
    End Sub

    ''' <summary>
    ''' Returns True only when both dates are set, at least one toggle is on, the start is not after
    ''' today, and the end is not before the start. For example, a start of today, an end of today
    ''' and local on gives True. An end of yesterday gives False.
    ''' </summary>
    Private Function EnableProccess() As Boolean

        If Not Object.Equals(dx_de_dateFrom.EditValue, Nothing) AndAlso
           Not Object.Equals(dx_de_dateTo.EditValue, Nothing) AndAlso
           (
           dx_tgs_check_local.EditValue = True Or dx_tgs_check_remote.EditValue = True
           ) Then

            ' The EditValue objects are compared late-bound, as dates.
            If dx_de_dateFrom.EditValue <= Date.Today.Date AndAlso
           dx_de_dateTo.EditValue >= dx_de_dateFrom.EditValue Then
                Return True
            End If
        End If
        Return False
    End Function

End Class
