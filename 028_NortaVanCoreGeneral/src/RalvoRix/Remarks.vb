' Remark kinds as Short values 1 through 11, so the default value 0 matches no member.
Namespace RalvoRix
Public Enum Remarks As Short
    plisimo3 = 1
    Plisimo2 = 2
    Lekes = 3
    Fthora = 4
    Xekintrinisma = 5
    EpanaforaXromaton = 6
    NeoLatex = 7
    Episkeyi = 8
    Peeling = 9
    NeoReli = 10
    NeoKrosi = 11
End Enum
End Namespace
