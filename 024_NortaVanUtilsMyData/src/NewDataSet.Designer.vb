Option Strict Off
Option Explicit On

Partial Public Class NewDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableInvoicesDoc As InvoicesDocDataTable
    
    Private tableinvoice As invoiceDataTable
    
    Private tableissuer As issuerDataTable
    
    Private tableaddress As addressDataTable
    
    Private tablecounterpart As counterpartDataTable
    
    Private tableinvoiceHeader As invoiceHeaderDataTable
    
    Private tablecorrelatedInvoices As correlatedInvoicesDataTable
    
    Private tablepaymentMethods As paymentMethodsDataTable
    
    Private tablepaymentMethodDetails As paymentMethodDetailsDataTable
    
    Private tableinvoiceDetails As invoiceDetailsDataTable
    
    Private tabledienergia As dienergiaDataTable
    
    Private tableincomeClassification As incomeClassificationDataTable
    
    Private tableexpensesClassification As expensesClassificationDataTable
    
    Private tabletaxesTotals As taxesTotalsDataTable
    
    Private tabletaxes As taxesDataTable
    
    Private tableinvoiceSummary As invoiceSummaryDataTable
    
    Private tableIncomeClassificationsDoc As IncomeClassificationsDocDataTable
    
    Private tableincomeInvoiceClassification As incomeInvoiceClassificationDataTable
    
    Private tableinvoicesIncomeClassificationDetails As invoicesIncomeClassificationDetailsDataTable
    
    Private tableincomeClassificationDetailData As incomeClassificationDetailDataDataTable
    
    Private tableExpensesClassificationsDoc As ExpensesClassificationsDocDataTable
    
    Private tableexpensesInvoiceClassification As expensesInvoiceClassificationDataTable
    
    Private tableinvoicesExpensesClassificationDetails As invoicesExpensesClassificationDetailsDataTable
    
    Private tableexpensesClassificationDetailData As expensesClassificationDetailDataDataTable
    
    Private relationInvoicesDoc_invoice As Global.System.Data.DataRelation
    
    Private relationinvoice_issuer As Global.System.Data.DataRelation
    
    Private relationissuer_address As Global.System.Data.DataRelation
    
    Private relationcounterpart_address As Global.System.Data.DataRelation
    
    Private relationinvoice_counterpart As Global.System.Data.DataRelation
    
    Private relationinvoice_invoiceHeader As Global.System.Data.DataRelation
    
    Private relationinvoiceHeader_correlatedInvoices As Global.System.Data.DataRelation
    
    Private relationinvoice_paymentMethods As Global.System.Data.DataRelation
    
    Private relationpaymentMethods_paymentMethodDetails As Global.System.Data.DataRelation
    
    Private relationinvoice_invoiceDetails As Global.System.Data.DataRelation
    
    Private relationinvoiceDetails_dienergia As Global.System.Data.DataRelation
    
    Private relationinvoiceDetails_incomeClassification As Global.System.Data.DataRelation
    
    Private relationinvoiceSummary_incomeClassification As Global.System.Data.DataRelation
    
    Private relationinvoiceDetails_expensesClassification As Global.System.Data.DataRelation
    
    Private relationinvoiceSummary_expensesClassification As Global.System.Data.DataRelation
    
    Private relationinvoice_taxesTotals As Global.System.Data.DataRelation
    
    Private relationtaxesTotals_taxes As Global.System.Data.DataRelation
    
    Private relationinvoice_invoiceSummary As Global.System.Data.DataRelation
    
    Private relationIncomeClassificationsDoc_incomeInvoiceClassification As Global.System.Data.DataRelation
    
    Private relationincomeInvoiceClassification_invoicesIncomeClassificationDetails As Global.System.Data.DataRelation
    
    Private relationinvoicesIncomeClassificationDetails_incomeClassificationDetailData As Global.System.Data.DataRelation
    
    Private relationExpensesClassificationsDoc_expensesInvoiceClassification As Global.System.Data.DataRelation
    
    Private relationexpensesInvoiceClassification_invoicesExpensesClassificationDetails As Global.System.Data.DataRelation
    
    Private relationinvoicesExpensesClassificationDetails_expensesClassificationDetailData As Global.System.Data.DataRelation
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableInvoicesDoc = CType(MyBase.Tables("InvoicesDoc"),InvoicesDocDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInvoicesDoc) Is Nothing) Then
                Me.tableInvoicesDoc.InitVars
            End If
        End If
        Me.tableinvoice = CType(MyBase.Tables("invoice"),invoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvoice) Is Nothing) Then
                Me.tableinvoice.InitVars
            End If
        End If
        Me.tableissuer = CType(MyBase.Tables("issuer"),issuerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableissuer) Is Nothing) Then
                Me.tableissuer.InitVars
            End If
        End If
        Me.tableaddress = CType(MyBase.Tables("address"),addressDataTable)
        If (initTable = true) Then
            If (Not (Me.tableaddress) Is Nothing) Then
                Me.tableaddress.InitVars
            End If
        End If
        Me.tablecounterpart = CType(MyBase.Tables("counterpart"),counterpartDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecounterpart) Is Nothing) Then
                Me.tablecounterpart.InitVars
            End If
        End If
        Me.tableinvoiceHeader = CType(MyBase.Tables("invoiceHeader"),invoiceHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvoiceHeader) Is Nothing) Then
                Me.tableinvoiceHeader.InitVars
            End If
        End If
        Me.tablecorrelatedInvoices = CType(MyBase.Tables("correlatedInvoices"),correlatedInvoicesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecorrelatedInvoices) Is Nothing) Then
                Me.tablecorrelatedInvoices.InitVars
            End If
        End If
        Me.tablepaymentMethods = CType(MyBase.Tables("paymentMethods"),paymentMethodsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepaymentMethods) Is Nothing) Then
                Me.tablepaymentMethods.InitVars
            End If
        End If
        Me.tablepaymentMethodDetails = CType(MyBase.Tables("paymentMethodDetails"),paymentMethodDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepaymentMethodDetails) Is Nothing) Then
                Me.tablepaymentMethodDetails.InitVars
            End If
        End If
        Me.tableinvoiceDetails = CType(MyBase.Tables("invoiceDetails"),invoiceDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvoiceDetails) Is Nothing) Then
                Me.tableinvoiceDetails.InitVars
            End If
        End If
        Me.tabledienergia = CType(MyBase.Tables("dienergia"),dienergiaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledienergia) Is Nothing) Then
                Me.tabledienergia.InitVars
            End If
        End If
        Me.tableincomeClassification = CType(MyBase.Tables("incomeClassification"),incomeClassificationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableincomeClassification) Is Nothing) Then
                Me.tableincomeClassification.InitVars
            End If
        End If
        Me.tableexpensesClassification = CType(MyBase.Tables("expensesClassification"),expensesClassificationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableexpensesClassification) Is Nothing) Then
                Me.tableexpensesClassification.InitVars
            End If
        End If
        Me.tabletaxesTotals = CType(MyBase.Tables("taxesTotals"),taxesTotalsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletaxesTotals) Is Nothing) Then
                Me.tabletaxesTotals.InitVars
            End If
        End If
        Me.tabletaxes = CType(MyBase.Tables("taxes"),taxesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletaxes) Is Nothing) Then
                Me.tabletaxes.InitVars
            End If
        End If
        Me.tableinvoiceSummary = CType(MyBase.Tables("invoiceSummary"),invoiceSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvoiceSummary) Is Nothing) Then
                Me.tableinvoiceSummary.InitVars
            End If
        End If
        Me.tableIncomeClassificationsDoc = CType(MyBase.Tables("IncomeClassificationsDoc"),IncomeClassificationsDocDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIncomeClassificationsDoc) Is Nothing) Then
                Me.tableIncomeClassificationsDoc.InitVars
            End If
        End If
        Me.tableincomeInvoiceClassification = CType(MyBase.Tables("incomeInvoiceClassification"),incomeInvoiceClassificationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableincomeInvoiceClassification) Is Nothing) Then
                Me.tableincomeInvoiceClassification.InitVars
            End If
        End If
        Me.tableinvoicesIncomeClassificationDetails = CType(MyBase.Tables("invoicesIncomeClassificationDetails"),invoicesIncomeClassificationDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvoicesIncomeClassificationDetails) Is Nothing) Then
                Me.tableinvoicesIncomeClassificationDetails.InitVars
            End If
        End If
        Me.tableincomeClassificationDetailData = CType(MyBase.Tables("incomeClassificationDetailData"),incomeClassificationDetailDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableincomeClassificationDetailData) Is Nothing) Then
                Me.tableincomeClassificationDetailData.InitVars
            End If
        End If
        Me.tableExpensesClassificationsDoc = CType(MyBase.Tables("ExpensesClassificationsDoc"),ExpensesClassificationsDocDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExpensesClassificationsDoc) Is Nothing) Then
                Me.tableExpensesClassificationsDoc.InitVars
            End If
        End If
        Me.tableexpensesInvoiceClassification = CType(MyBase.Tables("expensesInvoiceClassification"),expensesInvoiceClassificationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableexpensesInvoiceClassification) Is Nothing) Then
                Me.tableexpensesInvoiceClassification.InitVars
            End If
        End If
        Me.tableinvoicesExpensesClassificationDetails = CType(MyBase.Tables("invoicesExpensesClassificationDetails"),invoicesExpensesClassificationDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvoicesExpensesClassificationDetails) Is Nothing) Then
                Me.tableinvoicesExpensesClassificationDetails.InitVars
            End If
        End If
        Me.tableexpensesClassificationDetailData = CType(MyBase.Tables("expensesClassificationDetailData"),expensesClassificationDetailDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableexpensesClassificationDetailData) Is Nothing) Then
                Me.tableexpensesClassificationDetailData.InitVars
            End If
        End If
        Me.relationInvoicesDoc_invoice = Me.Relations("InvoicesDoc_invoice")
        Me.relationinvoice_issuer = Me.Relations("invoice_issuer")
        Me.relationissuer_address = Me.Relations("issuer_address")
        Me.relationcounterpart_address = Me.Relations("counterpart_address")
        Me.relationinvoice_counterpart = Me.Relations("invoice_counterpart")
        Me.relationinvoice_invoiceHeader = Me.Relations("invoice_invoiceHeader")
        Me.relationinvoiceHeader_correlatedInvoices = Me.Relations("invoiceHeader_correlatedInvoices")
        Me.relationinvoice_paymentMethods = Me.Relations("invoice_paymentMethods")
        Me.relationpaymentMethods_paymentMethodDetails = Me.Relations("paymentMethods_paymentMethodDetails")
        Me.relationinvoice_invoiceDetails = Me.Relations("invoice_invoiceDetails")
        Me.relationinvoiceDetails_dienergia = Me.Relations("invoiceDetails_dienergia")
        Me.relationinvoiceDetails_incomeClassification = Me.Relations("invoiceDetails_incomeClassification")
        Me.relationinvoiceSummary_incomeClassification = Me.Relations("invoiceSummary_incomeClassification")
        Me.relationinvoiceDetails_expensesClassification = Me.Relations("invoiceDetails_expensesClassification")
        Me.relationinvoiceSummary_expensesClassification = Me.Relations("invoiceSummary_expensesClassification")
        Me.relationinvoice_taxesTotals = Me.Relations("invoice_taxesTotals")
        Me.relationtaxesTotals_taxes = Me.Relations("taxesTotals_taxes")
        Me.relationinvoice_invoiceSummary = Me.Relations("invoice_invoiceSummary")
        Me.relationIncomeClassificationsDoc_incomeInvoiceClassification = Me.Relations("IncomeClassificationsDoc_incomeInvoiceClassification")
        Me.relationincomeInvoiceClassification_invoicesIncomeClassificationDetails = Me.Relations("incomeInvoiceClassification_invoicesIncomeClassificationDetails")
        Me.relationinvoicesIncomeClassificationDetails_incomeClassificationDetailData = Me.Relations("invoicesIncomeClassificationDetails_incomeClassificationDetailData")
        Me.relationExpensesClassificationsDoc_expensesInvoiceClassification = Me.Relations("ExpensesClassificationsDoc_expensesInvoiceClassification")
        Me.relationexpensesInvoiceClassification_invoicesExpensesClassificationDetails = Me.Relations("expensesInvoiceClassification_invoicesExpensesClassificationDetails")
        Me.relationinvoicesExpensesClassificationDetails_expensesClassificationDetailData = Me.Relations("invoicesExpensesClassificationDetails_expensesClassificationDetailData")
    End Sub
    
End Class
