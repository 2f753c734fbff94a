''' <summary>
''' Names seven Short-valued size codes, size_00 through size_06, holding 0 to 6.
''' </summary>
<Flags()>
Public Enum UltraSizes As Short
    size_00 = 0
    size_01 = 1
    size_02 = 2
    size_03 = 3
    size_04 = 4
    size_05 = 5
    size_06 = 6
End Enum
