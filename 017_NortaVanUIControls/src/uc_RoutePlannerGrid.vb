' Binds its grid, on load, to a Routes list that holds one wrapper per Route record read through a
' new unit of work. A Routes list also keeps a Day value set by Assign.
Imports DevExpress.XtraGrid.Columns
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports NortaVan.UI.BaseObjects
Public Class uc_RoutePlannerGrid

    Public Class Routes
        Inherits List(Of Route)
        Public Day As Date
        Sub New()

            ' The query runs at construction, and each wrapper receives only the record's OID.
            MyBase.AddRange((From r As Data.PersistentObjects.Model.Route In New XPQuery(Of Data.PersistentObjects.Model.Route)(Data.Controler.dbHelper.NewUnitOfWork) Select New Route(r.OID)))


        End Sub
        Sub Assign(ByVal Day As Date)

            Me.Day = Day

        End Sub
        Public Class Route

            Private gca As Data.PersistentObjects.Model.Route
            Sub New(OID As Guid)

            End Sub

        End Class
        Default Public Overridable Overloads ReadOnly Property Item(index As Integer) As Route
            Get
                Item = MyBase.Item(index)
            End Get
        End Property

    End Class

    Private Sub uc_RoutePlannerGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim Routes As New Routes
        Grid.DataSource = Routes
    End Sub

End Class
