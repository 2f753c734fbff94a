Imports System.Reflection
Imports NortaVan.Core.General
Imports Xunit

Public Class CoreGeneralTests

    <oTableCategorie(TableCategorie.Customer, True, False)>
    Private Class Customers
    End Class
    <oTableCategorie(TableCategorie.Customer, True)>
    Private Class Visits
    End Class
    <oTableCategorie(TableCategorie.Logs, True, True)>
    Private Class OldLogs
    End Class
    <oTableCategorie(TableCategorie.Settings)>
    Private Class Preferences
    End Class

    <Fact>
    Public Sub TableCategorie_SplitsIndexesFromAuxiliariesAndGroupsThemByCategory()
        Dim tables = {GetType(Customers), GetType(Visits), GetType(OldLogs), GetType(Preferences)}

        ' As the data controller lists them: index pages carry Index and not Deprecated, auxiliary
        ' tables carry no Index.
        Dim indexes = tables.Where(Function(t) t.GetCustomAttribute(Of oTableCategorie)().Index AndAlso
                                               Not t.GetCustomAttribute(Of oTableCategorie)().Deprecated).ToList
        Dim auxiliaries = tables.Where(Function(t) Not t.GetCustomAttribute(Of oTableCategorie)().Index).ToList
        Assert.Equal({GetType(Customers), GetType(Visits)}, indexes)
        Assert.Equal({GetType(Preferences)}, auxiliaries)

        ' As the index screen groups them: the attributes of one category are equal, so Distinct
        ' leaves one group for both tables.
        Dim groups = (From t In indexes
                      Select CType(CustomAttributeExtensions.GetCustomAttribute(t, GetType(oTableCategorie)), oTableCategorie)
                      Distinct).ToList
        Assert.Single(groups)
        Assert.Equal(TableCategorie.Customer, groups(0).Value)
    End Sub

End Class
