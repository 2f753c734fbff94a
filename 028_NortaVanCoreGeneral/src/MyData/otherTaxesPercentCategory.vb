' Other-tax percentage categories as contiguous integer values 0 through 18, one value per member.
Namespace MyData

Public Enum otherTaxesPercentCategory
    otpc_0 = 0
    otpc_1 = 1
    otpc_2 = 2
    otpc_3 = 3
    otpc_4 = 4
    otpc_5 = 5
    otpc_6 = 6
    otpc_7 = 7
    otpc_8 = 8
    otpc_9 = 9
    otpc_10 = 10
    otpc_11 = 11
    otpc_12 = 12
    otpc_13 = 13
    otpc_14 = 14
    otpc_15 = 15
    otpc_16 = 16
    otpc_17 = 17
    otpc_18 = 18

End Enum
End Namespace
