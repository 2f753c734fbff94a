' Measurement units as contiguous integer values 0 through 7.
Namespace MyData

Public Enum measurementUnit
    mu_0 = 0
    mu_1 = 1
    mu_2 = 2
    mu_3 = 3
    mu_4 = 4
    mu_5 = 5
    mu_6 = 6
    mu_7 = 7
End Enum
End Namespace
