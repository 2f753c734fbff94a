' Move purposes numbered 0 through 19, followed by one final member.
Namespace MyData

Public Enum movePurpose
    movePurpose_0 = 0
    movePurpose_1 = 1
    movePurpose_2 = 2
    movePurpose_3 = 3
    movePurpose_4 = 4
    movePurpose_5 = 5
    movePurpose_6 = 6
    movePurpose_7 = 7
    movePurpose_8 = 8
    movePurpose_9 = 9
    movePurpose_10 = 10
    movePurpose_11 = 11
    movePurpose_12 = 12
    movePurpose_13 = 13
    movePurpose_14 = 14
    movePurpose_15 = 15
    movePurpose_16 = 16
    movePurpose_17 = 17
    movePurpose_18 = 18
    movePurpose_19 = 19

    ''' <summary>
    ''' This member has no initializer, so it takes 20, one past movePurpose_19.
    ''' </summary>
    other
End Enum
End Namespace
