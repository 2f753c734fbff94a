Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "NewDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://www.aade.gr/myDATA/invoice/v1.0"
        Me.Locale = New Global.System.Globalization.CultureInfo("")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableInvoicesDoc = New InvoicesDocDataTable()
        MyBase.Tables.Add(Me.tableInvoicesDoc)
        Me.tableinvoice = New invoiceDataTable()
        MyBase.Tables.Add(Me.tableinvoice)
        Me.tableissuer = New issuerDataTable()
        MyBase.Tables.Add(Me.tableissuer)
        Me.tableaddress = New addressDataTable()
        MyBase.Tables.Add(Me.tableaddress)
        Me.tablecounterpart = New counterpartDataTable()
        MyBase.Tables.Add(Me.tablecounterpart)
        Me.tableinvoiceHeader = New invoiceHeaderDataTable()
        MyBase.Tables.Add(Me.tableinvoiceHeader)
        Me.tablecorrelatedInvoices = New correlatedInvoicesDataTable()
        MyBase.Tables.Add(Me.tablecorrelatedInvoices)
        Me.tablepaymentMethods = New paymentMethodsDataTable()
        MyBase.Tables.Add(Me.tablepaymentMethods)
        Me.tablepaymentMethodDetails = New paymentMethodDetailsDataTable()
        MyBase.Tables.Add(Me.tablepaymentMethodDetails)
        Me.tableinvoiceDetails = New invoiceDetailsDataTable()
        MyBase.Tables.Add(Me.tableinvoiceDetails)
        Me.tabledienergia = New dienergiaDataTable()
        MyBase.Tables.Add(Me.tabledienergia)
        Me.tableincomeClassification = New incomeClassificationDataTable()
        MyBase.Tables.Add(Me.tableincomeClassification)
        Me.tableexpensesClassification = New expensesClassificationDataTable()
        MyBase.Tables.Add(Me.tableexpensesClassification)
        Me.tabletaxesTotals = New taxesTotalsDataTable()
        MyBase.Tables.Add(Me.tabletaxesTotals)
        Me.tabletaxes = New taxesDataTable()
        MyBase.Tables.Add(Me.tabletaxes)
        Me.tableinvoiceSummary = New invoiceSummaryDataTable()
        MyBase.Tables.Add(Me.tableinvoiceSummary)
        Me.tableIncomeClassificationsDoc = New IncomeClassificationsDocDataTable()
        MyBase.Tables.Add(Me.tableIncomeClassificationsDoc)
        Me.tableincomeInvoiceClassification = New incomeInvoiceClassificationDataTable()
        MyBase.Tables.Add(Me.tableincomeInvoiceClassification)
        Me.tableinvoicesIncomeClassificationDetails = New invoicesIncomeClassificationDetailsDataTable()
        MyBase.Tables.Add(Me.tableinvoicesIncomeClassificationDetails)
        Me.tableincomeClassificationDetailData = New incomeClassificationDetailDataDataTable()
        MyBase.Tables.Add(Me.tableincomeClassificationDetailData)
        Me.tableExpensesClassificationsDoc = New ExpensesClassificationsDocDataTable()
        MyBase.Tables.Add(Me.tableExpensesClassificationsDoc)
        Me.tableexpensesInvoiceClassification = New expensesInvoiceClassificationDataTable()
        MyBase.Tables.Add(Me.tableexpensesInvoiceClassification)
        Me.tableinvoicesExpensesClassificationDetails = New invoicesExpensesClassificationDetailsDataTable()
        MyBase.Tables.Add(Me.tableinvoicesExpensesClassificationDetails)
        Me.tableexpensesClassificationDetailData = New expensesClassificationDetailDataDataTable()
        MyBase.Tables.Add(Me.tableexpensesClassificationDetailData)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("InvoicesDoc_invoice", New Global.System.Data.DataColumn() {Me.tableInvoicesDoc.InvoicesDoc_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoice.InvoicesDoc_IdColumn})
        Me.tableinvoice.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoice_issuer", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tableissuer.invoice_IdColumn})
        Me.tableissuer.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("issuer_address", New Global.System.Data.DataColumn() {Me.tableissuer.issuer_IdColumn}, New Global.System.Data.DataColumn() {Me.tableaddress.issuer_IdColumn})
        Me.tableaddress.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("counterpart_address", New Global.System.Data.DataColumn() {Me.tablecounterpart.counterpart_IdColumn}, New Global.System.Data.DataColumn() {Me.tableaddress.counterpart_IdColumn})
        Me.tableaddress.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoice_counterpart", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tablecounterpart.invoice_IdColumn})
        Me.tablecounterpart.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoice_invoiceHeader", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoiceHeader.invoice_IdColumn})
        Me.tableinvoiceHeader.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoiceHeader_correlatedInvoices", New Global.System.Data.DataColumn() {Me.tableinvoiceHeader.invoiceHeader_IdColumn}, New Global.System.Data.DataColumn() {Me.tablecorrelatedInvoices.invoiceHeader_IdColumn})
        Me.tablecorrelatedInvoices.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoice_paymentMethods", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tablepaymentMethods.invoice_IdColumn})
        Me.tablepaymentMethods.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("paymentMethods_paymentMethodDetails", New Global.System.Data.DataColumn() {Me.tablepaymentMethods.paymentMethods_IdColumn}, New Global.System.Data.DataColumn() {Me.tablepaymentMethodDetails.paymentMethods_IdColumn})
        Me.tablepaymentMethodDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoice_invoiceDetails", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoiceDetails.invoice_IdColumn})
        Me.tableinvoiceDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoiceDetails_dienergia", New Global.System.Data.DataColumn() {Me.tableinvoiceDetails.invoiceDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tabledienergia.invoiceDetails_IdColumn})
        Me.tabledienergia.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoiceDetails_incomeClassification", New Global.System.Data.DataColumn() {Me.tableinvoiceDetails.invoiceDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tableincomeClassification.invoiceDetails_IdColumn})
        Me.tableincomeClassification.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoiceSummary_incomeClassification", New Global.System.Data.DataColumn() {Me.tableinvoiceSummary.invoiceSummary_IdColumn}, New Global.System.Data.DataColumn() {Me.tableincomeClassification.invoiceSummary_IdColumn})
        Me.tableincomeClassification.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoiceDetails_expensesClassification", New Global.System.Data.DataColumn() {Me.tableinvoiceDetails.invoiceDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tableexpensesClassification.invoiceDetails_IdColumn})
        Me.tableexpensesClassification.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoiceSummary_expensesClassification", New Global.System.Data.DataColumn() {Me.tableinvoiceSummary.invoiceSummary_IdColumn}, New Global.System.Data.DataColumn() {Me.tableexpensesClassification.invoiceSummary_IdColumn})
        Me.tableexpensesClassification.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoice_taxesTotals", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tabletaxesTotals.invoice_IdColumn})
        Me.tabletaxesTotals.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("taxesTotals_taxes", New Global.System.Data.DataColumn() {Me.tabletaxesTotals.taxesTotals_IdColumn}, New Global.System.Data.DataColumn() {Me.tabletaxes.taxesTotals_IdColumn})
        Me.tabletaxes.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoice_invoiceSummary", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoiceSummary.invoice_IdColumn})
        Me.tableinvoiceSummary.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("IncomeClassificationsDoc_incomeInvoiceClassification", New Global.System.Data.DataColumn() {Me.tableIncomeClassificationsDoc.IncomeClassificationsDoc_IdColumn}, New Global.System.Data.DataColumn() {Me.tableincomeInvoiceClassification.IncomeClassificationsDoc_IdColumn})
        Me.tableincomeInvoiceClassification.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("incomeInvoiceClassification_invoicesIncomeClassificationDetails", New Global.System.Data.DataColumn() {Me.tableincomeInvoiceClassification.incomeInvoiceClassification_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoicesIncomeClassificationDetails.incomeInvoiceClassification_IdColumn})
        Me.tableinvoicesIncomeClassificationDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoicesIncomeClassificationDetails_incomeClassificationDetailData", New Global.System.Data.DataColumn() {Me.tableinvoicesIncomeClassificationDetails.invoicesIncomeClassificationDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tableincomeClassificationDetailData.invoicesIncomeClassificationDetails_IdColumn})
        Me.tableincomeClassificationDetailData.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ExpensesClassificationsDoc_expensesInvoiceClassification", New Global.System.Data.DataColumn() {Me.tableExpensesClassificationsDoc.ExpensesClassificationsDoc_IdColumn}, New Global.System.Data.DataColumn() {Me.tableexpensesInvoiceClassification.ExpensesClassificationsDoc_IdColumn})
        Me.tableexpensesInvoiceClassification.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("expensesInvoiceClassification_invoicesExpensesClassificationDetails", New Global.System.Data.DataColumn() {Me.tableexpensesInvoiceClassification.expensesInvoiceClassification_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoicesExpensesClassificationDetails.expensesInvoiceClassification_IdColumn})
        Me.tableinvoicesExpensesClassificationDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("invoicesExpensesClassificationDetails_expensesClassificationDetailData", New Global.System.Data.DataColumn() {Me.tableinvoicesExpensesClassificationDetails.invoicesExpensesClassificationDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tableexpensesClassificationDetailData.invoicesExpensesClassificationDetails_IdColumn})
        Me.tableexpensesClassificationDetailData.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationInvoicesDoc_invoice = New Global.System.Data.DataRelation("InvoicesDoc_invoice", New Global.System.Data.DataColumn() {Me.tableInvoicesDoc.InvoicesDoc_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoice.InvoicesDoc_IdColumn}, false)
        Me.relationInvoicesDoc_invoice.Nested = true
        Me.Relations.Add(Me.relationInvoicesDoc_invoice)
        Me.relationinvoice_issuer = New Global.System.Data.DataRelation("invoice_issuer", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tableissuer.invoice_IdColumn}, false)
        Me.relationinvoice_issuer.Nested = true
        Me.Relations.Add(Me.relationinvoice_issuer)
        Me.relationissuer_address = New Global.System.Data.DataRelation("issuer_address", New Global.System.Data.DataColumn() {Me.tableissuer.issuer_IdColumn}, New Global.System.Data.DataColumn() {Me.tableaddress.issuer_IdColumn}, false)
        Me.relationissuer_address.Nested = true
        Me.Relations.Add(Me.relationissuer_address)
        Me.relationcounterpart_address = New Global.System.Data.DataRelation("counterpart_address", New Global.System.Data.DataColumn() {Me.tablecounterpart.counterpart_IdColumn}, New Global.System.Data.DataColumn() {Me.tableaddress.counterpart_IdColumn}, false)
        Me.relationcounterpart_address.Nested = true
        Me.Relations.Add(Me.relationcounterpart_address)
        Me.relationinvoice_counterpart = New Global.System.Data.DataRelation("invoice_counterpart", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tablecounterpart.invoice_IdColumn}, false)
        Me.relationinvoice_counterpart.Nested = true
        Me.Relations.Add(Me.relationinvoice_counterpart)
        Me.relationinvoice_invoiceHeader = New Global.System.Data.DataRelation("invoice_invoiceHeader", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoiceHeader.invoice_IdColumn}, false)
        Me.relationinvoice_invoiceHeader.Nested = true
        Me.Relations.Add(Me.relationinvoice_invoiceHeader)
        Me.relationinvoiceHeader_correlatedInvoices = New Global.System.Data.DataRelation("invoiceHeader_correlatedInvoices", New Global.System.Data.DataColumn() {Me.tableinvoiceHeader.invoiceHeader_IdColumn}, New Global.System.Data.DataColumn() {Me.tablecorrelatedInvoices.invoiceHeader_IdColumn}, false)
        Me.relationinvoiceHeader_correlatedInvoices.Nested = true
        Me.Relations.Add(Me.relationinvoiceHeader_correlatedInvoices)
        Me.relationinvoice_paymentMethods = New Global.System.Data.DataRelation("invoice_paymentMethods", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tablepaymentMethods.invoice_IdColumn}, false)
        Me.relationinvoice_paymentMethods.Nested = true
        Me.Relations.Add(Me.relationinvoice_paymentMethods)
        Me.relationpaymentMethods_paymentMethodDetails = New Global.System.Data.DataRelation("paymentMethods_paymentMethodDetails", New Global.System.Data.DataColumn() {Me.tablepaymentMethods.paymentMethods_IdColumn}, New Global.System.Data.DataColumn() {Me.tablepaymentMethodDetails.paymentMethods_IdColumn}, false)
        Me.relationpaymentMethods_paymentMethodDetails.Nested = true
        Me.Relations.Add(Me.relationpaymentMethods_paymentMethodDetails)
        Me.relationinvoice_invoiceDetails = New Global.System.Data.DataRelation("invoice_invoiceDetails", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoiceDetails.invoice_IdColumn}, false)
        Me.relationinvoice_invoiceDetails.Nested = true
        Me.Relations.Add(Me.relationinvoice_invoiceDetails)
        Me.relationinvoiceDetails_dienergia = New Global.System.Data.DataRelation("invoiceDetails_dienergia", New Global.System.Data.DataColumn() {Me.tableinvoiceDetails.invoiceDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tabledienergia.invoiceDetails_IdColumn}, false)
        Me.relationinvoiceDetails_dienergia.Nested = true
        Me.Relations.Add(Me.relationinvoiceDetails_dienergia)
        Me.relationinvoiceDetails_incomeClassification = New Global.System.Data.DataRelation("invoiceDetails_incomeClassification", New Global.System.Data.DataColumn() {Me.tableinvoiceDetails.invoiceDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tableincomeClassification.invoiceDetails_IdColumn}, false)
        Me.relationinvoiceDetails_incomeClassification.Nested = true
        Me.Relations.Add(Me.relationinvoiceDetails_incomeClassification)
        Me.relationinvoiceSummary_incomeClassification = New Global.System.Data.DataRelation("invoiceSummary_incomeClassification", New Global.System.Data.DataColumn() {Me.tableinvoiceSummary.invoiceSummary_IdColumn}, New Global.System.Data.DataColumn() {Me.tableincomeClassification.invoiceSummary_IdColumn}, false)
        Me.relationinvoiceSummary_incomeClassification.Nested = true
        Me.Relations.Add(Me.relationinvoiceSummary_incomeClassification)
        Me.relationinvoiceDetails_expensesClassification = New Global.System.Data.DataRelation("invoiceDetails_expensesClassification", New Global.System.Data.DataColumn() {Me.tableinvoiceDetails.invoiceDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tableexpensesClassification.invoiceDetails_IdColumn}, false)
        Me.relationinvoiceDetails_expensesClassification.Nested = true
        Me.Relations.Add(Me.relationinvoiceDetails_expensesClassification)
        Me.relationinvoiceSummary_expensesClassification = New Global.System.Data.DataRelation("invoiceSummary_expensesClassification", New Global.System.Data.DataColumn() {Me.tableinvoiceSummary.invoiceSummary_IdColumn}, New Global.System.Data.DataColumn() {Me.tableexpensesClassification.invoiceSummary_IdColumn}, false)
        Me.relationinvoiceSummary_expensesClassification.Nested = true
        Me.Relations.Add(Me.relationinvoiceSummary_expensesClassification)
        Me.relationinvoice_taxesTotals = New Global.System.Data.DataRelation("invoice_taxesTotals", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tabletaxesTotals.invoice_IdColumn}, false)
        Me.relationinvoice_taxesTotals.Nested = true
        Me.Relations.Add(Me.relationinvoice_taxesTotals)
        Me.relationtaxesTotals_taxes = New Global.System.Data.DataRelation("taxesTotals_taxes", New Global.System.Data.DataColumn() {Me.tabletaxesTotals.taxesTotals_IdColumn}, New Global.System.Data.DataColumn() {Me.tabletaxes.taxesTotals_IdColumn}, false)
        Me.relationtaxesTotals_taxes.Nested = true
        Me.Relations.Add(Me.relationtaxesTotals_taxes)
        Me.relationinvoice_invoiceSummary = New Global.System.Data.DataRelation("invoice_invoiceSummary", New Global.System.Data.DataColumn() {Me.tableinvoice.invoice_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoiceSummary.invoice_IdColumn}, false)
        Me.relationinvoice_invoiceSummary.Nested = true
        Me.Relations.Add(Me.relationinvoice_invoiceSummary)
        Me.relationIncomeClassificationsDoc_incomeInvoiceClassification = New Global.System.Data.DataRelation("IncomeClassificationsDoc_incomeInvoiceClassification", New Global.System.Data.DataColumn() {Me.tableIncomeClassificationsDoc.IncomeClassificationsDoc_IdColumn}, New Global.System.Data.DataColumn() {Me.tableincomeInvoiceClassification.IncomeClassificationsDoc_IdColumn}, false)
        Me.relationIncomeClassificationsDoc_incomeInvoiceClassification.Nested = true
        Me.Relations.Add(Me.relationIncomeClassificationsDoc_incomeInvoiceClassification)
        Me.relationincomeInvoiceClassification_invoicesIncomeClassificationDetails = New Global.System.Data.DataRelation("incomeInvoiceClassification_invoicesIncomeClassificationDetails", New Global.System.Data.DataColumn() {Me.tableincomeInvoiceClassification.incomeInvoiceClassification_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoicesIncomeClassificationDetails.incomeInvoiceClassification_IdColumn}, false)
        Me.relationincomeInvoiceClassification_invoicesIncomeClassificationDetails.Nested = true
        Me.Relations.Add(Me.relationincomeInvoiceClassification_invoicesIncomeClassificationDetails)
        Me.relationinvoicesIncomeClassificationDetails_incomeClassificationDetailData = New Global.System.Data.DataRelation("invoicesIncomeClassificationDetails_incomeClassificationDetailData", New Global.System.Data.DataColumn() {Me.tableinvoicesIncomeClassificationDetails.invoicesIncomeClassificationDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tableincomeClassificationDetailData.invoicesIncomeClassificationDetails_IdColumn}, false)
        Me.relationinvoicesIncomeClassificationDetails_incomeClassificationDetailData.Nested = true
        Me.Relations.Add(Me.relationinvoicesIncomeClassificationDetails_incomeClassificationDetailData)
        Me.relationExpensesClassificationsDoc_expensesInvoiceClassification = New Global.System.Data.DataRelation("ExpensesClassificationsDoc_expensesInvoiceClassification", New Global.System.Data.DataColumn() {Me.tableExpensesClassificationsDoc.ExpensesClassificationsDoc_IdColumn}, New Global.System.Data.DataColumn() {Me.tableexpensesInvoiceClassification.ExpensesClassificationsDoc_IdColumn}, false)
        Me.relationExpensesClassificationsDoc_expensesInvoiceClassification.Nested = true
        Me.Relations.Add(Me.relationExpensesClassificationsDoc_expensesInvoiceClassification)
        Me.relationexpensesInvoiceClassification_invoicesExpensesClassificationDetails = New Global.System.Data.DataRelation("expensesInvoiceClassification_invoicesExpensesClassificationDetails", New Global.System.Data.DataColumn() {Me.tableexpensesInvoiceClassification.expensesInvoiceClassification_IdColumn}, New Global.System.Data.DataColumn() {Me.tableinvoicesExpensesClassificationDetails.expensesInvoiceClassification_IdColumn}, false)
        Me.relationexpensesInvoiceClassification_invoicesExpensesClassificationDetails.Nested = true
        Me.Relations.Add(Me.relationexpensesInvoiceClassification_invoicesExpensesClassificationDetails)
        Me.relationinvoicesExpensesClassificationDetails_expensesClassificationDetailData = New Global.System.Data.DataRelation("invoicesExpensesClassificationDetails_expensesClassificationDetailData", New Global.System.Data.DataColumn() {Me.tableinvoicesExpensesClassificationDetails.invoicesExpensesClassificationDetails_IdColumn}, New Global.System.Data.DataColumn() {Me.tableexpensesClassificationDetailData.invoicesExpensesClassificationDetails_IdColumn}, false)
        Me.relationinvoicesExpensesClassificationDetails_expensesClassificationDetailData.Nested = true
        Me.Relations.Add(Me.relationinvoicesExpensesClassificationDetails_expensesClassificationDetailData)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeInvoicesDoc() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeinvoice() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeissuer() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeaddress() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializecounterpart() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeinvoiceHeader() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializecorrelatedInvoices() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializepaymentMethods() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializepaymentMethodDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeinvoiceDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializedienergia() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeincomeClassification() As Boolean
        Return false
    End Function
    
End Class
