' Reports per-day counts of scanned carpets. Get groups all carpets by the UTC day of Updated and,
' for each day, counts those packed or placed on that day, with the newest day first. GetByDate
' loads the carpets updated on one date through raw SQL, using the cached class info, and counts
' them for each step.
Imports NortaVan.Data.Tables
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata.Helpers

Public Class SummariesController
    Inherits System.Web.Http.ApiController
    Dim _infos As DevExpress.Xpo.Metadata.XPClassInfo

    ' GET: api/Summary
    Public Function [Get]() As IEnumerable(Of Summary)
        Dim Carpets = New XPQuery(Of Model.ScannedCarpet)(databaseHelper.NewUnitOfWork)
        ' Example: a carpet that is updated and packed on Monday and placed on Tuesday adds 1 to
        ' Monday's Packed count. It adds nothing to Placed on either day, because it only belongs
        ' to Monday's group.
        Dim list = (From x In Carpets
                    Group By DateKey = Date.SpecifyKind(x.Updated.Date, DateTimeKind.Utc)
        Into grp = Group
                    Select s = New Summary With {.Source = DateKey, .Packed = grp.Count(Function(k) k.Packed.Date = DateKey.Date), .Placed = grp.Count(Function(k) k.Placed.Date = DateKey.Date)} Order By s.Source Descending).ToList()
        Return list
    End Function

    Private ReadOnly Property Infos As DevExpress.Xpo.Metadata.XPClassInfo
        Get
            ' The class info is looked up once per controller instance and then reused.
            If Equals(_infos, Nothing) Then

                _infos = databaseHelper.NewUnitOfWork.GetClassInfo(GetType(Model.ScannedCarpet))
            End If

            Return _infos
        End Get
    End Property
    ' GET: api/Summary/2017-05-05
    Public Function GetByDate([Date] As DateTime) As Summary
        Dim summary As New Summary
        ' Only the yyyy-MM-dd day part of the date reaches the SQL comparison.
        Dim select1 = String.Format("select * from ScannedCarpets where CONVERT(Date,Updated,102)=CONVERT(Date,'{0}',102)  Order By Updated Desc", [Date].ToString("yyyy-MM-dd"))
        Dim list = databaseHelper.NewUnitOfWork.GetObjectsByKeyFromQuery(Infos, True, select1)
        Dim sc = From o In list
                 Select CarpetsController.CarpetFromModel(o, False, True, False)
        Dim day = [Date].Date
        Dim carpets = list.Cast(Of Model.ScannedCarpet)().ToList()
        With summary
            .Source = [Date]
            ' As in Get: a carpet counts for a step that happened on this day.
            .Packed = carpets.Where(Function(c) c.Packed.Date = day).Count()
            .Placed = carpets.Where(Function(c) c.Placed.Date = day).Count()
            .CheckIn = carpets.Where(Function(c) c.CheckIn.Date = day).Count()
            .CheckOut = carpets.Where(Function(c) c.CheckOut.Date = day).Count()
            .CheckedDocuments = carpets.Where(Function(c) c.CheckIn.Date = day).Select(Function(c) c.DocuIn).Distinct().Count()
        End With
        Return summary
    End Function

End Class
