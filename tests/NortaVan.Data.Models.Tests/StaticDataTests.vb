' Checks the fixed lookup tables of the UltraMobile model and the demo data sets. The static
' tables each have an OID and a Description column, with OIDs running from 0. The demo categories
' depend on the chosen schema type, and the sizes are shared. Repeated reads return the same
' instance.
Imports NortaVan.Core.General
Imports NortaVan.Data.UltraMobile
Imports Xunit

Public Class StaticDataTests

    <Fact>
    Public Sub UltraMobileStaticTables_NumberTheirCaptionsFromZero()
        Dim tables = {StaticTables.Categories, StaticTables.Sizes, StaticTables.Services, StaticTables.Repairs}
        Assert.Equal({"Categories", "Sizes", "Services", "Repairs"}, tables.Select(Function(t) t.TableName))
        ' With OIDs from 0, the last row of each table is one less than its count: 22, 6, 3 and
        ' 12, as the lookups below use.
        Assert.Equal({23, 7, 4, 13}, tables.Select(Function(t) t.Rows.Count))
        For Each t In tables
            Assert.Equal({"OID", "Description"}, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            Assert.Equal(GetType(Short), t.Columns("OID").DataType)
        Next
        ' Row 0 of every table holds a placeholder caption.
        Assert.Equal({"Αγνωστη", "Αδιάφορο", "Αγνωστη", "Αγνωστη"}, tables.Select(Function(t) t.Select("OID = 0").Single()("Description")))
        Assert.Equal("Κιλίμι", StaticTables.Categories.Select("OID = 22").Single()("Description"))
        Assert.Equal("Διάδρομος", StaticTables.Sizes.Select("OID = 6").Single()("Description"))
        Assert.Equal("Στεγνό", StaticTables.Services.Select("OID = 3").Single()("Description"))
        Assert.Equal("Διορθώματα", StaticTables.Repairs.Select("OID = 12").Single()("Description"))
        ' The property returns one shared instance, not a new table on each read.
        Assert.Same(StaticTables.Categories, StaticTables.Categories)
    End Sub

    <Fact>
    Public Sub DemoData_BuildsTheCategoriesOfItsSchema_AndTheSizes()
        Dim carpets = New Demo.Data(Demo.Data.SchemaType.CarpetCleaning).Categories
        Assert.Equal({"001", "002", "003", "004", "005", "006"}, carpets.Select(Function(c) c.CODE))
        Assert.Equal("ΚΟΥΒΕΡΤΑ", carpets(5).DESCRIPTION)
        ' The OID writes the category's number into the first group of the Guid, so the sixth
        ' category gives 00000006-….
        Assert.Equal(New Guid("00000006-0000-0000-0000-000000000000"), carpets(5).OID)
        Assert.True(carpets.All(Function(c) c.MainServiceUnit = Units.Meter AndAlso c.CategoryType = CategoryTypes.Carpet))

        Dim dry = New Demo.Data(Demo.Data.SchemaType.DryClening)
        Assert.Equal({"ΧΑΛΙ", "ΜΟΚΕΤΑ", "ΦΛΟΚΑΤΗ", "ΠΑΠΛΩΜΑ", "ΚΟΥΒΕΡΤΑ"}, dry.Categories.Select(Function(c) c.DESCRIPTION))
        ' The categories are built once per Data object and then reused.
        Assert.Same(dry.Categories, dry.Categories)
        ' An unknown schema gives an empty list rather than an error.
        Assert.Empty(New Demo.Data(Demo.Data.SchemaType.Unknown).Categories)

        Dim sizes = dry.Sizes
        ' Fifteen sizes, coded 000 to 014.
        Assert.Equal(15, sizes.Count)
        Assert.Equal({"000", "Αδιάφορο"}, {sizes(0).CODE, sizes(0).DESCRIPTION})
        Assert.Equal({"014", "Παδικό"}, {sizes(14).CODE, sizes(14).DESCRIPTION})
        ' Code 014 gives 00000014-… as its OID, the same pattern the categories follow.
        Assert.Equal(New Guid("00000014-0000-0000-0000-000000000000"), sizes(14).OID)
        Assert.True(sizes.All(Function(s) s.ENABLED AndAlso s.AffectsPrice AndAlso s.RequiresDims))
    End Sub

End Class
