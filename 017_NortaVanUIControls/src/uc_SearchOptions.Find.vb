Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects

Partial Public Class uc_SearchOptions

    ''' <summary>
    ''' The customer search: every filled field narrows the result (names, phones, address, region,
    ''' area code, remarks, counter); inactive customers only with dx_chk_SearchOnInactive. With no
    ''' field filled nothing is searched and the results are emptied.
    ''' </summary>
    Private Async Function Find() As Task
        Dim parts As New List(Of CriteriaOperator)
        AddText(parts, dx_be_Names, "[LastName]", "[FirstName]")
        AddText(parts, dx_be_Phones, "[HomePhone]", "[MobilePhone]", "[WorkPhone]", "[OtherPhone]", "[ExtraPhone1]", "[ExtraPhone2]")
        AddText(parts, dx_be_Address, "[Address]")
        AddText(parts, dx_be_Region, "[Region.DESCRIPTION]")
        AddText(parts, dx_be_AreaCode, "[AreaCode]")
        AddText(parts, dx_be_Remarks, "[Remark1]", "[Remark2]", "[Remark3]")
        Dim counter As Long
        If Long.TryParse(CStr(dx_be_Counter.EditValue), counter) Then parts.Add(New BinaryOperator("Counter", counter))
        If parts.Count = 0 Then
            Assign(New List(Of SearchInfos))
            Return
        End If
        If Not dx_chk_SearchOnInactive.Checked Then parts.Add(New BinaryOperator("Active", True))

        Dim criteria = CriteriaOperator.And(parts.ToArray)
        Dim found = Await Task.Run(Function()
                                       Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
                                           Return (From c As Model.Customer In New DevExpress.Xpo.XPCollection(Of Model.Customer)(uow, criteria)
                                                   Select New SearchInfos(Model.FoundAs.Customer, c.OID, CInt(c.Counter), c.FullName, If(c.Region Is Nothing, "", c.Region.DESCRIPTION), c.Address, c.AreaCode,
                                                                          c.HomePhone, c.WorkPhone, c.MobilePhone, c.OtherPhone, c.ExtraPhone1, c.ExtraPhone2,
                                                                          c.AllowMessages, c.AllowPhoneCalls, c.Lat, c.Lon, c.Active)).ToList
                                       End Using
                                   End Function)
        Assign(found)
    End Function

    ''' <summary>The field's text found in any of the columns.</summary>
    Private Shared Sub AddText(parts As List(Of CriteriaOperator), Edit As ButtonEdit, ParamArray Columns As String())
        Dim text = CStr(Edit.EditValue)
        If String.IsNullOrWhiteSpace(text) Then Return
        parts.Add(CriteriaOperator.Or(Columns.Select(Function(col) CriteriaOperator.Parse("Contains(" & col & ", ?)", text.Trim)).ToArray))
    End Sub

    ''' <summary>With AutoSearch a field searches as soon as its buffered value changes.</summary>
    Private Async Sub dx_be_EditValueChanged(sender As Object, e As EventArgs)
        Await Find()
    End Sub

End Class
