' EnumTable turns an enum and a ResourceManager into a DataTable with one row per value: OID holds
' the value as a Short and DES holds the caption looked up by the member's name. CaptionManager
' stands in for a resource file and returns a caption for any name.
Imports System.Globalization
Imports System.Resources
Imports Xunit

Public Class ResourcesHelperTests

    Private Enum Sample
        First = 1
        Fifth = 5
    End Enum

    ' Answers each name with a caption made from it, as a .resx of the enum would.
    Private Class CaptionManager
        Inherits ResourceManager
        Public Overrides Function GetString(name As String) As String
            Return "Caption of " & name
        End Function
        Public Overrides Function GetString(name As String, culture As CultureInfo) As String
            Return GetString(name)
        End Function
    End Class

    <Fact>
    Public Sub EnumTable_PairsEachValueWithItsCaption()
        Dim table = NortaVan.Core.Resources.Helper.EnumTable(GetType(Sample), New CaptionManager)

        Assert.Equal(2, table.Rows.Count)
        ' Rows(1) holds Fifth with OID 5, so OID is the enum value and not the row's position.
        Assert.Equal(CShort(5), table.Rows(1)("OID"))
        Assert.Equal("Caption of Fifth", table.Rows(1)("DES"))
    End Sub

End Class
