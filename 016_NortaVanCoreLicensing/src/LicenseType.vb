''' <summary>
''' License tiers stored as Short; SingleTruck and Custom sit apart from 0–5.
''' </summary>
Public Enum LicenseType As Short
    Unknown = 0
    StartUp = 1
    Basic = 2
    Advance = 3
    Ultimate = 4
    Full = 5
    SingleTruck = 90
    Custom = 99
End Enum
