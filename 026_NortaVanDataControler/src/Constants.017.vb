''' <summary>
''' Names the entry pages open with: the table (ClassNames, as dbHelper.ClassInfos takes it) and the control that
''' edits it (DataEntryPageName, the name its ContainerType registers).
''' </summary>
Namespace Global.NortaVan.Data.Constants

    Public NotInheritable Class ClassNames
        Public Const Receipt As String = "Receipt"
    End Class

    Public NotInheritable Class DataEntryPageName
        Public Const _Receipts As String = "uc_Receipts"
    End Class

End Namespace
