' Income classification categories with integer values 0 through 13.
Namespace MyData

Public Enum incomeClassification
    category1_0 = 0
    category1_1 = 1
    category1_2 = 2
    category1_3 = 3
    category1_4 = 4
    category1_5 = 5
    category1_6 = 6
    category1_7 = 7
    category1_8 = 8
    category1_9 = 9
    category1_10 = 10
    ''' <summary>
    ''' The value is 11, not 95.
    ''' </summary>
    category1_95 = 11
    category3 = 12
    ''' <summary>
    ''' This member has no initializer, so it takes 13, one past category3.
    ''' </summary>
    E1_829_Loipes_paroxes_
End Enum
End Namespace
