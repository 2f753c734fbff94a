' Saves a route with two customer appointments for today and feeds them to a map control's
' appointments layer, then checks the pins it builds. Coordinates are stored as text, one with a
' comma and one with a point as decimal separator. The Athens pin shows the comma form is read as
' 37.9838.
Imports System.Drawing
Imports DevExpress.XtraMap

Public Class MapTests

    <Fact>
    Public Sub AppointmentsLayer_HoldsTheDayAppointmentsAsMapItems()
        Db.Connect()
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim pc As New PC(uow) With {.DESCRIPTION = "Desk", .GIS_ZoomToSelection = True}
            uow.CommitChanges()
            NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice = NortaVan.Data.PersistentObjects.dbHelper.Session.GetObjectByKey(Of PC)(pc.OID)
            Dim route As New Route(uow) With {.DESCRIPTION = "Route 1", .COLOR = CStr(Color.Blue.ToArgb()), .AppDay = Date.Today}
            Dim athens As New Customer(uow) With {.LastName = "Athens", .FirstName = "Maria", .Lat = "37,9838", .Lon = "23,7275"}
            Dim patras As New Customer(uow) With {.LastName = "Patras", .Lat = "38.2466", .Lon = "21.7346"}
            Dim first As New Appointment(uow) With {.Customer = athens, .Route = route, .DoDate = Date.Today, .Sort = 1}
            Dim second As New Appointment(uow) With {.Customer = patras, .Route = route, .DoDate = Date.Today, .Sort = 2}
            uow.CommitChanges()
        End Using
        ' The query runs on the shared session after the commit, so the layer gets objects that
        ' outlive the disposed unit of work.
        Dim day = New XPQuery(Of Appointment)(NortaVan.Data.PersistentObjects.dbHelper.Session).Where(Function(a) a.DoDate = Date.Today).ToList()

        ' As the call centre shows a day: the map's appointments layer given the day's appointments.
        Dim map As New oMapControl
        ' Setting DataSource on the layer's adapter generates the MapCustomElement items, each
        ' keeping its Appointment in the Tag attribute.
        CType(map.AppointmentsLayer.Data, ListSourceDataAdapter).DataSource = day

        Dim pins = map.AppointmentsLayer.Data.Items.OfType(Of MapCustomElement)().ToList()
        Assert.Equal(2, pins.Count)
        Dim pin = pins.Single(Function(p) CType(p.Attributes("Tag").Value, Appointment).Customer.LastName = "Athens")
        Assert.Equal(37.9838, CType(pin.Location, GeoPoint).Latitude, 6)
        Assert.Equal(23.7275, CType(pin.Location, GeoPoint).Longitude, 6)
        ' The Name attribute joins last and first name with a space.
        Assert.Equal("Athens Maria", pin.Attributes("Name").Value)
        ' Each pin gets the icon of its route and place in it.
        Assert.NotNull(pin.Image)
        Assert.Equal(Date.Today, map.AppointmentsLayer.Day)
    End Sub

End Class
