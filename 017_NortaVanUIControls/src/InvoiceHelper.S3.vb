Imports NortaVan.Data.PersistentObjects.Model

Partial Public Class InvoiceHelper

    ''' <summary>
    ''' The e-line printed on a document with a fiscal code (the hidden "eline" report parameter). The line is
    ''' made and kept in Invoice.eline when the document is issued and printed the first time (sg_Receipts); a
    ''' reprint (Issue False) reads it back. A document that holds none gives an empty text.
    ''' </summary>
    Public Shared Function eline(Document As Invoice, Issue As Boolean) As String
        Return If(Document.eline, String.Empty)
    End Function

End Class
