Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils.MyData.Simply.Schema.Responses.Payments

''' <summary>
''' What the invoice screens call to sign a document: it goes to the provider of the document's fiscal printer.
''' </summary>
Public Class SignatureHelper

    ''' <summary>
    ''' Sends the document to its provider (Simply as JSON, else myDATA as XML) and returns the mark, UID and QR link
    ''' or the errors.
    ''' </summary>
    Public Shared Async Function SendInvoice(Document As Invoice) As Task(Of SignResult)
        Select Case Tools.GetFiscalPrinter(Document).FiscalPrinterType
            Case NortaVan.Core.General.FiscalPrinter.Simply, NortaVan.Core.General.FiscalPrinter.fp_MyData_Simply
                Return Await Simply.Helper.Send(Document)
            Case Else
                Return Await Aade.Helper.Send(Document)
        End Select
    End Function

    ''' <summary>
    ''' The provider's signature for a card payment of Amount on the terminal TerminalID; Nothing when it refuses.
    ''' </summary>
    Public Shared Async Function GetPaymentSignature(Document As Invoice, TerminalID As Long, Amount As Decimal) As Task(Of PaymentSignatureResponse)
        Return Await Simply.Helper.PaymentSign(Document, TerminalID, Amount)
    End Function

End Class
