Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Core.General.MyData
Imports NortaVan.Data.PersistentObjects.Model

''' <summary>
''' The members of InvoiceHelper that the document screens call: the kind of a document type, its numbering in its
''' series, whether myDATA must sign it, and its settings per owner class (Matching).
''' </summary>
Partial Public Class InvoiceHelper

    Partial Public Class Errors

        ''' <summary>
        ''' The kind of a document type for the checks: retail, wholesale, or neither (delivery notes, unset types).
        ''' </summary>
        ''' <summary>
        ''' A line of a VAT sum (InvoiceVat keeps a list of them).
        ''' </summary>
        Public Class InvSum
        End Class

        Public Enum InvoiceType As Short
            Unknown
            Retail
            WholeSale
            Delivery
            Sale
            None = Unknown
        End Enum

        ''' <summary>
        ''' The unit of work the checks read other records through.
        ''' </summary>
        Private Shared ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
            Get
                Return NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            End Get
        End Property

        ''' <summary>
        ''' The errors' messages, each on a line of its own that starts with a new line.
        ''' </summary>
        Public Shared Function ErrorsToString(Errors As IEnumerable(Of InvoiceValidationException)) As String
            Return String.Concat(Errors.Select(Function(x) vbNewLine & x.Message))
        End Function

        ''' <summary>
        ''' A document prints through the report file that its type's matching names for its class.
        ''' </summary>
        Private Shared Function GetPrintingErrors(invoice As Object) As List(Of InvoiceValidationException)
            Dim result As New List(Of InvoiceValidationException)
            Dim file As String = Matching.ReportFile(invoice.ClassInfo.FullName, invoice.TYPE)
            If String.IsNullOrWhiteSpace(file) OrElse Not IO.File.Exists(file) Then
                result.Add(New InvoiceValidationException("Δεν βρέθηκε το αρχείο εκτύπωσης του παραστατικού", InvErrorGroup.ReportFile, TraceEventType.Critical))
            End If
            Return result
        End Function

    End Class

    ''' <summary>
    ''' A delivery note moves goods without a sale (the retail documents do not count here).
    ''' </summary>
    Public Shared Function IsDeliveryNote(Type As invoiceType) As Boolean
        Return NortaVan.Utils.MyData.Tools.isDeliveryNote(Type, False)
    End Function

    Public Shared Function IsRetail(Type As invoiceType) As Boolean
        Return RetailDocs.Contains(Type)
    End Function

    Public Shared Function IsWholesale(Type As invoiceType) As Boolean
        Return WholesaleDocs.Contains(Type)
    End Function

    Public Shared Function InvType(Type As invoiceType) As Errors.InvoiceType
        If IsRetail(Type) Then Return Errors.InvoiceType.Retail
        If IsWholesale(Type) Then Return Errors.InvoiceType.WholeSale
        Return Errors.InvoiceType.Unknown
    End Function

    ''' <summary>
    ''' A document is signed through myDATA when its type has a myDATA code and its branch has a provider account
    ''' (a fiscal printer that signs).
    ''' </summary>
    Public Shared Function ItMustBeDigitallySigned(Document As Invoice) As Boolean
        If Document Is Nothing OrElse Document.TYPE Is Nothing OrElse Document.TYPE.MyDataCode = invoiceType.inv_0_0 Then Return False
        Select Case NortaVan.Utils.MyData.Tools.GetFiscalPrinter(Document).FiscalPrinterType
            Case NortaVan.Core.General.FiscalPrinter.MyData, NortaVan.Core.General.FiscalPrinter.Simply, NortaVan.Core.General.FiscalPrinter.fp_MyData_Simply
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' The numbering record of the document's type and series in its branch; Nothing when there is none.
    ''' </summary>
    Public Shared Function DocumentPerSerie(Document As Invoice) As DocsPerSerie
        Return New XPQuery(Of DocsPerSerie)(Document.Session).Where(Function(x) x.Type Is Document.TYPE AndAlso x.Serie Is Document.SERIE AndAlso x.Branch Is Document.Branch).FirstOrDefault
    End Function

    ''' <summary>
    ''' The number the document gets: the last number of its series and one.
    ''' </summary>
    Public Shared Function NextDocuNum(Document As Invoice) As Long
        Return DocumentPerSerie(Document).LastNumber + 1
    End Function

    ''' <summary>
    ''' True when another document of the same type, series and branch already has the number.
    ''' </summary>
    Public Shared Function TheNextNumExists(Document As Invoice, Number As Long) As Boolean
        Return New XPQuery(Of Invoice)(Document.Session).Any(Function(x) x.TYPE Is Document.TYPE AndAlso x.SERIE Is Document.SERIE AndAlso x.Branch Is Document.Branch AndAlso x.NUMBER = Number AndAlso x.OID <> Document.OID)
    End Function

    ''' <summary>
    ''' The myDATA state of a document.
    ''' </summary>
    Public Class MyDataHelper

        ''' <summary>
        ''' A document has been transmitted once it holds both its UID and its mark.
        ''' </summary>
        Public Shared Function Submitted(Document As Invoice) As Boolean
            Return Not String.IsNullOrWhiteSpace(Document.UID) AndAlso Not String.IsNullOrWhiteSpace(Document.TaxMark)
        End Function

    End Class

    ''' <summary>
    ''' The settings of a document type for one owner class (the full name of Delivery, Sale, Receipt…): its
    ''' DocuTypeMatch row. Without a row, each setting is its empty value.
    ''' </summary>
    Public Class Matching

        Private Shared Function Find(Owner As String, Type As DocumentType) As DocuTypeMatch
            If Type Is Nothing Then Return Nothing
            Return Type.DocuTypeMatches.FirstOrDefault(Function(x) x.Owner = Owner)
        End Function

        Public Shared Function ReportFile(Owner As String, Type As DocumentType) As String
            Return Find(Owner, Type)?.ReportPath
        End Function

        Public Shared Function ThermalReportFile(Owner As String, Type As DocumentType) As String
            Return Find(Owner, Type)?.ThermalReportPath
        End Function

        Public Shared Function Attachment(Owner As String, Type As DocumentType) As String
            Return Find(Owner, Type)?.AttachmentPath
        End Function

        Public Shared Function Labels(Owner As String, Type As DocumentType) As String
            Return Find(Owner, Type)?.LabelPath
        End Function

        ''' <summary>
        ''' The copies to print, comma separated (DocumentCopies names).
        ''' </summary>
        Public Shared Function Copies(Owner As String, Type As DocumentType) As String
            Return If(Find(Owner, Type)?.DocumentCopies, "")
        End Function

        Public Shared Function AutoPrintAttachement(Owner As String, Type As DocumentType) As Boolean
            Return If(Find(Owner, Type)?.AutoPrintAttachment, False)
        End Function

        Public Shared Function AutoPrintLabels(Owner As String, Type As DocumentType) As Boolean
            Return If(Find(Owner, Type)?.AutoPrintLabels, False)
        End Function

        Public Shared Function ValueSign(Owner As String, Type As DocumentType) As TransSign
            Dim m = Find(Owner, Type)
            Return If(m Is Nothing, TransSign.zero, m.ValueSign)
        End Function

        Public Shared Function QuantitySign(Owner As String, Type As DocumentType) As TransSign
            Dim m = Find(Owner, Type)
            Return If(m Is Nothing, TransSign.zero, m.QuantitySign)
        End Function

        Public Shared Function BalanceColumn(Owner As String, Type As DocumentType) As BalanceColumn
            Dim m = Find(Owner, Type)
            Return If(m Is Nothing, NortaVan.Core.General.BalanceColumn.Unknown, m.BalanceColumn)
        End Function

    End Class

End Class
