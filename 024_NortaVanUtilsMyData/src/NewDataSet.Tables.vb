' The table classes of the typed DataSet: each element of the myDATA invoice document is a table, joined to its parent
' by the hidden <parent>_Id columns that the relations and constraints of InitClass name.
Partial Public Class NewDataSet

    ''' <summary>
    ''' A table of the document: its own key column (name_Id, numbered as rows are added) when it has children,
    ''' and the key columns of its parents.
    ''' </summary>
    Public MustInherit Class DocumentTable
        Inherits DataTable

        ''' <summary>
        ''' Builds the table in the myDATA invoice namespace. When keyed, it adds the table's own
        ''' key column first, then one Integer column per parent name in the order given, each named
        ''' parent &amp; "_Id". A parent name must therefore equal the name of a keyed table, or the
        ''' two columns will not match up.
        ''' </summary>
        Protected Sub New(name As String, keyed As Boolean, ParamArray parents As String())
            MyBase.New(name, "http://www.aade.gr/myDATA/invoice/v1.0")
            ' The key starts at 0 and steps by 1, the DataColumn defaults, so the first three rows
            ' added get 0, 1 and 2. It is non-null and unique, and it is mapped as Hidden rather
            ' than as an element or attribute of the document.
            If keyed Then Columns.Add(New DataColumn(name & "_Id", GetType(Integer), Nothing, MappingType.Hidden) With {.AutoIncrement = True, .AllowDBNull = False, .Unique = True})
            For Each parent In parents
                ' Parent columns keep the DataColumn defaults, nullable and not unique, since many
                ' child rows point at one parent row. A table with two parents can leave either
                ' column DBNull.
                Columns.Add(New DataColumn(parent & "_Id", GetType(Integer), Nothing, MappingType.Hidden))
            Next
        End Sub

        Friend Sub InitVars()
        End Sub
    End Class

    ''' <summary>
    ''' One of the three root tables: it is keyed for its children and has no parent column.
    ''' </summary>
    Public Class ExpensesClassificationsDocDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("ExpensesClassificationsDoc", True)
        End Sub
        ''' <summary>
        ''' Auto-property initializers run after MyBase.New returns, so the column that the base
        ''' constructor added is already there to look up. A name that did not match would leave the
        ''' property Nothing.
        ''' </summary>
        Public ReadOnly Property ExpensesClassificationsDoc_IdColumn As DataColumn = Columns("ExpensesClassificationsDoc_Id")
    End Class

    Public Class IncomeClassificationsDocDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("IncomeClassificationsDoc", True)
        End Sub
        Public ReadOnly Property IncomeClassificationsDoc_IdColumn As DataColumn = Columns("IncomeClassificationsDoc_Id")
    End Class

    ''' <summary>
    ''' The root of the invoices tree; invoice rows take InvoicesDoc_Id from its key.
    ''' </summary>
    Public Class InvoicesDocDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("InvoicesDoc", True)
        End Sub
        Public ReadOnly Property InvoicesDoc_IdColumn As DataColumn = Columns("InvoicesDoc_Id")
    End Class

    ''' <summary>
    ''' A leaf with two parents. It is not keyed and holds both counterpart_Id and issuer_Id, so an
    ''' address row can belong either to a counterpart or to an issuer.
    ''' </summary>
    Public Class addressDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("address", False, "counterpart", "issuer")
        End Sub
        Public ReadOnly Property counterpart_IdColumn As DataColumn = Columns("counterpart_Id")
        Public ReadOnly Property issuer_IdColumn As DataColumn = Columns("issuer_Id")
    End Class

    ''' <summary>
    ''' A leaf under invoiceHeader. It has no key of its own because no table hangs under it.
    ''' </summary>
    Public Class correlatedInvoicesDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("correlatedInvoices", False, "invoiceHeader")
        End Sub
        Public ReadOnly Property invoiceHeader_IdColumn As DataColumn = Columns("invoiceHeader_Id")
    End Class

    ''' <summary>
    ''' Keyed because address rows hang under it. Its columns run counterpart_Id, then invoice_Id:
    ''' own key first, parent after.
    ''' </summary>
    Public Class counterpartDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("counterpart", True, "invoice")
        End Sub
        Public ReadOnly Property counterpart_IdColumn As DataColumn = Columns("counterpart_Id")
        Public ReadOnly Property invoice_IdColumn As DataColumn = Columns("invoice_Id")
    End Class

    Public Class dienergiaDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("dienergia", False, "invoiceDetails")
        End Sub
        Public ReadOnly Property invoiceDetails_IdColumn As DataColumn = Columns("invoiceDetails_Id")
    End Class

    ''' <summary>
    ''' Has two parents, invoiceDetails and invoiceSummary, so the same table holds classifications
    ''' of a line and of the summary.
    ''' </summary>
    Public Class expensesClassificationDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("expensesClassification", False, "invoiceDetails", "invoiceSummary")
        End Sub
        Public ReadOnly Property invoiceDetails_IdColumn As DataColumn = Columns("invoiceDetails_Id")
        Public ReadOnly Property invoiceSummary_IdColumn As DataColumn = Columns("invoiceSummary_Id")
    End Class

    Public Class expensesClassificationDetailDataDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("expensesClassificationDetailData", False, "invoicesExpensesClassificationDetails")
        End Sub
        Public ReadOnly Property invoicesExpensesClassificationDetails_IdColumn As DataColumn = Columns("invoicesExpensesClassificationDetails_Id")
    End Class

    ''' <summary>
    ''' The middle level of the expenses classification tree. It is keyed for
    ''' invoicesExpensesClassificationDetails and points up to the ExpensesClassificationsDoc root.
    ''' </summary>
    Public Class expensesInvoiceClassificationDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("expensesInvoiceClassification", True, "ExpensesClassificationsDoc")
        End Sub
        Public ReadOnly Property ExpensesClassificationsDoc_IdColumn As DataColumn = Columns("ExpensesClassificationsDoc_Id")
        Public ReadOnly Property expensesInvoiceClassification_IdColumn As DataColumn = Columns("expensesInvoiceClassification_Id")
    End Class

    Public Class incomeClassificationDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("incomeClassification", False, "invoiceDetails", "invoiceSummary")
        End Sub
        Public ReadOnly Property invoiceDetails_IdColumn As DataColumn = Columns("invoiceDetails_Id")
        Public ReadOnly Property invoiceSummary_IdColumn As DataColumn = Columns("invoiceSummary_Id")
    End Class

    Public Class incomeClassificationDetailDataDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("incomeClassificationDetailData", False, "invoicesIncomeClassificationDetails")
        End Sub
        Public ReadOnly Property invoicesIncomeClassificationDetails_IdColumn As DataColumn = Columns("invoicesIncomeClassificationDetails_Id")
    End Class

    ''' <summary>
    ''' The income counterpart of expensesInvoiceClassification, under the IncomeClassificationsDoc
    ''' root and keyed for invoicesIncomeClassificationDetails.
    ''' </summary>
    Public Class incomeInvoiceClassificationDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("incomeInvoiceClassification", True, "IncomeClassificationsDoc")
        End Sub
        Public ReadOnly Property IncomeClassificationsDoc_IdColumn As DataColumn = Columns("IncomeClassificationsDoc_Id")
        Public ReadOnly Property incomeInvoiceClassification_IdColumn As DataColumn = Columns("incomeInvoiceClassification_Id")
    End Class

    ''' <summary>
    ''' The hub of the invoice tree. counterpart, issuer, invoiceHeader, invoiceDetails,
    ''' invoiceSummary, paymentMethods and taxesTotals all take invoice_Id from its key.
    ''' </summary>
    Public Class invoiceDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("invoice", True, "InvoicesDoc")
        End Sub
        Public ReadOnly Property InvoicesDoc_IdColumn As DataColumn = Columns("InvoicesDoc_Id")
        ''' <summary>
        ''' For example, the first invoice added gets invoice_Id 0, and its invoiceDetails rows set
        ''' their invoice_Id to 0 to belong to it.
        ''' </summary>
        Public ReadOnly Property invoice_IdColumn As DataColumn = Columns("invoice_Id")
    End Class

    ''' <summary>
    ''' Keyed so that the classification and dienergia rows of a line can point at it.
    ''' </summary>
    Public Class invoiceDetailsDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("invoiceDetails", True, "invoice")
        End Sub
        Public ReadOnly Property invoiceDetails_IdColumn As DataColumn = Columns("invoiceDetails_Id")
        Public ReadOnly Property invoice_IdColumn As DataColumn = Columns("invoice_Id")
    End Class

    Public Class invoiceHeaderDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("invoiceHeader", True, "invoice")
        End Sub
        Public ReadOnly Property invoiceHeader_IdColumn As DataColumn = Columns("invoiceHeader_Id")
        Public ReadOnly Property invoice_IdColumn As DataColumn = Columns("invoice_Id")
    End Class

    Public Class invoiceSummaryDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("invoiceSummary", True, "invoice")
        End Sub
        Public ReadOnly Property invoiceSummary_IdColumn As DataColumn = Columns("invoiceSummary_Id")
        Public ReadOnly Property invoice_IdColumn As DataColumn = Columns("invoice_Id")
    End Class

    ''' <summary>
    ''' Keyed because expensesClassificationDetailData rows hang under it.
    ''' </summary>
    Public Class invoicesExpensesClassificationDetailsDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("invoicesExpensesClassificationDetails", True, "expensesInvoiceClassification")
        End Sub
        Public ReadOnly Property expensesInvoiceClassification_IdColumn As DataColumn = Columns("expensesInvoiceClassification_Id")
        Public ReadOnly Property invoicesExpensesClassificationDetails_IdColumn As DataColumn = Columns("invoicesExpensesClassificationDetails_Id")
    End Class

    Public Class invoicesIncomeClassificationDetailsDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("invoicesIncomeClassificationDetails", True, "incomeInvoiceClassification")
        End Sub
        Public ReadOnly Property incomeInvoiceClassification_IdColumn As DataColumn = Columns("incomeInvoiceClassification_Id")
        Public ReadOnly Property invoicesIncomeClassificationDetails_IdColumn As DataColumn = Columns("invoicesIncomeClassificationDetails_Id")
    End Class

    ''' <summary>
    ''' Keyed so that address rows can point at the issuer as well as at the counterpart.
    ''' </summary>
    Public Class issuerDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("issuer", True, "invoice")
        End Sub
        Public ReadOnly Property invoice_IdColumn As DataColumn = Columns("invoice_Id")
        Public ReadOnly Property issuer_IdColumn As DataColumn = Columns("issuer_Id")
    End Class

    ''' <summary>
    ''' A leaf under paymentMethods, which is keyed for it.
    ''' </summary>
    Public Class paymentMethodDetailsDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("paymentMethodDetails", False, "paymentMethods")
        End Sub
        Public ReadOnly Property paymentMethods_IdColumn As DataColumn = Columns("paymentMethods_Id")
    End Class

    Public Class paymentMethodsDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("paymentMethods", True, "invoice")
        End Sub
        Public ReadOnly Property invoice_IdColumn As DataColumn = Columns("invoice_Id")
        Public ReadOnly Property paymentMethods_IdColumn As DataColumn = Columns("paymentMethods_Id")
    End Class

    ''' <summary>
    ''' A leaf under taxesTotals, which is keyed for it.
    ''' </summary>
    Public Class taxesDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("taxes", False, "taxesTotals")
        End Sub
        Public ReadOnly Property taxesTotals_IdColumn As DataColumn = Columns("taxesTotals_Id")
    End Class

    Public Class taxesTotalsDataTable
        Inherits DocumentTable
        Public Sub New()
            MyBase.New("taxesTotals", True, "invoice")
        End Sub
        Public ReadOnly Property invoice_IdColumn As DataColumn = Columns("invoice_Id")
        Public ReadOnly Property taxesTotals_IdColumn As DataColumn = Columns("taxesTotals_Id")
    End Class

End Class
