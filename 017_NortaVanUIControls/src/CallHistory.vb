' Vertical tile bar with selectable items, set up only by Initialize since the constructor is
' empty; calling Initialize twice adds a second group and drops the reference to the first.
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public Class CallHistory
    Inherits TileBar

    Private Group As DevExpress.XtraBars.Navigation.TileBarGroup = Nothing
    Public Sub Initialize()
        Orientation = Orientation.Vertical
        DropDownShowDirection = DevExpress.XtraBars.Navigation.ShowDirection.Default
        AllowSelectedItem = True
        Group = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Groups.Add(Group)
    End Sub

    Public Sub New()

    End Sub
End Class
