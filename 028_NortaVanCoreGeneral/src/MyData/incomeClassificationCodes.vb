' Income classification codes with contiguous values 0 through 32, so each integer value is a
' position in the list and not the digits in the name.
Namespace MyData

Public Enum incomeClassificationCodes
    E3_000 = 0
    E3_106 = 1
    E3_205 = 2
    E3_210 = 3
    E3_305 = 4
    E3_310 = 5
    E3_318 = 6
    ''' <summary>
    ''' Sub-coded names still take the next sequential value, here 7.
    ''' </summary>
    E3_561_001 = 7
    E3_561_002 = 8
    E3_561_003 = 9
    E3_561_004 = 10
    E3_561_005 = 11
    E3_561_006 = 12
    E3_561_007 = 13
    E3_562 = 14
    E3_563 = 15
    E3_564 = 16
    E3_565 = 17
    E3_566 = 18
    E3_567 = 19
    E3_568 = 20
    E3_570 = 21
    E3_595 = 22
    E3_596 = 23
    E3_597 = 24
    E3_880_001 = 25
    E3_880_002 = 26
    E3_880_003 = 27
    E3_880_004 = 28
    E3_881_001 = 29
    E3_881_002 = 30
    E3_881_003 = 31
    E3_881_004 = 32
End Enum
End Namespace
