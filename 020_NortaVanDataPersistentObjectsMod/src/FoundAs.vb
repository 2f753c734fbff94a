<Flags()> _
Public Enum FoundAs

    ''' <summary>
    ''' Unknown is 0, the value an unset FoundAs holds.
    ''' </summary>
    Unknown
    Code 'Used for barcoding
    Customer 'Used for customer name lookup
    Carpet 'Used for carpet line item look
    Receipt 'Used for stamp barcoding
    Delivery 'Used for delivery drop down

End Enum
