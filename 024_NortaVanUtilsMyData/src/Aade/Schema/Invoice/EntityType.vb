' Pairs an integer type code with a PartyType for InvoiceHeaderType.otherCorrelatedEntities. That
' property is XmlIgnore, so this data reaches JSON output but never the invoice XML.
Namespace Aade.Schema.Invoice

    Public Class EntityType

        Private typeField As Integer

        Private entityDataField As PartyType

        Public Property type() As Integer
            Get
                Return Me.typeField
            End Get
            Set(value As Integer)
                Me.typeField = value
            End Set
        End Property

        Public Property entityData() As PartyType
            Get
                Return Me.entityDataField
            End Get
            Set(value As PartyType)
                Me.entityDataField = value
            End Set
        End Property
    End Class


End Namespace
