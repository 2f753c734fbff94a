Imports System.Text.Json.Serialization
Namespace Parochos.Schema
    ''' <summary>
    ''' Same name as the signing class in the Invoice namespace; importing both makes the bare name
    ''' ambiguous.
    ''' </summary>
    Public Class signing

        Public Property uid As String

        ''' <summary>
        ''' Nullable, so a mark of 0 is written; only Nothing is omitted.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property mark As Long?

        Public Property authenticationCode As String
        ''' <summary>
        ''' qrCode value returned from API on invoice send if Pdf Generated
        ''' </summary>
        Public Property qrCode As String
        ''' <summary>
        ''' PDF UPLoaded status flag when PDf Send with the invoice.
        ''' </summary>
        Public Property pdfUploaded As Boolean
        Public Property pdfFileUrl As String

    End Class

End Namespace
