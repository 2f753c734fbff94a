''' <summary>
''' Names Short-valued service codes in two runs: service_000 to service_019 hold 0 to 19, and
''' service_101 to service_119 hold 101 to 119. Each value equals its name's number, so the values
''' 20 through 100 have no name in this enum.
''' </summary>
<Flags()>
Public Enum UltraServices As Short
    service_000 = 0
    service_001 = 1
    service_002 = 2
    service_003 = 3
    service_004 = 4
    service_005 = 5
    service_006 = 6
    service_007 = 7
    service_008 = 8
    service_009 = 9
    service_010 = 10
    service_011 = 11
    service_012 = 12
    service_013 = 13
    service_014 = 14
    service_015 = 15
    service_016 = 16
    service_017 = 17
    service_018 = 18
    service_019 = 19
    service_101 = 101
    service_102 = 102
    service_103 = 103
    service_104 = 104
    service_105 = 105
    service_106 = 106
    service_107 = 107
    service_108 = 108
    service_109 = 109
    service_110 = 110
    service_111 = 111
    service_112 = 112
    service_113 = 113
    service_114 = 114
    service_115 = 115
    service_116 = 116
    service_117 = 117
    service_118 = 118
    service_119 = 119
End Enum
