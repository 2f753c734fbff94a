' VAT exemption categories as contiguous integer values 0 through 31, one value per member.
Namespace MyData

Public Enum vatExemptionCategory
    ''' <summary>
    ''' Zero is also the default value of an uninitialized variable of this type.
    ''' </summary>
    ve_0 = 0
    ve_1 = 1
    ve_2 = 2
    ve_3 = 3
    ve_4 = 4
    ve_5 = 5
    ve_6 = 6
    ve_7 = 7
    ve_8 = 8
    ve_9 = 9
    ve_10 = 10
    ve_11 = 11
    ve_12 = 12
    ve_13 = 13
    ve_14 = 14
    ve_15 = 15
    ve_16 = 16
    ve_17 = 17
    ve_18 = 18
    ve_19 = 19
    ve_20 = 20
    ve_21 = 21
    ve_22 = 22
    ve_23 = 23
    ve_24 = 24
    ve_25 = 25
    ve_26 = 26
    ve_27 = 27
    ve_28 = 28
    ve_29 = 29
    ve_30 = 30
    ve_31 = 31


End Enum
End Namespace
