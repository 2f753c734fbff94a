' Runs EnumTable on the real CarpetStates enum and its embedded resources. It expects one row per
' enum name, and each row found by its numeric OID carries the caption that the resource class
' gives for that member.
Imports Xunit

Public Class ResourcesTests

    <Fact>
    Public Sub EnumTable_ReadsTheCaptionsFromTheEmbeddedResources()
        Dim table = NortaVan.Core.Resources.Helper.EnumTable(GetType(NortaVan.Core.General.CarpetStates),
                                                             NortaVan.Core.Resources.Enumerations.CarpetStates.ResourceManager)

        Assert.Equal([Enum].GetNames(GetType(NortaVan.Core.General.CarpetStates)).Length, table.Rows.Count)
        ' The DataTable filter selects by number, and Single requires that exactly one row has
        ' that OID.
        Dim errors = table.Select("OID = " & CShort(NortaVan.Core.General.CarpetStates.Errors)).Single()
        Assert.Equal(NortaVan.Core.Resources.Enumerations.CarpetStates.Errors, errors("DES"))
        Dim washed = table.Select("OID = " & CShort(NortaVan.Core.General.CarpetStates.Washed)).Single()
        Assert.Equal(NortaVan.Core.Resources.Enumerations.CarpetStates.Washed, washed("DES"))
    End Sub

End Class
