' Checks that a grid view's column layout, stored with Grid.SaveGridLayout, comes back when
' Grid.Initialize runs on a newly built grid, and that a layout file holding non-XML text makes
' Initialize throw XmlException. Each test gets its own GUID-named layout file, which it expects
' at the path LayoutPath builds and deletes when it finishes.
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Utils.DevX
Imports Xunit

Public Class GridLayoutTests

    ''' <summary>
    ''' Its three properties supply the columns, in the order Code, Area, Value, which the tests
    ''' compare against.
    ''' </summary>
    Public Class Carpet
        Public Property Code As String
        Public Property Area As Decimal
        Public Property Value As Decimal
    End Class

    Private Shared Function Carpets() As List(Of Carpet)
        Return New List(Of Carpet) From {
            New Carpet With {.Code = "A1", .Area = 4.5D, .Value = 20D},
            New Carpet With {.Code = "B2", .Area = 6D, .Value = 45D},
            New Carpet With {.Code = "C3", .Area = 2D, .Value = 12.5D}}
    End Function

    ''' A grid on a form, as a screen holds it, whose view keeps its layout in the file its Tag names.
    Private Shared Function NewGrid(form As Form, layout As String) As GridView
        Dim grid As New GridControl()
        Dim view As New GridView()
        grid.MainView = view
        form.Controls.Add(grid)
        grid.DataSource = Carpets()
        view.Tag = layout
        ' Forces the columns to be built from the data source now, so Columns("Code") and the
        ' others exist before the tests read them.
        grid.ForceInitialize()
        Return view
    End Function

    Private Shared Function LayoutPath(layout As String) As String
        Return String.Format("{0}\Layouts\Views\{1}", Application.StartupPath, layout)
    End Function

    <Fact>
    Public Sub SavedLayout_IsRestoredWhenTheGridIsInitialized()
        ' The unique name keeps each run from reading a layout left behind by another run.
        Dim layout = String.Format("{0}.xml", Guid.NewGuid())
        Try
            Using form As New Form()
                Dim view = NewGrid(form, layout)
                view.Columns("Code").Caption = "Κωδικός"
                view.Columns("Area").Visible = False
                view.Columns("Value").VisibleIndex = 0
                view.Columns("Value").SortOrder = ColumnSortOrder.Descending
                Grid.SaveGridLayout(view)
            End Using

            ' The second form builds the grid again from its designed state, so these checks pass
            ' only if Initialize reads the saved layout back.
            Using form As New Form()
                Dim view = NewGrid(form, layout)
                Grid.Initialize(view, "")

                ' Area is hidden and Value is moved to index 0, which leaves Value then Code.
                Assert.Equal({"Value", "Code"}, view.VisibleColumns.Select(Function(c) c.FieldName).ToArray())
                Assert.Equal("Κωδικός", view.Columns("Code").Caption)
                Assert.False(view.Columns("Area").Visible)
                ' Sorting Value descending gives 45, 20, 12.5, so the rows run B2, A1, C3.
                Assert.Equal("B2", CType(view.GetRow(0), Carpet).Code)
                Assert.Equal("C3", CType(view.GetRow(2), Carpet).Code)
            End Using
        Finally
            File.Delete(LayoutPath(layout))
        End Try
    End Sub

    <Fact>
    Public Sub Initialize_ThrowsWhenTheSavedLayoutIsNotXml()
        Dim layout = String.Format("{0}.xml", Guid.NewGuid())
        Using form As New Form()
            Dim view = NewGrid(form, layout)
            ' Saving first puts a file at the layout path, and the next line overwrites it.
            Grid.SaveGridLayout(view)
            File.WriteAllText(LayoutPath(layout), "not a layout")
            Try
                Assert.Throws(Of Xml.XmlException)(Sub() Grid.Initialize(view, ""))
                ' The columns keep their designed state.
                Assert.Equal({"Code", "Area", "Value"}, view.VisibleColumns.Select(Function(c) c.FieldName).ToArray())
            Finally
                File.Delete(LayoutPath(layout))
            End Try
        End Using
    End Sub

End Class
