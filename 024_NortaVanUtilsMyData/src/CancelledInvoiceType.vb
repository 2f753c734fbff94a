''' <summary>
''' Holds the invoice mark, cancellation mark and cancellation date of a cancelled invoice, all
''' nullable so that Nothing stands for a value not yet known. Each property carries XmlIgnore, so
''' XmlSerializer writes no child elements for an instance, while System.Text.Json still includes
''' all three.
''' </summary>
Public Class CancelledInvoiceType


        Private _invoiceMark As Long?
        Private _cancellationMark As Long?
        Private _cancellationDate As Date?

    Public Sub New()

    End Sub

    <Xml.Serialization.XmlIgnore>
    Public Property invoiceMark As Long?
            Get
                Return _invoiceMark
            End Get
            Set(value As Long?)
                _invoiceMark = value
            End Set
        End Property

    <Xml.Serialization.XmlIgnore>
    Public Property cancellationMark As Long?
            Get
                Return _cancellationMark
            End Get
            Set(value As Long?)
                _cancellationMark = value
            End Set
        End Property

    <Xml.Serialization.XmlIgnore>
    Public Property cancellationDate As Date?
            Get
                Return _cancellationDate
            End Get
            Set(value As Date?)
                _cancellationDate = value
            End Set
        End Property
    End Class
