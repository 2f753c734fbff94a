' Stamp duty percentage categories as contiguous integer values 0 through 4.
Namespace MyData

Public Enum stampDutyPercentCategory
    sdpc_0 = 0
    sdpc_1 = 1
    sdpc_2 = 2
    sdpc_3 = 3
    sdpc_4 = 4
End Enum
End Namespace
