''' <summary>
''' What a send to a myDATA provider gives back: the request and response texts as sent and read, and either
''' the mark, UID and QR link of the document or the count and text of its errors.
''' </summary>
Public Class SignResult
    Public Property OID As Guid
    Public Property Provider As NortaVan.Core.General.FiscalPrinter
    Public Property Schema As String
    Public Property Test As Boolean
    Public Property Request As String
    Public Property Response As String
    Public Property Status As String
    Public Property Mark As String
    Public Property UID As String
    Public Property url As String
    Public Property ErrorsCount As Integer
    Public Property ErrorMessage As String
End Class
