''' <summary>
''' The groups of the items wizard's tiles (ItemsWizardTile.GroupValue).
''' </summary>
Public Enum oTileGroup As Short
    None
    Document
    Customer
    Recent
    Service
    Repairs
    Summary
End Enum
