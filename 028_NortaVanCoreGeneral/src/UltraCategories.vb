''' <summary>
''' Names twenty-eight Short-valued category codes: category_00 through category_26 hold the values
''' 0 to 26, and Other has no explicit value, so it takes the next one, 27.
''' </summary>
<Flags()>
Public Enum UltraCategories As Short
    category_00 = 0
    category_01 = 1
    category_02 = 2
    category_03 = 3
    category_04 = 4
    category_05 = 5
    category_06 = 6
    category_07 = 7
    category_08 = 8
    category_09 = 9
    category_10 = 10
    category_11 = 11
    category_12 = 12
    category_13 = 13
    category_14 = 14
    category_15 = 15
    category_16 = 16
    category_17 = 17
    category_18 = 18
    category_19 = 19
    category_20 = 20
    category_21 = 21
    category_22 = 22
    category_23 = 23
    category_24 = 24
    category_25 = 25
    category_26 = 26
    Other
End Enum
