Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The toolbar jobs of the page that index helpers call when they take over its ButtonClick:
''' refresh, edit, print and delete of the focused record, the filters flyout, and ApplyValue,
''' the editor's follow-up that shows a saved record in the list.
''' </summary>
Partial Public Class IndexPage

    Private _Filters As oFlyFilterUI

    ''' <summary>
    ''' The page's filters flyout, made on first use and shown over the list.
    ''' </summary>
    Public ReadOnly Property Filters As oFlyFilterUI
        Get
            If _Filters Is Nothing Then _Filters = New oFlyFilterUI With {.OwnerControl = IndexControl}
            Return _Filters
        End Get
    End Property

    Private ReadOnly Property IndexView As GridView
        Get
            Return IndexControl.GridView
        End Get
    End Property

    ''' <summary>
    ''' Loads the list again: a custom list through AssignDatasource, else the records of Year.
    ''' </summary>
    Public Sub OnRefreshButtonClick()
        If isCustomIndex Then AssignDatasource() Else IndexControl.InitCollection(Year)
    End Sub

    ''' <summary>
    ''' Opens the focused record in an editor; the list shows it again after.
    ''' </summary>
    Public Sub OnEditButtonClick()
        Dim row As Object = IndexView.GetFocusedRow()
        If Not TypeOf row Is XPCustomObject Then Exit Sub
        UIHelper.RecordEditors.ShowEditor(Me, CType(row, XPCustomObject), New EditorPage.DoAfter(AddressOf IndexControl.RefreshValue), Nothing, True, False)
    End Sub

    ''' <summary>
    ''' Prints the list as the grid shows it, on the printer the user picks.
    ''' </summary>
    Public Sub OnPrintButtonClick()
        Dim image As New Bitmap(Grid.Width, Grid.Height)
        Grid.DrawToBitmap(image, New Rectangle(Point.Empty, Grid.Size))
        Using document As New Drawing.Printing.PrintDocument() With {.DocumentName = Subtitle}
            AddHandler document.PrintPage, Sub(s, e) e.Graphics.DrawImage(image, e.MarginBounds.Location)
            Using dialog As New PrintDialog() With {.Document = document}
                If dialog.ShowDialog() = DialogResult.OK Then document.Print()
            End Using
        End Using
        image.Dispose()
    End Sub

    ''' <summary>
    ''' Deletes the focused record after the user confirms, commits it and loads the list again.
    ''' </summary>
    Public Sub OnDeleteButtonClick()
        Dim row As XPBaseObject = TryCast(IndexView.GetFocusedRow(), XPBaseObject)
        If row Is Nothing Then Exit Sub
        If UIHelper.ShowMessageBox("Επιβεβαίωση διαγραφής", "Θέλετε να διαγράψετε την εγγραφή ?",
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then Exit Sub
        Try
            row.Session.Delete(row)
            If TypeOf row.Session Is UnitOfWork Then CType(row.Session, UnitOfWork).CommitChanges()
        Catch ex As Exception
            UIHelper.ShowMessageBox("Διαγραφή εγγραφής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
        OnRefreshButtonClick()
    End Sub

    ''' <summary>
    ''' The editor's follow-up on save: the record joins the list when it is new to it, is
    ''' focused, and the page comes back.
    ''' </summary>
    Public Sub ApplyValue(ByRef Row As Object)
        Dim list As IList = TryCast(Grid.DataSource, IList)
        If list IsNot Nothing AndAlso Row IsNot Nothing Then
            If Not list.Contains(Row) Then list.Add(Row)
            IndexView.RefreshData()
            IndexView.FocusedRowHandle = IndexView.GetRowHandle(list.IndexOf(Row))
        End If
        UIHelper.View.ActivateContainer(Me)
    End Sub

End Class
