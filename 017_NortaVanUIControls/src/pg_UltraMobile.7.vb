' LoadData fills the UltraMobile grid with scanned carpets that are joined to their open carpet
' records and to their production calculation rows. Which scans are read depends on the arguments.
' With no date, a raw SQL query is run, optionally limited to the current year of a chosen column.
' With a date, an XPQuery matches that column's date part. It relies on the shared unit of work
' uow and the overlay handle _handle, and it writes its result straight to the grid's DataSource
' instead of returning it.
#Region " Imports "

Imports DevExpress

Imports System.Drawing
Imports DevExpress.Xpo
Imports NortaVan.Data.MobilePoint
Imports NortaVan.Data.RalvoRix
Imports NortaVan.Data.UltraMobile.Model
Imports DevExpress.XtraMap
Imports DevExpress.XtraSplashScreen
Imports System.Linq
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports NortaVan.Utils.Repair
Imports NortaVan.Utils.Viva
Imports NortaVan.Utils.Tracking
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Model
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Charts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors.Repository
Imports NortaVan.Data.PersistentObjects.Orbit
Imports DevExpress.XtraScheduler
Imports DevExpress.DataProcessing.InMemoryDataProcessor.FunctionProcessing
Imports NortaVan.Data.Controler
Imports DevExpress.DataProcessing
Imports DevExpress.XtraScheduler.Services.Implementation
Imports System.Data.SqlClient
Imports System.Text.Json
Imports DevExpress.XtraScheduler.Internal
Imports DevExpress.XtraScheduler.iCalendar
Imports System.Device.Location
Imports DevExpress.CodeParser
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraExport.Implementation.HtmlMHTML
Imports DevExpress.Utils.StoredObjectNames
Imports NortaVan.Data.Siore
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

#End Region

Partial Public Class pg_UltraMobile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

#Region " Methods "

