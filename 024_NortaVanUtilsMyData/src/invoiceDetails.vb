''' <summary>
''' Declares no members, so instances carry no data.
''' </summary>
Public Class invoiceDetails

End Class
