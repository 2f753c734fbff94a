Imports NortaVan.Core.General.MyData

Partial Public Class InvoiceHelper

    ''' <summary>
    ''' The myDATA document types sent as retail documents.
    ''' </summary>
    Public Shared ReadOnly Property RetailDocs As invoiceType() = NortaVan.Utils.MyData.Tools.RetailDocuments

    ''' <summary>
    ''' The myDATA document types sent as wholesale documents: those that name a counterpart.
    ''' </summary>
    Public Shared ReadOnly Property WholesaleDocs As invoiceType() = [Enum].GetValues(GetType(invoiceType)).Cast(Of invoiceType)().Where(Function(t) NortaVan.Utils.MyData.Tools.IsWholesale(t)).ToArray()

End Class
