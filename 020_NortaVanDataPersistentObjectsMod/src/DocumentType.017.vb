Imports DevExpress.Xpo

''' <summary>
''' What the receipt screen (017 sg_Receipts) asks of a document type: EarlyPrint, a type printed on
''' creation, whose documents keep the date the user entered instead of being dated on the print day.
''' </summary>
Partial Public Class DocumentType

    Private fEarlyPrint As Boolean
    <ColumnDefaultValue(False)> Public Property EarlyPrint As Boolean
        Get
            Return fEarlyPrint
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("EarlyPrint", fEarlyPrint, value)
        End Set
    End Property

End Class
