' Payment methods with values 0 through 14.
Namespace MyData

Public Enum paymentMethod
    paymentMethod_0 = 0
    paymentMethod_1 = 1
    paymentMethod_2 = 2
    paymentMethod_3 = 3
    paymentMethod_4 = 4
    paymentMethod_5 = 5
    paymentMethod_6 = 6
    paymentMethod_7 = 7
    paymentMethod_8 = 8
    ''' <summary>
    ''' Members without initializers continue from 8, so CRCARD is 9 and pos is 14.
    ''' </summary>
    CRCARD
    Credit_Card
    Other
    PayPoint_card
    noPaymentType
    pos
End Enum
End Namespace
