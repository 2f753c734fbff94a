Imports System.Text.Json.Serialization

Namespace Parochos.Schema.Invoice
    ''' <summary>
    ''' Object model for the Invoice Object
    ''' </summary>
    Public Class signing
        ''' <summary>
        ''' The UID of the invoice
        ''' </summary> 
        Public Property uid As String
        ''' <summary>
        ''' Zero is the default for this non-nullable Int64, so a mark of 0 is left out of the JSON
        ''' rather than written as 0.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property mark As Int64
        ''' <summary>
        ''' The AA of the invoice
        ''' </summary>
        Public Property authenticationCode As String
        ''' <summary>
        ''' qrCode value returned from API on invoice send if Pdf Generated
        ''' </summary>
        Public Property qrCode As String
        ''' <summary>
        ''' PDF UPLoaded status flag when PDf Send with the invoice.
        ''' </summary>
        Public Property pdfUploaded As Boolean

        ''' <summary>
        ''' PDF Url else than the UPloaded, as Returned by the APi
        ''' </summary>
        Public Property pdfFileUrl As String

        Public Property publishStatus As Integer


        Public Property paymentTokens As List(Of paymentTokens)


    End Class


    ''' <summary>
    ''' Every numeric field is dropped when it is zero, so a total at a 0 percent rate is written
    ''' without taxPercent.
    ''' </summary>
    Public Class taxesTotals
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property taxType As Integer
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property taxCategory As Integer
        ''' <summary>
        ''' Only Nothing is left out; an empty string is still written.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property taxCategoryUbl As String

        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property underlyingValue As Decimal
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property taxAmount As Decimal
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property taxPercent As Decimal
    End Class


    ''' <summary>
    ''' Same ignore rules as taxesTotals, but without taxType or taxAmount.
    ''' </summary>
    Public Class taxInfo
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property taxCategory As Integer
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
        Public Property taxCategoryUbl As String


        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property underlyingValue As Decimal
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property taxPercent As Decimal
    End Class
End Namespace
