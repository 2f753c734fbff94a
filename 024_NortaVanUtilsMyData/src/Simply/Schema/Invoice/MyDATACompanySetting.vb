Namespace Simply.Schema.Invoice

    ''' <summary>
    ''' The company's myDATA settings sent with an invoice84; the builders set none, so it is written as null.
    ''' </summary>
    Public Class MyDATACompanySetting
    End Class

End Namespace
