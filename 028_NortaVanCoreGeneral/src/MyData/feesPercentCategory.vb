' Lists fee percentage categories as contiguous integer values 0 through 11.
Namespace MyData

Public Enum feesPercentCategory
    fpc_0 = 0
    fpc_1 = 1
    fpc_2 = 2
    fpc_3 = 3
    fpc_4 = 4
    fpc_5 = 5
    fpc_6 = 6
    fpc_7 = 7
    fpc_8 = 8
    fpc_9 = 9
    fpc_10 = 10
    fpc_11 = 11
End Enum
End Namespace
