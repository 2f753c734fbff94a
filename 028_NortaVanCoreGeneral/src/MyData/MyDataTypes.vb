' Declares the enumerations in the MyData namespace for error groups and numbers, entity types,
' VAT categories, expense classifications and codes, and how retail documents are sent. No member
' holds logic. Members without an explicit value take the previous value plus one, so inserting a
' member in the middle shifts every value after it.
Namespace MyData
Public Enum InvErrorGroup As Short
    Unknown
    Header
    Wholesale
    ''' <summary>
    ''' Footer is set to 2, the value Wholesale already has, so Footer = Wholesale is True and
    ''' ToString on 2 returns only one of the two names. Details follows at 3 and MyData at 4, so
    ''' ReportFile's explicit 5 matches the count anyway.
    ''' </summary>
    Footer = 2
    Details = 3
    MyData
    ReportFile = 5
    Printer
    Company
    Payment = 8
    General
    Lines
End Enum
Public Enum InvErrorNum As Short
    Unknown
End Enum
Public Enum EntityType As Short
    EntityType_0 = 0
    EntityType_1
    EntityType_2
    EntityType_3
    EntityType_4
    EntityType_5
    EntityType_6

End Enum
Public Enum VatCategories As Integer
    vat_0
    vat_1
    vat_2
    vat_3
    vat_4
    vat_5
    vat_6
    vat_7
    vat_8

End Enum
Public Enum expensesClassification As Integer
    category2_0
    category2_1
    category2_2
    category2_3
    category2_4
    category2_5
    category2_6
    category2_7
    category2_8
    category2_9
    category2_10
    category2_11
    category2_12
    category2_13
    category2_14
    ''' <summary>
    ''' category2_95 is 15, one after category2_14, so its name suffix is not its value.
    ''' </summary>
    category2_95


End Enum
Public Enum expensesClassificationCodes As Integer
    ''' <summary>
    ''' Values follow position from 0, not the digits in the names: E3_101 is 1, VAT_361 is 72, and
    ''' VAT_366 ends the list at 77.
    ''' </summary>
    E3_000
    E3_101
    E3_102_001
    E3_102_002
    E3_102_003
    E3_102_004
    E3_102_005
    E3_102_006
    E3_104
    E3_201
    E3_202_001
    E3_202_002
    E3_202_003
    E3_202_004
    E3_202_005
    E3_204
    E3_207
    E3_209
    E3_301
    E3_302_001
    E3_302_002
    E3_302_003
    E3_302_004
    E3_302_005
    E3_304
    E3_307
    E3_309
    E3_312
    E3_313_001
    E3_313_002
    E3_313_003
    E3_313_004
    E3_313_005
    E3_315
    E3_581_001
    E3_581_002
    E3_581_003
    E3_582
    E3_583
    E3_584
    E3_585_001
    E3_585_002
    E3_585_003
    E3_585_004
    E3_585_005
    E3_585_006
    E3_585_007
    E3_585_008
    E3_585_009
    E3_585_010
    E3_585_011
    E3_585_012
    E3_585_013
    E3_585_014
    E3_585_015
    E3_585_016
    E3_586
    E3_587
    E3_588
    E3_589
    E3_881_001
    E3_881_002
    E3_881_003
    E3_881_004
    E3_882_001
    E3_882_002
    E3_882_003
    E3_882_004
    E3_883_001
    E3_883_002
    E3_883_003
    E3_883_004
    VAT_361
    VAT_362
    VAT_363
    VAT_364
    VAT_365
    VAT_366
End Enum

Public Enum SendRetailDocs As Short
    Never
    OneByOne
    GroupByDay
End Enum

End Namespace