#Region " LoadData "

    ''' <summary>
    ''' An omitted TargetDate defaults to Date.MinValue and an omitted Field to Nothing, and these
    ''' two values choose the query path below. Archived is only used in the raw SQL text and in the
    ''' PrdCalcs call; it has no effect on the date-based XPQuery paths.
    ''' </summary>
    Public Overloads Sub LoadData(Optional ByVal TargetDate As Date = Nothing, Optional ByVal Field As Xpo.Metadata.XPMemberInfo = Nothing, Optional ByVal Archived As Boolean = False)

        Try

            ' The overlay covers the form that hosts Grid while loading, and its handle is kept in
            ' _handle so that both the Catch and the Finally can close it.
            _handle = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Grid.FindForm())

            Dim query As String = ""
            Dim scanedCarpets As New List(Of ScannedCarpet)
            ' A Date that is not supplied is Date.MinValue, so this branch handles "no target
            ' date".
            If Object.Equals(TargetDate, Date.MinValue) Then
                If Object.Equals(Field, Nothing) Then
                    ' Scans are kept when three characters, starting at the fifth character of the
                    ' OID text, match a Collaborators CODE that has AllowUpdateStorage set. For
                    ' example, an OID text of "ABCD123XYZ" is matched on "123". Newest updates
                    ' come first.
                    query = String.Format("select * from ScannedCarpets 
                                         where (archived=0 and archived={0} ) and SUBSTRING(CAST(OID AS VARCHAR(MAX)),5,3) IN (SELECT CODE FROM Collaborators WHERE [AllowUpdateStorage]=1 )
                                         order by Updated desc",
                                         CInt(Archived))


                    ' The SQL returns full rows, which are loaded as ScannedCarpet objects through
                    ' the class info registered under "ScannedCarpet" and then cast to the typed
                    ' list.
                    scanedCarpets = uow.GetObjectsByKeyFromQuery(NortaVan.Data.Controler.dbHelper.ClassInfos("ScannedCarpet"), True, query).Cast(Of ScannedCarpet)().ToList


                Else
                    ' Field.Name is placed into the SQL as a column name, so it must be a real
                    ' ScannedCarpets column. TargetDate plays no part here; rows are kept when
                    ' that column falls in the current calendar year.
                    query = String.Format("select * from ScannedCarpets
                                         WHERE (archived=0 and archived={0}) and
                                         SUBSTRING(CAST(OID AS VARCHAR(MAX)),5,3) IN (SELECT CODE FROM Collaborators
                                         WHERE [AllowUpdateStorage]=1) AND
                                         datepart(YYYY,{1})={2} Order By Updated Desc", CInt(Archived), Field.Name, Date.Today.Year)



                    scanedCarpets = uow.GetObjectsByKeyFromQuery(NortaVan.Data.Controler.dbHelper.ClassInfos("ScannedCarpet"), True, query).Cast(Of ScannedCarpet)().ToList
                End If
            Else
                ' On the dated paths, the archived and collaborator filters of the SQL queries are
                ' not applied, and results are sorted by Updated ascending rather than descending.
                If Not Object.Equals(Field, Nothing) Then
                    ' Each case compares only the date part of the named column with TargetDate. A
                    ' Field name not listed here matches no case, so scanedCarpets stays the empty
                    ' list created above.
                    Select Case Field.Name
                        Case "Created"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.Created.Date = TargetDate
                                            Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "Updated"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.Updated.Date = TargetDate
                                            Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "CheckIn"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.CheckIn.Date = TargetDate
                                            Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "CheckOut"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.CheckOut.Date = TargetDate
                                            Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "Packed"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.Packed.Date = TargetDate
                                             Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "Placed"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.Placed.Date = TargetDate
                                            Select s).OrderBy(Function(s) s.Updated).ToList

                        Case "RepairIn"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.RepairIn.Date = TargetDate
                                               Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "RepairOut"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.RepairOut.Date = TargetDate
                                                     Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "Shaked"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.Shaked.Date = TargetDate
                                                     Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "Washed"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.Washed.Date = TargetDate
                                                     Select s).OrderBy(Function(s) s.Updated).ToList
                        Case "Spreaded"
                            scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                            Where s.Spreaded.Date = TargetDate
                                                     Select s).OrderBy(Function(s) s.Updated).ToList
                    End Select
                Else
                    ' Without a Field, Updated is compared with TargetDate as short date strings,
                    ' so both sides are formatted with the same current culture settings.
                    scanedCarpets = (From s In New XPQuery(Of ScannedCarpet)(uow)
                                                            Where s.Updated.ToShortDateString = TargetDate.ToShortDateString
                                                            Select s).OrderBy(Function(s) s.Updated).ToList

                End If
            End If


            ' Only carpets with Finalized = 0 take part, so scans of finalized carpets disappear
            ' in the join below.
            Dim carpets As List(Of Carpet) = (From x As Carpet In uow.Query(Of Carpet)() Where x.Finalized = 0).ToList
            Dim prOrders = New List(Of PrdCalcs)()
            ' PrdCalcs is called as a table-valued function that receives the Archived flag. Its
            ' first result set holds the rows mapped below.
            Dim sql = $"Select * from dbo.PrdCalcs({CInt(Archived)})"
            Dim sd = uow.ExecuteQuery(sql)
            ' Fields are read by column position, so the columns of PrdCalcs must come in the
            ' order of the PrdCalcs class: the carpet's OID, then its flags and check results.
            prOrders = sd.ResultSet(0).Rows.Select(Function(x) New PrdCalcs() With {
                    .Oid = x.Values(0),
                        .Valid = x.Values(1),
                        .Finalized = x.Values(2),
                        .Timo = x.Values(3),
                        .Scheduled = x.Values(4),
                        .Category = x.Values(5),
                        .Quality = x.Values(6),
                        .Size = x.Values(7),
                        .Dims = x.Values(8),
                        .Shelf = x.Values(9),
                        .Ums = x.Values(10),
                        .Uos = x.Values(11),
                        .Ubs = x.Values(12)
                        }).ToList()
            ' Each Group Join followed by From over the group works as an inner join. A carpet and
            ' its scan share the same OID, so a scan appears once with its open carpet and its
            ' calculation row. Scans without both are dropped.
            Dim result = (
                From sc In scanedCarpets
                Group Join cp In carpets On sc.OID Equals cp.Oid Into InCarpets = Group
                From cp In InCarpets
                Group Join t In prOrders On cp.Oid Equals t.OID Into CarpetData = Group
                From cr In CarpetData
                Select New CheckUltraCarpet(sc, cp, cr)).ToList()
            ' The grid is reached through the "UltraMobile" container's document control rather
            ' than through this page's own members, so that container must host a uc_UltraMobile
            ' document.
            Dim page As Page = CType(UiHelper.View.ContentContainers("UltraMobile"), Page)
            With page
                Dim grid = CType(CType(.Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_UltraMobile).GridControl
                ' Setting DataSource replaces whatever the grid showed before. On an exception
                ' this line is never reached, and the previous data stays visible.
                grid.DataSource = result
            End With
        Catch ex As Exception
            ' The overlay is closed before the message box so that the error is not shown
            ' underneath it. Because the Finally also runs, CloseOverlayForm is called twice on
            ' this path.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(_handle)
            UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            ' This runs on success and on failure, so the overlay opened at the start is closed in
            ' every case.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(_handle)
        End Try

    End Sub

#End Region

#End Region

End Class
