' Withholding percentage categories as contiguous integer values 0 through 17, one value per
' member.
Namespace MyData

Public Enum withheldPercentCategory
    whpc_0 = 0
    whpc_1 = 1
    whpc_2 = 2
    whpc_3 = 3
    whpc_4 = 4
    whpc_5 = 5
    whpc_6 = 6
    whpc_7 = 7
    whpc_8 = 8
    whpc_9 = 9
    whpc_10 = 10
    whpc_11 = 11
    whpc_12 = 12
    whpc_13 = 13
    whpc_14 = 14
    whpc_15 = 15
    whpc_16 = 16
    whpc_17 = 17
End Enum
End Namespace
